Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports MigrateArchive

''' <summary>
''' Form1 and its message boxes are shown and pumped on the test thread, and Windows Forms needs
''' that thread to be single-threaded apartment.
''' </summary>
<TestFixture(), Apartment(Threading.ApartmentState.STA)>
Public Class MigrateArchiveTests
    Dim root As String = Path.Combine(Path.GetTempPath(), "MigrateArchiveTests")
    Dim archive As String = Path.Combine(root, "archive")
    Dim messages As New List(Of String)
    ''' <summary>
    ''' The log sits in the folder named by the InstLoc value under HKLM. OpenSubKey returns Nothing
    ''' for a missing key, so on a machine without that key, building the fixture fails with a
    ''' NullReferenceException.
    ''' </summary>
    Dim logfile As String = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager").GetValue("InstLoc") & "\Migrate.html"

    <SetUp()>
    Public Sub Fixture()
        ' Each test starts from an empty temporary tree and no log, so Log() only ever holds text
        ' from this test's own run.
        If Directory.Exists(root) Then Directory.Delete(root, True)
        Directory.CreateDirectory(Path.Combine(archive, "srv1", "docs"))
        Directory.CreateDirectory(Path.Combine(root, "source"))
        messages.Clear()
        File.Delete(logfile)
    End Sub

    'An old-form recall script for archive\srv1\docs\name (and that archived file), keeping its first lines only.
    Private Function OldScript(ByVal name As String, Optional ByVal lines As Integer = 3) As String
        Dim archived As String = Path.Combine(archive, "srv1", "docs", name)
        File.WriteAllText(archived, "data")
        Dim script() As String = {"REM " & Path.Combine(root, "source", name), "REM Z:\OldArchive\srv1\docs\" & name, "12/01/2009 10:15:00"}
        File.WriteAllLines(archived & ".bat", script.Take(lines))
        Return archived & ".bat"
    End Function

    'Starts the run with Form1's Start button as a user does, closing each message box and keeping
    'its text, until the run has ended its log; returns Form1's closing count line.
    Private Function Migrate() As String
        Dim form As New Form1
        form.Show()
        Part(form, "txtbx_path").Text = archive
        Part(form, "Button3").PerformClick()
        Dim until As Date = Now.AddSeconds(60)
        ' Polls for up to 60 seconds. The loop ends once the log holds its closing summary or the
        ' deadline passes; on a timeout, the asserts run on whatever state was reached.
        Do Until Log().Contains("script files were processed") Or Now > until
            For Each box As Form In Application.OpenForms.Cast(Of Form).ToList
                ' A message box is taken to be any open form whose type has a private instance
                ' field msgbox_text. Form1 has no such field, so it is left open.
                Dim text As FieldInfo = box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then messages.Add(text.GetValue(box)) : box.Close()
            Next
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        form.Close()
        Return Part(form, "lbl_count").Text
    End Function

    ''' <summary>
    ''' VB exposes WithEvents controls as properties, so a control is read as a private instance
    ''' property. An unknown name makes GetProperty return Nothing and the call throw.
    ''' </summary>
    Private Function Part(ByVal form As Form1, ByVal name As String) As Object
        Return form.GetType.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    Private Function Log() As String
        Return If(File.Exists(logfile), File.ReadAllText(logfile), "")
    End Function

    <Test()>
    Public Sub MigrateRewritesScriptAndShortcut()
        Dim script As String = OldScript("report.docx")
        Assert.AreEqual("Files processed : 1     Errors : 0", Migrate())

        Dim lines() As String = File.ReadAllLines(script)
        Assert.AreEqual(119, lines.Length)
        Assert.AreEqual("REM " & archive & "\srv1\docs\report.docx", lines(1))
        Assert.AreEqual("12/01/2009 10:15:00", lines(2))
        ' The shortcut is read in the stub's text form of "Name=Value" lines.
        Assert.Contains("TargetPath=" & script, File.ReadAllLines(Path.Combine(root, "source", "report.docx.lnk")))
        Assert.AreEqual({"Operation completed sucessfully", "Could not start the AMJobEngine Service, please try to start it manually"}, messages)
        StringAssert.Contains("1 script files were processed", Log())
    End Sub

    <Test()>
    Public Sub BrokenScriptsAreCountedAndRunGoesOn()
        Dim shortscript As String = OldScript("short.txt", 1)
        Dim noshare As String = OldScript("noshare.txt")
        ' This script's old path has no server and share folders, so it should count as an error.
        File.WriteAllLines(noshare, {"REM " & Path.Combine(root, "source", "noshare.txt"), "REM Z:\noshare.txt", "12/01/2009 10:15:00"})
        Dim script As String = OldScript("report.docx")
        ' Three scripts give two errors. The short script is left at one line while the good one
        ' is still rewritten, so errors do not stop the run.
        Assert.AreEqual("Files processed : 3     Errors : 2", Migrate())
        Assert.AreEqual(1, File.ReadAllLines(shortscript).Length)
        Assert.AreEqual(119, File.ReadAllLines(script).Length)
        StringAssert.StartsWith("Operation completed but errors were encountered", messages.Single)
        StringAssert.Contains("There were 2 error(s)", Log())
    End Sub

    <Test()>
    Public Sub TwentyErrorsStopTheRun()
        For i As Integer = 1 To 25
            OldScript("short" & i & ".txt", 1)
        Next
        ' Of 25 broken scripts, only 20 are processed: the run stops at its twentieth error and
        ' shows a single message.
        Assert.AreEqual("Files processed : 20     Errors : 20", Migrate())
        StringAssert.EndsWith("Job self terminated before completion to protect archive integrity.", messages.Single)
    End Sub
End Class
