Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Writes the HTML log of one migrate run. Set prop_path before start_log, because every method
''' writes to that path.
''' </summary>
Public Class errorlog

    Dim path As String
    Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    Dim InstLoc As String = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)

    Public Property prop_path As Object
        Get
            Return path
        End Get

        Set(ByVal value As Object)
            path = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True when the header could not be written. The other methods throw instead.
    ''' </summary>
    Public Function start_log()
        Dim list_error As Boolean = False

        Try
            If System.IO.File.Exists(path) = True Then
                System.IO.File.SetAttributes(path, System.IO.FileAttributes.Normal)
                System.IO.File.Delete(path)
            End If
            Dim sw As New StreamWriter(path, False)
            sw.WriteLine("<html><body>")
            sw.WriteLine("<p><span style=""background-color: #648BD8""><font size=""4"" face=""Arial"">Logfile for the last archive migration</font></span></p>")
            sw.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Starting migration at " & My.Computer.Clock.LocalTime & " </font></span></p>")
            sw.Close()
        Catch ex As Exception
            list_error = True
        End Try

        Return list_error
    End Function

    ''' <summary>
    ''' An errorcount of -1 means the run had no errors but the AMJobEngine service could not be
    ''' started afterwards.
    ''' </summary>
    Public Sub end_log(ByVal filecount As Integer, ByVal errorcount As Integer)
        Dim sw As New StreamWriter(path, True)
        sw.WriteLine("<p><font face=""Arial"" color=""#0000FF""> Archive migration complete - " & My.Computer.Clock.LocalTime & " </font></p>")
        sw.WriteLine("<p><font face=""Arial"" color=""#0000FF"">" & filecount & " script files were processed</font></p>")
        If errorcount = -1 Then
            sw.WriteLine("<p><font face=""Arial"" color=""#FF0000""> The AMJobEngine service could not be started.</font></p>")
        Else
            sw.WriteLine("<p><font face=""Arial"" color=""#0000FF""> There were " & errorcount & " error(s).</font></p>")
        End If
        sw.WriteLine("<p><img border=""0"" src=""" & InstLoc & "\footer.bmp"" width=""525"" height=""90"" alt=""Footer only available in locally viewed log files.""></p>")
        sw.WriteLine("<html></body>")
        sw.Close()
    End Sub

    Public Sub NewError(ByVal ex As System.Exception)
        Dim sw As New StreamWriter(path, True)
        sw.WriteLine("<p><font face=""Arial"" color=""#FF0000""> " & ex.Message & " </font></p>")
        sw.Close()
    End Sub

End Class
