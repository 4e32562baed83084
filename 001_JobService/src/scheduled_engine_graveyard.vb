' Moves files from a source tree into a destination tree and removes what is left behind, as one
' job driven by public fields that are set before newloc is called. newloc opens the error log,
' logs on as the configured account, applies the version limit, and waits for the archive
' location. It then handles the root files and recurses into each subfolder through
' archive_newsubdir. Each data file goes through graveyardfile, which moves it at once unless a
' companion ".bat" script holds a date not earlier than archivedate. CheckOrphanedBatch deletes
' scripts whose target file is gone, and checkdir removes folders left empty. The shared run flag
' stops every loop, and the counters feed the closing log entry.
Imports System
Imports System.Diagnostics
Imports System.Collections.ObjectModel
Imports System.Collections
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Threading
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Public Class scheduled_engine_graveyard
    Public fulldestpath As String
    Public sourceFileProps As System.IO.FileInfo
    Public checkdate As DateTime
    Public destfileprops As System.IO.FileInfo
    Public filename As String
    Public file As String
    Public filetype As String 'loaded and used by jobs
    Public source As String 'loaded and used by jobs
    Public destination As String 'loaded and used by jobs
    Public archiveloc As String 'loaded and used by jobs
    Public archivedate As DateTime 'loaded and used by jobs
    Public prog_ver As Int32 'loaded and used by jobs
    Public chk_use_mod As Boolean 'loaded and used by jobs
    Public chk_move As Boolean 'loaded and used by jobs
    Public chk_shortcuts As Boolean 'loaded and used by jobs
    Public chk_del_empty As Boolean 'loaded and used by jobs
    Public chk_del_temp As Boolean 'loaded and used by jobs
    Public errorlog_path As String = "" 'loaded and used by jobs
    ''' <summary>
    ''' Receives every message this job logs; its path is only set from errorlog_path when newloc
    ''' starts.
    ''' </summary>
    Dim errorlogfile As New error_log
    Public errorcount As Int32 = 0 'loaded and used by jobs
    ''' <summary>
    ''' Counts only SecurityExceptions from graveyardfile; the job is stopped when it reaches 50.
    ''' </summary>
    Dim securityerrors As Int32 = 0
    Public file_count As Int64 = 0 'loaded and used by jobs
    Public file_size_checked As Int64 = 0 'loaded and used by jobs
    Public file_count_moved As Int64 = 0 'loaded and used by jobs
    Public file_size_moved As Int64 = 0 'loaded and used by jobs
    Public exclusions As New ArrayList
    Public extensions As New ArrayList
    Public chk_progavoid As Boolean
    Public jobname As String = "Scanning...." 'loaded and used by jobs
    Public wait As Int32 = 0 'loaded and used by jobs
    Public lbl_status As String = "Scanning...." 'loaded and used by jobs
    Public lbl_currentfolder As String = "Scanning...." 'loaded and used by jobs
    Public pause As Boolean = False
    ''' <summary>
    ''' Cleared to stop the job; each file and folder loop checks it after an item and exits, so a
    ''' stop takes effect between files rather than mid-move.
    ''' </summary>
    Public run As Boolean = True
    ''' <summary>
    ''' Set to False once processing has finished, just before the closing log entry and the wait on
    ''' prop_oktoclose.
    ''' </summary>
    Public running As Boolean = True
    Public starttime As DateTime
    Public password As String = "" 'loaded and used by jobs
    Public user As String = "" 'loaded and used by jobs
    Public domain As String = "" 'loaded and used by jobs
    Dim regKey As Microsoft.Win32.RegistryKey
    Dim InstLoc As String
    Dim iconpath As String
    ''' <summary>
    ''' newloc does not return until this becomes True, so the job's caller must set it after
    ''' reading the final status and counters.
    ''' </summary>
    Public prop_oktoclose As Boolean = False

    ''' <summary>
    ''' Win32 logon call that returns nonzero on success and writes the new token into phToken.
    ''' </summary>
    Public Declare Ansi Function LogonUserA Lib "advapi32.dll" (ByVal lpszUsername As String, ByVal lpszDomain As String, ByVal lpszPassword As String, ByVal dwLogonType As Integer, ByVal dwLogonProvider As Integer, ByRef phToken As IntPtr) As Integer
    Dim LOGON32_LOGON_INTERACTIVE As Integer = 2
    Dim LOGON32_PROVIDER_DEFAULT As Integer = 0

    Sub New()
        ' The key must exist, or regKey is Nothing and the next line throws. Opening it read-only
        ' requires only read access to the key.
        regKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
        ' If the InstLoc value is absent, the current directory is used instead.
        InstLoc = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)
        regKey.Close()
        iconpath = InstLoc.ToString & "\iconfiles"
    End Sub

    Public Sub newloc()
        errorlogfile.prop_path = errorlog_path
        Dim needstostop As Boolean = False
        ' start_log returning True means the job must not run; the job then skips all work and
        ' also skips end_log at the end.
        needstostop = errorlogfile.start_log(jobname, source)
        If needstostop = True Then
            run = False
            errorcount = errorcount + 1
        End If
        errorlogfile.postcomment("starting graveyard job " & jobname & " at " & My.Computer.Clock.LocalTime)


        Dim returnvalue As Boolean = True
        Dim impersonatedUser As WindowsImpersonationContext = Nothing
        If run Then
            Dim newIdentity As WindowsIdentity
            Dim tokenHandle As New System.IntPtr(0)
            ' The logon is attempted on every run using the user, domain and password fields, with
            ' interactive logon type 2 and the default provider 0.
            Dim returnvalue2 As Integer = LogonUserA(user, domain, password, LOGON32_LOGON_INTERACTIVE, LOGON32_PROVIDER_DEFAULT, tokenHandle)
            If Not 0 = returnvalue2 Then
                ' Valid Windows account returned a token.
                ' Call WindowsIdentity to create the impersonated user.
                newIdentity = New WindowsIdentity(tokenHandle)
                ' WindowsIdentity holds its own duplicate of the token, so the raw handle from
                ' LogonUserA is released straight away.
                Call New Microsoft.Win32.SafeHandles.SafeAccessTokenHandle(tokenHandle).Dispose()
                ' Impersonate the user.
                impersonatedUser = newIdentity.Impersonate()
                ' Set the current running context to the impersonated user.
                Dim newPrincipal As New WindowsPrincipal(newIdentity)
                Thread.CurrentPrincipal = newPrincipal
            Else
                errorlogfile.postcomment("Logon failed for selected user, please check username and password, job terminating")
                returnvalue = False
                run = False
            End If
        End If

        ' Standard Version block Remote Locations
        If run = True Then
            If prog_ver = 0 Or prog_ver = 1 Then
                ' The source must begin with "\\" followed by this machine's name; for example
                ' "\\host\share" on machine HOST gives 0 and passes, while "C:\data" gives -1 and
                ' stops the job.
                Dim startcheck As Int32 = source.ToLower.IndexOf("\\" & My.Computer.Name.ToLower)
                ' error if not in normal form
                If startcheck <> 0 Then
                    run = False
                    errorlogfile.postcomment("The unregistered and standard versions do not support the archiving of remote locations.")
                    run = False
                End If
            End If
        End If
        If run Then
            Dim retrycount As Int32 = 0

            ' Polls every 15 seconds for up to 60 tries, so an unreachable archive holds the job
            ' for about 15 minutes before it gives up.
            Do While Not Directory.Exists(archiveloc) And retrycount < 60
                lbl_status = "Trying to contact archive"
                Thread.Sleep(15000)
                retrycount = retrycount + 1
            Loop
            If Directory.Exists(archiveloc) Then
                run = True
            Else
                errorlogfile.NewSpecificError("Cannot contact archive, job terminating.")
                run = False
            End If
        End If


        lbl_status = "Processing"
        If run Then
            Try
                Dim filecollection As ReadOnlyCollection(Of String)
                filecollection = My.Computer.FileSystem.GetFiles(source)
                ' The loop variable is the class field file, so that field ends up holding the
                ' last file visited.
                For Each file In filecollection
                    Thread.Sleep(wait)
                    lbl_currentfolder = file.ToString
                    Dim product As FileInfo = My.Computer.FileSystem.GetFileInfo(file)
                    If product.Extension.ToString.ToLower.Equals(".bat") Then
                        ' Files are taken from a snapshot list, and graveyardfile deletes a data
                        ' file's script when it moves that file, so a listed ".bat" may already be
                        ' gone by the time its turn comes.
                        If System.IO.File.Exists(file) Then
                            CheckOrphanedBatch(file)
                        End If
                    Else
                        If Not product.Extension.ToString.ToLower.Equals(".ico") Then
                            ' Every root file that is neither a script nor an icon is passed to
                            ' graveyardfile.
                            graveyardfile(file, destination, archivedate)
                        End If
                    End If
                    If run = False Then
                        Exit For
                    End If
                Next
            Catch ex As Exception
                errorcount = errorcount + 1
                errorlogfile.NewSpecificError("Error accessing root locations, job terminating : " & ex.Message)
            End Try
        End If
        'process any folders in root


        If run Then
            Try
                Dim dirscollection As ReadOnlyCollection(Of String)
                dirscollection = My.Computer.FileSystem.GetDirectories(source)
                For Each folder As String In dirscollection
                    If run = False Then
                        Exit For
                    End If
                    Dim foldername As String = ""
                    foldername = My.Computer.FileSystem.GetName(folder)
                    Dim sourcesub As String = source.ToString & "\" & foldername.ToString
                    Dim destinationsub = destination.ToString & "\" & foldername.ToString
                    ' system file processing
                    If Not foldername.ToLower.Equals("iconfiles") Then
                        archive_newsubdir(sourcesub, destinationsub, archivedate)
                    End If
                    ' Runs after the recursion, so a folder whose contents were all moved out is
                    ' deleted here. An exception from checkdir ends this loop through the Catch
                    ' below.
                    checkdir(sourcesub)
                Next
            Catch ex As Exception
                errorcount = errorcount + 1
                errorlogfile.NewSpecificError("Errors encountered accessing subfolders in root of archive, job terminated :" & ex.Message)
            End Try
        End If
        running = False
        lbl_status = "Closing"
        lbl_currentfolder = "None"
        If needstostop = False Then
            ' Sizes are reported in megabytes; for example 5,242,880 bytes / 1024 / 1024 = 5.
            errorlogfile.end_log(CInt(file_count), errorcount, CInt(file_count_moved), CLng(file_size_checked / 1024 / 1024), CLng(file_size_moved / 1024 / 1024))
        End If
        If impersonatedUser IsNot Nothing Then
            ' Reverts the thread to its own identity before the wait below, so later code on this
            ' thread does not keep running as the job account.
            impersonatedUser.Undo()
        End If
        ' Waits in half-second steps for the job's owner to allow newloc to return.
        Do While prop_oktoclose = False
            Thread.Sleep(500)
        Loop

    End Sub
    ''' <summary>
    ''' Handles one folder in two passes over its files and then recurses depth-first into
    ''' subfolders. Each child is emptied before checkdir is given a chance to delete it, so empty
    ''' branches are removed from the bottom up.
    ''' </summary>
    Private Sub archive_newsubdir(ByVal source As String, ByVal destination As String, ByVal archivedate As DateTime)
        If run Then
            Dim filecollection As ReadOnlyCollection(Of String)
            Dim file As String
            Try
                filecollection = My.Computer.FileSystem.GetFiles(source)
                ' First pass only removes orphaned scripts, so that no stale script remains before
                ' the move pass checks for a file's companion.
                For Each file In filecollection
                    lbl_currentfolder = file
                    Thread.Sleep(wait)
                    Dim product As FileInfo = My.Computer.FileSystem.GetFileInfo(file)
                    If product.Extension.ToLower = ".bat" Then
                        CheckOrphanedBatch(file)
                    End If
                    If run = False Then
                        Exit For
                    End If
                Next
            Catch ex As Exception
                errorlogfile.NewSpecificError("Error graveyarding files in " & source & ". " & ex.Message)
            End Try
            Try
                ' The listing is taken again because the first pass may have deleted scripts.
                filecollection = My.Computer.FileSystem.GetFiles(source)
                For Each file In filecollection
                    lbl_currentfolder = file
                    Thread.Sleep(wait)
                    Dim product As FileInfo = My.Computer.FileSystem.GetFileInfo(file)
                    ' Scripts and icons stay where they are, and every other file is passed to
                    ' graveyardfile.
                    If Not product.Extension.ToLower.Equals(".ico") And Not product.Extension.ToLower.Equals(".bat") Then
                        graveyardfile(file, destination, archivedate)
                    End If
                    If run = False Then
                        Exit For
                    End If
                Next
            Catch ex As Exception
                errorlogfile.NewSpecificError("Error graveyarding files in " & source & ". " & ex.Message)
            End Try
        End If
        If run Then
            Try
                Dim subdirs As ReadOnlyCollection(Of String)
                Dim subdir As String
                subdirs = My.Computer.FileSystem.GetDirectories(source)
                For Each subdir In subdirs
                    lbl_currentfolder = subdir
                    Dim foldername As String = ""
                    foldername = My.Computer.FileSystem.GetName(subdir)
                    Dim sourcesub As String = source.ToString & "\" & foldername.ToString
                    Dim destinationsub As String = destination.ToString & "\" & foldername.ToString
                    archive_newsubdir(sourcesub, destinationsub, archivedate)
                    checkdir(sourcesub)
                    If run = False Then
                        Exit For
                    End If
                Next
            Catch ex As Exception
                errorcount = errorcount + 1
                errorlogfile.NewSpecificError("Errors encountered accessing subfolders in root of archive, job terminated :" & ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The script's second line, minus its first four characters, names the file the script belongs
    ''' to. A missing line or unreadable script falls into the Catch and is only logged.
    ''' </summary>
    Private Sub CheckOrphanedBatch(ByVal batchfile As String)
        Try
            'checks that a batch file still has its matching file, if not deletes the batch file
            Dim tempstorer As String
            Dim dtupdated As String
            Dim fileNamething As StreamReader = New StreamReader(batchfile)
            tempstorer = fileNamething.ReadLine()
            dtupdated = fileNamething.ReadLine()
            fileNamething.Close()

            Dim path As String 'set path to the substring of line 2 of file with first 4 characters removed
            path = dtupdated.Remove(0, 4)
            If System.IO.File.Exists(path) = False Then 'delete batch script if the file does not exist
                ' Attributes are reset first so that a read-only script can still be deleted.
                System.IO.File.SetAttributes(batchfile, FileAttributes.Normal)
                System.IO.File.Delete(batchfile)
            End If

        Catch ex As Exception
            errorlogfile.NewSpecificError("Cannot process scriptfile : " & batchfile)
        End Try
    End Sub
    ''' <summary>
    ''' A file without a companion script is moved at once without touching the moved counters. A
    ''' file with a script is moved only when the script's date is earlier than archivedate, and
    ''' then its script and shortcut are deleted too. An IOException stops the whole job, while
    ''' other failures are counted and the job continues.
    ''' </summary>
    Private Sub graveyardfile(ByVal file As String, ByVal destloc As String, ByVal archivedate As DateTime)
        file_count = file_count + 1
        Dim filext As Int32
        Dim shortcutname As String
        Dim vbscriptname As String
        Dim filename As String
        Dim destfilepath As String
        Dim propfile As New IO.FileInfo(file)
        ' A file that vanished since the listing is skipped, but it has already been counted in
        ' file_count.
        If Not propfile.Exists Then
            Exit Sub
        End If
        file_size_checked = file_size_checked + propfile.Length
        filext = file.LastIndexOf(".")
        If filext < 0 Then
            filext = file.Length
        End If
        Dim bigpart As Int32 = file.Length
        Dim smallpart As Int32 = bigpart - filext
        Dim deletestart As Int32 = filext
        Dim shortcuttarget As String
        shortcuttarget = file.Remove(deletestart, smallpart)
        ' The companion script's name is the full file name with ".bat" appended, for example
        ' "report.doc" gives "report.doc.bat".
        vbscriptname = file & ".bat"
        shortcutname = ""
        filename = My.Computer.FileSystem.GetName(file)
        destfilepath = destloc.ToString & "\" & filename
        Try
            If System.IO.File.Exists(vbscriptname) Then ' need file attributed to allow deletes
                'start processing the batch file
                Dim vbfilename As String
                Dim vbshortcuttarget As String
                Dim datevariable As String

                Dim fileNamething As StreamReader = New StreamReader(vbscriptname)
                Dim tempstorer As String = fileNamething.ReadLine()
                vbfilename = fileNamething.ReadLine()
                datevariable = fileNamething.ReadLine()
                fileNamething.Close()

                ' Line one minus four characters plus ".lnk" is the shortcut path, so text such as
                ' "xxxx\\srv\share\a.doc" yields "\\srv\share\a.doc.lnk".
                vbshortcuttarget = tempstorer.Remove(0, 4)
                vbshortcuttarget = vbshortcuttarget.ToString & ".lnk"
                ' Line three minus four characters is converted to a date with an implicit
                ' conversion. Text that does not parse throws and is handled by the general Catch,
                ' which counts an error and leaves the file in place.
                Dim graveyarddate As Date = datevariable.Remove(0, 4)
                ' Only the True case acts; a file whose date is on or after archivedate is left
                ' untouched with its script.
                Select Case graveyarddate < archivedate
                    Case True 'process relocation

                        If System.IO.File.Exists(destfilepath) Then
                            ' An existing file at the destination is never overwritten;
                            ' scheduled_engine_archive.alternate_name supplies another path
                            ' instead.
                            destfilepath = scheduled_engine_archive.alternate_name(destfilepath)
                        End If

                        ' Attributes are reset first so that read-only files can be moved.
                        System.IO.File.SetAttributes(file, FileAttributes.Normal)
                        My.Computer.FileSystem.MoveFile(file, destfilepath)
                        file_count_moved = file_count_moved + 1
                        file_size_moved = file_size_moved + propfile.Length
                        System.IO.File.SetAttributes(vbscriptname, FileAttributes.Normal)
                        ' The script is deleted only after the move has succeeded, so a failed
                        ' move leaves the script to describe the file on the next run.
                        My.Computer.FileSystem.DeleteFile(vbscriptname)

                        If System.IO.File.Exists(vbshortcuttarget) Then
                            System.IO.File.SetAttributes(vbshortcuttarget, FileAttributes.Normal)
                            My.Computer.FileSystem.DeleteFile(vbshortcuttarget)
                        End If

                End Select
            Else ' move files without batch locations
                If System.IO.File.Exists(destfilepath) Then
                    destfilepath = scheduled_engine_archive.alternate_name(destfilepath)
                End If
                System.IO.File.SetAttributes(file, FileAttributes.Normal)
                My.Computer.FileSystem.MoveFile(file, destfilepath)
            End If
        Catch ex As System.IO.IOException
            ' Any IOException, including a failed move, ends the whole job by clearing run.
            errorlogfile.NewSpecificError("SERIOUS I/O PROBLEM ENCOUNTERED: Job terminatin, please check hardware and available disk space")
            run = False
        Catch ex As Security.SecurityException
            securityerrors = securityerrors + 1
            errorcount = errorcount + 1
            ' The 50th security error stops the job; errors before that are only logged and
            ' counted.
            If securityerrors >= 50 Then
                errorlogfile.NewSpecificError("Permissions problem encountered graveyarding " & file & ". To many security errors have occured to continue safely, job terminating.")
                run = False
            Else
                errorlogfile.NewSpecificError("Permissions problem encountered graveyarding " & file & ".")
            End If
        Catch ex As Exception
            errorcount = errorcount + 1
            errorlogfile.NewError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes dirsource only when it has neither files nor subfolders. Listing errors are not
    ''' caught here and pass to the caller's Try.
    ''' </summary>
    Private Sub checkdir(ByVal dirsource As String)
        ' Adds a short pause before each folder check.
        Thread.Sleep(50)
        Dim filecollection As ReadOnlyCollection(Of String)
        Dim directorycollection As ReadOnlyCollection(Of String)
        filecollection = My.Computer.FileSystem.GetFiles(dirsource)
        directorycollection = My.Computer.FileSystem.GetDirectories(dirsource)
        If filecollection.Count = 0 And directorycollection.Count = 0 Then
            Try
                ' ThrowIfDirectoryNonEmpty keeps the delete from removing anything that appeared
                ' after the listing was taken.
                My.Computer.FileSystem.DeleteDirectory(dirsource, DeleteDirectoryOption.ThrowIfDirectoryNonEmpty)
            Catch ex As Exception
                errorlogfile.NewSpecificError("There was a problem deleting the empty directory " & dirsource & ". Please check you have sufficent permissions over this folder and that it is not marked ReadOnly.")
            End Try
        End If

    End Sub

End Class
