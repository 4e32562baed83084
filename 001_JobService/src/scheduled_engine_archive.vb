Imports System.ServiceProcess
Imports System.IO
Imports System.Collections.ObjectModel
Imports Microsoft.Win32
Imports System.Threading
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Security
Imports System.Security.AccessControl


''' <summary>
''' Runs one archive job over a source folder tree. Any host can read its public counters and status
''' labels while the job runs, and can set run to False to stop it. newloc is the entry point: it
''' logs on as the configured account, waits for the archive root, then archives the root folder's
''' files itself and hands each subfolder that is not excluded to the recursive newsubdir. Both
''' routines pass eligible files to move, which copies the file and its attributes, ACL and
''' timestamps, then either keeps the source or replaces it with a shortcut that runs a recall batch
''' file.
''' </summary>
Public Class scheduled_engine_archive


    ''' <summary>
    ''' Destination path for the file newloc is handling. It is built from orig_destination plus the
    ''' file name before move is called, and move may swap in a numbered name if that path is taken.
    ''' </summary>
    Public fulldestpath As String
    ''' <summary>
    ''' Date compared with archivedate for the root folder's files: the last-write time when
    ''' chk_use_mod is True, else the last-access time. newsubdir uses its own local copy.
    ''' </summary>
    Public checkdate As Date
    Public filename As String
    Public file As String
    Public filetype As String
    Public orig_source As String
    Public orig_destination As String
    ''' <summary>
    ''' Archive root. newloc waits for it to exist, reads its Compressed attribute, and copyicons
    ''' and create_shortcut use its iconfiles subfolder.
    ''' </summary>
    Public archiveloc As String
    ''' <summary>
    ''' Cut-off date: a file whose checkdate is strictly earlier than this is eligible for
    ''' archiving.
    ''' </summary>
    Public archivedate As Date
    ''' <summary>
    ''' Values 0 and 1 restrict the job to sources on this machine, and 0 also stops the job after
    ''' 100 moved files.
    ''' </summary>
    Public prog_ver As Integer
    Public chk_use_mod As Boolean
    ''' <summary>
    ''' True replaces each archived source with the archive copy (plus optional shortcut); False
    ''' only copies and keeps the source in place.
    ''' </summary>
    Public chk_move As Boolean
    Public chk_shortcuts As Boolean
    ''' <summary>
    ''' When True, each subfolder is deleted after its contents are processed, provided it ends up
    ''' with no files and no subfolders.
    ''' </summary>
    Public chk_del_empty As Boolean
    ''' <summary>
    ''' When True, .tmp and .temp files older than one month are deleted instead of archived.
    ''' </summary>
    Public chk_del_temp As Boolean
    Public errorlog_path As String = ""

    Dim errorlogfile As New error_log
    ''' <summary>
    ''' Counts every logged failure in the job and is reported by end_log. The host can read it,
    ''' since it is public.
    ''' </summary>
    Public errorcount As Integer = 0
    ''' <summary>
    ''' Counts only security exceptions during copies; at 200 move stops the job.
    ''' </summary>
    Dim securityerrors As Integer = 0
    ''' <summary>
    ''' file_count and file_size_checked cover every file scanned; file_count_moved and
    ''' file_size_moved cover files handed to move. All four feed end_log, where the sizes are
    ''' turned into megabytes.
    ''' </summary>
    Public file_count As Long = 0
    Public file_size_checked As Long = 0
    Public file_count_moved As Long = 0
    Public file_size_moved As Long = 0
    ''' <summary>
    ''' Path fragments: any folder whose full path contains one of these, ignoring case, is skipped
    ''' along with everything under it.
    ''' </summary>
    Public exclusions As New ArrayList
    ''' <summary>
    ''' Extensions that qualify a file for archiving: check_extension returns False only for a
    ''' match, and a file is moved only when that result is False.
    ''' </summary>
    Public extensions As New ArrayList
    Public chk_progavoid As Boolean
    Public jobname As String = "Scanning...."
    ''' <summary>
    ''' Milliseconds slept before each file and before each attribute or ACL copy, so a value of 0
    ''' runs at full speed.
    ''' </summary>
    Public wait As Integer = 0
    ''' <summary>
    ''' lbl_status and lbl_currentfolder are progress text that the host can read while the job
    ''' runs.
    ''' </summary>
    Public lbl_status As String = "Scanning...."
    Public lbl_currentfolder As String = "Scanning...."
    Public pause As Boolean = False
    ''' <summary>
    ''' Cleared by any step that must end the job, or by the host, since it is public. Loops test it
    ''' after each file or folder and stop early.
    ''' </summary>
    Public run As Boolean = True
    ''' <summary>
    ''' Set to False once the scan has finished, before the log is closed and before newloc starts
    ''' waiting for prop_oktoclose.
    ''' </summary>
    Public running As Boolean = True
    Public starttime As Date
    Public password As String = ""
    Public user As String = ""
    Public domain As String = ""
    ''' <summary>
    ''' Field initializers run before the constructor body, so this key is open when InstLoc is read
    ''' from it and is then closed in New.
    ''' </summary>
    Private regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Install folder read from the registry, falling back to the current directory when the value
    ''' is absent. iconpath is built from it.
    ''' </summary>
    Private InstLoc As String = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)

    ''' <summary>
    ''' Only closes the registry key that the field initializers opened; all job settings are
    ''' assigned through the public fields afterwards.
    ''' </summary>
    Public Sub New()
        regKey.Close()
    End Sub
    ''' <summary>
    ''' Source of the icon files that copyicons copies into the archive, so that shortcuts can point
    ''' at icons stored next to the archived data.
    ''' </summary>
    Private iconpath As String = InstLoc.ToString & "\iconfiles"
    ''' <summary>
    ''' newloc does not return until the host sets this to True, which lets the host read the final
    ''' counters and labels first.
    ''' </summary>
    Public prop_oktoclose As Boolean = False
    Public debug As Boolean = False
    Private shortcuterrors As Boolean = False
    Private batcherrors As Boolean = False
    Private compress As Boolean = False
    ''' <summary>
    ''' Standard Win32 values for LogonUser: logon type 2 is an interactive logon and provider 0 is
    ''' the default provider.
    ''' </summary>
    Dim LOGON32_LOGON_INTERACTIVE As Integer = 2
    Dim LOGON32_PROVIDER_DEFAULT As Integer = 0

    ''' <summary>
    ''' ANSI entry point of the Win32 LogonUser call. On success it returns nonzero and puts a token
    ''' handle for the account in phToken.
    ''' </summary>
    Declare Function LogonUserA Lib "advapi32.dll" (ByVal lpszUsername As [String], ByVal lpszDomain As [String], ByVal lpszPassword As [String], ByVal dwLogonType As Integer, ByVal dwLogonProvider As Integer, ByRef phToken As IntPtr) As Integer

    ''' <summary>
    ''' Runs the whole job on the calling thread and blocks until the host allows it to close. The
    ''' order matters: open the log, log on and impersonate, check the source rule, wait for the
    ''' archive, prepare the destination, archive the root files, then recurse into subfolders.
    ''' Every stage tests run, so once a stage fails the later ones are skipped, but the log is
    ''' still closed and impersonation undone.
    ''' </summary>
    Public Sub newloc()
        errorlogfile.prop_path = errorlog_path

        ' A True result from start_log stops the job before logon and also suppresses end_log
        ' later.
        Dim log_ro As Boolean = errorlogfile.start_log(jobname, orig_source)
        If log_ro = True Then
            Me.run = False
            Me.errorcount += 1
        End If
        If debug = True Then
            errorlogfile.postcomment("starting job")
        End If
        Dim excluded As Boolean
        Dim lastaccessed As Date
        Dim lastchanged As Date
        Dim created As Date
        Dim fileinfo As IO.FileInfo
        Dim run_excluded As Boolean = False

        If debug = True Then
            errorlogfile.postcomment("archiving files older than " & Me.archivedate)
        End If
        ' Start time of the job.
        Me.starttime = My.Computer.Clock.LocalTime
        excluded = False

        'login
        'assign error flag
        Dim loginerrors As Boolean = False
        Dim accessErrors As Boolean = False
        Dim impersonationContext As WindowsImpersonationContext
        Dim curr_user As WindowsIdentity
       
        'set date 1 month ago for use later
        Dim onemonthago As Date
        ' Cut-off for deleting temp files. For a run on 31 March, AddMonths(-1) gives the last day
        ' of February, so temp files last written before that moment qualify.
        onemonthago = My.Computer.Clock.LocalTime
        onemonthago = onemonthago.AddMonths(-1)

        If debug = True Then
            errorlogfile.postcomment("Values set up,starting impersonation")
        End If

        ' The token handle is kept to the end of newloc so it can be released after impersonation
        ' is undone.
        Dim tokenHandle As New IntPtr(0)
        Dim returnValue As Boolean
        If Me.run = True Then
            tokenHandle = IntPtr.Zero
            ' Logs on with the stored user, domain and password. Every later file access runs
            ' under this account, not the service account.
            returnValue = LogonUserA(user, domain, password, LOGON32_LOGON_INTERACTIVE, LOGON32_PROVIDER_DEFAULT, tokenHandle)


            ' A zero return is a failed logon. The job then skips all file work, but still closes
            ' its log.
            If False = returnValue Then
                errorlogfile.postcomment("Logon failed for selected user, please check username and password, job terminating")
                loginerrors = True
                Me.run = False
            Else

                ' The token becomes a WindowsIdentity, and Impersonate switches the thread's
                ' Windows identity, which governs file access. Thread.CurrentPrincipal is also set
                ' for role checks in .NET code.
                curr_user = New WindowsIdentity(tokenHandle)
                impersonationContext = curr_user.Impersonate()

                'make a generic windows principal
                Dim wp As New WindowsPrincipal(curr_user)

                'attach to the current thread
                Thread.CurrentPrincipal = wp
            End If

        End If

        If debug = True Then
            ' Logs both the principal name and the impersonated Windows identity, which can differ
            ' if impersonation did not happen.
            errorlogfile.postcomment("Thread identity = " & Thread.CurrentPrincipal.Identity.Name)
            errorlogfile.postcomment("Windows Identity = " & System.Security.Principal.WindowsIdentity.GetCurrent.Name)
        End If

        'check archive limitations not set by register file
        If Me.run = True Then
            ' For versions 0 and 1 the source must start with "\\" plus this machine's name,
            ' ignoring case. On machine SRV1, "\\srv1\share" has the prefix at index 0 and passes,
            ' while "\\other\share" or "D:\data" fail and end the job.
            If Me.prog_ver = 0 Or Me.prog_ver = 1 Then
                'unregistered and standard versions can only archive current machine
                If Me.orig_source.ToLower.IndexOf("\\" & My.Computer.Name.ToLower) <> 0 Then
                    Me.run = False
                    errorlogfile.postcomment("The unregistered and standard versions do not support the archiving of remote locations.")
                    Me.run = False
                End If
            End If
        End If

        Dim tries As Integer
        If Me.run = True Then
            tries = 0
            If debug = True Then
                errorlogfile.postcomment("Archiving to " & Me.orig_destination)
            End If

            ' Polls for the archive root every 15 seconds for up to 60 tries, which is about 15
            ' minutes at most. It exits as soon as the folder appears.
            Do Until (IO.Directory.Exists(archiveloc) = True Or tries >= 60)
                Me.lbl_status = "Trying to contact archive"

                Thread.Sleep(15000)
                tries = tries + 1
            Loop

            ' After the wait, the result decides run outright, so a missing archive ends the job.
            If IO.Directory.Exists(archiveloc) Then
                run = True
            Else
                errorlogfile.NewSpecificError("Cannot contact archive, job terminating.")
                run = False
            End If
        End If
        If run = True Then
            ' Copies the icons before any shortcut is made, since shortcut icons point into
            ' archiveloc\iconfiles.
            Call copyicons()
        End If

        'check if archive is compressed
        If run.Equals(True) Then
            Dim archiveatts As FileAttributes
            ' When the archive root has the Compressed attribute, compress is set and
            ' match_attributes_folder adds Compressed to each folder it creates.
            archiveatts = System.IO.File.GetAttributes(Me.archiveloc)
            If (archiveatts And FileAttributes.Compressed) <> 0 Then
                compress = True
            End If

        End If
        If run.Equals(True) Then
                ' The right side parses as False.Equals(True), which is False, so the folder is
                ' created only when it does not exist yet.
                If IO.Directory.Exists(Me.orig_destination) = False.Equals(True) Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(Me.orig_destination)
                    Catch ex As Exception
                        errorcount += 1
                        errorlogfile.NewSpecificError("Error creating Location in Archive, job terminated")
                        run = False
                    End Try
                End If
                ' The root destination gets the source's access rules with inheritance from its
                ' own parent blocked (inherit False). Subfolders created later keep inheritance
                ' on.
                If IO.Directory.Exists(orig_source) = True And IO.Directory.Exists(orig_destination) = True Then
                    Call match_folder_security(orig_source, orig_destination, False)
                End If
            End If

            If run = True Then
                Me.lbl_status = "Archiving in Progress"

                Dim files As ReadOnlyCollection(Of String)


                Try
                    ' Lists only the root's own files; subfolders are handled in the next block.
                    ' Any exception from here to the end of the loop ends the job, because this is
                    ' the source root.
                    files = unc_listing.GetFiles(Me.orig_source)


                    For Each file In files
                        If debug = True Then
                            errorlogfile.postcomment(file)
                        End If
                        fileinfo = My.Computer.FileSystem.GetFileInfo(file)
                        lastaccessed = fileinfo.LastAccessTime 'chk_use_mod = False
                        lastchanged = fileinfo.LastWriteTime 'chk_use_mod = True
                        created = fileinfo.CreationTime
                        filetype = fileinfo.Extension
                        filename = fileinfo.Name
                        ' The root files go straight into orig_destination under their own names.
                        ' move renames them if a file of that name already exists.
                        fulldestpath = Me.orig_destination.ToString & "\" & filename.ToString

                        ' The counters include every scanned file, whether or not it is later
                        ' moved, deleted or skipped.
                        Me.file_size_checked = Me.file_size_checked + fileinfo.Length
                        Me.file_count = file_count + 1
                        Thread.Sleep(wait)

                        If Me.chk_use_mod = True Then
                            Me.checkdate = lastchanged
                        Else
                            Me.checkdate = lastaccessed
                        End If

                    ' True here means the extension is not in the extensions list, so the file is
                    ' not moved. A temp-file deletion below also sets it to True.
                    run_excluded = Me.check_extension(filetype)
                    ' The root loop ages temp files by their last-write time, whatever chk_use_mod
                    ' says. A .tmp file last written two months ago is deleted when chk_del_temp
                    ' is on, and a failed delete is only logged.
                    If (filetype.ToLower.Equals(".temp") Or filetype.ToLower.Equals(".tmp")) And Me.chk_del_temp = True And DateTime.Compare(lastchanged, onemonthago) < 0 Then
                        Try
                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                            My.Computer.FileSystem.DeleteFile(file)
                            run_excluded = True
                        Catch ex As Exception
                            Me.errorcount += 1
                            errorlogfile.NewSpecificError("Could not delete " & file.ToString)
                        End Try
                    Else
                        'don't archive ordinary shortcut files
                        'don't archive archive job files
                        'don't archive icon files
                        If Not filetype.ToLower.Equals(".lnk") And Not filetype.ToLower.Equals(".bfc") And Not filetype.ToLower.Equals(".ico") Then
                            'check file type is not excluded
                            'check file is within archive date range
                            'if yes move it
                            If DateTime.Compare(Me.checkdate, Me.archivedate) < 0 And run_excluded = False Then
                                ' Eligible example: archivedate 1 January and checkdate 10
                                ' December of the year before gives Compare < 0, so the file is
                                ' passed to move with its original timestamps.
                                Call move(file, fulldestpath, fileinfo, lastaccessed, lastchanged, created)
                            End If
                        End If
                    End If
                    ' Stops the root file loop after the current file once anything, including
                    ' move, has cleared run.
                    If Me.run = False Then Exit For
                    Next
                Catch ex As Exception
                    Me.errorcount += 1
                    errorlogfile.NewSpecificError("There was a problem accessing the files in " & Me.orig_source.ToString & ". As this is the source root folder this job will be terminated as the source is either offline or the account this job is running as does not have sufficent permissions. Please check the source folder exists and you have sufficent permissions to " & Me.orig_source.ToString)
                    Me.run = False

                End Try
            End If


            If Me.run = True Then
                Dim fold As String
                Dim subdirs As ReadOnlyCollection(Of String)
                'check if the current folder is in the progavoid list
                Try
                    ' Each subfolder of the root is checked against the exclusion fragments, and
                    ' optionally against program file types, before newsubdir recurses into it.
                    subdirs = unc_listing.GetDirectories(Me.orig_source)

                    For Each fold In subdirs
                        If debug = True Then
                            errorlogfile.postcomment(fold)
                        End If
                        'exclusions chk
                        excluded = check_exclusions(fold)
                        ' check_progs runs only for folders not already excluded. Because it lists
                        ' files, a folder it cannot read throws into the handler below and ends
                        ' the job.
                        If chk_progavoid = True Then
                            If excluded = False Then
                                excluded = check_progs(fold)
                                If excluded = True Then
                                    errorlogfile.NewSpecificError("Program detected in directory, auto avoiding : " & fold)
                                End If
                            End If
                        End If

                        If excluded = False Then
                            If Me.run = True Then
                                Me.lbl_currentfolder = fold.ToString
                                ' The source and destination paths are both rebuilt from the
                                ' folder's bare name, so the archive tree mirrors the source tree
                                ' one level at a time.
                                Dim foldername As String = My.Computer.FileSystem.GetName(fold)
                                If debug = True Then
                                    errorlogfile.postcomment("directory name =" & foldername)
                                End If
                                newsubdir(orig_source.ToString & "\" & foldername, orig_destination.ToString & "\" & foldername)
                            End If
                        End If
                    Next
                Catch ex As Exception
                    Me.errorcount += 1
                    errorlogfile.NewSpecificError("There was a problem accessing the subfolders in " & Me.orig_source.ToString & ". As this is the source root folder this job will be terminated. Please check the source folder is online and that you have sufficent permissions to " & Me.orig_source.ToString)
                    Me.run = False

                End Try
            End If


            ' Marks the scan as finished. What follows only closes the log, undoes impersonation
            ' and releases the token.
            Me.running = False

            Me.lbl_status = "Closing"
            Me.lbl_currentfolder = "None"
            If log_ro = False Then
                ' Sizes are reported in megabytes: 5,242,880 bytes / 1024 / 1024 = 5. CInt
                ' overflows on counts above Integer.MaxValue.
                errorlogfile.end_log(CInt(Me.file_count), Me.errorcount, CInt(Me.file_count_moved), file_size_checked / 1024 / 1024, file_size_moved / 1024 / 1024)
            End If
            ' Impersonation is undone before the wait below, so the thread returns to its own
            ' identity whether or not the job succeeded.
            If impersonationContext IsNot Nothing Then impersonationContext.Undo()
            ' Wrapping the raw token in SafeAccessTokenHandle and disposing it closes the handle
            ' that LogonUserA returned.
            If tokenHandle <> IntPtr.Zero Then Call New Microsoft.Win32.SafeHandles.SafeAccessTokenHandle(tokenHandle).Dispose()
            ' Polls every half second until the host sets prop_oktoclose, so a host that never
            ' sets it leaves this thread waiting forever.
            While Me.prop_oktoclose = False
                Thread.Sleep(500)
            End While


    End Sub

    ''' <summary>
    ''' Archives one source folder into its mirror under the archive, then calls itself for each
    ''' subfolder that is not excluded. Errors in the file stage are logged and the subfolder stage
    ''' still runs. Errors in one folder are logged without ending the job, unless a deeper call
    ''' clears run.
    ''' </summary>
    Private Sub newsubdir(ByVal sourcefolder As String, ByVal destfolder As String)
        Dim fname As String = ""
        Dim lastaccessed As Date
        Dim lastchanged As Date
        Dim created As Date
        Dim filetype As String
        Dim filename As String
        Dim fullsourcepath As String = ""
        Dim excluded As Boolean
        Dim checkdate As Date
        Dim fileinfo As IO.FileInfo
        Dim run_excluded As Boolean = False

        excluded = False
        'set date 1 month ago for use later
        Dim onemonthago As Date
        onemonthago = My.Computer.Clock.LocalTime
        onemonthago = onemonthago.AddMonths(-1)

        If Me.run = True Then

            Try
                ' A destination folder takes the source's attributes only when it is first
                ' created, while its access rules are copied on every run.
                If My.Computer.FileSystem.DirectoryExists(destfolder) = False Then
                    My.Computer.FileSystem.CreateDirectory(destfolder)
                    Call match_attributes_folder(sourcefolder, destfolder)
                End If
                ' inherit True leaves the copied access rules open to inheritance from the parent
                ' archive folder.
                Call match_folder_security(sourcefolder, destfolder, True)

                Dim files As ReadOnlyCollection(Of String)
                ' Lists the folder's own files; subfolders are walked after all files are done.
                files = unc_listing.GetFiles(sourcefolder)
                For Each fname In files

                    If debug = True Then
                        errorlogfile.postcomment(fname)
                    End If
                    fileinfo = New IO.FileInfo(fname)
                    lastaccessed = fileinfo.LastAccessTime
                    lastchanged = fileinfo.LastWriteTime
                    created = fileinfo.CreationTime
                    filetype = fileinfo.Extension
                    filename = My.Computer.FileSystem.GetName(fname)
                    ' Despite its name, this holds the destination path in the archive that move
                    ' writes to.
                    fullsourcepath = destfolder & "\" & filename.ToString
                    Me.file_size_checked = Me.file_size_checked + fileinfo.Length
                    Me.file_count = file_count + 1

                    'throttle back the run speed according to instructions from the parent window
                    Thread.Sleep(wait)
                    'set the date to check against the archive date
                    If Me.chk_use_mod = True Then
                        checkdate = lastchanged
                    Else
                        checkdate = lastaccessed
                    End If
                    run_excluded = False
                    run_excluded = check_extension(filetype)
                    ' Unlike the root loop, this uses checkdate, so the temp-file age follows
                    ' chk_use_mod: last write when it is True, last access otherwise.
                    If (filetype.ToLower.Equals(".temp") Or filetype.ToLower.Equals(".tmp")) And Me.chk_del_temp = True And DateTime.Compare(checkdate, onemonthago) < 0 Then
                        Try
                            IO.File.SetAttributes(fname, IO.FileAttributes.Normal)
                            My.Computer.FileSystem.DeleteFile(fname)
                            run_excluded = True
                        Catch ex As Exception
                            Me.errorcount += 1
                            errorlogfile.NewSpecificError("Could not delete " & fname.ToString)
                        End Try
                    Else
                        'don't archive ordinary shortcut files
                        'don't archive archive job files
                        'don't archive icon files (prevent unlikely but possible event of a file named *.bfc.bfc)
                        If Not filetype.ToLower.Equals(".lnk") And Not filetype.ToLower.Equals(".bfc") And Not filetype.ToLower.Equals(".ico") Then
                            'check file type is not excluded
                            If run_excluded = False Then
                            'check file is within archive date range
                            'if yes move it
                            If DateTime.Compare(checkdate, Me.archivedate) < 0 Then
                                If debug = True Then
                                    errorlogfile.postcomment("moving file")
                                End If

                                ' Only reached for a file that is not .lnk, .bfc or .ico, whose
                                ' extension is in the extensions list, and whose checkdate is
                                ' before archivedate.
                                move(fname, fullsourcepath, fileinfo, lastaccessed, lastchanged, created)
                                End If
                            End If
                        End If
                    End If

                        ' Ends this folder's file loop once run is False. The subfolder stage
                        ' below also checks run and is skipped.
                        If Me.run = False Then Exit For
                Next

            Catch ex As PathTooLongException
                ' A path that is too long stops only this folder's file stage; the subfolder stage
                ' still runs.
                Me.errorcount += 1
                errorlogfile.NewSpecificError("There was a problem accessing the files in " & sourcefolder & ". the path is longer than the system define maximum.")
            Catch ex As Exception
                ' Any other failure in the file stage, such as an unreadable folder or a failed
                ' create, is logged with its exception and the walk goes on.
                Me.errorcount += 1
                errorlogfile.NewError(ex)
            End Try
        End If

        Dim subfold As String = ""
        'for all directories
        If Me.run = True Then
            Try

                Dim subdirectories As ReadOnlyCollection(Of String)
                ' Same exclusion and program checks as in newloc, applied at every depth, so an
                ' excluded folder and all its descendants are skipped.
                subdirectories = unc_listing.GetDirectories(sourcefolder)
                'exclusions chk
                For Each subfold In subdirectories

                    If debug = True Then
                        errorlogfile.postcomment("-----------------------NEW DIRECTORY----------------------------")
                        errorlogfile.postcomment(subfold)
                    End If
                    excluded = check_exclusions(subfold)
                    If chk_progavoid = True Then
                        If excluded = False Then
                            excluded = check_progs(subfold)
                            If excluded = True Then
                                errorlogfile.NewSpecificError("Program detected in directory, auto avoiding : " & subfold)
                            End If
                        End If
                    End If

                    If excluded = False Then
                        If Me.run = True Then

                            Me.lbl_currentfolder = subfold.ToString

                            If Me.run = True Then
                                ' Reuses fullsourcepath for the subfolder's bare name, which is
                                ' then appended to both the source and destination paths for the
                                ' recursive call.
                                fullsourcepath = My.Computer.FileSystem.GetName(subfold)
                                'run newsubdir() recursively
                                newsubdir(sourcefolder & "\" & fullsourcepath, destfolder & "\" & fullsourcepath)
                            End If
                        End If
                    End If
                Next

                'delete directories?
                If chk_del_empty = True Then
                    ' Runs after all subfolders of this folder have been processed, and each of
                    ' them ran its own checkdir first. So a chain of folders emptied by the job is
                    ' removed from the bottom up. The root passed to newloc never reaches here.
                    Call checkdir(sourcefolder)
                End If
            Catch ex As PathTooLongException
                ' subfold names the subfolder being handled when the exception was raised, or is
                ' empty if GetDirectories itself failed.
                Me.errorcount += 1
                errorlogfile.NewSpecificError("There was a problem accessing the folder : " & subfold.ToString & ". The path is longer than the system supported maximum. Windows limits the maximum length of a path to 248 charactors and filenames to a maximum of 260 charactors. Please consider sharing out folders further down your directory structure and setting up a seperate job for these shares.")
            Catch ex As Exception
                Me.errorcount += 1
                errorlogfile.NewSpecificError("Problems were encountered trying to access the sub folders in " & sourcefolder & ". Please check that the account this job is running as has sufficent permissions to them.")
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Returns True if any exclusion occurs anywhere in the path, ignoring case. Because this is a
    ''' substring test, the fragment "temp" also excludes "\\srv\share\Templates". An empty
    ''' exclusion list excludes nothing.
    ''' </summary>
    Private Function check_exclusions(ByVal path As String)
        Dim are_excluded As Boolean
        Dim exclusion As String
        Dim found As Integer
        For Each exclusion In Me.exclusions
            found = path.ToString.ToLower.IndexOf(exclusion.ToString.ToLower)
            If found <> -1 Then
                are_excluded = True
            End If
        Next
        Return are_excluded
    End Function
    ''' <summary>
    ''' Returns False when the extension equals an entry in extensions, ignoring case, and True
    ''' otherwise. For example, with {".doc"} a file ending ".DOC" gives False and can be archived.
    ''' With an empty list every file gives True and none is archived.
    ''' </summary>
    Private Function check_extension(ByVal extension As String)
        Dim check As Boolean = True
        Dim exclusion As String
        For Each exclusion In Me.extensions
            If exclusion.ToString.ToLower.Equals(extension.ToString.ToLower) Then
                check = False
            End If
        Next
        Return check
    End Function
    Private Sub inc_file_count()
        Me.file_count = Me.file_count + 1
    End Sub
    ''' <summary>
    ''' Called at the end of every move, whatever the copy result. For version 0 the 100th call
    ''' pushes the count past 99 and stops the job after that file.
    ''' </summary>
    Private Sub inc_file_count_moved()
        Me.file_count_moved = Me.file_count_moved + 1
        If Me.file_count_moved > 99 And Me.prog_ver = 0 Then
            Me.run = False
            errorlogfile.NewSpecificError("The 100 file per run limit for the unregistered version of Archive Manager has been reached. Please register Archive Manager to remove the limit, recieve updates and get unlimited online support. Visit http://www.lansavik.co.uk for details or click on the 'Help & Info' tab.")
        End If
    End Sub
    ''' <summary>
    ''' Copies one file to the archive and then, following chk_move and chk_shortcuts, either keeps
    ''' the source, deletes it, or deletes it and leaves a shortcut plus recall batch file. Cleanup
    ''' after a partial failure removes what was created so far, and a source is deleted only once
    ''' its copy exists. The timestamps passed in were read before the copy, so they can be restored
    ''' afterwards.
    ''' </summary>
    Private Sub move(ByVal file As String, ByVal fulldestpath As String, ByVal source_info As IO.FileInfo, ByVal file_last_acc As Date, ByVal file_last_change As Date, ByVal file_last_create As Date)
        Dim error_on_copy As Boolean
        ' Despite its name, this holds all of the source's attributes, read before the copy.
        ' match_attributes uses them later.
        Dim isreadonly As FileAttributes = IO.File.GetAttributes(file)
        Dim readonlyerror As Boolean = ((isreadonly And FileAttributes.ReadOnly) <> 0)
        error_on_copy = True

        ' If the name is taken in the archive, a numbered variant is used, so an earlier archived
        ' copy is never overwritten.
        If IO.File.Exists(fulldestpath.ToString) = True Then
            fulldestpath = alternate_name(fulldestpath.ToString)
        End If

        Try
            ' Without the overwrite flag this fails rather than replace an existing file.
            ' alternate_name has already picked a free name.
            My.Computer.FileSystem.CopyFile(file, fulldestpath)
            error_on_copy = False
        Catch ex As SecurityException
            Me.securityerrors = Me.securityerrors + 1
            Me.errorcount += 1
            error_on_copy = True
            ' Every security failure is counted, and once 200 have occurred in the job it is
            ' stopped after this file.
            If Me.securityerrors >= 200 Then
                errorlogfile.NewSpecificError("Security error occured archiving " & file & ". Over 200 security errors have occured during this job, job terminating.")
                Me.run = False
            Else
                errorlogfile.NewSpecificError("Security error occured archiving " & file)
            End If
        Catch ex As PathTooLongException
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not copy " & file.ToString & " to " & fulldestpath.ToString & ". The path is longer than the system supported maximum. Windows limits the maximum length of a path to 248 charactors and filenames to a maximum of 260 charactors")
            error_on_copy = True
        Catch ex As IO.IOException When (Marshal.GetHRForException(ex) And &HFFFF) = 32
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not copy " & file.ToString & " to " & fulldestpath.ToString & ". The file is in use by another program.")
            error_on_copy = True
        Catch ex As IO.IOException
            Me.errorcount += 1
            errorlogfile.NewSpecificError("SERIOUS I/O ERROR OCCURED, ABORTING JOB : File =" & file & ". Check hardware and available disk space in your archive")
            Me.run = False
            error_on_copy = True
        Catch ex As Exception
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not copy " & file.ToString & " to " & fulldestpath.ToString & ". Please check that the account that this job is running as has sufficent permissions to the file.")
            error_on_copy = True
        End Try
        'set attributes of new file to same as old file
        If Me.run.Equals(True) And error_on_copy.Equals(False) Then
            ' Later steps run only if the copy succeeded, run is still True and the archive copy
            ' can be seen.
            If My.Computer.FileSystem.FileExists(fulldestpath).Equals(True) Then
                ' match_file_security can clear run on failure, but the remaining steps for this
                ' file still go ahead.
                Call match_attributes(file, fulldestpath, isreadonly)
                Call match_file_security(file, fulldestpath)
                'move or copy,
                'if chk_move is true, then delete the origional and create any shortcuts (via an else statement) otherwise retain the original and do not create shortcuts)
                'on failure the dest file is deleted and the origional retained
                If Me.chk_move.Equals(True) Then

                    ' In this mode the source is deleted only after both the batch file and the
                    ' shortcut were created without error and both exist on disk.
                    If Me.chk_shortcuts = True Then
                        ' The batch file sits next to the archive copy as its name plus ".bat".
                        ' The shortcut takes the source's place as the source name plus ".lnk" and
                        ' targets the batch file.
                        Dim batchfilename As String = create_batchfile(file, fulldestpath)
                        Dim shortcutfilename As String = create_shortcut(file, batchfilename, fulldestpath)
                        ' The error flags are set by create_batchfile and create_shortcut during
                        ' this call, and are cleared again only in the Else branch below.
                        If Me.shortcuterrors = False And Me.batcherrors = False And My.Computer.FileSystem.FileExists(batchfilename).Equals(True) And My.Computer.FileSystem.FileExists(shortcutfilename) Then
                            'on successful creation of shortcut and batchfile, originals can be moved

                            Try
                                Dim x As IO.FileInfo
                                ' The timestamps are restored on the archive copy before the
                                ' source is cleared and deleted. A failure at any point sends
                                ' control to the cleanup below.
                                x = New IO.FileInfo(fulldestpath)
                                x.CreationTime = file_last_create
                                x.LastWriteTime = file_last_change
                                x.LastAccessTime = file_last_acc
                                ' The source's attributes are cleared first, so that a read-only
                                ' source can still be deleted.
                                IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                                My.Computer.FileSystem.DeleteFile(file)
                            Catch ex As Exception
                                'catching an error here means source and or dest file, shortcut and batchfile should be deleted

                                errorlogfile.NewSpecificError("Could not move " & file.ToString)
                                errorlogfile.NewError(ex)
                                ' Cleanup removes the shortcut, batch file and archive copy, each
                                ' in its own Try, so one failed delete does not block the others.
                                ' The source is not touched here.
                                If My.Computer.FileSystem.FileExists(shortcutfilename) Then
                                    Try
                                        My.Computer.FileSystem.DeleteFile(shortcutfilename)
                                    Catch ex2 As Exception
                                        errorlogfile.NewError(ex2)
                                    End Try
                                End If
                                If My.Computer.FileSystem.FileExists(batchfilename) Then
                                    Try
                                        My.Computer.FileSystem.DeleteFile(batchfilename)
                                    Catch ex2 As Exception
                                        errorlogfile.NewError(ex2)
                                    End Try
                                End If
                                If My.Computer.FileSystem.FileExists(fulldestpath) Then
                                    Try
                                        My.Computer.FileSystem.DeleteFile(fulldestpath)
                                    Catch ex2 As Exception
                                        errorlogfile.NewError(ex2)
                                    End Try
                                End If
                            End Try
                        Else
                            'delete shortcut and batchfile if possible
                            If My.Computer.FileSystem.FileExists(shortcutfilename) Then
                                ' When the shortcut or batch file failed, everything made for this
                                ' file is removed and the source is left in place.
                                Try
                                    My.Computer.FileSystem.DeleteFile(shortcutfilename)
                                Catch ex As Exception
                                    errorlogfile.NewError(ex)
                                End Try
                            End If
                            If My.Computer.FileSystem.FileExists(batchfilename) Then
                                Try
                                    My.Computer.FileSystem.DeleteFile(batchfilename)
                                Catch ex As Exception
                                    errorlogfile.NewError(ex)
                                End Try

                            End If
                            If My.Computer.FileSystem.FileExists(fulldestpath) Then
                                Try
                                    My.Computer.FileSystem.DeleteFile(fulldestpath)
                                Catch ex As Exception
                                    errorlogfile.NewError(ex)
                                End Try
                            End If
                            'reput lastaccessed
                            source_info.LastAccessTime = file_last_acc
                            ' Clears the flags so that this file's failure does not block
                            ' shortcuts for the next file.
                            Me.shortcuterrors = False
                            Me.batcherrors = False
                        End If
                    Else
                        'copy & move with no shortcuts no archman required
                        'error here shouldnt result in file loss
                        Try

                            ' Attributes are applied again before the source is deleted. The
                            ' timestamps are set last, so that an error while deleting skips them
                            ' and only logs.
                            Call match_attributes(file, fulldestpath, isreadonly)
                            IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                            My.Computer.FileSystem.DeleteFile(file)
                            Dim x As IO.FileInfo
                            x = New IO.FileInfo(fulldestpath)
                            x.CreationTime = file_last_create
                            x.LastWriteTime = file_last_change
                            x.LastAccessTime = file_last_acc
                        Catch ex As Exception
                            Me.errorcount += 1
                            errorlogfile.NewSpecificError("Could not reset time attributes on " & file.ToString)
                        End Try

                    End If
                Else
                    'copy with attributes set as not moving files is considered archival of files
                    'any error here shouldnt result in the loss of original file
                    Try
                        ' Copy-only mode: the archive copy gets the source's attributes and
                        ' timestamps, and the source's last-access time is put back. Otherwise it
                        ' would show the read done by the copy, and the source might look recently
                        ' used to later runs.
                        Call match_attributes(file, fulldestpath, isreadonly)
                        Dim x As IO.FileInfo
                        x = New IO.FileInfo(fulldestpath)
                        x.CreationTime = file_last_create
                        x.LastWriteTime = file_last_change
                        x.LastAccessTime = file_last_acc
                        source_info.LastAccessTime = file_last_acc
                    Catch ex As Exception
                        Me.errorcount += 1
                        errorlogfile.NewSpecificError("Could not reset time attributes on " & file.ToString)
                    End Try
                End If
            End If
        End If
        'increment file size counter, increment movied file counter
        file_size_moved = Me.file_size_moved + source_info.Length
        ' Runs on every path through move, failed copies included, so file_size_moved and
        ' file_count_moved measure files handed to move, including any a failed copy left in
        ' place.
        Me.inc_file_count_moved()

    End Sub

    ''' <summary>
    ''' Finds a free file name by putting "(n)" in front of the file name, starting with n = 2. For
    ''' example, if "D:\arc\a.doc" exists it tries "D:\arc\(2)a.doc", then "(3)a.doc", and so on. A
    ''' path that does not exist is returned unchanged.
    ''' </summary>
    Friend Shared Function alternate_name(ByVal filename As String)
        'get preceeding path
        'seperate the filename part
        'parse increasing numbers onto filename until file with that name does not exist
        'return file path
        Dim i As Integer
        Dim altfname As String
        Dim alt_path As String
        Dim parent_path As String
        alt_path = filename
        i = 1

        ' The loop tests the latest candidate, but always rebuilds it from the original filename,
        ' so prefixes never pile up like "(3)(2)a.doc".
        Do While IO.File.Exists(alt_path) = True
            i = i + 1
            altfname = My.Computer.FileSystem.GetName(filename)
            parent_path = My.Computer.FileSystem.GetParentPath(filename)
            alt_path = parent_path & "\(" & i & ")" & altfname.ToString

        Loop
        Return alt_path
    End Function
    ''' <summary>
    ''' Gives a newly created archive folder the source folder's attribute flags. Normal is set
    ''' first to clear any existing flags, then each source flag is OR-ed back in one by one.
    ''' </summary>
    Private Sub match_attributes_folder(ByVal sourcefolder As String, ByVal targetfolder As String)
        Dim readonliness As FileAttributes = IO.File.GetAttributes(sourcefolder)
        'make the move in the target folder match the original move
        IO.File.SetAttributes(targetfolder, IO.FileAttributes.Normal)
        If (readonliness And FileAttributes.Archive) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.Archive)
        End If
        If (readonliness And FileAttributes.Hidden) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.Hidden)
        End If
        If (readonliness And FileAttributes.NotContentIndexed) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.NotContentIndexed)
        End If
        If (readonliness And FileAttributes.Offline) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.Offline)
        End If
        If (readonliness And FileAttributes.ReadOnly) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.ReadOnly)
        End If
        If (readonliness And FileAttributes.ReparsePoint) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.ReparsePoint)
        End If
        If (readonliness And FileAttributes.SparseFile) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.SparseFile)
        End If
        If (readonliness And FileAttributes.System) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.System)
        End If
        If (readonliness And FileAttributes.Temporary) <> 0 Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.Temporary)
        End If
        ' Compressed comes from the archive root, not from the source, so new folders follow the
        ' archive's compression setting.
        If compress.Equals(True) Then
            IO.File.SetAttributes(targetfolder, IO.File.GetAttributes(targetfolder) Or IO.FileAttributes.Compressed)
        End If

    End Sub
    ''' <summary>
    ''' Gives the archive copy the Archive, NotContentIndexed, System and Hidden flags from the
    ''' attributes read before the copy. ReadOnly is not among them, so the copy stays writable for
    ''' the timestamp changes that follow.
    ''' </summary>
    Private Sub match_attributes(ByVal source As String, ByVal destination As String, ByVal source_attribs As FileAttributes)
        'set the new files attributes to match the originals
        Thread.Sleep(wait)

        Try
            ' Starts from Normal, so flags left by the copy are cleared before the chosen ones are
            ' re-applied.
            IO.File.SetAttributes(destination, IO.FileAttributes.Normal)

            If (source_attribs And FileAttributes.Archive) <> 0 Then
                ' Normal is masked out before a flag is OR-ed in, because Normal is valid only
                ' when no other attribute is set.
                IO.File.SetAttributes(destination, (IO.File.GetAttributes(destination) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.Archive)
            End If
            If (source_attribs And FileAttributes.NotContentIndexed) <> 0 Then
                IO.File.SetAttributes(destination, (IO.File.GetAttributes(destination) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.NotContentIndexed)
            End If
            If (source_attribs And FileAttributes.System) <> 0 Then
                IO.File.SetAttributes(destination, (IO.File.GetAttributes(destination) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.System)
            End If
            If (source_attribs And FileAttributes.Hidden) <> 0 Then
                IO.File.SetAttributes(destination, (IO.File.GetAttributes(destination) And Not IO.FileAttributes.Normal) Or IO.FileAttributes.Hidden)
            End If

        Catch ex As Exception
            ' A failure is counted and logged, but neither the file nor the job is stopped.
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not match attributes with origional file on " & destination)
        End Try


    End Sub
    ''' <summary>
    ''' Copies only the access-rule part (DACL) of one file's security to another. It reads the
    ''' source as an SDDL string and applies it through a fresh FileSecurity, so owner and audit
    ''' settings are not carried over.
    ''' </summary>
    Private Sub match_file_security(ByVal orig_file As String, ByVal new_file As String)
        Dim sddl As String
        Dim readSecurity As FileSecurity
        Dim writeSecurity As FileSecurity

        Try
            Threading.Thread.Sleep(wait)
            Dim section As AccessControlSections = AccessControlSections.Access
            readSecurity = IO.File.GetAccessControl(orig_file, section)
            writeSecurity = New FileSecurity
            sddl = readSecurity.GetSecurityDescriptorSddlForm(section)
            ' Loading the SDDL into a new object before applying it means only the access section
            ' is written to the target.
            writeSecurity.SetSecurityDescriptorSddlForm(sddl)
            IO.File.SetAccessControl(new_file, writeSecurity)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
        Catch ex As Exception
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not set security on " & new_file & ". Please check that the account that this job is running as has sufficent permissions to the file.")
            ' Unlike folder security, any failure here ends the whole job.
            Me.run = False
        End Try


    End Sub
    ''' <summary>
    ''' Copies a folder's access rules to another folder. When inherit is False the target is also
    ''' shielded from inheritance from its own parent. Failures are logged but do not end the job.
    ''' </summary>
    Private Sub match_folder_security(ByVal from_folder As String, ByVal folder As String, ByVal inherit As Boolean)
        Try
            'the extra line is used to copy files with inherited permissions. as soon as you copy a file its permissions become uninherited and they cant be copied across via casting to sddl string. The extra line ensures that both sddl files are uninherited this allowing the attributes to be transferred.
            Dim f_to_open As New IO.DirectoryInfo(from_folder)
            Dim t_from_dir As New IO.DirectoryInfo(folder)
            Dim dirSecurity As System.Security.AccessControl.DirectorySecurity
            dirSecurity = f_to_open.GetAccessControl(AccessControlSections.Access)
            Dim sddl As String
            sddl = dirSecurity.GetSecurityDescriptorSddlForm(AccessControlSections.Access)
            Dim d As System.Security.AccessControl.DirectorySecurity = New System.Security.AccessControl.DirectorySecurity
            ' Only the Access section is loaded, so owner, group and audit entries on the target
            ' are left unchanged.
            d.SetSecurityDescriptorSddlForm(sddl, AccessControlSections.Access)
            If inherit.Equals(False) Then
                ' Protects the rules from parent inheritance, and the second True keeps the
                ' inherited rules as explicit copies, so the root destination ends up with exactly
                ' the source's rules.
                d.SetAccessRuleProtection(True, True)
            End If
            t_from_dir.SetAccessControl(d)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
        Catch ex As Exception
            Me.errorcount += 1
            errorlogfile.NewSpecificError(ex.Message)
            errorlogfile.NewSpecificError("Could not set security on " & folder & ". Please check that the account that this job is running as has sufficent permissions over the folder.")
        End Try
    End Sub
    ''' <summary>
    ''' Writes a recall script beside the archive copy and returns its path even when writing
    ''' failed; callers rely on batcherrors and on the file existing. When run, the script moves the
    ''' archive copy back to the original path. If that path is taken, it uses the first free
    ''' variant named "(Recalled from archive-n)" with n from 1 to 10. It then deletes the leftover
    ''' copy and the shortcut, and opens the recalled file.
    ''' </summary>
    Private Function create_batchfile(ByVal Sourcefile As String, ByVal dest As String)
        Dim batchfilename As String = dest & ".bat"
        Dim i As Integer
        Dim fileinfo As IO.FileInfo
        Dim extension As String
        Dim leng As Integer
        ' This must match the name create_shortcut gives the shortcut, because the script deletes
        ' the shortcut by this name once the file is back.
        Dim shortcutfilename As String = Sourcefile.ToString & ".lnk"

        Dim filenamewithoutextension As String
        Dim a1, a2, a3, a4, a5, a6, a7, a8, a9, a10 As String

        'divide start of file into bits
        fileinfo = My.Computer.FileSystem.GetFileInfo(Sourcefile)
        extension = fileinfo.Extension
        ' Splits off the extension by length. For "C:\d\a.txt", the extension ".txt" is 4 long, so
        ' leng is 6, and Remove(6, 4) leaves "C:\d\a".
        leng = Sourcefile.Length - extension.Length
        i = Sourcefile.Length
        Dim i2 As Integer
        i2 = i - leng
        filenamewithoutextension = Sourcefile.Remove(leng, i2)

        ' For that example, a1 is "C:\d\a(Recalled from archive-1).txt". The number goes in front
        ' of the extension, so the recalled file still opens with the same program.
        a1 = filenamewithoutextension & "(Recalled from archive-1)" & extension
        a2 = filenamewithoutextension & "(Recalled from archive-2)" & extension
        a3 = filenamewithoutextension & "(Recalled from archive-3)" & extension
        a4 = filenamewithoutextension & "(Recalled from archive-4)" & extension
        a5 = filenamewithoutextension & "(Recalled from archive-5)" & extension
        a6 = filenamewithoutextension & "(Recalled from archive-6)" & extension
        a7 = filenamewithoutextension & "(Recalled from archive-7)" & extension
        a8 = filenamewithoutextension & "(Recalled from archive-8)" & extension
        a9 = filenamewithoutextension & "(Recalled from archive-9)" & extension
        a10 = filenamewithoutextension & "(Recalled from archive-10)" & extension

        Dim lines(119) As String

        lines(0) = "REM " & Sourcefile.ToString
        lines(1) = "REM " & dest.ToString
        lines(2) = "REM " & My.Computer.Clock.LocalTime
        ' If something already sits at the original path, the script jumps to the first alternate
        ' name instead of overwriting it.
        lines(3) = ("if exist """ & Sourcefile.ToString & """ goto alternate1")
        lines(4) = "REM Fetching file from archive- please wait"
        ' move /Y overwrites without prompting. The "if exist" lines after it delete the archive
        ' copy and the shortcut only if the file really arrived at its target.
        lines(5) = "move /Y """ & dest.ToString & """ """ & Sourcefile.ToString
        lines(6) = "REM Deleting copy from archive- please wait"
        lines(7) = ("if exist """ & Sourcefile & """ del """ & dest & """ /f")
        lines(8) = "REM Tidying shortcuts- please wait"
        lines(9) = ("if exist """ & Sourcefile & """ del """ & shortcutfilename & """ /f")
        lines(10) = "REM Opening file- please wait"
        ' A quoted path on a line of its own makes the command interpreter open the file with the
        ' program associated with its extension.
        lines(11) = """" & Sourcefile.ToString & """"
        lines(12) = "goto end"
        lines(13) = ":alternate1"
        ' Each alternate block has the same steps as the first. It skips ahead if its name is
        ' taken, otherwise recalls the file to that name and jumps to :end.
        lines(14) = ("if exist """ & a1 & """ goto alternate2")
        lines(15) = "REM Fetching file from archive- please wait"
        lines(16) = "move /Y """ & dest.ToString & """ """ & a1
        lines(17) = "REM Deleting copy from archive- please wait"
        lines(18) = ("if exist """ & a1 & """ del """ & dest & """ /f")
        lines(19) = "REM Tidying shortcuts- please wait"
        lines(20) = ("if exist """ & a1 & """ del """ & shortcutfilename & """ /f")
        lines(21) = "REM Opening file- please wait"
        lines(22) = """" & a1 & """"
        lines(23) = "goto end"
        lines(24) = ":alternate2"
        lines(25) = ("if exist """ & a2 & """ goto alternate3")
        lines(26) = "REM Fetching file from archive- please wait"
        lines(27) = "move /Y """ & dest.ToString & """ """ & a2
        lines(28) = "REM Deleting copy from archive- please wait"
        lines(29) = ("if exist """ & a2 & """ del """ & dest & """ /f")
        lines(30) = "REM Tidying shortcuts- please wait"
        lines(31) = ("if exist """ & a2 & """ del """ & shortcutfilename & """ /f")
        lines(32) = "REM Opening file- please wait"
        lines(33) = """" & a2 & """"
        lines(34) = "goto end"
        lines(35) = ":alternate3"
        lines(36) = ("if exist """ & a3 & """ goto alternate4")
        lines(37) = "REM Fetching file from archive- please wait"
        lines(38) = "move /Y """ & dest.ToString & """ """ & a3
        lines(39) = "REM Deleting copy from archive- please wait"
        lines(40) = ("if exist """ & a3 & """ del """ & dest & """ /f")
        lines(41) = "REM Tidying shortcuts- please wait"
        lines(42) = ("if exist """ & a3 & """ del """ & shortcutfilename & """ /f")
        lines(43) = "REM Opening file- please wait"
        lines(44) = """" & a3 & """"
        lines(45) = "goto end"
        lines(46) = ":alternate4"
        lines(47) = ("if exist """ & a4 & """ goto alternate5")
        lines(48) = "REM Fetching file from archive- please wait"
        lines(49) = "move /Y """ & dest & """ """ & a4
        lines(50) = "REM Deleting copy from archive- please wait"
        lines(51) = ("if exist """ & a4 & """ del """ & dest & """ /f")
        lines(52) = "REM Tidying shortcuts- please wait"
        lines(53) = ("if exist """ & a4 & """ del """ & shortcutfilename & """ /f")
        lines(54) = "REM Opening file- please wait"
        lines(55) = """" & a4 & """"
        lines(56) = "goto end"
        lines(57) = ":alternate5"
        lines(58) = ("if exist """ & a5 & """ goto alternate6")
        lines(59) = "REM Fetching file from archive- please wait"
        lines(60) = "move /Y """ & dest.ToString & """ """ & a5
        lines(61) = "REM Deleting copy from archive- please wait"
        lines(62) = ("if exist """ & a5 & """ del """ & dest & """ /f")
        lines(63) = "REM Tidying shortcuts- please wait"
        lines(64) = ("if exist """ & a5 & """ del """ & shortcutfilename & """ /f")
        lines(65) = "REM Opening file- please wait"
        lines(66) = """" & a5 & """"
        lines(67) = "goto end"
        lines(68) = ":alternate6"
        lines(69) = ("if exist """ & a6 & """ goto alternate7")
        lines(70) = "move /Y """ & dest.ToString & """ """ & a6
        lines(71) = "REM Deleting copy from archive- please wait"
        lines(72) = ("if exist """ & a6 & """ del """ & dest & """ /f")
        lines(73) = "REM Tidying shortcuts- please wait"
        lines(74) = ("if exist """ & a6 & """ del """ & shortcutfilename & """ /f")
        lines(75) = "REM Opening file- please wait"
        lines(76) = """" & a6 & """"
        lines(77) = "goto end"
        lines(78) = ":alternate7"
        lines(79) = ("if exist """ & a7 & """ goto alternate8")
        lines(80) = "move /Y """ & dest.ToString & """ """ & a7
        lines(81) = "REM Deleting copy from archive- please wait"
        lines(82) = ("if exist """ & a7 & """ del """ & dest & """ /f")
        lines(83) = "REM Tidying shortcuts- please wait"
        lines(84) = ("if exist """ & a7 & """ del """ & shortcutfilename & """ /f")
        lines(85) = "REM Opening file- please wait"
        lines(86) = """" & a7 & """"
        lines(87) = "goto end"
        lines(88) = ":alternate8"
        lines(89) = ("if exist """ & a8 & """ goto alternate9")
        lines(90) = "move /Y """ & dest.ToString & """ """ & a8
        lines(91) = "REM Deleting copy from archive- please wait"
        lines(92) = ("if exist """ & a8 & """ del """ & dest & """ /f")
        lines(93) = "REM Tidying shortcuts- please wait"
        lines(94) = ("if exist """ & a8 & """ del """ & shortcutfilename & """ /f")
        lines(95) = "REM Opening file- please wait"
        lines(96) = """" & a8 & """"
        lines(97) = "goto end"
        lines(98) = ":alternate9"
        lines(99) = ("if exist """ & a9 & """ goto alternate10")
        lines(100) = "move /Y """ & dest.ToString & """ """ & a9
        lines(101) = "REM Deleting copy from archive- please wait"
        lines(102) = ("if exist """ & a9 & """ del """ & dest & """ /f")
        lines(103) = "REM Tidying shortcuts- please wait"
        lines(104) = ("if exist """ & a9 & """ del """ & shortcutfilename & """ /f")
        lines(105) = "REM Opening file- please wait"
        lines(106) = """" & a9 & """"
        lines(107) = "goto end"
        lines(108) = ":alternate10"
        lines(109) = "REM Fetching file from archive- please wait"
        ' The tenth alternate has no "if exist" test, so it is used whatever is already at that
        ' name.
        lines(110) = "move /Y """ & dest.ToString & """ """ & a10
        lines(111) = "REM Deleting copy from archive- please wait"
        lines(112) = ("if exist """ & a10 & """ del """ & dest & """ /f")
        lines(113) = "REM Tidying shortcuts- please wait"
        lines(114) = ("if exist """ & a10 & """ del """ & shortcutfilename & """ /f")
        lines(115) = "REM Opening file- please wait"
        lines(116) = """" & a10 & """"
        lines(117) = ":end"
        lines(118) = ("exit")

        'write commands check permissions set for file
        Dim i3 As Integer
        Try
            Using sw As New StreamWriter(batchfilename, False)
                ' Stops at Length - 2, which is 118, so every filled line up to "exit" is written.
                ' The Nothing in slot 119, which would throw on ToString, is never reached.
                For i3 = 0 To lines.Length - 2
                    'a percent sign in a file name must not expand as a batch variable
                    sw.WriteLine(lines(i3).ToString.Replace("%", "%%"))
                Next

            End Using

            ' The second SetAttributes call replaces the first, leaving only NotContentIndexed.
            IO.File.SetAttributes(batchfilename, IO.FileAttributes.Normal)
            IO.File.SetAttributes(batchfilename, IO.FileAttributes.NotContentIndexed)
            ' The batch file takes the source's access rules, so the users who could open the
            ' source can run the recall script. The source still exists at this point.
            match_file_security(Sourcefile, batchfilename)
        Catch ex As Exception
            Me.batcherrors = True
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Error encountered creating batch file " & batchfilename.ToString)
            errorlogfile.NewError(ex)
        End Try
        ' The path is returned even after a failure, because move checks batcherrors and whether
        ' the file exists before deleting anything.
        Return batchfilename
    End Function
    ''' <summary>
    ''' Creates a shortcut at the original file's path plus ".lnk" that targets the recall batch
    ''' file. It uses an icon from archiveloc\iconfiles chosen by the file's extension, so the
    ''' shortcut resembles the file it replaces. It returns the shortcut path even on failure and
    ''' sets shortcuterrors instead.
    ''' </summary>
    Private Function create_shortcut(ByVal origfile As String, ByVal batchfilename As String, ByVal destloc As String)

        Dim shortcutfilename As String = origfile.ToString & ".lnk"

        'get file extension
        Dim i As Integer
        Dim filetype As String
        Dim vali As Integer
        Dim vali2 As Integer
        Dim inx As Integer

        ' Works out the lower-cased extension by length, the same result as Path.GetExtension. For
        ' "C:\d\Report.PDF", vali2 is 11 and Remove(0, 11) leaves ".PDF", which becomes ".pdf".
        i = origfile.Length - IO.Path.GetExtension(origfile).Length
        vali = origfile.Length
        inx = vali - i
        vali2 = vali - inx
        filetype = origfile.Remove(0, vali2)
        filetype = filetype.ToLower
        Dim icon As String
        icon = "not set"
        'get icon type
        Select Case filetype
            ' Select Case uses the first matching Case, so a repeated label has no effect.
            Case ".pptx" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppsm" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppam" 'microsoft powerpoint 2007 add in files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptx" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pptm" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potx" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".potm" 'microsoft powerpoint 2007 files
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".xlsx" 'microsoft excel 2007 files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlam" 'microsoft excel 2007 add in files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsb" 'microsoft excel 2007 files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlsm" 'microsoft excel 2007 files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltm" 'microsoft excel 2007 files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xltx" 'microsoft excel 2007 files
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".docx" 'microsoft Word 2007     
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".docm" 'microsoft Word 2007     
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotm" 'microsoft Word 2007     
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dotx" 'microsoft Word 2007     
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".ans"
                icon = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".asp"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".aspx"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".avi"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".bmp"
                icon = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".cfg"
                icon = archiveloc & "\iconfiles\system.ico"
            Case ".config"
                icon = archiveloc & "\iconfiles\system.ico"
            Case ".csv"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".doc"
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".dot"
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".gif"
                icon = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".htm"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".html"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".ini"
                icon = archiveloc & "\iconfiles\system.ico"
            Case ".jpg"
                icon = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".ldb"
                icon = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mdb"
                icon = archiveloc & "\iconfiles\MSACCESS.ico"
            Case ".mht"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".mov"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mp3"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".mpeg"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".msg"
                icon = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pdf"
                icon = archiveloc & "\iconfiles\ADOBE.ico"
            Case ".php"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".png"
                icon = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".pot"
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppa"
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ppt"
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".pps"
                icon = archiveloc & "\iconfiles\POWERPNT.ico"
            Case ".ps"
                icon = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".pst"
                icon = archiveloc & "\iconfiles\OUTLOOK.ico"
            Case ".pub"
                icon = archiveloc & "\iconfiles\MSPUB.ico"
            Case ".rar"
                icon = archiveloc & "\iconfiles\WinRAR.ico"
            Case ".rtf"
                icon = archiveloc & "\iconfiles\WRITE.ico"
            Case ".sfx"
                icon = archiveloc & "\iconfiles\WINZIP.ico"
            Case ".tif"
                icon = archiveloc & "\iconfiles\MSPAINT.ico"
            Case ".txt"
                icon = archiveloc & "\iconfiles\NOTEPAD.ico"
            Case ".wav"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wma"
                icon = archiveloc & "\iconfiles\wmplayer.ico"
            Case ".wpd"
                icon = archiveloc & "\iconfiles\WRITE.ico"
            Case ".wk1"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk2"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk3"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wk4"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".wps"
                icon = archiveloc & "\iconfiles\WINWORD.ico"
            Case ".xls"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlt"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xlw"
                icon = archiveloc & "\iconfiles\EXCEL.ico"
            Case ".xml"
                icon = archiveloc & "\iconfiles\IEXPLORE.ico"
            Case ".zip"
                icon = archiveloc & "\iconfiles\WINZIP.ico"
            ' An extension not listed above lands here and sets icon to "not set", which leaves
            ' the shortcut with its default icon.
            Case Is <> "not set"
                icon = "not set"
        End Select

        'create shortcut
        Dim wsh As Object
        Dim shortCut As Object
        Try
            ' Creates the Windows Script Host shell through COM. The shortcut object is
            ' late-bound, so its property names are checked only at run time.
            wsh = New IWshRuntimeLibrary.WshShell
            shortCut = wsh.CreateShortcut(shortcutfilename.ToString)

            'create shortcut target
            shortCut.TargetPath = batchfilename.ToString
            ' An IconLocation is set only when a matching icon file was chosen.
            If icon.Equals("not set") Then
            Else
                shortCut.IconLocation = icon.ToString
            End If
            shortCut.Description = "Archived by Archive Manager"
            shortCut.Save()
            'match shortcut permissions to the batch file
            match_file_security(batchfilename, shortcutfilename)
        Catch ex As Exception
            Me.shortcuterrors = True
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not create shortcut file  " & shortcutfilename.ToString & " for " & batchfilename.ToString)
            errorlogfile.NewError(ex)
        End Try


        ' move checks shortcuterrors and whether this file exists before it deletes the source.
        Return shortcutfilename
    End Function
    ''' <summary>
    ''' Deletes the folder only if it has no files and no subfolders. ThrowIfDirectoryNonEmpty makes
    ''' the delete fail rather than remove content that appeared after the check. A failure is
    ''' counted and logged, and the job goes on.
    ''' </summary>
    Private Sub checkdir(ByVal folder As String)
        Dim files As ReadOnlyCollection(Of String)
        Dim directories As ReadOnlyCollection(Of String)
        files = My.Computer.FileSystem.GetFiles(folder)
        directories = My.Computer.FileSystem.GetDirectories(folder)


        If files.Count = 0 And directories.Count = 0 Then
            Try
                My.Computer.FileSystem.DeleteDirectory(folder, FileIO.DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
            Catch ex As Exception
                Me.errorcount += 1
                errorlogfile.NewSpecificError("There was a problem deleting the empty directory " & folder & ". Please check you have sufficent permissions over this folder and that it is not marked ReadOnly.")
            End Try
        End If


    End Sub
    ''' <summary>
    ''' Returns True if any file directly in the folder has a listed extension, ignoring case.
    ''' Subfolders are not searched, and once found is True it stays True for the rest of the loop.
    ''' For example, a folder holding "setup.exe" and "notes.txt" gives True.
    ''' </summary>
    Private Function check_progs(ByVal Folder_to_check As String)
        Dim found As Boolean = False
        Dim files As ReadOnlyCollection(Of String)
        files = My.Computer.FileSystem.GetFiles(Folder_to_check)
        Dim checkfile As String
        Dim info As IO.FileInfo
        ' GetFiles throws if the folder cannot be read. The exception propagates to the caller's
        ' handler.
        For Each checkfile In files
            info = My.Computer.FileSystem.GetFileInfo(checkfile)
            If info.Extension.ToString.ToLower.Equals(".bat") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".exe") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".dll") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".ocx") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".chm") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".bat") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".cmd") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".com") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".cpl") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".crt") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".hlp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".hta") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".inf") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".ins") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".isp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".js") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".jse") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".mdb") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".mde") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".msc") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".msi") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".msp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".mst") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".reg") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".scr") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".pif") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".sct") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".shb") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".shs") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".sys") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".vb") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".vbe") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".vbs") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".wsc") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".wsf") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".wsh") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".com") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".ps2") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".ps1") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".ci") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".dir") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".bak") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".001") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".fid") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".hsh") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".cer") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".bin") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".api") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".prc") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".xdc") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".pmp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".dict") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".mpp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".zdt") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".xml") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".x3d") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".apl") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".otf") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".lex") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".clx") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".env") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".dat") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".cab") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".itw") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".nct") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".cfg") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".log") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".bat") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".fnt") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".app") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".wpl") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".lic") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".net") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".asp") Then
                found = True
            ElseIf info.Extension.ToString.ToLower.Equals(".aspx") Then
                found = True
            End If
        Next
        ' Returns False for an empty folder, so a folder with no files is never auto-avoided.
        Return found
    End Function
    ''' <summary>
    ''' Copies the icon files from the install folder into archiveloc\iconfiles, skipping names
    ''' already there. A failure is logged and the job continues; shortcuts made afterwards may then
    ''' point at icons that are missing.
    ''' </summary>
    Private Sub copyicons()
        Try
            Dim files As ReadOnlyCollection(Of String)
            files = My.Computer.FileSystem.GetFiles(Me.iconpath)
            Dim filename As String
            For Each filename In files
                ' Only missing icons are copied, so icons already in the archive are kept as they
                ' are. The False argument forbids overwriting.
                If IO.File.Exists(Me.archiveloc.ToString & "\iconfiles\" & My.Computer.FileSystem.GetName(filename)) = False Then
                    My.Computer.FileSystem.CopyFile(filename, Me.archiveloc.ToString & "\iconfiles\" & My.Computer.FileSystem.GetName(filename), False)
                End If
            Next
        Catch ex As Exception
            Me.errorcount += 1
            errorlogfile.NewSpecificError("Could not initialise destination folder with icon files." & ex.Message.ToString)

        End Try
    End Sub

End Class
