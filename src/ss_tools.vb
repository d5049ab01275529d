Module ss_tools
    'graphics available
    Public is_dx11installed As Boolean

    'graphics
    Public is_usingdx11 As Boolean
    Public is_nointro As Boolean '(-nointro)
    Public is_noprefetch As Boolean ' (-noprefetch)
    Public is_nodsound As Boolean '(-nodsound)
    Public is_smap As Boolean  '(sun shadow map option)
    Public smap_size As String
    Public shader_path As String
    Public launcher_path As String

    'launcher command line options
    Public Function cmd_nointro()
        ' Each switch carries its own leading space and is empty when off, so the four results can
        ' be appended one after another.
        If is_nointro = True Then
            cmd_nointro = " -nointro"
        Else
            cmd_nointro = ""
        End If
    End Function

    Public Function cmd_noprefetch()
        If is_noprefetch = True Then
            cmd_noprefetch = " -noprefetch"
        Else
            cmd_noprefetch = ""
        End If
    End Function

    Public Function cmd_nodsound()
        If is_nodsound = True Then
            cmd_nodsound = " -nodsound"
        Else
            cmd_nodsound = ""
        End If
    End Function

    Public Function cmd_smap()
        If is_smap = True Then
            ' smap_size is appended as it is; if it is empty, the engine gets "-smap" with no size
            ' after it.
            cmd_smap = " -smap " & smap_size
        Else
            cmd_smap = ""
        End If
    End Function

    'function : ss_set_permissions (nothing) as nothing
    ' Sets windows permissions for the program by demanding them
    Public Sub ss_set_permissions()
        'get local directory and StalkerSoup directory
        Dim dir_local As String = IO.Path.GetFullPath(My.Application.Info.DirectoryPath)
        ' These relative paths resolve against the working directory, which ssmain_Load sets to
        ' the program folder.
        Dim dir_ssoup As String = IO.Path.GetFullPath("gamedata")
        Dim dir_shader As String = IO.Path.GetFullPath("gamedata//shaders//r2//tb3d_shaders.txt")
        Dim dir_launcher As String = IO.Path.GetFullPath("tb3d")
        ' ss_write_shaders writes to shader_path, which is set only here.
        shader_path = dir_shader
        launcher_path = dir_launcher

        'set file permissions
        Dim permission As System.Security.Permissions.FileIOPermission
        permission = New System.Security.Permissions.FileIOPermission( _
            System.Security.Permissions.FileIOPermissionAccess.Read, dir_local)
        permission.AddPathList(System.Security.Permissions.FileIOPermissionAccess.Write, dir_shader)
        permission.AddPathList(System.Security.Permissions.FileIOPermissionAccess.Write, dir_local)

        'demand permissions
        Try
            ' Demand throws when access is not granted; the message is shown and the launcher
            ' carries on.
            permission.Demand()
            Exit Sub

        Catch ex As Exception
            ss_error_msg(ex.Message)
            Exit Sub
        End Try
    End Sub

    'function : ss_switch_mode
    'Writes the d3dblob for DX11 to the shader file
    Function ss_switch_mode() As Boolean
        'only allow program to load when d3d11 is found on dxports
        If (is_dx11installed = True) Then
            'writes to tb3d_shaders file
            'writes to tb3d_launcher file
            If is_usingdx11 = True Then
                Call ss_write_launcher(True)
                Call ss_write_shaders(True)
                Return True
            Else
                Call ss_write_launcher(False)
                Call ss_write_shaders(False)
                Return True
            End If
        Else
            ' Clearing the flag keeps the launcher in DX9 mode when DX11 is absent, and the files
            ' are still written so they agree with it.
            is_usingdx11 = False
            Call ss_write_launcher(False)
            Call ss_write_shaders(False)
            Return False
        End If
    End Function

    'header declarations
    Public Sub ss_write_shaders(ByVal is_dx11 As Boolean)
        Try
            Dim fwrite_shaders As IO.StreamWriter
            ' Passing False overwrites the file, so each call replaces the whole header.
            fwrite_shaders = My.Computer.FileSystem.OpenTextFileWriter(shader_path, False)
            If is_dx11 = True Then
                fwrite_shaders.WriteLine("#ifndef DX11_LAUNCHER")
                fwrite_shaders.WriteLine("#define DX11_LAUNCHER")
                fwrite_shaders.WriteLine("#ifndef DX11")
                fwrite_shaders.WriteLine("#define DX11")
                fwrite_shaders.WriteLine("#endif")
                fwrite_shaders.WriteLine("#endif")
            Else 'ok, this is a bit very hacky, but needed so the file is written to.
                ' The DX9 branch still writes the guard so the file is rewritten and any earlier
                ' DX11 define is removed.
                fwrite_shaders.WriteLine("#ifndef DX11_LAUNCHER")
                fwrite_shaders.WriteLine("#define DX11_LAUNCHER")
                fwrite_shaders.WriteLine("#endif")
            End If
            fwrite_shaders.Close()
        Catch ex As Exception
            ss_error_msg(ex.Message)
            Exit Sub
        End Try
    End Sub

    'function : ss_write_launcher
    ' Parameter(s) : is_dx11 as boolean ; selects which launcher mode file is written
    ' Description : Removes the launcher mode file of the other mode and writes the one for the chosen mode.
    Public Sub ss_write_launcher(ByVal is_dx11 As Boolean)
        If is_dx11 = True Then
            Dim file_dx11 As String = "tb3d//tb3d_launcher_dx11.txt"
            Dim file_dx09 As String = "tb3d//tb3d_launcher_dx09.txt"

            ' Only one marker file should remain, because the mode is told by which file exists;
            ' both modes write the same text.
            If My.Computer.FileSystem.FileExists(file_dx09) Then
                My.Computer.FileSystem.DeleteFile(file_dx09)
            End If
            Try
                'write to file
                Dim fwrite_dx11 As IO.StreamWriter
                fwrite_dx11 = My.Computer.FileSystem.OpenTextFileWriter(file_dx11, False)
                fwrite_dx11.WriteLine("D3D Mode Command")
                fwrite_dx11.Close()
            Catch ex As Exception
                ss_error_msg(ex.Message)
                Exit Sub
            End Try
        Else
            Dim file_dx11 As String = "tb3d//tb3d_launcher_dx11.txt"
            Dim file_dx09 As String = "tb3d//tb3d_launcher_dx09.txt"

            If My.Computer.FileSystem.FileExists(file_dx11) Then
                My.Computer.FileSystem.DeleteFile(file_dx11)
            End If
            Try
                'write to file
                Dim fwrite_dx09 As IO.StreamWriter
                fwrite_dx09 = My.Computer.FileSystem.OpenTextFileWriter(file_dx09, False)
                fwrite_dx09.WriteLine("D3D Mode Command")
                fwrite_dx09.Close()
            Catch ex As Exception
                ss_error_msg(ex.Message)
                Exit Sub
            End Try
        End If

    End Sub

    'function : ss_load_settings (nothing) as nothing
    ' Restores the mode last written by ss_write_launcher, told by which launcher marker exists;
    ' as in ss_switch_mode, there is no DX11 mode without DX11.
    Public Sub ss_load_settings()
        is_usingdx11 = is_dx11installed AndAlso My.Computer.FileSystem.FileExists("tb3d//tb3d_launcher_dx11.txt")
    End Sub

    Public Sub ss_save_settings()

    End Sub

    'function : ss_error_msg (string) as nothing
    Public Sub ss_error_msg(ByVal msg As String)
        MessageBox.Show(msg, My.Forms.ssmain.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    'function : ss_error (number) as nothing
    Public Sub ss_error(ByVal num As Integer)
        Dim msg As String
        If num = 0 Then
            msg = "Engine not found, please insure this application is in your STALKERSOUP folder."
        ElseIf num = 1 Then
            msg = "Failed to switch to DX9"
        ElseIf num = 2 Then
            msg = "Failed to switch to DX11"
        Else
            ' Codes other than 0 to 2 get a generic message with the number, e.g. 7 gives
            ' "Operation Failed: 7".
            msg = "Operation Failed: " & num
        End If
        Call ss_error_msg(msg)
    End Sub

End Module
