' Migrates an archive folder tree in place. beginrebuild lists the top-level folders of
' archivelocation, and processnewfolder walks each one depth first, handing each .bat file it
' meets to processscriptfile while run stays True. processscriptfile reads the stub's first three
' lines (original path, archived path, archive time) and maps the archived path onto
' archivelocation. It then deletes the old stub and its .lnk, create_batchfile writes a new stub
' at the same path, create_shortcut points a shortcut at it, and match_file_security copies the
' archived file's access rules onto both. The counters errors and filecount and the run flag are
' shared by all methods; reaching 20 errors clears run, which halts the walk at its next check.
Imports System.IO
Imports System.Threading
Imports System.Security.AccessControl
Imports IWshRuntimeLibrary

Public Class rebuildengine
    ''' <summary>
    ''' Must be assigned before beginrebuild is called, because beginrebuild drives this form's
    ''' running flag, Timer1, Button3 and lbl_item directly.
    ''' </summary>
    Public Openedby As Form1

    ''' <summary>
    ''' Root whose top-level folders are walked; it also replaces the leading host and share part of
    ''' each stub's archived path in processscriptfile.
    ''' </summary>
    Public archivelocation As String = ""
    ''' <summary>
    ''' Holds the path of the last subfolder entered. It is updated only for subfolders, never for
    ''' top-level folders or individual files.
    ''' </summary>
    Public currentitem As String = "Idle"
    ''' <summary>
    ''' Counts stubs handed to processscriptfile, including ones that then fail partway;
    ''' beginrebuild resets it and passes it to end_log.
    ''' </summary>
    Public filecount As Integer = 0
    ''' <summary>
    ''' Counts caught exceptions for the current run; every increment clears run once the count
    ''' reaches 20. After a failed service start it is set to -1, so end_log then receives -1, not
    ''' 0.
    ''' </summary>
    Public errors As Integer = 0

    ''' <summary>
    ''' One log object per engine; beginrebuild points it at Migrate.html under InstLoc before
    ''' starting it, and the walk adds an entry for every caught exception.
    ''' </summary>
    Public errorlog As New errorlog
    ''' <summary>
    ''' The key is opened read-only. If the key is absent, regKey is Nothing and reading InstLoc on
    ''' the next line throws, so the object cannot be constructed.
    ''' </summary>
    Private regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' GetValue returns the current directory when the key exists but holds no InstLoc value. The
    ''' log file and the completion messages both use this folder.
    ''' </summary>
    Private InstLoc As String = CType(regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory), String)
    ''' <summary>
    ''' Stop flag tested before each top-level folder, each subfolder and each file. beginrebuild
    ''' sets it True, and the error threshold clears it.
    ''' </summary>
    Public run As Boolean
    ''' <summary>
    ''' Guards the completion block in beginrebuild, which clears it again, so that block runs once
    ''' per call.
    ''' </summary>
    Public running As Boolean
    ''' <summary>
    ''' Zero by default; with 0, the Thread.Sleep call in match_file_security only yields the
    ''' thread.
    ''' </summary>
    Public wait As Integer   'time in milliseconds to wait between file operations

    ''' <summary>
    ''' Set True only as the last state change of beginrebuild, after the log has been ended.
    ''' </summary>
    Public closed As Boolean

    ''' <summary>
    ''' Field initializers, including the registry read, run before this body, so a missing key
    ''' fails construction before any flag here is set.
    ''' </summary>
    Public Sub New()
        run = True
        running = False
        wait = 0

        closed = False
    End Sub

    ''' <summary>
    ''' Runs one complete migration pass and then reports on it. The walk, the message boxes and the
    ''' optional service start all happen inside this call, so the call returns only after every
    ''' message is dismissed and the final pause has passed.
    ''' </summary>
    Public Sub beginrebuild()
        Openedby.running = True
        running = True
        run = True
        ' Counters are reset here, so a second call on the same engine starts from zero.
        filecount = 0
        errors = 0
        errorlog.prop_path = InstLoc & "\Migrate.html"
        errorlog.start_log()
        ' The timer started here is stopped only inside the completion block below.
        Openedby.Timer1.Start()

        'Build a new log file for this operation
        Dim toprecords As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
        ' If the archive root cannot be listed, toprecords stays Nothing, the error is logged, and
        ' the walk is skipped. The completion block still runs and reports the failure.
        Try
            toprecords = My.Computer.FileSystem.GetDirectories(archivelocation)
        Catch ex As Exception
            errors += 1
            If errors >= 20 Then run = False
            errorlog.NewError(ex)
        End Try

        If toprecords IsNot Nothing Then
            For Each tlrecord As String In toprecords
                ' Each top-level folder is also passed as archiveroot, so every shortcut created
                ' anywhere beneath it takes its icon from that folder's iconfiles subfolder.
                If run Then processnewfolder(tlrecord, tlrecord)
            Next
        End If
        ' running stays True until this block ends, so a run stopped at 20 errors still reports.
        If running Then
            Openedby.Timer1.Stop()
            Openedby.Button3.Enabled = True
            Openedby.lbl_item.Text = "Operation Complete"
            running = False
            Openedby.running = False

            ' Message choice: no errors means success; run cleared means the walk stopped early;
            ' otherwise 1 to 19 errors means the walk finished with errors.
            If errors = 0 Then
                MessageBox.Show("Operation completed sucessfully")
            Else
                If run = False Then
                    MessageBox.Show("Errors encountered, check " & InstLoc & "\Migrate.html for details. Job self terminated before completion to protect archive integrity.")
                Else
                    ' Every increment in this class clears run once errors reaches 20, so with run
                    ' still True this range covers each remaining nonzero count.
                    If errors >= 1 And errors <= 19 Then
                        MessageBox.Show("Operation completed but errors were encountered, check " & InstLoc & "\Migrate.html for details and then start the AMJobEngine service manually if they are minor.")
                    End If
                End If
            End If

            ' The service is started only after a run with no errors, so any logged error leaves
            ' it for the user to start.
            If errors = 0 Then
                'Automatically start the client service where everything went well...
                Dim JESvc As System.ServiceProcess.ServiceController
                Try
                    JESvc = New System.ServiceProcess.ServiceController("AMJobEngine")
                    ' Only the Stopped state is acted on. A service that is already running or in
                    ' a pending state is left alone, and no message is shown.
                    If JESvc.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                        JESvc.Start()
                        ' WaitForStatus is called without a timeout, so this line blocks until the
                        ' service reports Running.
                        JESvc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
                        MessageBox.Show("AMJobEngine Service started sucessfully")
                    End If
                Catch ex As Exception
                    MessageBox.Show("Could not start the AMJobEngine Service, please try to start it manually")
                    ' The -1 marks a failed service start for end_log. It comes after the messages
                    ' above, so it does not change which message was shown.
                    errors = -1
                End Try
            End If
        End If
        ' Called outside the running check, so the log is ended on every path that reaches this
        ' point.
        errorlog.end_log(filecount, errors)
        closed = True
        ' The method pauses 1.5 seconds after closed is set before it returns.
        Thread.Sleep(1500)
    End Sub

    ''' <summary>
    ''' Recursive walk of one folder. It handles this folder's files first, then descends into each
    ''' subfolder, passing archiveroot down unchanged. Each listing and each file has its own Try,
    ''' so one failure is logged and counted without stopping its siblings until run is cleared.
    ''' </summary>
    Private Sub processnewfolder(ByVal newfolder As String, ByVal archiveroot As String)
        '-folderecord  = a string representing the path to a directory/folder already discovered

        'Enumerate sub-records (less links)
        If run Then
            ' A folder that no longer exists is skipped silently and adds nothing to errors.
            If My.Computer.FileSystem.DirectoryExists(newfolder) Then
                Dim subrecords As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Try
                    ' If the file listing fails, subrecords stays Nothing and the files are
                    ' skipped, but the subfolders below are still listed and walked.
                    subrecords = My.Computer.FileSystem.GetFiles(newfolder)
                Catch ex As Exception
                    errors += 1
                    If errors >= 20 Then run = False
                    errorlog.NewError(ex)
                End Try

                Dim validitems(79) As String

                If subrecords IsNot Nothing Then
                    For Each subrecord As String In subrecords
                        If run Then
                            Try
                                'Check for rogue script files (possibly left over by previous versions of the archiving app)
                                Dim variable As FileInfo = New FileInfo(subrecord)
                                ' ToLower makes the test case-insensitive, so ".BAT" also matches.
                                ' Files with any other extension are left untouched.
                                If variable.Extension.ToLower.Equals(".bat") Then
                                    ' Pacing: wait milliseconds elapse before each stub is
                                    ' processed, on top of the sleep inside match_file_security.
                                    If wait > 0 Then Thread.Sleep(wait)
                                    processscriptfile(subrecord, archiveroot)
                                End If
                            Catch ex As Exception
                                ' Any exception thrown by processscriptfile or its helpers lands
                                ' here and counts once against the error limit.
                                errors += 1
                                If errors >= 20 Then run = False
                                errorlog.NewError(ex)
                            End Try
                        End If
                    Next
                End If

                'Enumerate directories
                Dim subfolderrecord As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Try
                    ' A failed subfolder listing leaves subfolderrecord Nothing, which ends the
                    ' walk of this branch.
                    subfolderrecord = My.Computer.FileSystem.GetDirectories(newfolder)
                Catch ex As Exception
                    errors += 1
                    If errors >= 20 Then run = False
                    errorlog.NewError(ex)
                End Try
                If subfolderrecord IsNot Nothing Then
                    For Each subsubfolderrecord As String In subfolderrecord
                        ' currentitem is updated even when run is False and the recursion below is
                        ' skipped.
                        currentitem = subsubfolderrecord.ToString
                        ' Each recursive call re-checks run, so clearing it stops descent at the
                        ' next folder.
                        If run Then processnewfolder(subsubfolderrecord, archiveroot)
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds one stub file. The first line, minus "REM ", is the original file path; the second
    ''' is the archived copy's path; the third is kept verbatim as the archive time. filecount rises
    ''' before any parsing, so stubs that fail still count.
    ''' </summary>
    Private Sub processscriptfile(ByVal scriptfile As String, ByVal archiveroot As String)
        'This script file is in the form of a batch file not an ACM 1.0.1x shortcut.
        'Migrate the shortcut first and then create the batch file to replace this one.
        'Both will contain the archive time embedded in the file name however.

        filecount += 1

        'Create an array to hold the lines of the batch file in and read the batch file into memory
        Dim batchlines(119) As String
        ' The array holds 120 lines. A longer stub throws IndexOutOfRangeException, which the
        ' caller counts as an error.
        Dim batchreader As New StreamReader(scriptfile)
        Dim linecounter As Integer

        linecounter = 0
        Do Until batchreader.EndOfStream
            batchlines(linecounter) = batchreader.ReadLine
            linecounter += 1
        Loop

        batchreader.Close()

        ' Strips the four characters of "REM ". An empty stub leaves batchlines(0) Nothing and a
        ' shorter line throws, and the caller counts either case as an error.
        Dim source As String = batchlines(0).Remove(0, 4)
        Dim destination As String
        Dim shortcutname As String
        Dim archivedfile As String

        ' The shortcut sits beside the original file with .lnk appended to its full name, for
        ' example "C:\docs\report.docx.lnk".
        shortcutname = source & ".lnk"

        ' Example: "REM \\srv\arch\2010\a.docx" gives "\\srv\arch\2010\a.docx", then
        ' "srv\arch\2010\a.docx", then "arch\2010\a.docx", then "\2010\a.docx", which is finally
        ' prefixed with archivelocation.
        destination = batchlines(1).Remove(0, 4)
        destination = destination.Remove(0, 2) 'Remove the drive letter and :
        destination = destination.Remove(0, destination.IndexOf("\") + 1) 'Remove the hostname
        destination = destination.Remove(0, destination.IndexOf("\")) 'Remove the sharename
        destination = archivelocation & destination
        ' The third line is passed on unchanged and becomes the third line of the new stub.
        archivedfile = batchlines(2)

        'Create and write the new batch file to where it was
        'if first delete the shortcut from the target
        If My.Computer.FileSystem.FileExists(shortcutname) Then My.Computer.FileSystem.DeleteFile(shortcutname)

        'Delete inefficient batchfile
        My.Computer.FileSystem.DeleteFile(scriptfile)

        'Write the new batchfile and shortcut
        create_batchfile(source, destination, shortcutname, scriptfile, archivedfile)
        ' The new stub is written before the shortcut, and the shortcut targets the stub's path.
        ' The icon is chosen from the extension of the archived path, not the original path.
        create_shortcut(shortcutname, scriptfile, destination, archiveroot)
        ' Access rules come from the archived copy. If it is missing, this call throws after both
        ' new files already exist, and the error is counted by the caller.
        match_file_security(destination, scriptfile)
        match_file_security(destination, shortcutname)
    End Sub

    ''' <summary>
    ''' Builds the replacement stub at batchname. When run, the stub restores the archived copy to
    ''' the original path, or to the first free alternate name, deletes the archived copy and the
    ''' shortcut, then opens the file.
    ''' </summary>
    Private Function create_batchfile(ByVal Sourcefile As String, ByVal dest As String, ByVal shortcutname As String, ByVal batchname As String, ByVal archivetime As String)
        'each archived batch file has the original file location and the archived data file location as the first two
        'lines of the file
        'then the commandline to find this datafile
        'then the archived time on line three of the file

        Dim Sourcefile1, Sourcefile2, Sourcefile3, Sourcefile4, Sourcefile5, Sourcefile6, Sourcefile7, Sourcefile8, Sourcefile9, Sourcefile10 As String
        Dim fso As FileInfo = My.Computer.FileSystem.GetFileInfo(Sourcefile)
        Dim filetype As String = fso.Extension
        ' Example: "C:\docs\report.docx" gives filename "C:\docs\report" and filetype ".docx", so
        ' alternate 1 is "C:\docs\report(Recalled from archive-1).docx".
        Dim lastperiod As Integer = Sourcefile.Length - filetype.Length
        Dim length As Integer = Sourcefile.Length
        Dim difference As Integer = length - lastperiod
        ' With no extension, filetype is empty and filename is the whole path, so alternate 1
        ' becomes "path(Recalled from archive-1)".
        Dim filename As String = Sourcefile.Remove(lastperiod, difference)
        Sourcefile1 = filename + "(Recalled from archive-1)" & filetype
        Sourcefile2 = filename + "(Recalled from archive-2)" & filetype
        Sourcefile3 = filename + "(Recalled from archive-3)" & filetype
        Sourcefile4 = filename + "(Recalled from archive-4)" & filetype
        Sourcefile5 = filename + "(Recalled from archive-5)" & filetype
        Sourcefile6 = filename + "(Recalled from archive-6)" & filetype
        Sourcefile7 = filename + "(Recalled from archive-7)" & filetype
        Sourcefile8 = filename + "(Recalled from archive-8)" & filetype
        Sourcefile9 = filename + "(Recalled from archive-9)" & filetype
        Sourcefile10 = filename + "(Recalled from archive-10)" & filetype

        'Create an array to hold the lines of the batch file in
        Dim batchlines(119) As String

        'NewBatchScript
        batchlines(00) = "REM " + Sourcefile.ToString
        ' The first three lines repeat the stub's own layout, so processscriptfile could parse
        ' this file again.
        batchlines(01) = "REM " + dest.ToString
        batchlines(02) = archivetime
        ' If the original path is free, the archived copy is moved back there. Otherwise control
        ' jumps to the next alternate name.
        batchlines(03) = "if exist " + Chr(34) + Sourcefile.ToString + Chr(34) + " goto alternate1"
        batchlines(04) = "REM Fetching file from archive- please wait"
        batchlines(05) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile.ToString
        batchlines(06) = "REM Deleting copy from archive- please wait"
        ' The archived copy is deleted only if the restored file now exists, that is, only after a
        ' successful move.
        batchlines(07) = "if exist " + Chr(34) + Sourcefile.ToString + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(08) = "REM Tidying shortcuts- please wait"
        ' The shortcut is removed under the same test, so it survives if the restore failed.
        batchlines(09) = "if exist " + Chr(34) + Sourcefile.ToString + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(10) = "REM Opening file- please wait"
        ' A bare quoted path on its own line opens the file with whatever program is associated
        ' with its type.
        batchlines(11) = Chr(34) + Sourcefile.ToString + Chr(34)
        ' The goto skips every later alternate block once one has been used.
        batchlines(12) = "goto end"
        batchlines(13) = ":alternate1"
        batchlines(14) = "if exist " + Chr(34) + Sourcefile1 + Chr(34) + " goto alternate2"
        batchlines(15) = "REM Fetching file from archive- please wait"
        batchlines(16) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile1
        batchlines(17) = "REM Deleting copy from archive- please wait"
        batchlines(18) = "if exist " + Chr(34) + Sourcefile1 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(19) = "REM Tidying shortcuts- please wait"
        batchlines(20) = "if exist " + Chr(34) + Sourcefile1 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(21) = "REM Opening file- please wait"
        batchlines(22) = Chr(34) + Sourcefile1 + Chr(34)
        batchlines(23) = "goto end"

        batchlines(24) = ":alternate2"
        batchlines(25) = "if exist " + Chr(34) + Sourcefile2 + Chr(34) + " goto alternate3"
        batchlines(26) = "REM Fetching file from archive- please wait"
        batchlines(27) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile2
        batchlines(28) = "REM Deleting copy from archive- please wait"
        batchlines(29) = "if exist " + Chr(34) + Sourcefile2 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(30) = "REM Tidying shortcuts- please wait"
        batchlines(31) = "if exist " + Chr(34) + Sourcefile2 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(32) = "REM Opening file- please wait"
        batchlines(33) = Chr(34) + Sourcefile2 + Chr(34)
        batchlines(34) = "goto end"

        batchlines(35) = ":alternate3"
        batchlines(36) = "if exist " + Chr(34) + Sourcefile3 + Chr(34) + " goto alternate4"
        batchlines(37) = "REM Fetching file from archive- please wait"
        batchlines(38) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile3
        batchlines(39) = "REM Deleting copy from archive- please wait"
        batchlines(40) = "if exist " + Chr(34) + Sourcefile3 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(41) = "REM Tidying shortcuts- please wait"
        batchlines(42) = "if exist " + Chr(34) + Sourcefile3 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(43) = "REM Opening file- please wait"
        batchlines(44) = Chr(34) + Sourcefile3 + Chr(34)
        batchlines(45) = "goto end"

        batchlines(46) = ":alternate4"
        batchlines(47) = "if exist " + Chr(34) + Sourcefile4 + Chr(34) + " goto alternate5"
        batchlines(48) = "REM Fetching file from archive- please wait"
        batchlines(49) = "move /Y " + Chr(34) + dest + Chr(34) + " " + Chr(34) + Sourcefile4
        batchlines(50) = "REM Deleting copy from archive- please wait"
        batchlines(51) = "if exist " + Chr(34) + Sourcefile4 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchlines(52) = "REM Tidying shortcuts- please wait"
        batchlines(53) = "if exist " + Chr(34) + Sourcefile4 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(54) = "REM Opening file- please wait"
        batchlines(55) = Chr(34) + Sourcefile4 + Chr(34)
        batchlines(56) = "goto end"

        batchlines(57) = ":alternate5"
        batchlines(58) = "if exist " + Chr(34) + Sourcefile5 + Chr(34) + " goto alternate6"
        batchlines(59) = "REM Fetching file from archive- please wait"
        batchlines(60) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile5
        batchlines(61) = "REM Deleting copy from archive- please wait"
        batchlines(62) = "if exist " + Chr(34) + Sourcefile5 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(63) = "REM Tidying shortcuts- please wait"
        batchlines(64) = "if exist " + Chr(34) + Sourcefile5 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(65) = "REM Opening file- please wait"
        batchlines(66) = Chr(34) + Sourcefile5 + Chr(34)
        batchlines(67) = "goto end"

        batchlines(68) = ":alternate6"
        batchlines(69) = "if exist " + Chr(34) + Sourcefile6 + Chr(34) + " goto alternate7"
        batchlines(70) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile6
        batchlines(71) = "REM Deleting copy from archive- please wait"
        batchlines(72) = "if exist " + Chr(34) + Sourcefile6 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(73) = "REM Tidying shortcuts- please wait"
        batchlines(74) = "if exist " + Chr(34) + Sourcefile6 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(75) = "REM Opening file- please wait"
        batchlines(76) = Chr(34) + Sourcefile6 + Chr(34)
        batchlines(77) = "goto end"

        batchlines(78) = ":alternate7"
        batchlines(79) = "if exist " + Chr(34) + Sourcefile7 + Chr(34) + " goto alternate8"
        batchlines(80) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile7
        batchlines(81) = "REM Deleting copy from archive- please wait"
        batchlines(82) = "if exist " + Chr(34) + Sourcefile7 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(83) = "REM Tidying shortcuts- please wait"
        batchlines(84) = "if exist " + Chr(34) + Sourcefile7 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(85) = "REM Opening file- please wait"
        batchlines(86) = Chr(34) + Sourcefile7 + Chr(34)
        batchlines(87) = "goto end"

        batchlines(88) = ":alternate8"
        batchlines(89) = "if exist " + Chr(34) + Sourcefile8 + Chr(34) + " goto alternate9"
        batchlines(90) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile8
        batchlines(91) = "REM Deleting copy from archive- please wait"
        batchlines(92) = "if exist " + Chr(34) + Sourcefile8 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(93) = "REM Tidying shortcuts- please wait"
        batchlines(94) = "if exist " + Chr(34) + Sourcefile8 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(95) = "REM Opening file- please wait"
        batchlines(96) = Chr(34) + Sourcefile8 + Chr(34)
        batchlines(97) = "goto end"

        batchlines(98) = ":alternate9"
        batchlines(99) = "if exist " + Chr(34) + Sourcefile9 + Chr(34) + " goto alternate10"
        batchlines(100) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile9
        batchlines(101) = "REM Deleting copy from archive- please wait"
        batchlines(102) = "if exist " + Chr(34) + Sourcefile9 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(103) = "REM Tidying shortcuts- please wait"
        batchlines(104) = "if exist " + Chr(34) + Sourcefile9 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(105) = "REM Opening file- please wait"
        batchlines(106) = Chr(34) + Sourcefile9 + Chr(34)
        batchlines(107) = "goto end"

        ' The last alternate has no existence test, so "move /Y" overwrites any file already at
        ' this name.
        batchlines(108) = ":alternate10"
        batchlines(109) = "REM Fetching file from archive- please wait"
        batchlines(110) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile10
        batchlines(111) = "REM Deleting copy from archive- please wait"
        batchlines(112) = "if exist " + Chr(34) + Sourcefile10 + Chr(34) + " del " + Chr(34) + dest.ToString + Chr(34) + " /f"
        batchlines(113) = "REM Tidying shortcuts- please wait"
        batchlines(114) = "if exist " + Chr(34) + Sourcefile10 + Chr(34) + " del " + Chr(34) + shortcutname + Chr(34) + " /f"
        batchlines(115) = "REM Opening file- please wait"
        batchlines(116) = Chr(34) + Sourcefile10 + Chr(34)


        ' Every successful block ends by jumping here, so the script always ends with this exit.
        batchlines(117) = ":end"
        batchlines(118) = "exit"


        'write a stream to create the new batch file and write each array member as a line
        Dim batchwriter As StreamWriter
        Dim counter As Integer
        ' False means an existing file at batchname is overwritten, not appended to.
        batchwriter = New StreamWriter(batchname, False)
        ' Writes indexes 0 to 118. Slot 119 is never filled and calling ToString on it would
        ' throw, so the loop stops one short of the array's end.
        For counter = 0 To batchlines.Length - 2
            batchwriter.WriteLine(batchlines(counter).ToString)
        Next
        batchwriter.Close()

        'Set the attributes on the new file
        File.SetAttributes(batchname, FileAttributes.Normal)
        ' Each SetAttributes call replaces all attributes, so the file ends with NotContentIndexed
        ' alone, and any earlier read-only or hidden flag is cleared.
        File.SetAttributes(batchname, FileAttributes.NotContentIndexed)

        ' Returns batchname unchanged.
        Return (batchname)
    End Function

    ''' <summary>
    ''' Creates a .lnk at shortcutfile whose target is the new stub. The icon is chosen from the
    ''' archived file's extension and looked up under archiveloc.
    ''' </summary>
    Private Sub create_shortcut(ByVal shortcutfile As String, ByVal batchfilename As String, ByVal archivedfile As String, ByVal archiveloc As String)
        'create the shortcut
        'First figure out what icon to assign to the shortcut

        Dim filetype As String = IO.Path.GetExtension(archivedfile)
        ' filetype keeps the leading dot.
        Dim iconpath As String = "not set"

        ' The first matching Case wins.
        Select Case filetype
            Case ".pptx"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppsm"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppam"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptx"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptm"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potx"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potm"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".xlsx"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlam"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsb"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsm"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltm"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltx"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".docx"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".docm"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotm"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotx"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".ans"
                iconpath = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".asp"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".aspx"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".avi"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".bmp"
                iconpath = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".cfg"
                iconpath = archiveloc & "\iconfiles\system.ico"
            Case ".config"
                iconpath = archiveloc & "\system\EXCEL.ico"
            Case ".csv"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".doc"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dot"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".gif"
                iconpath = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".htm"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".html"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".ini"
                iconpath = archiveloc & "\iconfiles\system.ico"
            Case ".jpg"
                iconpath = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".ldb"
                iconpath = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mdb"
                iconpath = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mht"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".mov"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mp3"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mpeg"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".msg"
                iconpath = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pdf"
                iconpath = archiveloc & "\iconfiles\ADOBE.ico"
            Case ".php"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".png"
                iconpath = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".pot"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppa"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppt"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pps"
                iconpath = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ps"
                iconpath = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".pst"
                iconpath = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pub"
                iconpath = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".rar"
                iconpath = archiveloc & "\iconfiles\WinRAR.ico"
            Case ".rtf"
                iconpath = archiveloc & "\iconfiles\WRITE.ico"
            Case ".sfx"
                iconpath = archiveloc & "\iconfiles\WINZIP.ico"
            Case ".tif"
                iconpath = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".txt"
                iconpath = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".wav"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wma"
                iconpath = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wpd"
                iconpath = archiveloc & "\iconfiles\WRITE.ico"
            Case ".wk1"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk2"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk3"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk4"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wps"
                iconpath = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".xls"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlt"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlw"
                iconpath = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xml"
                iconpath = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".zip"
                iconpath = archiveloc & "\iconfiles\WINZIP.ico"
            ' Any extension not listed above, including an empty one, falls here and leaves
            ' iconpath as "not set".
            Case Is <> "not set"
                iconpath = "not set"
        End Select
        ' The shortcut is built through the Windows Script Host shell object, late-bound through
        ' Object variables.
        Dim WshShell As Object = New WshShell
        Dim shortcut As Object

        shortcut = WshShell.CreateShortcut(shortcutfile.ToString)
        shortcut.TargetPath = batchfilename.ToString
        ' With "not set", no icon location is written to the shortcut.
        If iconpath.Equals("not set") = False Then shortcut.IconLocation = iconpath.ToString
        shortcut.Description = "Archived by Archive Manager"
        ' Save writes the .lnk file to shortcutfile, replacing the one processscriptfile deleted.
        shortcut.Save()
    End Sub

    ''' <summary>
    ''' Copies the access-rule section of orig_file's security descriptor onto new_file. It sleeps
    ''' wait milliseconds first. Exceptions other than the one filtered below reach
    ''' processnewfolder's per-file catch.
    ''' </summary>
    Private Sub match_file_security(ByVal orig_file As String, ByVal new_file As String)
        Thread.Sleep(wait)
        ' Only the Access section (the discretionary access list) is read and copied; the owner,
        ' group and audit sections of new_file are not taken from orig_file.
        Dim sectype As AccessControlSections = AccessControlSections.Access
        Dim original_ACL As FileSecurity
        Try
            original_ACL = System.IO.File.GetAccessControl(orig_file, sectype)
        Catch ex As PlatformNotSupportedException When System.IO.File.Exists(orig_file)
            Return 'this file system keeps no access rules to copy
        End Try
        Dim newacl As New FileSecurity
        ' The rules are copied as SDDL text into a new FileSecurity, so nothing read from
        ' orig_file is applied to new_file except the access section.
        Dim newacl_sddl As String = original_ACL.GetSecurityDescriptorSddlForm(sectype)
        newacl.SetSecurityDescriptorSddlForm(newacl_sddl)
        ' SetAccessControl writes the copied rules onto new_file, which processscriptfile calls
        ' once for the stub and once for the shortcut.
        System.IO.File.SetAccessControl(new_file, newacl)
    End Sub
End Class
