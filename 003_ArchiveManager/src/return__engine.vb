''' <summary>
''' Returns the files of one archive subfolder to the places they were archived from, or deletes
''' them, then removes the emptied subfolder. Run on its own thread by form_delete_archive_subfolder.
''' </summary>
Public Class return__engine
    Public run As Boolean = False
    Public running As Boolean = False
    Public status As String = ""
    Public current_file As String = ""
    Public chk_return As Boolean = True
    Public wait As Integer = 0
    Public errors As Integer = 0
    Public instloc As String = ""
    Public current_archive As String = ""
    Public subfolder As String = ""

    Public Sub start()
        running = True
        errors = 0
        status = "Processing"
        process_folder(subfolder)
        If run = False Then
            status = "Stopped"
        ElseIf errors = 0 Then
            status = "Complete"
        Else
            status = "Complete with " & errors & " errors"
        End If
        current_file = ""
        run = False
        running = False
    End Sub

    Private Sub process_folder(ByVal folder As String)
        For Each file As String In System.IO.Directory.GetFiles(folder)
            If run = False Then Exit Sub
            current_file = file
            System.Threading.Thread.Sleep(wait)
            Try
                If chk_return = False Then
                    'the archived file's shortcut stands at the original place its recall script names
                    If file.ToLower.EndsWith(".bat") Then System.IO.File.Delete(original_of(file) & ".lnk")
                    System.IO.File.Delete(file)
                ElseIf Not file.ToLower.EndsWith(".bat") Then
                    Dim origfile As String = original_of(file & ".bat")
                    Dim target As String = origfile
                    Dim i As Integer = 1
                    Do While System.IO.File.Exists(target) And i <= 10
                        target = System.IO.Path.ChangeExtension(origfile, Nothing) & "(Recalled from archive-" & i & ")" & System.IO.Path.GetExtension(origfile)
                        i = i + 1
                    Loop
                    System.IO.File.Move(file, target)
                    System.IO.File.Delete(file & ".bat")
                    System.IO.File.Delete(origfile & ".lnk")
                End If
            Catch ex As Exception
                errors = errors + 1
            End Try
        Next
        For Each dir As String In System.IO.Directory.GetDirectories(folder)
            process_folder(dir)
        Next
        'the emptied folder goes unless the run was stopped
        If run Then
            Try
                System.IO.Directory.Delete(folder)
            Catch ex As Exception
                errors = errors + 1
            End Try
        End If
    End Sub

    'A recall script names its archived file's original place on its first line, after "REM ".
    Private Function original_of(ByVal script As String) As String
        Dim reader As New System.IO.StreamReader(script)
        Dim origfile As String = reader.ReadLine().Remove(0, 4)
        reader.Close()
        Return origfile
    End Function
End Class
