' Stand-in for the game engine XR_3DA.exe, a host program that is not rebuilt here. It renders
' nothing: it appends one line to XR_3DA.log in its working directory, naming the folder it was
' started from (bin or bin_DX11) and the arguments it received, then exits.
Module XR_3DA
    Sub Main(ByVal args As String())
        Dim folder As String = IO.Path.GetFileName(IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location))
        IO.File.AppendAllText("XR_3DA.log", folder & " " & String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
