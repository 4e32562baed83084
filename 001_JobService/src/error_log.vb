' Writes a per-run HTML log file at the path set through prop_path. Callers set the path and call
' start_log once, which replaces any earlier file with the opening tags and a heading. They then
' append lines through postcomment, NewError or NewSpecificError, and finish with end_log, which
' writes the totals and closes the body and html tags. Every method opens the file, writes, and
' closes it again, so no handle stays open between calls.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO.File
Imports Microsoft.VisualBasic.Devices.ServerComputer
Imports Microsoft.Win32


Public Class error_log
    Dim path As String
    Dim regKey As RegistryKey
    Dim InstLoc As String

    ''' <summary>
    ''' Reads InstLoc from a LocalMachine registry key opened read-only, falling back to the current
    ''' directory when the value is absent; only end_log uses it, for the footer image path.
    ''' </summary>
    Sub New()
        regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
        InstLoc = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)
        regKey.Close()
    End Sub

    ''' <summary>
    ''' Because this is typed as Object, any assigned value is converted to String when stored, and
    ''' it must be set before any other method runs, since each one opens this path.
    ''' </summary>
    Public Property prop_path() As Object
        Get
            Return path
        End Get
        Set(ByVal value As Object)
            path = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a boxed Boolean in which True means the header could not be written; exceptions are
    ''' caught here, unlike in the append methods.
    ''' </summary>
    Public Function start_log(ByVal jobname As String, ByVal source As String) As Object
        Dim err As Boolean = False

        If IO.File.Exists(path) Then
            Try
                ' Clearing the attributes first lets Delete succeed on a read-only file, and the
                ' new file is then written with append turned off.
                SetAttributes(path, IO.FileAttributes.Normal)
                Delete(path)
                Dim writetest As New IO.StreamWriter(path, False)
                writetest.WriteLine("<html><body>")
                writetest.WriteLine("<p><span style=""background-color: #648BD8""><font size=""4"" face=""Arial"">          Logfile for the last run of " & jobname & "          </font></span></p>")
                writetest.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Starting scan of " & source & " at " & My.Computer.Clock.LocalTime & " </font></span></p>")
                writetest.Close()
            Catch ex As Exception
                err = True
            End Try

        Else
            Try
                Dim writetest As New IO.StreamWriter(path, False)
                writetest.WriteLine("<html><body>")
                ' A newly created file gets a heading with a different background colour and a
                ' larger font than an overwritten one.
                writetest.WriteLine("<p><span style=""background-color: #67A6CB""><font size=""5"" face=""Arial"">          Logfile for the last run of " & jobname & "          </font></span></p>")
                writetest.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Starting scan of " & source & " at " & My.Computer.Clock.LocalTime & " </font></span></p>")
                writetest.Close()
            Catch ex As Exception
                err = True
            End Try
        End If

        Return err
    End Function
    ''' <summary>
    ''' Sizes are printed with an MB label exactly as they are passed in, so callers must convert
    ''' them beforehand. Append mode creates the file if it is missing, but the opening tags are
    ''' then absent.
    ''' </summary>
    Public Sub end_log(ByVal filecount As Integer, ByVal errorcount As Integer, ByVal filesmoved As Integer, ByVal sizescanned As Long, ByVal sizemoved As Long)
        Dim writer As New IO.StreamWriter(path, True)

        writer.WriteLine("<p><font face=""Arial"" color=""#0000FF""> Scheduled archive run complete - " & My.Computer.Clock.LocalTime & " </font></p>")
        writer.WriteLine("<p><font face=""Arial"" color=""#0000FF"">" & filecount & " files were scanned with a total size of " & sizescanned & " MB</font></p>")
        writer.WriteLine("<p><font face=""Arial"" color=""#0000FF"">" & filesmoved & " files were migrated to archive with a total size of " & sizemoved & " MB</font></p>")
        writer.WriteLine("<p><font face=""Arial"" color=""#0000FF""> There were " & errorcount & " error(s).</font></p>")
        writer.WriteLine("<p><img border=""0"" src=""" & InstLoc + "\footer.bmp"" width=""525"" height=""90"" alt=""Footer only available in locally viewed log files.""></p>")
        writer.WriteLine("</body></html>")

        writer.Close()
    End Sub
    Public Sub postcomment(ByVal comment As String)
        Dim writer As New IO.StreamWriter(path, True)
        writer.WriteLine("<p><font face=""Arial"" color=""#0000FF""> " & comment & " </font></p>")
        writer.Close()
    End Sub
    ''' <summary>
    ''' Only the exception message is written, in red, with no type or stack trace.
    ''' </summary>
    Public Sub NewError(ByVal ex As Exception)
        Dim writer As New IO.StreamWriter(path, True)
        writer.WriteLine("<p><font face=""Arial"" color=""#FF0000""> " & ex.Message & " </font></p>")
        writer.Close()
    End Sub
    Public Sub NewSpecificError(ByVal ex As String)
        Dim writer As New IO.StreamWriter(path, True)
        writer.WriteLine("<p><font face=""Arial"" color=""#FF0000""> " & ex & " </font></p>")
        writer.Close()
    End Sub
End Class
