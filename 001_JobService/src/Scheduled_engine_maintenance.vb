Option Explicit On
Imports System
Imports System.IO
Imports System.Configuration.Install
Imports System.Xml
Imports System.Collections
Imports System.Threading
Imports Microsoft.Win32
Imports System.Security
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Public Class Scheduled_engine_maintenance
    ''' <summary>
    ''' Engine that launched the job. startjob reads and writes its maint_job_running,
    ''' deletescannrunning, deletescanarrayupdating and deletescanarray members, so it must be set
    ''' before startjob runs.
    ''' </summary>
    Public openedby As JobScheduleEngine
    ''' <summary>
    ''' Root of the archive. Each top-level folder under it names a live UNC share, with dashes
    ''' standing for the backslashes of the server and share part; for example "server1-share1"
    ''' stands for \\server1\share1.
    ''' </summary>
    Public archiveloc As String = ""
    ''' <summary>
    ''' Shared abort flag. Any step that hits an error clears it, after which no further files are
    ''' checked and the walk stops descending. If it is already False when startjob begins, no logon
    ''' is attempted.
    ''' </summary>
    Public run As Boolean = True
    ''' <summary>
    ''' When True, archived files whose live shortcut has vanished are handed to the engine's delete
    ''' scan list at the end of the job.
    ''' </summary>
    Public deleteremoved As Boolean = False
    Public orphanedfiles As Boolean = False
    ''' <summary>
    ''' Captured when the object is created, not when startjob runs. startjob holds the job open
    ''' until two minutes after this moment.
    ''' </summary>
    Dim starttime As Date = My.Computer.Clock.LocalTime
    Public notifyuserstable, notifyserverstable As DataTable
    ''' <summary>
    ''' Pause in milliseconds that processfolder takes before the file pass and again before the
    ''' subfolder pass of every folder, throttling the walk. Zero means no pause.
    ''' </summary>
    Public wait As Integer = 0
    Dim source_file_secinfo As System.Security.AccessControl.FileSecurity
    Dim dest_file_secinfo As System.Security.AccessControl.FileSecurity
    Dim source_file_secstring, dest_file_secstring As String
    Dim source_folder_secinfo As System.Security.AccessControl.DirectorySecurity
    Dim dest_folder_secinfo As System.Security.AccessControl.DirectorySecurity
    Dim source_folder_secstring, dest_folder_secstring As String
    ''' <summary>
    ''' Log written to Maintlog.html under the install location. startjob opens it and closes it in
    ''' its Finally block.
    ''' </summary>
    Dim errorlog As New maint_error_log
    ''' <summary>
    ''' The key must exist: if OpenSubKey returns Nothing, the next field initializer throws and the
    ''' object cannot be constructed.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Read during field initialization, which in VB runs before the constructor body, so the value
    ''' is taken before New closes the key. Falls back to the current directory when the value is
    ''' absent.
    ''' </summary>
    Dim InstLoc As String = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)

    Public Sub New()
        ' The key is needed only for InstLoc, which has already been read by the time this runs.
        regKey.Close()
    End Sub
    ''' <summary>
    ''' Credentials passed to LogonUserA. The job impersonates this account for the whole walk.
    ''' </summary>
    Public user As String = ""
    Public password As String = ""
    Public domain As String = ""
    ''' <summary>
    ''' Win32 logon type and provider values passed to LogonUserA.
    ''' </summary>
    Dim LOGON32_LOGON_INTERACTIVE As Integer = 2
    Dim LOGON32_PROVIDER_DEFAULT As Integer = 0

    ''' <summary>
    ''' Archived file paths whose .bat file still exists but whose live shortcut has gone.
    ''' check_file fills this list, and startjob copies it to the engine's delete scan list.
    ''' </summary>
    Private deletedfilesarray As New ArrayList
    ''' <summary>
    ''' ANSI LogonUser from advapi32. It returns nonzero on success and hands back a token in
    ''' phToken, which startjob closes in its Finally block.
    ''' </summary>
    Declare Function LogonUserA Lib "advapi32.dll" (ByVal lpszUsername As String, ByVal lpszDomain As String, ByVal lpszPassword As String, ByVal dwLogonType As Integer, ByVal dwLogonProvider As Integer, ByRef phToken As IntPtr) As Integer

    ''' <summary>
    ''' When True, extra trace comments are posted to the log.
    ''' </summary>
    Dim debug As Boolean = False

    ''' <summary>
    ''' Entry point of the job: logs on as the configured account, then proves every top-level
    ''' archive folder is writable. It walks each folder against its live share, passes deletion
    ''' candidates to the engine and clears the engine's running flag on both the normal and the
    ''' error path.
    ''' </summary>
    Public Sub startjob()
        Dim ImpersonatingContext As WindowsImpersonationContext = Nothing
        Dim TokenHandle As New IntPtr(0)
        Try
            errorlog.prop_path = InstLoc + "\Maintlog.html"
            errorlog.start_log("Scheduled Maint Job")
            Dim dirs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Dim newWindowsIdentity As WindowsIdentity
            Dim Successful As Boolean = True
            If run = True Then

                TokenHandle = IntPtr.Zero
                ' Interactive logon with the default provider. On failure the job is marked not to
                ' run, but it still passes through the archive check and the cleanup below.
                Dim ReturnValue As Integer = LogonUserA(user, domain, password, LOGON32_LOGON_INTERACTIVE, LOGON32_PROVIDER_DEFAULT, TokenHandle)
                If ReturnValue <> 0 Then
                    newWindowsIdentity = New WindowsIdentity(TokenHandle)
                    ' From here until Undo in the Finally block, file system calls run under the
                    ' logged-on account, so the archive and the live shares are reached with that
                    ' account's rights.
                    ImpersonatingContext = newWindowsIdentity.Impersonate()
                    Dim principal As New WindowsPrincipal(newWindowsIdentity)
                    ' The thread principal is set as well, so code that reads
                    ' Thread.CurrentPrincipal sees the impersonated identity.
                    System.Threading.Thread.CurrentPrincipal = principal
                Else
                    errorlog.postcomment("Logon failed for selected user, please check username and password, job terminating")
                    Successful = False
                    run = False
                End If
            End If
            If debug.Equals(True) Then

                errorlog.postcomment(System.Threading.Thread.CurrentPrincipal.Identity.Name)

            End If
            ' A missing archive root stops the job. dirs then stays Nothing, which does no harm
            ' only because run is False and the loop below is skipped.
            If System.IO.Directory.Exists(archiveloc) = True Then
                Try
                    ' Writes and deletes a throwaway file in each top-level folder to prove the
                    ' account can write there before anything is changed. The first failure aborts
                    ' the job. This test runs even when run is already False.
                    dirs = unc_listing.GetDirectories(archiveloc)
                    For Each thisnewdir As String In dirs
                        Dim newstreamwriter As New IO.StreamWriter(thisnewdir + "\amtestfile.txt")
                        newstreamwriter.WriteLine("sdf89wu32n0fw0u23jfdsnvvn0sd732r")
                        newstreamwriter.Close()
                        My.Computer.FileSystem.DeleteFile(thisnewdir + "\amtestfile.txt")
                    Next
                Catch ex As Exception
                    errorlog.NewSpecificError("error testing archive")
                    errorlog.NewError(ex)
                    run = False
                End Try

            Else
                run = False
            End If
            Dim newlocation As String = ""
            Dim skipdir As Boolean = False
            If run = True Then
                ' Each top-level folder maps to a live share. The "iconfiles" folder holds the
                ' shortcut icons; it and "recovered" map to no share and are skipped.
                For Each dir As String In dirs
                    If dir.ToLower.Equals(archiveloc.ToLower & "\iconfiles") Then
                        skipdir = True
                    End If
                    If dir.ToLower.Equals(archiveloc.ToLower & "\recovered") Then
                        skipdir = True
                    End If
                    If run = True And skipdir = False Then
                        ' Maps the archive folder back to its share. Trace with archiveloc
                        ' "D:\Archive" and dir "D:\Archive\server1-share1": stripping the root
                        ' gives "server1-share1\". The loop turns the dash into "{}", giving
                        ' "server1{}share1\". "{}" then becomes "\" and the "\\" prefix is added,
                        ' giving "\\server1\share1\", and removing the trailing backslash leaves
                        ' "\\server1\share1".
                        newlocation = dir.ToLower.Replace((archiveloc.ToString.ToLower & "\"), "") & "\"
                        Dim indexofbackslash As Integer = newlocation.IndexOf("\")
                        Dim indexofPID As Integer = newlocation.IndexOf("-")
                        ' Only dashes before the first backslash are replaced, and every dash
                        ' there becomes a separator, so "srv-a-b" maps to "\\srv\a\b". Both
                        ' indexes are recomputed because each replacement makes the string one
                        ' character longer.
                        While indexofPID <> -1 And indexofPID < indexofbackslash
                            newlocation = newlocation.Remove(indexofPID, 1)
                            newlocation = newlocation.Insert(indexofPID, "{}")
                            indexofbackslash = newlocation.IndexOf("\")
                            indexofPID = newlocation.IndexOf("-")
                        End While
                        newlocation = "\\" & newlocation.Replace("{}", "\")
                        newlocation = newlocation.Remove(newlocation.LastIndexOf("\"), 1)
                        ' Copies the share's access rules onto the top-level archive folder with
                        ' inheritance from the archive root blocked, so the folder carries the
                        ' share's rules instead of the root's. This runs before the share's
                        ' existence is checked, and a failure here is only logged.
                        match_folder_security(newlocation, dir, False)
                        ' A share that cannot be reached is skipped entirely, so nothing under it
                        ' becomes a deletion candidate.
                        If System.IO.Directory.Exists(newlocation).Equals(True) Then
                            processfolder(dir, newlocation, True, newlocation)
                        End If
                    End If
                    ' Reset for each folder, so that one skipped folder does not cause the rest to
                    ' be skipped.
                    skipdir = False
                Next
            End If
            ' Candidates are handed over only if the engine is neither scanning nor already
            ' updating its list; otherwise this run's list is dropped. The updating flag is raised
            ' around the copy and is the same flag checked here before the list is touched.
            If deletedfilesarray.Count > 0 And deleteremoved.Equals(True) Then
                If openedby.deletescannrunning.Equals(False) And openedby.deletescanarrayupdating.Equals(False) Then
                    openedby.deletescanarrayupdating = True
                    For Each newfile As String In deletedfilesarray
                        openedby.deletescanarray.Add(newfile)
                    Next
                    openedby.deletescanarrayupdating = False
                End If
            End If
            ' Holds the job until at least two minutes after the object was created, polling every
            ' five seconds, so the engine's running flag stays set for at least that long.
            While My.Computer.Clock.LocalTime < starttime.AddMinutes(2)
                Thread.Sleep(5000)
            End While
            openedby.maint_job_running = False
        Catch ex As Exception
            openedby.maint_job_running = False
            errorlog.NewError(ex)
            errorlog.NewSpecificError("Error encountered during maintaince job")
        Finally
            ' Cleanup order: the log is closed, impersonation is undone, and then the logon token
            ' is closed by wrapping it in a SafeAccessTokenHandle and disposing it. The token is
            ' closed only if LogonUserA filled it.
            errorlog.end_log()
            If ImpersonatingContext IsNot Nothing Then
                ImpersonatingContext.Undo()
            End If
            If TokenHandle <> IntPtr.Zero Then
                Call New Microsoft.Win32.SafeHandles.SafeAccessTokenHandle(TokenHandle).Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reconciles one archive folder with its live counterpart by checking each file and then
    ''' recursing into each subfolder. origroot is the share path computed in startjob and is passed
    ''' down unchanged. livefolder is recomputed from each subfolder's own path rather than taken
    ''' from the caller's value.
    ''' </summary>
    Private Sub processfolder(ByVal archivefolder As String, ByVal livefolder As String, ByVal isroot As Boolean, ByVal origroot As String)
        Dim skipdir As Boolean = False
        Dim indexofbackslash As Integer
        Dim indexofPID As Integer
        Thread.Sleep(wait)
        ' A missing folder is retried every 30 seconds, up to 60 times, so a single folder can
        ' stall the job for about 30 minutes.
        If System.IO.Directory.Exists(archivefolder).Equals(False) And run.Equals(True) Then
            Dim retrycount As Integer = 0
            While System.IO.Directory.Exists(archivefolder).Equals(False) And retrycount < 60
                Thread.Sleep(30000)
                retrycount = retrycount + 1
            End While
        End If
        ' Tested again after the retries; if the folder is still missing, its files are not
        ' checked.
        If System.IO.Directory.Exists(archivefolder).Equals(True) And run.Equals(True) Then
            Try
                Dim filesinthisdir As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = unc_listing.GetFiles(archivefolder)
                ' The listing is a snapshot, so each file is tested again before use. Batch files
                ' are checked for orphaning, icon files are left alone, and everything else is
                ' treated as an archived file.
                For Each thisfile As String In filesinthisdir
                    Dim newfileinfo As New IO.FileInfo(thisfile)
                    If newfileinfo.Extension.ToString.ToLower.Equals(".bat") Then
                        If IO.File.Exists(thisfile) Then
                            check_batchfile(thisfile)
                        End If
                    Else
                        If newfileinfo.Extension.ToString.ToLower.Equals(".ico") Then

                        Else
                            If System.IO.File.Exists(thisfile) Then
                                check_file(thisfile, origroot)
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                ' Any listing error aborts the whole job, not just this folder.
                errorlog.NewError(ex)
                run = False
            End Try

        End If
        Thread.Sleep(wait)
        If run.Equals(True) Then
            Dim skipsubdir As Boolean = False
            ' Starts empty, so the loop below does nothing if the listing fails.
            Dim sourcefolder As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = New System.Collections.ObjectModel.ReadOnlyCollection(Of String)(New String() {})
            Try
                sourcefolder = unc_listing.GetDirectories(archivefolder)
            Catch ex As Exception
                errorlog.NewError(ex)
                run = False
            End Try

            For Each dir As String In sourcefolder
                ' The icon and recovered folders are skipped only directly under a top-level
                ' folder; folders with these names deeper down are processed.
                If isroot.Equals(True) And (dir.ToLower.ToString.Equals(archivefolder.ToLower.ToString & "\iconfiles")) Then
                    skipsubdir = True
                End If
                If isroot.Equals(True) And (dir.ToLower.ToString.Equals(archivefolder.ToLower.ToString & "\recovered")) Then
                    skipsubdir = True
                End If
                If run = True And skipsubdir = False Then
                    ' Applies the same archive-to-live mapping as startjob to the full subfolder
                    ' path, so "D:\Archive\server1-share1\docs" becomes "\\server1\share1\docs".
                    livefolder = dir.ToLower.Replace((archiveloc.ToString.ToLower & "\"), "") & "\"
                    indexofbackslash = livefolder.IndexOf("\")
                    indexofPID = livefolder.IndexOf("-")
                    While indexofPID <> -1 And indexofPID < indexofbackslash
                        livefolder = livefolder.Remove(indexofPID, 1)
                        livefolder = livefolder.Insert(indexofPID, "{}")
                        indexofbackslash = livefolder.IndexOf("\")
                        indexofPID = livefolder.IndexOf("-")
                    End While
                    livefolder = "\\" & livefolder.Replace("{}", "\")
                    livefolder = livefolder.Remove(livefolder.LastIndexOf("\"), 1)
                    ' Subfolders take the live folder's rules but keep inheritance. They are
                    ' recursed into even when the live folder no longer exists, so their files are
                    ' still checked.
                    If IO.Directory.Exists(livefolder) Then
                        match_folder_security(livefolder, dir, True)

                    End If
                    processfolder(dir, livefolder, False, origroot)


                End If
                skipsubdir = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes a batch file whose archived target is gone. The target is read from the second line,
    ''' which create_batchfile writes as "REM " followed by the archived path; removing four
    ''' characters strips that prefix.
    ''' </summary>
    Private Sub check_batchfile(ByVal file As String)
        Try
            Dim lnkstreamreader As New StreamReader(file)
            Dim firstline As String = lnkstreamreader.ReadLine
            Dim secondline As String = lnkstreamreader.ReadLine
            lnkstreamreader.Close()
            ' A batch file with fewer than two lines leaves secondline as Nothing, so Remove
            ' throws and the outer Catch stops the whole job.
            Dim thisfiletomatch As String = secondline.Remove(0, 4)
            ' The archive root must exist before deleting, so an offline archive does not make
            ' every target look missing.
            If System.IO.File.Exists(thisfiletomatch).Equals(False) And (System.IO.Directory.Exists(archiveloc).Equals(True)) Then
                Try
                    ' Clears read-only and other attributes that would block deletion. A failure
                    ' here is only logged, and the job continues.
                    IO.File.SetAttributes(file, IO.FileAttributes.Normal)
                    IO.File.Delete(file)
                Catch ex As Exception
                    errorlog.NewSpecificError("Could not remove orphaned script file :- " & file & " . This file should be deleted manually")
                End Try
            End If
        Catch ex As Exception
            run = False
            errorlog.NewSpecificError(file)
            errorlog.NewSpecificError(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Decides what one archived file needs by checking its sibling .bat file and its shortcut at
    ''' the live location. It recreates missing links, queues the file as a deletion candidate when
    ''' only the shortcut has gone, or copies the shortcut's permissions when both exist.
    ''' </summary>
    Private Sub check_file(ByVal archivedfile As String, ByVal origroot As String)

        Dim thisbatchfile As String
        Try
            Dim newarchivedfile As New IO.FileInfo(archivedfile)
            ' Same mapping as for folder paths, with ".lnk" added. Trace:
            ' "D:\Archive\server1-share1\docs\report.docx" becomes
            ' "server1-share1\docs\report.docx\", then "\\server1\share1\docs\report.docx\.lnk".
            ' Removing the last backslash gives "\\server1\share1\docs\report.docx.lnk".
            Dim correctedoriglocation As String = archivedfile.ToLower.Replace((archiveloc.ToString.ToLower & "\"), "") & "\"
            Dim indexofbackslash As Integer = correctedoriglocation.IndexOf("\")
            Dim indexofPID As Integer = correctedoriglocation.IndexOf("-")

            While indexofPID <> -1 And indexofPID < indexofbackslash
                correctedoriglocation = correctedoriglocation.Remove(indexofPID, 1)
                correctedoriglocation = correctedoriglocation.Insert(indexofPID, "{}")
                indexofbackslash = correctedoriglocation.IndexOf("\")
                indexofPID = correctedoriglocation.IndexOf("-")
            End While
            correctedoriglocation = "\\" & correctedoriglocation.Replace("{}", "\") & ".lnk"
            correctedoriglocation = correctedoriglocation.Remove(correctedoriglocation.LastIndexOf("\"), 1)
            thisbatchfile = archivedfile.ToString & ".bat"
            ' With no batch file, one is written first, and then the shortcut is created if it is
            ' missing and the share is reachable. Writing the batch file first means the
            ' shortcut's target already exists when the shortcut is saved.
            If IO.File.Exists(thisbatchfile).Equals(False) Then
                If debug.Equals(True) Then
                    errorlog.postcomment("Recreating batchfile for " + archivedfile)
                    errorlog.postcomment(thisbatchfile)
                End If
                ' Passes the original live path, without ".lnk", as the place the file is to be
                ' restored to.
                Me.create_batchfile(correctedoriglocation.Replace(".lnk", ""), archivedfile)
                If debug.Equals(True) Then
                    If IO.File.Exists(correctedoriglocation).Equals(False) Then
                        errorlog.postcomment("Recreating shortcut for " + archivedfile)
                    End If

                    If IO.File.Exists(correctedoriglocation).Equals(False) Then
                        errorlog.postcomment(correctedoriglocation)
                    End If
                End If
                If System.IO.File.Exists(correctedoriglocation).Equals(False) And System.IO.Directory.Exists(origroot).Equals(True) Then
                    create_shortcut(correctedoriglocation, thisbatchfile)
                End If
            ElseIf IO.File.Exists(correctedoriglocation).Equals(False) Then
                If debug.Equals(True) Then
                    errorlog.postcomment("Adding file to search list- " + archivedfile)
                End If
                If System.IO.Directory.Exists(origroot).Equals(True) Then

                    deletedfilesarray.Add(archivedfile)
                End If
            Else
                ' Both are present, so the archived file and its batch file receive the shortcut's
                ' access rules: whoever can reach the shortcut has the same rights on what it
                ' points to.
                If IO.File.Exists(archivedfile).Equals(True) And IO.File.Exists(thisbatchfile) Then
                    set_file_security(correctedoriglocation, archivedfile)
                    set_file_security(correctedoriglocation, thisbatchfile)
                End If
            End If

        Catch ex As Exception
            ' Any error logs the file and aborts the whole job.
            run = False
            errorlog.NewSpecificError(archivedfile)
            errorlog.NewSpecificError(ex.Message)


        End Try
    End Sub
    ''' <summary>
    ''' Copies the access section of from_folder's security descriptor onto folder by way of its
    ''' SDDL string. With inherit False the copy is protected: inheritance from the parent is cut,
    ''' and inherited rules are kept as explicit ones.
    ''' </summary>
    Private Sub match_folder_security(ByVal from_folder As String, ByVal folder As String, ByVal inherit As Boolean)

        Try
            Dim dirinfo1 As New System.IO.DirectoryInfo(from_folder)
            Dim security_1 As Security.AccessControl.DirectorySecurity = dirinfo1.GetAccessControl(Security.AccessControl.AccessControlSections.Access)
            Dim security_1_string As String = security_1.GetSecurityDescriptorSddlForm(AccessControlSections.Access)
            Dim dirinfo2 As New System.IO.DirectoryInfo(folder)
            Dim security_2 As New System.Security.AccessControl.DirectorySecurity
            security_2.SetSecurityDescriptorSddlForm(security_1_string, AccessControlSections.Access)
            If inherit.Equals(False) Then
                security_2.SetAccessRuleProtection(True, True)
            End If
            dirinfo2.SetAccessControl(security_2)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
        Catch ex As Exception

            ' A folder failure is logged without clearing run, so the walk continues, unlike a
            ' file permission failure.
            errorlog.NewSpecificError(ex.Message)
            errorlog.NewSpecificError("Could not set security on " + folder + ". Please check that the account that this job is running as has sufficent permissions over the folder.")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the access rules of source_file, the live shortcut, onto dest_file by way of SDDL.
    ''' Any failure other than an unsupported platform clears run and stops the job.
    ''' </summary>
    Private Sub set_file_security(ByVal source_file As String, ByVal dest_file As String)
        Try

            Dim sections As System.Security.AccessControl.AccessControlSections = AccessControlSections.Access
            Dim source_file_secinfo As System.Security.AccessControl.FileSecurity = System.IO.File.GetAccessControl(source_file, sections)
            Dim dest_secinfo As New System.Security.AccessControl.FileSecurity
            Dim source_secstring As String = source_file_secinfo.GetSecurityDescriptorSddlForm(sections)
            dest_secinfo.SetSecurityDescriptorSddlForm(source_secstring)
            System.IO.File.SetAccessControl(dest_file, dest_secinfo)
        Catch ex As PlatformNotSupportedException 'the file system holds no access rules to copy
        Catch ex As Exception

            run = False
            errorlog.NewSpecificError("error syncronising permissions on :-" + source_file)
            errorlog.NewSpecificError(dest_file)
            errorlog.NewSpecificError(source_file)
            errorlog.NewError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes dest plus ".bat", a script that restores the archived file dest to Sourcefile, its
    ''' original live path, and opens it. If that name is taken, the script tries "(Recalled from
    ''' archive-1)" through "-9" in turn and uses "-10" without checking. Each branch deletes the
    ''' archive copy and the shortcut only if the move produced the file. Returns the batch file
    ''' path.
    ''' </summary>
    Private Function create_batchfile(ByVal Sourcefile As String, ByVal dest As String)
        Dim newbatchfile As String = dest + ".bat"

        Dim newstreamwriter As StreamWriter
        Dim shortcutfilename As String = Sourcefile.ToString + ".lnk"
        ' Splits the path into stem and extension. Trace: "\\server1\share1\docs\report.docx"
        ' gives ".docx", so lastcharacter is the length minus 5 and the stem is
        ' "\\server1\share1\docs\report". The first alternate name is then
        ' "\\server1\share1\docs\report(Recalled from archive-1).docx". With no extension, nothing
        ' is removed and the suffix is appended to the whole name.
        Dim filesuffix As String = IO.Path.GetExtension(Sourcefile)
        Dim sourcefiletrim As String
        Dim lastcharacter As Integer = Sourcefile.Length - filesuffix.Length
        Dim lengthoffullfile As Integer = Sourcefile.Length
        Dim lengthofextension As Integer = lengthoffullfile - lastcharacter
        sourcefiletrim = Sourcefile.Remove(lastcharacter, lengthofextension)
        Dim sourcefile1 As String = sourcefiletrim + "(Recalled from archive-1)" + filesuffix
        Dim sourcefile2 As String = sourcefiletrim + "(Recalled from archive-2)" + filesuffix
        Dim sourcefile3 As String = sourcefiletrim + "(Recalled from archive-3)" + filesuffix
        Dim sourcefile4 As String = sourcefiletrim + "(Recalled from archive-4)" + filesuffix
        Dim sourcefile5 As String = sourcefiletrim + "(Recalled from archive-5)" + filesuffix
        Dim sourcefile6 As String = sourcefiletrim + "(Recalled from archive-6)" + filesuffix
        Dim sourcefile7 As String = sourcefiletrim + "(Recalled from archive-7)" + filesuffix
        Dim sourcefile8 As String = sourcefiletrim + "(Recalled from archive-8)" + filesuffix
        Dim sourcefile9 As String = sourcefiletrim + "(Recalled from archive-9)" + filesuffix
        Dim sourcefile10 As String = sourcefiletrim + "(Recalled from archive-10)" + filesuffix
        Dim batchfileText(119) As String
        ' Three REM header lines hold the live path, the archived path and the creation time.
        ' check_batchfile reads the second of these.
        batchfileText(0) = "REM " + Sourcefile.ToString
        batchfileText(1) = "REM " + dest.ToString
        batchfileText(2) = "REM " + My.Computer.Clock.LocalTime
        ' Each block jumps to the next label if its target name is taken. Otherwise it moves the
        ' archive copy into place, opens the file and jumps to :end.
        batchfileText(3) = "if exist " + Chr(34) + Sourcefile.ToString + Chr(34) + " goto alternate1"
        batchfileText(4) = "REM Fetching file from archive- please wait"
        batchfileText(5) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + Sourcefile.ToString
        batchfileText(6) = "REM Deleting copy from archive- please wait"
        batchfileText(7) = "if exist " + Chr(34) + Sourcefile + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(8) = "REM Tidying shortcuts- please wait"
        batchfileText(9) = "if exist " + Chr(34) + Sourcefile + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(10) = "REM Opening file- please wait"
        batchfileText(11) = Chr(34) + Sourcefile.ToString + Chr(34)
        batchfileText(12) = "goto end"
        batchfileText(13) = ":alternate1"

        batchfileText(14) = "if exist " + Chr(34) + sourcefile1 + Chr(34) + " goto alternate2"
        batchfileText(15) = "REM Fetching file from archive- please wait"
        batchfileText(16) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile1
        batchfileText(17) = "REM Deleting copy from archive- please wait"
        batchfileText(18) = "if exist " + Chr(34) + sourcefile1 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(19) = "REM Tidying shortcuts- please wait"
        batchfileText(20) = "if exist " + Chr(34) + sourcefile1 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(21) = "REM Opening file- please wait"
        batchfileText(22) = Chr(34) + sourcefile1 + Chr(34)
        batchfileText(23) = "goto end"
        batchfileText(24) = ":alternate2"

        batchfileText(25) = "if exist " + Chr(34) + sourcefile2 + Chr(34) + " goto alternate3"
        batchfileText(26) = "REM Fetching file from archive- please wait"
        batchfileText(27) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile2
        batchfileText(28) = "REM Deleting copy from archive- please wait"
        batchfileText(29) = "if exist " + Chr(34) + sourcefile2 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(30) = "REM Tidying shortcuts- please wait"
        batchfileText(31) = "if exist " + Chr(34) + sourcefile2 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(32) = "REM Opening file- please wait"
        batchfileText(33) = Chr(34) + sourcefile2 + Chr(34)
        batchfileText(34) = "goto end"
        batchfileText(35) = ":alternate3"



        batchfileText(36) = "if exist " + Chr(34) + sourcefile3 + Chr(34) + " goto alternate4"
        batchfileText(37) = "REM Fetching file from archive- please wait"
        batchfileText(38) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile3
        batchfileText(39) = "REM Deleting copy from archive- please wait"
        batchfileText(40) = "if exist " + Chr(34) + sourcefile3 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(41) = "REM Tidying shortcuts- please wait"
        batchfileText(42) = "if exist " + Chr(34) + sourcefile3 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(43) = "REM Opening file- please wait"
        batchfileText(44) = Chr(34) + sourcefile3 + Chr(34)
        batchfileText(45) = "goto end"
        batchfileText(46) = ":alternate4"

        batchfileText(47) = "if exist " + Chr(34) + sourcefile4 + Chr(34) + " goto alternate5"
        batchfileText(48) = "REM Fetching file from archive- please wait"
        batchfileText(49) = "move /Y " + Chr(34) + dest + Chr(34) + " " + Chr(34) + sourcefile4
        batchfileText(50) = "REM Deleting copy from archive- please wait"
        batchfileText(51) = "if exist " + Chr(34) + sourcefile4 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(52) = "REM Tidying shortcuts- please wait"
        batchfileText(53) = "if exist " + Chr(34) + sourcefile4 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(54) = "REM Opening file- please wait"
        batchfileText(55) = Chr(34) + sourcefile4 + Chr(34)
        batchfileText(56) = "goto end"
        batchfileText(57) = ":alternate5"

        batchfileText(58) = "if exist " + Chr(34) + sourcefile5 + Chr(34) + " goto alternate6"
        batchfileText(59) = "REM Fetching file from archive- please wait"
        batchfileText(60) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile5
        batchfileText(61) = "REM Deleting copy from archive- please wait"
        batchfileText(62) = "if exist " + Chr(34) + sourcefile5 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(63) = "REM Tidying shortcuts- please wait"
        batchfileText(64) = "if exist " + Chr(34) + sourcefile5 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(65) = "REM Opening file- please wait"
        batchfileText(66) = Chr(34) + sourcefile5 + Chr(34)
        batchfileText(67) = "goto end"
        batchfileText(68) = ":alternate6"
        batchfileText(69) = "if exist " + Chr(34) + sourcefile6 + Chr(34) + " goto alternate7"
        batchfileText(70) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile6
        batchfileText(71) = "REM Deleting copy from archive- please wait"
        batchfileText(72) = "if exist " + Chr(34) + sourcefile6 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(73) = "REM Tidying shortcuts- please wait"
        batchfileText(74) = "if exist " + Chr(34) + sourcefile6 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(75) = "REM Opening file- please wait"
        batchfileText(76) = Chr(34) + sourcefile6 + Chr(34)
        batchfileText(77) = "goto end"
        batchfileText(78) = ":alternate7"
        batchfileText(79) = "if exist " + Chr(34) + sourcefile7 + Chr(34) + " goto alternate8"
        batchfileText(80) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile7
        batchfileText(81) = "REM Deleting copy from archive- please wait"
        batchfileText(82) = "if exist " + Chr(34) + sourcefile7 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(83) = "REM Tidying shortcuts- please wait"
        batchfileText(84) = "if exist " + Chr(34) + sourcefile7 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(85) = "REM Opening file- please wait"
        batchfileText(86) = Chr(34) + sourcefile7 + Chr(34)
        batchfileText(87) = "goto end"
        batchfileText(88) = ":alternate8"
        batchfileText(89) = "if exist " + Chr(34) + sourcefile8 + Chr(34) + " goto alternate9"
        batchfileText(90) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile8
        batchfileText(91) = "REM Deleting copy from archive- please wait"
        batchfileText(92) = "if exist " + Chr(34) + sourcefile8 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(93) = "REM Tidying shortcuts- please wait"
        batchfileText(94) = "if exist " + Chr(34) + sourcefile8 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(95) = "REM Opening file- please wait"
        batchfileText(96) = Chr(34) + sourcefile8 + Chr(34)
        batchfileText(97) = "goto end"
        batchfileText(98) = ":alternate9"
        batchfileText(99) = "if exist " + Chr(34) + sourcefile9 + Chr(34) + " goto alternate10"
        batchfileText(100) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile9
        batchfileText(101) = "REM Deleting copy from archive- please wait"
        batchfileText(102) = "if exist " + Chr(34) + sourcefile9 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(103) = "REM Tidying shortcuts- please wait"
        batchfileText(104) = "if exist " + Chr(34) + sourcefile9 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(105) = "REM Opening file- please wait"
        batchfileText(106) = Chr(34) + sourcefile9 + Chr(34)
        batchfileText(107) = "goto end"
        batchfileText(108) = ":alternate10"
        batchfileText(109) = "REM Fetching file from archive- please wait"
        batchfileText(110) = "move /Y " + Chr(34) + dest.ToString + Chr(34) + " " + Chr(34) + sourcefile10
        batchfileText(111) = "REM Deleting copy from archive- please wait"
        batchfileText(112) = "if exist " + Chr(34) + sourcefile10 + Chr(34) + " del " + Chr(34) + dest + Chr(34) + " /f"
        batchfileText(113) = "REM Tidying shortcuts- please wait"
        batchfileText(114) = "if exist " + Chr(34) + sourcefile10 + Chr(34) + " del " + Chr(34) + shortcutfilename + Chr(34) + " /f"
        batchfileText(115) = "REM Opening file- please wait"
        batchfileText(116) = Chr(34) + sourcefile10 + Chr(34)
        batchfileText(117) = ":end"
        batchfileText(118) = "exit"
        Dim i As Integer
        Try
            ' False overwrites any existing batch file of the same name.
            newstreamwriter = New StreamWriter(newbatchfile, False)
            ' Stops at index 118, the last filled line. Index 119 of the array is never assigned,
            ' and calling ToString on it would throw.
            For i = 0 To batchfileText.Length - 2
                ' The REM header lines are read back verbatim; command lines double percent signs so paths stay literal.
                If i < 3 Then
                    newstreamwriter.WriteLine(batchfileText(i).ToString)
                Else
                    newstreamwriter.WriteLine(batchfileText(i).ToString.Replace("%", "%%"))
                End If
            Next
            newstreamwriter.Close()
        Catch ex As Exception
            ' A write failure clears run, but the path is still returned.
            errorlog.NewError(ex)
            run = False
        End Try
        Return newbatchfile
    End Function
    ''' <summary>
    ''' Creates a shortcut at shortcutname whose target is the batch file, with an icon chosen by
    ''' the original file's extension from the archive's iconfiles folder. A Save failure clears
    ''' run. Returns shortcutname.
    ''' </summary>
    Private Function create_shortcut(ByVal shortcutname As String, ByVal batchfilename As String)
        Dim lastperiod As Integer
        Dim filetype As String
        Dim firstcharacterturncated As Integer
        Dim secondcharacterturncated As Integer

        ' Drops ".lnk" to get the original file name, then takes its extension. Trace:
        ' "\\server1\share1\docs\report.docx" has length 33 and extension ".docx", so lastperiod
        ' is 28. The two subtractions bring firstcharacterturncated back to 28, and removing the
        ' first 28 characters leaves ".docx".
        Dim trimmedfilename As String = shortcutname.Replace(".lnk", "")
        lastperiod = trimmedfilename.Length - IO.Path.GetExtension(trimmedfilename).Length
        firstcharacterturncated = trimmedfilename.Length
        secondcharacterturncated = firstcharacterturncated - lastperiod
        firstcharacterturncated = firstcharacterturncated - secondcharacterturncated
        filetype = trimmedfilename.Remove(0, firstcharacterturncated).ToLower
        Dim fileicon As String = "not set"
        ' Matching is on the lowercased extension. An extension that is not listed leaves fileicon
        ' at "not set", so no icon location is set on the shortcut.
        Select Case filetype
            Case ".pptx"
                ' Icons live in the archive's iconfiles folder, which is why the walk skips that
                ' folder and all .ico files.
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".ppsm"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".ppam"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".pptx"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".pptm"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".potx"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".potm"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".xlsx"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xlam"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xlsb"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xlsm"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xltm"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xltx"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".docx"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".docm"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".dotm"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".dotx"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".ans"
                fileicon = archiveloc + "\iconfiles\NOTEPAD.ico"
            Case ".asp"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".aspx"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".avi"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".bmp"
                fileicon = archiveloc + "\iconfiles\MSPAINT.ico"
            Case ".cfg"
                fileicon = archiveloc + "\iconfiles\system.ico"
            Case ".config"
                fileicon = archiveloc + "\iconfiles\system.ico"
            Case ".csv"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".doc"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".dot"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".gif"
                fileicon = archiveloc + "\iconfiles\MSPAINT.ico"
            Case ".htm"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".html"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".ini"
                fileicon = archiveloc + "\iconfiles\system.ico"
            Case ".jpg"
                fileicon = archiveloc + "\iconfiles\MSPAINT.ico"
            Case ".ldb"
                fileicon = archiveloc + "\iconfiles\MSACCESS.ico"
            Case ".mdb"
                fileicon = archiveloc + "\iconfiles\MSACCESS.ico"
            Case ".mht"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".mov"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".mp3"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".mpeg"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".msg"
                fileicon = archiveloc + "\iconfiles\OUTLOOK.ico"
            Case ".pdf"
                fileicon = archiveloc + "\iconfiles\ADOBE.ico"
            Case ".php"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".png"
                fileicon = archiveloc + "\iconfiles\MSPAINT.ico"
            Case ".pot"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".ppa"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".ppt"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".pps"
                fileicon = archiveloc + "\iconfiles\POWERPNT.ico"
            Case ".ps"
                fileicon = archiveloc + "\iconfiles\MSPUB.ico"
            Case ".pst"
                fileicon = archiveloc + "\iconfiles\OUTLOOK.ico"
            Case ".pub"
                fileicon = archiveloc + "\iconfiles\MSPUB.ico"
            Case ".rar"
                fileicon = archiveloc + "\iconfiles\WinRAR.ico"
            Case ".rtf"
                fileicon = archiveloc + "\iconfiles\WRITE.ico"
            Case ".sfx"
                fileicon = archiveloc + "\iconfiles\WINZIP.ico"
            Case ".tif"
                fileicon = archiveloc + "\iconfiles\MSPAINT.ico"
            Case ".txt"
                fileicon = archiveloc + "\iconfiles\NOTEPAD.ico"
            Case ".wav"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".wma"
                fileicon = archiveloc + "\iconfiles\wmplayer.ico"
            Case ".wpd"
                fileicon = archiveloc + "\iconfiles\WRITE.ico"
            Case ".wk1"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".wk2"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".wk3"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".wk4"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".wps"
                fileicon = archiveloc + "\iconfiles\WINWORD.ico"
            Case ".xls"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xlt"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xlw"
                fileicon = archiveloc + "\iconfiles\EXCEL.ico"
            Case ".xml"
                fileicon = archiveloc + "\iconfiles\IEXPLORE.ico"
            Case ".zip"
                fileicon = archiveloc + "\iconfiles\WINZIP.ico"
            Case Is <> "not set"
                fileicon = "not set"
        End Select
        Dim Shortcut As Object
        Dim WsShell As Object
        ' Late-bound Windows Script Host shell object. CreateShortcut returns a shortcut object
        ' whose properties are set before Save writes the .lnk file.
        WsShell = New IWshRuntimeLibrary.WshShellClass
        Shortcut = WsShell.CreateShortcut(shortcutname.ToString)
        Shortcut.TargetPath = batchfilename.ToString
        If Not fileicon.Equals("not set") Then
            Shortcut.IconLocation = fileicon.ToString
        End If
        Shortcut.Description = "Archived by Archive Manager"
        Try
            Shortcut.Save()
        Catch ex As Exception
            errorlog.NewError(ex)
            run = False
        End Try
        Return shortcutname
    End Function

End Class
