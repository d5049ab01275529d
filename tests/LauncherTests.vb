' The launcher keeps its state in module globals and takes its own folder as the game folder, so
' the tests run one at a time, each laying out that folder afresh with the engine stand-in in bin/
' and bin_DX11/.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance of this class for each test and calls Dispose after it, so every
''' test gets its own form field, and the game folder is wiped both before each test (in Start) and
''' after it.
''' </summary>
Public Class LauncherTests
    Implements IDisposable

    Private ReadOnly game As String = IO.Path.GetDirectoryName(GetType(ssmain).Assembly.Location)
    Private form As ssmain

    Private Sub Clean()
        For Each folder In {"bin", "bin_DX11", "gamedata", "tb3d"}
            If IO.Directory.Exists(IO.Path.Combine(game, folder)) Then IO.Directory.Delete(IO.Path.Combine(game, folder), True)
        Next
        ' File.Delete does not throw when the log is absent, so Clean also works on a folder that
        ' no test has touched.
        IO.File.Delete(IO.Path.Combine(game, "XR_3DA.log"))
    End Sub

    Private Sub Start(ByVal dx11 As Boolean, Optional ByVal marker As String = Nothing)
        Clean()
        ' CreateDirectory also makes the missing parent folders, so gamedata/shaders/r2 exists for
        ' the shader header that AssertModeFiles reads.
        For Each folder In {"bin", "bin_DX11", "gamedata/shaders/r2", "tb3d"}
            IO.Directory.CreateDirectory(IO.Path.Combine(game, folder))
        Next
        IO.File.Copy(IO.Path.Combine(game, "XR_3DA.exe"), IO.Path.Combine(game, "bin/XR_3DA.exe"))
        IO.File.Copy(IO.Path.Combine(game, "XR_3DA.exe"), IO.Path.Combine(game, "bin_DX11/XR_3DA.exe"))
        ' An empty D3DCompiler_43.dll in bin_DX11 is all that tells DX11 installed from not
        ' installed. The tests that pass False expect "DX11 not installed." and a disabled DX11
        ' item.
        If dx11 Then IO.File.WriteAllText(IO.Path.Combine(game, "bin_DX11/D3DCompiler_43.dll"), "")
        If marker IsNot Nothing Then IO.File.WriteAllText(IO.Path.Combine(game, "tb3d", marker), "D3D Mode Command")
        ' Each test starts from the My.Forms default instance of ssmain, which Dispose releases
        ' after every test.
        form = Global.STALKERSOUP.My.MyProject.Forms.ssmain
        form.Show()
    End Sub

    ' Clicks LAUNCH and returns the line the engine stand-in logs.
    Private Function Launch() As String
        form.LaunchToolStripMenuItem.PerformClick()
        For i = 1 To 100
            Dim log = GameFile("XR_3DA.log")
            If log IsNot Nothing AndAlso log.EndsWith(Environment.NewLine) Then Return log.Trim()
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ' Runs a click that ends in a message box, closes the box from a timer and returns its text.
    Private Function MessageOf(ByVal item As ToolStripItem) As String
        Dim text As String = Nothing
        ' The launcher click blocks until its message box is closed. This timer ticks on the UI
        ' thread while the box runs, takes the private msgbox_text field from the first open form
        ' other than the launcher, and closes that form.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms
                                       If box IsNot form Then
                                           text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                           box.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        item.PerformClick()
        timer.Dispose()
        Return text
    End Function

    Private Function GameFile(ByVal path As String) As String
        Dim full = IO.Path.Combine(game, path)
        Return If(IO.File.Exists(full), IO.File.ReadAllText(full), Nothing)
    End Function

    ' Only the launcher marker of the mode is left, and the shader header defines DX11 only in DX11 mode.
    Private Sub AssertModeFiles(ByVal dx11 As Boolean)
        Assert.Equal(dx11, GameFile("tb3d/tb3d_launcher_dx11.txt") IsNot Nothing)
        Assert.Equal(Not dx11, GameFile("tb3d/tb3d_launcher_dx09.txt") IsNot Nothing)
        ' If the mode switch wrote no shader header, GameFile returns Nothing and this line throws
        ' instead of failing an assertion.
        Assert.Equal(dx11, GameFile("gamedata/shaders/r2/tb3d_shaders.txt").Contains("#define DX11" & Environment.NewLine))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
        Clean()
    End Sub

    ' A start restores the mode from the launcher marker left in tb3d/, only where DX11 is installed.
    <Theory>
    <InlineData(True, Nothing, "DX11 Installed but not being used.", "bin")>
    <InlineData(True, "tb3d_launcher_dx11.txt", "DX11 Installed and being used.", "bin_DX11")>
    <InlineData(False, "tb3d_launcher_dx11.txt", "DX11 not installed.", "bin")>
    Public Sub StartShowsTheDX11StateAndRestoresTheMode(ByVal dx11 As Boolean, ByVal marker As String, ByVal status As String, ByVal engine As String)
        ' Launching from bin_DX11 happens only when a dx11 marker is present and the DLL exists.
        ' With the marker but no DLL the engine path falls back to bin, and without any options
        ' the engine gets -smap 3076.
        Start(dx11, marker)
        Assert.Equal(status, form.ToolStripStatusLabel1.Text)
        Assert.Equal(dx11, form.DX11ToolStripMenuItem.Enabled)
        Assert.True(form.DX9ToolStripMenuItem.Checked)
        Assert.NotNull(form.BackgroundImage)
        Assert.Equal(engine & " -smap 3076", Launch())
    End Sub

    <Fact>
    Public Sub LaunchPassesTheLaunchOptions()
        Start(True)
        For Each item In {form.IntroToolStripMenuItem, form.DSOUNDToolStripMenuItem, form.PrefetchToolStripMenuItem, form.SMAPToolStripMenuItem}
            item.PerformClick()
        Next
        ' Clicking the SMAP item removes -smap 3076, and the other three items add their flags in
        ' this fixed order, whatever order they were clicked in.
        Assert.Equal("bin -nointro -noprefetch -nodsound", Launch())
    End Sub

    <Fact>
    Public Sub LaunchWithoutTheEngineSaysSo()
        Start(True)
        ' Only the bin engine is removed, since the mode restored without a marker launches from
        ' bin.
        IO.File.Delete(IO.Path.Combine(game, "bin/XR_3DA.exe"))
        Assert.StartsWith("Engine not found", MessageOf(form.LaunchToolStripMenuItem))
    End Sub

    <Fact>
    Public Sub ModeDX11WritesItsFilesAndLaunchesTheDX11Engine()
        ' The test starts in DX9 mode, so the DX11 click has to replace the dx09 marker, and the
        ' later DX9 click has to undo that.
        Start(True, "tb3d_launcher_dx09.txt")
        form.DX11ToolStripMenuItem.PerformClick()
        Assert.True(form.DX11ToolStripMenuItem.Checked)
        Assert.False(form.DX9ToolStripMenuItem.Checked)
        AssertModeFiles(True)
        Assert.Equal("bin_DX11 -smap 3076", Launch())

        form.DX9ToolStripMenuItem.PerformClick()
        AssertModeFiles(False)
    End Sub

    <Fact>
    Public Sub ModeWithoutDX11WritesDX9AndSaysItFailed()
        ' Without the DLL, the DX9 files are still written even though the box reports a failure.
        Start(False, "tb3d_launcher_dx11.txt")
        Assert.Equal("Failed to switch to DX9", MessageOf(form.DX9ToolStripMenuItem))
        AssertModeFiles(False)
    End Sub

    <Fact>
    Public Sub QuitClosesTheLauncher()
        Start(True)
        form.QUITToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Start(True)
        Assert.Equal("STALKERSOUP " & GetType(ssmain).Assembly.GetName().Version.ToString(), MessageOf(form.AboutThisAppToolStripMenuItem))
    End Sub
End Class
