<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ssmain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ssmain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LaunchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DX9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DX11ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommCenterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvailableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MemberCentralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JoinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadableContentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlugInsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XR3DAOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IntroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DSOUNDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrefetchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMAPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShadersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngineSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShaderSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRIBEVIOMembershipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutThisAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QUITToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaunchToolStripMenuItem, Me.ModeToolStripMenuItem, Me.CommCenterToolStripMenuItem, Me.GameManagerToolStripMenuItem, Me.HelpToolStripMenuItem, Me.QUITToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(789, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'LaunchToolStripMenuItem
        '
        Me.LaunchToolStripMenuItem.AutoToolTip = True
        Me.LaunchToolStripMenuItem.Name = "LaunchToolStripMenuItem"
        Me.LaunchToolStripMenuItem.Size = New System.Drawing.Size(79, 24)
        Me.LaunchToolStripMenuItem.Text = "LAUNCH"
        Me.LaunchToolStripMenuItem.ToolTipText = "Launch Game"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.AutoToolTip = True
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DX9ToolStripMenuItem, Me.DX11ToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(60, 24)
        Me.ModeToolStripMenuItem.Text = "Mode"
        Me.ModeToolStripMenuItem.ToolTipText = "Direct X Mode"
        '
        'DX9ToolStripMenuItem
        '
        Me.DX9ToolStripMenuItem.CheckOnClick = True
        Me.DX9ToolStripMenuItem.Name = "DX9ToolStripMenuItem"
        Me.DX9ToolStripMenuItem.Size = New System.Drawing.Size(114, 24)
        Me.DX9ToolStripMenuItem.Text = "DX9"
        '
        'DX11ToolStripMenuItem
        '
        Me.DX11ToolStripMenuItem.CheckOnClick = True
        Me.DX11ToolStripMenuItem.Name = "DX11ToolStripMenuItem"
        Me.DX11ToolStripMenuItem.Size = New System.Drawing.Size(114, 24)
        Me.DX11ToolStripMenuItem.Text = "DX11"
        '
        'CommCenterToolStripMenuItem
        '
        Me.CommCenterToolStripMenuItem.AutoToolTip = True
        Me.CommCenterToolStripMenuItem.CheckOnClick = True
        Me.CommCenterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PDAToolStripMenuItem, Me.MemberCentralToolStripMenuItem})
        Me.CommCenterToolStripMenuItem.Name = "CommCenterToolStripMenuItem"
        Me.CommCenterToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.CommCenterToolStripMenuItem.Text = "Comm Center"
        Me.CommCenterToolStripMenuItem.ToolTipText = "Network Interface"
        '
        'PDAToolStripMenuItem
        '
        Me.PDAToolStripMenuItem.CheckOnClick = True
        Me.PDAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AvailableToolStripMenuItem, Me.ConnectToolStripMenuItem})
        Me.PDAToolStripMenuItem.Name = "PDAToolStripMenuItem"
        Me.PDAToolStripMenuItem.Size = New System.Drawing.Size(185, 24)
        Me.PDAToolStripMenuItem.Text = "LiveLink"
        '
        'AvailableToolStripMenuItem
        '
        Me.AvailableToolStripMenuItem.CheckOnClick = True
        Me.AvailableToolStripMenuItem.Name = "AvailableToolStripMenuItem"
        Me.AvailableToolStripMenuItem.Size = New System.Drawing.Size(140, 24)
        Me.AvailableToolStripMenuItem.Text = "Available"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.CheckOnClick = True
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(140, 24)
        Me.ConnectToolStripMenuItem.Text = "Connect"
        '
        'MemberCentralToolStripMenuItem
        '
        Me.MemberCentralToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.JoinToolStripMenuItem})
        Me.MemberCentralToolStripMenuItem.Name = "MemberCentralToolStripMenuItem"
        Me.MemberCentralToolStripMenuItem.Size = New System.Drawing.Size(185, 24)
        Me.MemberCentralToolStripMenuItem.Text = "Member Central"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(115, 24)
        Me.LoginToolStripMenuItem.Text = "Login"
        '
        'JoinToolStripMenuItem
        '
        Me.JoinToolStripMenuItem.Name = "JoinToolStripMenuItem"
        Me.JoinToolStripMenuItem.Size = New System.Drawing.Size(115, 24)
        Me.JoinToolStripMenuItem.Text = "Join"
        '
        'GameManagerToolStripMenuItem
        '
        Me.GameManagerToolStripMenuItem.AutoToolTip = True
        Me.GameManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadableContentToolStripMenuItem, Me.PlugInsToolStripMenuItem, Me.XR3DAOptionsToolStripMenuItem, Me.ModdersToolStripMenuItem, Me.ShadersToolStripMenuItem})
        Me.GameManagerToolStripMenuItem.Name = "GameManagerToolStripMenuItem"
        Me.GameManagerToolStripMenuItem.Size = New System.Drawing.Size(123, 24)
        Me.GameManagerToolStripMenuItem.Text = "Game Manager"
        Me.GameManagerToolStripMenuItem.ToolTipText = "All Game related settings"
        '
        'DownloadableContentToolStripMenuItem
        '
        Me.DownloadableContentToolStripMenuItem.Name = "DownloadableContentToolStripMenuItem"
        Me.DownloadableContentToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.DownloadableContentToolStripMenuItem.Text = "DLC"
        '
        'PlugInsToolStripMenuItem
        '
        Me.PlugInsToolStripMenuItem.Name = "PlugInsToolStripMenuItem"
        Me.PlugInsToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.PlugInsToolStripMenuItem.Text = "PlugIns"
        '
        'XR3DAOptionsToolStripMenuItem
        '
        Me.XR3DAOptionsToolStripMenuItem.CheckOnClick = True
        Me.XR3DAOptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IntroToolStripMenuItem, Me.DSOUNDToolStripMenuItem, Me.PrefetchToolStripMenuItem, Me.SMAPToolStripMenuItem})
        Me.XR3DAOptionsToolStripMenuItem.Name = "XR3DAOptionsToolStripMenuItem"
        Me.XR3DAOptionsToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.XR3DAOptionsToolStripMenuItem.Text = "Launch Options"
        '
        'IntroToolStripMenuItem
        '
        Me.IntroToolStripMenuItem.Checked = True
        Me.IntroToolStripMenuItem.CheckOnClick = True
        Me.IntroToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IntroToolStripMenuItem.Name = "IntroToolStripMenuItem"
        Me.IntroToolStripMenuItem.Size = New System.Drawing.Size(140, 26)
        Me.IntroToolStripMenuItem.Text = "Intro"
        '
        'DSOUNDToolStripMenuItem
        '
        Me.DSOUNDToolStripMenuItem.Checked = True
        Me.DSOUNDToolStripMenuItem.CheckOnClick = True
        Me.DSOUNDToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DSOUNDToolStripMenuItem.Name = "DSOUNDToolStripMenuItem"
        Me.DSOUNDToolStripMenuItem.Size = New System.Drawing.Size(140, 26)
        Me.DSOUNDToolStripMenuItem.Text = "DSOUND"
        '
        'PrefetchToolStripMenuItem
        '
        Me.PrefetchToolStripMenuItem.Checked = True
        Me.PrefetchToolStripMenuItem.CheckOnClick = True
        Me.PrefetchToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PrefetchToolStripMenuItem.Name = "PrefetchToolStripMenuItem"
        Me.PrefetchToolStripMenuItem.Size = New System.Drawing.Size(140, 26)
        Me.PrefetchToolStripMenuItem.Text = "Prefetch"
        '
        'SMAPToolStripMenuItem
        '
        Me.SMAPToolStripMenuItem.Checked = True
        Me.SMAPToolStripMenuItem.CheckOnClick = True
        Me.SMAPToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SMAPToolStripMenuItem.DoubleClickEnabled = True
        Me.SMAPToolStripMenuItem.Name = "SMAPToolStripMenuItem"
        Me.SMAPToolStripMenuItem.Size = New System.Drawing.Size(140, 26)
        Me.SMAPToolStripMenuItem.Text = "SMAP"
        '
        'ModdersToolStripMenuItem
        '
        Me.ModdersToolStripMenuItem.Name = "ModdersToolStripMenuItem"
        Me.ModdersToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.ModdersToolStripMenuItem.Text = "Modders"
        '
        'ShadersToolStripMenuItem
        '
        Me.ShadersToolStripMenuItem.Name = "ShadersToolStripMenuItem"
        Me.ShadersToolStripMenuItem.Size = New System.Drawing.Size(180, 24)
        Me.ShadersToolStripMenuItem.Text = "Shaders"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.AutoToolTip = True
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameSettingsToolStripMenuItem, Me.EngineSettingsToolStripMenuItem, Me.ShaderSettingsToolStripMenuItem, Me.PRIBEVIOMembershipToolStripMenuItem, Me.AboutThisAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.HelpToolStripMenuItem.ToolTipText = "Local and on-line help"
        '
        'GameSettingsToolStripMenuItem
        '
        Me.GameSettingsToolStripMenuItem.Name = "GameSettingsToolStripMenuItem"
        Me.GameSettingsToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.GameSettingsToolStripMenuItem.Text = "Game Settings"
        '
        'EngineSettingsToolStripMenuItem
        '
        Me.EngineSettingsToolStripMenuItem.Name = "EngineSettingsToolStripMenuItem"
        Me.EngineSettingsToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.EngineSettingsToolStripMenuItem.Text = "Engine Settings"
        '
        'ShaderSettingsToolStripMenuItem
        '
        Me.ShaderSettingsToolStripMenuItem.Name = "ShaderSettingsToolStripMenuItem"
        Me.ShaderSettingsToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.ShaderSettingsToolStripMenuItem.Text = "Shader Settings"
        '
        'PRIBEVIOMembershipToolStripMenuItem
        '
        Me.PRIBEVIOMembershipToolStripMenuItem.Name = "PRIBEVIOMembershipToolStripMenuItem"
        Me.PRIBEVIOMembershipToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.PRIBEVIOMembershipToolStripMenuItem.Text = "PRIBEVIO Membership"
        '
        'AboutThisAppToolStripMenuItem
        '
        Me.AboutThisAppToolStripMenuItem.Name = "AboutThisAppToolStripMenuItem"
        Me.AboutThisAppToolStripMenuItem.Size = New System.Drawing.Size(188, 24)
        Me.AboutThisAppToolStripMenuItem.Text = "About this App"
        '
        'QUITToolStripMenuItem
        '
        Me.QUITToolStripMenuItem.AutoToolTip = True
        Me.QUITToolStripMenuItem.Name = "QUITToolStripMenuItem"
        Me.QUITToolStripMenuItem.Size = New System.Drawing.Size(54, 24)
        Me.QUITToolStripMenuItem.Text = "QUIT"
        Me.QUITToolStripMenuItem.ToolTipText = "Close all and EXIT"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 529)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(789, 25)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 28)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(789, 501)
        Me.WebBrowser1.TabIndex = 2
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.Visible = False
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(79, 20)
        Me.ToolStripStatusLabel1.Text = "LOADING.."
        '
        'ssmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.STALKERSOUP.My.Resources.Resources.PRIBEVIO_Badge_450
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(789, 554)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ssmain"
        Me.Text = "STALKERSOUP"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LaunchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DX9ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DX11ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommCenterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MemberCentralToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvailableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JoinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadableContentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlugInsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XR3DAOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DSOUNDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrefetchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMAPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShadersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngineSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShaderSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PRIBEVIOMembershipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutThisAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QUITToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel

End Class
