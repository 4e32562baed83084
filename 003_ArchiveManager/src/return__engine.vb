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
        If run Then
            Try
                System.IO.Directory.Delete(subfolder)
            Catch ex As Exception
                errors = errors + 1
            End Try
        End If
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
                    If file.ToLower.EndsWith(".bat") Then
                        'a recall script names the archived file's original place on its first line, where its shortcut stands
                        Dim reader As New System.IO.StreamReader(file)
                        Dim origfile As String = reader.ReadLine().Remove(0, 4)
                        reader.Close()
                        System.IO.File.Delete(origfile & ".lnk")
                    End If
                    System.IO.File.Delete(file)
                ElseIf Not file.ToLower.EndsWith(".bat") Then
                    'the recall script beside the file names its original place on its first line
                    Dim reader As New System.IO.StreamReader(file & ".bat")
                    Dim origfile As String = reader.ReadLine().Remove(0, 4)
                    reader.Close()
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
            If run Then
                Try
                    System.IO.Directory.Delete(dir)
                Catch ex As Exception
                    errors = errors + 1
                End Try
            End If
        Next
    End Sub
End Class
