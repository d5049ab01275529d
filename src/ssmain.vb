''' <summary>
''' A launcher window for the game engine. On load it sets default launch flags, detects whether the
''' DX11 build is present, and runs ss_set_permissions and then ss_load_settings. Menu handlers
''' update the flags from their check marks, and the DX9/DX11 items also call ss_switch_mode. The
''' Launch item reads those flags to pick the executable and build its command line.
''' </summary>
Public Class ssmain

    Private Sub ssmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The game folder is the launcher's own folder, whatever folder it was started from: the
        ' relative paths below, and the engine it starts, resolve against the working directory.
        My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
        ' These defaults are assigned before ss_load_settings runs at the end of this handler, so
        ' anything that call assigns replaces them.
        smap_size = "3076"
        is_nointro = False
        is_noprefetch = False
        is_nodsound = False
        is_smap = True
       
        ' DX11 counts as installed only if this one DLL exists. No other file in bin_DX11 is
        ' checked.
        If My.Computer.FileSystem.FileExists("bin_DX11//D3DCompiler_43.dll") Then
            is_dx11installed = True
        Else
            is_dx11installed = False
            DX11ToolStripMenuItem.Checked = False
        End If
        
        DX9ToolStripMenuItem.Checked = True
        ' When DX11 is absent the item is disabled, so the DX11 click handler cannot turn
        ' is_usingdx11 on.
        DX11ToolStripMenuItem.Enabled = is_dx11installed

        ss_set_permissions()
        ss_load_settings()

        ' The status text is built after ss_load_settings, so it reflects is_usingdx11 as that
        ' call left it. When DX11 is absent the text is the same whatever that flag holds.
        If is_dx11installed Then
            If is_usingdx11 Then
                ToolStripStatusLabel1.Text = "DX11 Installed and being used."
            Else
                ToolStripStatusLabel1.Text = "DX11 Installed but not being used."
            End If
        Else
            ToolStripStatusLabel1.Text = "DX11 not installed."
        End If
    End Sub
    Private Sub LaunchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LaunchToolStripMenuItem.Click

        ' Figure out which exe to launch
        Dim ss_game As String

        ' The flag picks between the two builds, which have the same file name in different
        ' folders.
        If is_usingdx11 Then
            ss_game = "bin_DX11//XR_3DA.exe"
        Else
            ss_game = "bin//XR_3DA.exe"
        End If
        ' Check if the EXE of choice exists
        If My.Computer.FileSystem.FileExists(ss_game) Then

            Dim launch = New System.Diagnostics.ProcessStartInfo(ss_game)
            ' No separator is added between the parts, so any spacing must come from the
            ' results of the cmd_ functions.
            launch.Arguments = cmd_nointro() + cmd_noprefetch() + cmd_nodsound() + cmd_smap()
            ' Process.Start runs the executable directly, not through the shell, and returns
            ' without waiting for the game to exit.
            launch.WindowStyle = ProcessWindowStyle.Hidden
            launch.UseShellExecute = False
            System.Diagnostics.Process.Start(launch)
        Else
            ' Error 0 means the chosen executable was missing. Codes 1 and 2 come from the DX9 and
            ' DX11 handlers below.
            ss_error(0)
        End If

    End Sub

    Private Sub DX9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DX9ToolStripMenuItem.Click
        ' The flags change only when the item is checked, but ss_switch_mode runs either way. A
        ' False result is reported as error 1.
        If DX9ToolStripMenuItem.Checked = True Then
            is_usingdx11 = False
            DX11ToolStripMenuItem.Checked = False
        End If
        If Not ss_switch_mode() Then
            ss_error(1)
        End If
    End Sub

    Private Sub DX11ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DX11ToolStripMenuItem.Click
        ' Mirrors the DX9 handler: the flags change only when this item is checked, and a failed
        ' ss_switch_mode is reported as error 2.
        If DX11ToolStripMenuItem.Checked = True Then
            is_usingdx11 = True
            DX9ToolStripMenuItem.Checked = False
        End If
        If Not ss_switch_mode() Then
            ss_error(2)
        End If
    End Sub

    Private Sub AvailableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvailableToolStripMenuItem.Click

    End Sub

    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click

    End Sub

    Private Sub DownloadableContentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadableContentToolStripMenuItem.Click

    End Sub

    Private Sub PlugInsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlugInsToolStripMenuItem.Click

    End Sub

    Private Sub IntroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntroToolStripMenuItem.Click
        ' The flag is the inverse of the check mark. For example, a checked Intro item means
        ' is_nointro is False, so no skip-intro option is requested.
        If IntroToolStripMenuItem.Checked Then
            is_nointro = False
        Else
            is_nointro = True
        End If
    End Sub

    Private Sub DSOUNDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSOUNDToolStripMenuItem.Click
        If DSOUNDToolStripMenuItem.Checked Then
            is_nodsound = False
        Else
            is_nodsound = True
        End If
    End Sub

    Private Sub PrefetchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrefetchToolStripMenuItem.Click
        If PrefetchToolStripMenuItem.Checked Then
            is_noprefetch = False
        Else
            is_noprefetch = True
        End If
    End Sub

    Private Sub SMAPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMAPToolStripMenuItem.Click
        ' Unlike the intro, sound and prefetch flags, this one follows the check mark directly.
        If SMAPToolStripMenuItem.Checked Then
            is_smap = True
        Else
            is_smap = False
        End If
    End Sub

    Private Sub GameSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameSettingsToolStripMenuItem.Click

    End Sub

    Private Sub ShaderSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShaderSettingsToolStripMenuItem.Click

    End Sub

    Private Sub AboutThisAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutThisAppToolStripMenuItem.Click
        ' Shows the assembly title and version, with the form's caption as the box title.
        MessageBox.Show(My.Application.Info.Title & " " & My.Application.Info.Version.ToString(), Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub QUITToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QUITToolStripMenuItem.Click
        ' Closing the form ends the launcher. A game process started earlier keeps running.
        Me.Close()
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub
End Class
