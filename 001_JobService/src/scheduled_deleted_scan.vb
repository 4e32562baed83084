Imports Microsoft.Win32
Imports IWshRuntimeLibrary
Imports System.Xml
Imports System.Security.AccessControl

Public Class scheduled_deleted_scan
    'this class is the to do a scan for deleted files on locations being source monitored

    Public openedby As JobScheduleEngine
    Public filestocheck As New ArrayList   'filestocheck holds the list of files being archived to check for
    Public archiveloc As String    ' holds the location files are being moved to
    Public run As Boolean = True   'if this is set to false close down after current item completed
    Public ds As New DataSet   ' hold job settings
    Private regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    Private InstLoc As String = CStr(regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory))  'path is were this archiving service is installed 

    Public Sub New()
        regKey.Close()
    End Sub
    Private errorlogfile As New error_log   ' create new error log object for each scan
    Public errorcount As Integer = 0    'incremented for consecutive errors, on successful connection to source_directory count is set back to 0
    Private dt As New DataTable     'hold information on files being checked for
    Public deletefiles As Boolean = False   'if true will remove backup archive files when a recall batch file cannot be found that matches the backup archive file
    Public Sub startscan()
        'starts the scan for opening files moved be the service
        'the delete bat file processing is turned off, however execution of link to bat code in the scan has made 
        Try
            'start the scan
            errorlogfile.prop_path = InstLoc & "\DeletedFileScan.html"
            errorlogfile.start_log("the deleted file scan", "all configured job locations")

            'create columns which will be stored in datatable dt
            Dim dcarchivedfiles As New DataColumn("archived file", Type.GetType("System.String"))
            dt.Columns.Add(dcarchivedfiles)
            ' create columns which will be stored in datatable dt
            Dim dcfilenametofind As New DataColumn("filenametofind", Type.GetType("System.String"))
            dt.Columns.Add(dcfilenametofind)
            ' create columns which will be stored in datatable dt
            Dim dcfound As New DataColumn("found", Type.GetType("System.Boolean"))
            dt.Columns.Add(dcfound)

            'put list of files to find into dt
            Dim dr As DataRow

            Dim archiveloc As String

            For Each archiveloc In filestocheck
                dr = dt.NewRow
                dr("archived file") = archiveloc 'full archive link file address
                dr("filenametofind") = archiveloc.Remove(0, archiveloc.LastIndexOf("\") + 1) & ".lnk"
                dr("found") = False
                dr.EndEdit()
                dt.Rows.Add(dr)

            Next
            dt.AcceptChanges()

            Dim waitfor As Integer = 0
            Dim count As Integer = 0
            Dim skipped As Boolean = False

            ' locate source folders to be monitored by jobsource and match to archive files
            Do While count < ds.Tables("scheduled_jobs").Rows.Count
                dr = ds.Tables("scheduled_jobs").Rows(count)
                'get throttle settings from job
                If dr("job_utilization").ToString.ToLower.Equals("trickle") Then
                    waitfor = 2000
                ElseIf dr("job_utilization").ToString.ToLower.Equals("low") Then
                    waitfor = 1000
                ElseIf dr("job_utilization").ToString.ToLower.Equals("normal") Then
                    waitfor = 500
                ElseIf dr("job_utilization").ToString.ToLower.Equals("high") Then
                    waitfor = 350
                End If

                If run.Equals(True) And My.Computer.FileSystem.DirectoryExists(dr("job_source")).Equals(True) Then
                    new_folder(dr("job_source").ToString, waitfor, dr("job_source").ToString)
                    'check for new source folders if not found to back to the service
                Else
                    skipped = True
                End If

                count += 1
            Loop
            'deletes backup files and bat files which no longer have links back to them, once every source
            'has been scanned without an error
            If deletefiles.Equals(True) And skipped.Equals(False) And errorcount.Equals(0) Then
                Dim drcheckfiles As DataRow
                For Each drcheckfiles In dt.Rows
                    If drcheckfiles("found").Equals(False) Then
                        Try
                            'check for and delete backup archive file
                            If System.IO.File.Exists(drcheckfiles("archived file")) Then My.Computer.FileSystem.DeleteFile(drcheckfiles("archived file"))
                            'check for and delete bat file
                            If System.IO.File.Exists(drcheckfiles("archived file") & ".bat") Then My.Computer.FileSystem.DeleteFile(drcheckfiles("archived file") & ".bat")
                        Catch ex As Exception
                            errorlogfile.NewSpecificError("Unable to purge deleted file " & drcheckfiles("archived file"))
                            errorlogfile.NewError(ex)
                        End Try

                    End If
                Next
            End If
            'when complete remove any old checks that are no longer connected to file movement checks
            dt.Rows.Clear()
            dt.Columns.Clear()

            'wait up to 100 seconds for arraylist checks to be updated
            count = 0
            'revalidate the filestocheck array against current filemovement jobs
            Do While openedby.deletescanarrayupdating.Equals(True) And count < 100
                System.Threading.Thread.Sleep(1000)
                count += 1
            Loop
            If openedby.deletescanarrayupdating = False Then
                openedby.deletescanarrayupdating = True
                openedby.deletescanarray.Clear()
                openedby.deletescannrunning = False
                openedby.deletescanarrayupdating = False
            End If
        Catch ex As Exception
            errorlogfile.NewError(ex)
            errorlogfile.NewSpecificError("Error encountered during scan for deleted files")

        Finally

            errorlogfile.end_log(0, 0, 0, 0, 0)

        End Try
    End Sub

    Private Sub new_folder(ByVal folder As String, ByVal wait As Integer, ByVal origsource As String)
        'create a new checking class for any new folder found and start it up
        Dim drwait As DataRow
        Dim tocheck As Boolean = True

        For Each drwait In dt.Rows
            If drwait("found").Equals(False) Then
                tocheck = False
            End If
        Next

        If tocheck.Equals(False) Then
            System.Threading.Thread.Sleep(wait)
            If run.Equals(True) Then
                Dim files As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Dim dirs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                Try
                    files = unc_listing.GetFiles(folder)
                Catch ex As Exception
                    '   'error encountered how to deal with this be best to log it and purle slowy?
                    errorlogfile.NewError(ex)
                    errorlogfile.NewSpecificError(folder)
                    errorcount += 1
                    If errorcount > 20 Then run = False
                End Try
                If files IsNot Nothing AndAlso files.Count > 0 Then
                    Dim toremove As String = ""
                    For Each str As String In files
                        'find any files in the list that match changed files
                        toremove = str.Remove(0, str.LastIndexOf("\") + 1)
                        Dim dr As DataRow
                        For Each dr In dt.Rows
                            If dr("found").Equals(False) And dr("filenametofind").ToString.ToLower.Equals(toremove.ToString.ToLower) Then
                                If checkfile(str, dr, origsource).Equals(True) Then
                                    dr("found") = True
                                    dr.EndEdit()
                                End If
                            End If
                        Next
                    Next
                End If

                System.Threading.Thread.Sleep(wait)
                Try
                    dirs = unc_listing.GetDirectories(folder)

                Catch ex As Exception
                    '   'error encountered how to deal with this be best to log it and purle slowy?
                    errorlogfile.NewError(ex)
                    errorlogfile.NewSpecificError(folder)
                    errorcount += 1
                    If errorcount > 20 Then run = False
                End Try
                'scan other folders in the folder
                If dirs IsNot Nothing Then
                    For Each str As String In dirs
                        new_folder(str, wait, origsource)
                    Next
                End If
            End If

        End If

    End Sub
    Private Function checkfile(ByVal shortcut_new As String, ByVal dsrow As DataRow, ByVal origsource As String)
        'create class for checking file
        'create class to check link file on save for deletion
        Dim found As Boolean = False
        Dim batchfile As String = dsrow("archived file").ToString.ToLower & ".bat"


        If get_target(shortcut_new).ToString.ToLower.Equals(batchfile.ToString.ToLower) Then
            found = True
            errorlogfile.postcomment("Found files, targets match ->" & shortcut_new & " - " & batchfile)
            'rename backup archive copy to friendlyname from addresses in shortcuts
            'if backup archive copy exists then move file bats and shortcuts to other bat names else leave these in place
            'if bat file is moved then recheck bat files targets then work with actual target
            Dim backupfilebefore As String = dsrow("archived file").ToString.ToLower
            Dim backupfileafter As String
            'create recalled archive copy path
            Dim recalledfile As String = shortcut_new.ToString.ToLower.Replace(origsource.ToString.ToLower, origsource.Replace("\", "-"))

            recalledfile = recalledfile.Remove(0, 2)
            recalledfile = archiveloc & "\" & recalledfile.ToString.ToLower.Replace("\" & dsrow("filenametofind").ToString.ToLower, "")

            backupfileafter = recalledfile & backupfilebefore.Remove(0, backupfilebefore.LastIndexOf("\"))
            Dim recalledbatch As String = backupfileafter & ".bat"
            Dim shortcut_false As String = shortcut_new.ToLower.Replace(".lnk", "")

            'sub to check success and attribute copy of backup avchived file if exists
            Try
                If My.Computer.FileSystem.FileExists(backupfilebefore) Then My.Computer.FileSystem.CopyFile(backupfilebefore, backupfileafter)

                'sub to check if bat file exists
                Dim targettxt As String
                Dim objReadertargettxt As New System.IO.StreamReader(batchfile)
                targettxt = objReadertargettxt.ReadLine
                targettxt = objReadertargettxt.ReadLine
                targettxt = objReadertargettxt.ReadLine
                objReadertargettxt.Close()

                'if a backup file has been found to recall then create the batch file to recall it
                If My.Computer.FileSystem.FileExists(backupfileafter) Then
                    create_batchfile(shortcut_false, backupfileafter, targettxt)
                End If
                'if a recall batch file name is identical to orig then move shortcuts and bats
                If My.Computer.FileSystem.FileExists(recalledbatch) Then
                    System.IO.File.SetAttributes(batchfile, IO.FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteFile(batchfile)
                    System.IO.File.SetAttributes(shortcut_new, IO.FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteFile(shortcut_new)
                    create_shortcut(shortcut_false, recalledbatch)

                End If

                'copy security and dates etc from the archive copy to the recalled backup file
                If System.IO.File.Exists(backupfilebefore).Equals(True) And System.IO.File.Exists(backupfileafter).Equals(True) Then
                    'copy date created info here
                    Dim archivedfileattributes As System.IO.FileAttributes = System.IO.File.GetAttributes(backupfilebefore)
                    Dim archivedfilecreationinfo As New System.IO.FileInfo(backupfilebefore)
                    Dim recalledfilecreationinfo As New System.IO.FileInfo(backupfileafter)
                    'make sure copied file attributes = folder attributes
                    System.IO.File.SetAttributes(backupfileafter, IO.FileAttributes.Normal)

                        If (archivedfileattributes And IO.FileAttributes.Archive) <> 0 Then System.IO.File.SetAttributes(backupfileafter, (System.IO.File.GetAttributes(backupfileafter) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.Archive)
                        If (archivedfileattributes And IO.FileAttributes.NotContentIndexed) <> 0 Then System.IO.File.SetAttributes(backupfileafter, (System.IO.File.GetAttributes(backupfileafter) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.NotContentIndexed)
                        If (archivedfileattributes And IO.FileAttributes.System) <> 0 Then System.IO.File.SetAttributes(backupfileafter, (System.IO.File.GetAttributes(backupfileafter) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.System)
                        If (archivedfileattributes And IO.FileAttributes.Hidden) <> 0 Then System.IO.File.SetAttributes(backupfileafter, (System.IO.File.GetAttributes(backupfileafter) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.Hidden)

                        recalledfilecreationinfo.CreationTime = archivedfilecreationinfo.CreationTime
                        recalledfilecreationinfo.LastWriteTime = archivedfilecreationinfo.LastWriteTime
                        recalledfilecreationinfo.LastAccessTime = archivedfilecreationinfo.LastAccessTime




                    match_file_security(shortcut_new, backupfileafter)
                    match_file_security(shortcut_new, recalledbatch)
                    'match permissions on parent folder
                    match_folder_security(shortcut_new.Replace("\" & System.IO.Path.GetFileName(shortcut_new), ""), backupfileafter.Replace("\" & System.IO.Path.GetFileName(backupfilebefore), ""), True)

                    'delete the backup archive file
                    System.IO.File.SetAttributes(backupfilebefore, IO.FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteFile(backupfilebefore)
                End If

            Catch ex As Exception
                errorlogfile.NewError(ex)
            End Try
        End If
        Return found
    End Function
    Private Function get_target(ByVal file As String) As String
        'function to return the path of the target from a shortcut file
        Dim objShell As WshShell = New WshShellClass
        Dim tempstr As String
        tempstr = ""
        Try
            Dim objlink As Object = objShell.CreateShortcut(file)
            tempstr = objlink.TargetPath
        Catch ex As Exception
            tempstr = ex.Message
        End Try
        Return tempstr
    End Function
    Private Function create_batchfile(ByVal Sourcefile As String, ByVal dest As String, ByVal moveddate As String)
        'function to create bat files on restore
        Dim batchfile As String = dest & ".bat"
        Dim orig_complete As String = Sourcefile.ToString & ".lnk"
        '' need to work on addressing files named file.1.ext 
        'look for extension
        Dim ext As String
        ext = IO.Path.GetExtension(Sourcefile)
        Dim extposition As Integer = Sourcefile.Length - ext.Length
        Dim origlen As Integer = Sourcefile.Length
        Dim extlen As Integer = origlen - extposition
        Dim filenameremove As String = Sourcefile.Remove(extposition, extlen)
        'creates file names for possible alternationsb

        Dim file2check1 As String = filenameremove & "(Recalled from archive-1)" & ext
        Dim file2check2 As String = filenameremove & "(Recalled from archive-2)" & ext
        Dim file2check3 As String = filenameremove & "(Recalled from archive-3)" & ext
        Dim file2check4 As String = filenameremove & "(Recalled from archive-4)" & ext
        Dim file2check5 As String = filenameremove & "(Recalled from archive-5)" & ext
        Dim file2check6 As String = filenameremove & "(Recalled from archive-6)" & ext
        Dim file2check7 As String = filenameremove & "(Recalled from archive-7)" & ext
        Dim file2check8 As String = filenameremove & "(Recalled from archive-8)" & ext
        Dim file2check9 As String = filenameremove & "(Recalled from archive-9)" & ext
        Dim file2check10 As String = filenameremove & "(Recalled from archive-10)" & ext

        'define upper bound of items to process
        Dim procitems As Integer = 119
        Dim writestring(procitems) As String
        'create string within bat file being rebuilt here
        writestring(0) = "REM " & Sourcefile.ToString
        writestring(1) = "REM " & dest.ToString
        writestring(2) = moveddate
        writestring(3) = "if exist """ & Sourcefile.ToString & """ goto alternate1"
        writestring(4) = "REM Fetching file from archive- please wait"
        writestring(5) = "move /Y " & """" & dest.ToString & """" & " " & """" & Sourcefile.ToString
        writestring(6) = "REM Deleting copy from archive- please wait"
        writestring(7) = "if exist """ & Sourcefile & """ del """ & dest & """ /f"
        writestring(8) = "REM Tidying shortcuts- please wait"
        writestring(9) = "if exist """ & Sourcefile & """ del """ & orig_complete & """ /f"
        writestring(10) = "REM Opening file- please wait"
        writestring(11) = """" + Sourcefile.ToString + """"
        writestring(12) = "goto end"
        'add routine to check for recall files
        '
        writestring(13) = ":alternate1"                                                'document not found label 
        writestring(14) = "if exist """ & file2check1 & """ goto alternate2"       'if file exists goto check2 
        writestring(15) = "REM Fetching file from archive- please wait"             'if file does not exist run the
        writestring(16) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check1   'copy file from archive
        writestring(17) = "REM Deleting copy from archive- please wait"             'delete copy from archive
        writestring(18) = "if exist """ & file2check1 & """ del """ & dest & """ /f"
        writestring(19) = "REM Tidying shortcuts- please wait"                      'delete copied shortcut from source
        writestring(20) = "if exist """ & file2check1 & """ del """ & orig_complete & """ /f"
        writestring(21) = "REM Opening file- please wait"                       'open the file

        writestring(22) = """" + file2check1 & """"
        writestring(23) = "goto end"                                                'goto end document not found
        writestring(24) = ":alternate2"                                             'label check 2
        writestring(25) = "if exist """ & file2check2 & """ goto alternate3"        'check 2
        writestring(26) = "REM Fetching file from archive- please wait"             'if file does not exist run the
        writestring(27) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check2   'copy file from archive
        writestring(28) = "REM Deleting copy from archive- please wait"             'delete copy from archive
        writestring(29) = "if exist """ & file2check2 & """ del """ & dest & """ /f"
        writestring(30) = "REM Tidying shortcuts- please wait"                      'delete copied shortcut from source
        writestring(31) = "if exist """ & file2check2 & """ del """ & orig_complete & """ /f"
        writestring(32) = "REM Opening file- please wait"                           'open the file
        writestring(33) = """" + file2check2 & """"
        writestring(34) = "goto end"                                                'goto end document not found
        '
        writestring(35) = ":alternate3"
        writestring(36) = "if exist """ & file2check3 & """ goto alternate4"
        writestring(37) = "REM Fetching file from archive- please wait"
        writestring(38) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check3
        writestring(39) = "REM Deleting copy from archive- please wait"
        writestring(40) = "if exist """ & file2check3 & """ del """ & dest & """ /f"
        writestring(41) = "REM Tidying shortcuts- please wait"
        writestring(42) = "if exist """ & file2check3 & """ del """ & orig_complete & """ /f"
        writestring(43) = "REM Opening file- please wait"
        writestring(44) = """" + file2check3 & """"
        writestring(45) = "goto end"
        '
        writestring(46) = ":alternate4"
        writestring(47) = "if exist """ & file2check4 & """ goto alternate5"
        writestring(48) = "REM Fetching file from archive- please wait"
        writestring(49) = "move /Y " & """" & dest & """" & " " & """" & file2check4
        writestring(50) = "REM Deleting copy from archive- please wait"
        writestring(51) = "if exist """ & file2check4 & """ del """ & dest & """ /f"
        writestring(52) = "REM Tidying shortcuts- please wait"
        writestring(53) = "if exist """ & file2check4 & """ del """ & orig_complete & """ /f"
        writestring(54) = "REM Opening file- please wait"
        writestring(55) = """" + file2check4 & """"
        writestring(56) = "goto end"
        '
        writestring(57) = ":alternate5"
        writestring(58) = "if exist """ & file2check5 & """ goto alternate6"
        writestring(59) = "REM Fetching file from archive- please wait"
        writestring(60) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check5
        writestring(61) = "REM Deleting copy from archive- please wait"
        writestring(62) = "if exist """ & file2check5 & """ del """ & dest & """ /f"
        writestring(63) = "REM Tidying shortcuts- please wait"
        writestring(64) = "if exist """ & file2check5 & """ del """ & orig_complete & """ /f"
        writestring(65) = "REM Opening file- please wait"
        writestring(66) = """" + file2check5 & """"
        writestring(67) = "goto end"
        ''
        writestring(68) = ":alternate6"
        writestring(69) = "if exist """ & file2check6 & """ goto alternate7"
        writestring(70) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check6
        writestring(71) = "REM Deleting copy from archive- please wait"
        writestring(72) = "if exist """ & file2check6 & """ del """ & dest & """ /f"
        writestring(73) = "REM Tidying shortcuts- please wait"
        writestring(74) = "if exist """ & file2check6 & """ del """ & orig_complete & """ /f"
        writestring(75) = "REM Opening file- please wait"
        writestring(76) = """" + file2check6 & """"
        writestring(77) = "goto end"
        '
        writestring(78) = ":alternate7"
        writestring(79) = "if exist """ & file2check7 & """ goto alternate8"
        writestring(80) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check7
        writestring(81) = "REM Deleting copy from archive- please wait"
        writestring(82) = "if exist """ & file2check7 & """ del """ & dest & """ /f"
        writestring(83) = "REM Tidying shortcuts- please wait"
        writestring(84) = "if exist """ & file2check7 & """ del """ & orig_complete & """ /f"
        writestring(85) = "REM Opening file- please wait"
        writestring(86) = """" + file2check7 & """"
        writestring(87) = "goto end"
        '
        writestring(88) = ":alternate8"
        writestring(89) = "if exist """ & file2check8 & """ goto alternate9"
        writestring(90) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check8
        writestring(91) = "REM Deleting copy from archive- please wait"
        writestring(92) = "if exist """ & file2check8 & """ del """ & dest & """ /f"
        writestring(93) = "REM Tidying shortcuts- please wait"
        writestring(94) = "if exist """ & file2check8 & """ del """ & orig_complete & """ /f"
        writestring(95) = "REM Opening file- please wait"
        writestring(96) = """" + file2check8 & """"
        writestring(97) = "goto end"
        '
        writestring(98) = ":alternate9"
        writestring(99) = "if exist """ & file2check9 & """ goto alternate10"
        writestring(100) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check9
        writestring(101) = "REM Deleting copy from archive- please wait"
        writestring(102) = "if exist """ & file2check9 & """ del """ & dest & """ /f"
        writestring(103) = "REM Tidying shortcuts- please wait"
        writestring(104) = "if exist """ & file2check9 & """ del """ & orig_complete & """ /f"
        writestring(105) = "REM Opening file- please wait"
        writestring(106) = """" + file2check9 & """"
        writestring(107) = "goto end"
        '
        writestring(108) = ":alternate10"
        writestring(109) = "REM Fetching file from archive- please wait"
        writestring(110) = "move /Y " & """" & dest.ToString & """" & " " & """" & file2check10
        writestring(111) = "REM Deleting copy from archive- please wait"
        writestring(112) = "if exist """ & file2check10 & """ del """ & dest & """ /f"
        writestring(113) = "REM Tidying shortcuts- please wait"
        writestring(114) = "if exist """ & file2check10 & """ del """ & orig_complete & """ /f"
        writestring(115) = "REM Opening file- please wait"
        writestring(116) = """" + file2check10 & """"
        '
        writestring(117) = ":end"
        writestring(118) = "exit"
        'write the array to file
        Dim i As Integer
        Try
            Dim objWriter As New System.IO.StreamWriter(batchfile, False)
            For i = 0 To writestring.Length - 2
                'the first three lines are stored details read back later, the rest are commands in which a literal percent sign is written doubled
                If i < 3 Then
                    objWriter.WriteLine(writestring(i).ToString)
                Else
                    objWriter.WriteLine(writestring(i).ToString.Replace("%", "%%"))
                End If

            Next
            objWriter.Close()
        Catch ex As Exception
            run = False
            errorcount += 1
            errorlogfile.NewSpecificError("Error encountered creating batch file " & batchfile.ToString)
            errorlogfile.NewError(ex)
        End Try
        Return batchfile
    End Function
    Private Function create_shortcut(ByVal origfile As String, ByVal batchfilename As String)
        'create shortcut on rebuild and remove the backup archive
        'run code to rebuild shortcut here
        Dim orig_complete As String = origfile.ToString & ".lnk"
        Dim extposition As Integer
        extposition = origfile.Length - IO.Path.GetExtension(origfile).Length
        Dim origlen As Integer = origfile.Length
        Dim extlen As Integer = origlen - extposition
        Dim filenamelen As Integer = origlen - extlen
        Dim ext As String
        ext = origfile.Remove(0, filenamelen).ToLower
        Dim iconalloc As String
        iconalloc = "not set"
        Select Case ext
            'seel case based on file type to set icon
            Case ".pptx"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppsm"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppam"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptx"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptm"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potx"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potm"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".xlsx"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlam"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsb"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsm"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltm"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltx"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".docx"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".docm"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotm"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotx"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".ans"
                iconalloc = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".asp"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".aspx"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".avi"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".bmp"
                iconalloc = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".cfg"
                iconalloc = archiveloc & "\iconfiles\system.ico"
            Case ".config"
                iconalloc = archiveloc & "\system\EXCEL.ico"
            Case ".csv"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".doc"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dot"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".gif"
                iconalloc = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".htm"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".html"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".ini"
                iconalloc = archiveloc & "\iconfiles\system.ico"
            Case ".jpg"
                iconalloc = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".ldb"
                iconalloc = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mdb"
                iconalloc = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mht"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".mov"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mp3"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mpeg"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".msg"
                iconalloc = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pdf"
                iconalloc = archiveloc & "\iconfiles\ADOBE.ico"
            Case ".php"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".png"
                iconalloc = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".pot"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppa"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppt"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pps"
                iconalloc = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ps"
                iconalloc = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".pst"
                iconalloc = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pub"
                iconalloc = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".rar"
                iconalloc = archiveloc & "\iconfiles\WinRAR.ico"
            Case ".rtf"
                iconalloc = archiveloc & "\iconfiles\WRITE.ico"
            Case ".sfx"
                iconalloc = archiveloc & "\iconfiles\WINZIP.ico"
            Case ".tif"
                iconalloc = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".txt"
                iconalloc = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".wav"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wma"
                iconalloc = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wpd"
                iconalloc = archiveloc & "\iconfiles\WRITE.ico"
            Case ".wk1"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk2"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk3"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk4"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wps"
                iconalloc = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".xls"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlt"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlw"
                iconalloc = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xml"
                iconalloc = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".zip"
                iconalloc = archiveloc & "\iconfiles\WINZIP.ico"
            Case "not set"
                'do nothing
            Case Else
                iconalloc = "not set"
        End Select
        Dim objShell As Object = New WshShellClass
        Dim objLink As Object = objShell.CreateShortcut(orig_complete.ToString)
        objLink.TargetPath = batchfilename.ToString
        If iconalloc.Equals("not set") = False Then objLink.IconLocation = iconalloc.ToString
        objLink.Description = "Archived by Archive Manager"
        objLink.Save()
        Return orig_complete
    End Function

    Private Sub match_file_security(ByVal orig_file As String, ByVal new_file As String)
        'function to match security on restored item to original item
        Try

            Dim currentSD As String
            Dim newFs As FileSecurity


            Dim orig_security As FileSecurity

            Dim accesssections As AccessControlSections = AccessControlSections.Access

            orig_security = IO.File.GetAccessControl(orig_file, accesssections)


            newFs = New FileSecurity

            currentSD = orig_security.GetSecurityDescriptorSddlForm(accesssections)
            newFs.SetSecurityDescriptorSddlForm(currentSD)
            IO.File.SetAccessControl(new_file, newFs)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
        Catch ex As Exception
            errorcount += 1
            errorlogfile.NewSpecificError("Could not set security on " & new_file & ". Please check that the account that this job is running as has sufficent permissions to the file.")
            run = False
        End Try

    End Sub
    Private Sub match_folder_security(ByVal from_folder As String, ByVal folder As String, ByVal inherit As Boolean)
        'sub to match folder permissions to original folder permissions
        Dim FolderName As String = from_folder
        Dim dInfo As New IO.DirectoryInfo(FolderName)
        Dim dSec As System.Security.AccessControl.DirectorySecurity
        Dim directoryaccess As Security.AccessControl.AccessControlSections = System.Security.AccessControl.AccessControlSections.Access


        Dim FolderName2 As String = folder
        Dim dinfo2 As New System.IO.DirectoryInfo(FolderName2)

        Try
            dSec = dInfo.GetAccessControl(directoryaccess)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
            Exit Sub
        End Try


        Dim currentSD As String = dSec.GetSecurityDescriptorSddlForm(directoryaccess)
        Dim newDsec As New System.Security.AccessControl.DirectorySecurity

        newDsec.SetSecurityDescriptorSddlForm(currentSD, directoryaccess)
        If inherit.Equals(False) Then newDsec.SetAccessRuleProtection(True, True)
        dinfo2.SetAccessControl(newDsec)
    End Sub



End Class
