' Writes an HTML log of one scheduled maintenance run to the file named by prop_path. A caller
' sets the path, calls start_log to create the file and its header, appends entries through
' postcomment, NewError or NewSpecificError, then calls end_log for the footer and closing tags.
' Each write opens, appends to and closes the file, so no stream is held between calls.
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.IO

Public Class maint_error_log

    Dim path As String
    Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Field initialisers run before the constructor body, so this value is read while regKey is
    ''' still open. When the value is absent, the current directory is used instead.
    ''' </summary>
    Dim InstLoc As String = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)

    Public Sub New()
        ' The key is needed only to read InstLoc, so it is closed as soon as construction
        ' finishes.
        regKey.Close()
    End Sub


    Public Property prop_path As Object
        Get
            Return path
        End Get

        Set(ByVal value As Object)
            path = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True if the header could not be written and False otherwise. Any existing log is
    ''' replaced, so each run starts a fresh file.
    ''' </summary>
    Public Function start_log(ByVal jobname As String)
        Dim list_error As Boolean = False

        If System.IO.File.Exists(path) = True Then
            Try
                ' Clearing attributes such as read-only lets Delete succeed on a file marked that
                ' way.
                System.IO.File.SetAttributes(path, System.IO.FileAttributes.Normal)
                System.IO.File.Delete(path)
                Dim sw As New StreamWriter(path, False)
                sw.WriteLine("<html><body>")
                sw.WriteLine("<p><span style=""background-color: #648BD8""><font size=""4"" face=""Arial"">Logfile for the last run of the scheduled maintenance job</font></span></p>")
                sw.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Starting routine at " & My.Computer.Clock.LocalTime & " </font></span></p>")
                sw.Close()

            Catch ex As Exception
                list_error = True
            End Try
        Else
            Try
                Dim sw As New StreamWriter(path, False)
                sw.WriteLine("<html><body>")
                sw.WriteLine("<p><span style=""background-color: #648BD8""><font size=""4"" face=""Arial"">Logfile for the last run of the scheduled maintenance job</font></span></p>")
                sw.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Starting routine at " & My.Computer.Clock.LocalTime & " </font></span></p>")
                sw.Close()

            Catch ex As Exception
                list_error = True
            End Try
        End If

        Return list_error

    End Function

    Public Sub end_log()
        ' Appends after the existing entries. Anything written after this call lands outside the
        ' closing html tag.
        Dim sw As New StreamWriter(path, True)
        sw.WriteLine("<p><font face=""Arial"" color=""#0000FF""> Scheduled maintenance run complete - " & My.Computer.Clock.LocalTime & " </font></p>")
        sw.WriteLine("<p><img border=""0"" src=""" & InstLoc & "\footer.bmp"" width=""525"" height=""90"" alt=""Footer only available in locally viewed log files.""></p>")
        sw.WriteLine("</body></html>")
        sw.Close()
    End Sub

    Public Sub postcomment(ByVal comment As String)
        Dim sw As New StreamWriter(path, True)
        ' Blue marks ordinary progress notes, while NewError and NewSpecificError write their
        ' lines in red.
        sw.WriteLine("<p><font face=""Arial"" color=""#0000FF""> " & comment & " </font></p>")
        sw.Close()
    End Sub

    Public Sub NewError(ByVal ex As System.Exception)
        Dim sw As New StreamWriter(path, True)
        sw.WriteLine("<p><font face=""Arial"" color=""#FF0000""> " & ex.Message & " </font></p>")
        sw.Close()
    End Sub

    Public Sub NewSpecificError(ByVal ex As String)
        Dim sw As New StreamWriter(path, True)
        sw.WriteLine("<p><font face=""Arial"" color=""#FF0000""> " & ex & " </font></p>")
        sw.Close()
    End Sub

End Class
