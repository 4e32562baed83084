Imports System.Data.SqlClient
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.ServiceProcess
Imports System.Windows.Forms

'The job service's jobs (JOBS.md 18-25) through its own classes, with the stand-in holding AMDB1
'(attached by DBinstallTests, see README). The shares \\<this computer>\jsdata, \jsarchive and
'\jsgrave are the folders /<this computer>/js* (MONO_IOMAP=all).
<TestFixture()>
Public Class JobServiceTests
    Const Db As String = "Data Source=.\SQLExpress;Initial Catalog=AMDB1;Integrated Security=False;Persist Security Info=True;User ID=prog_archivemanager;Password=YOUR_PASSWORD"
    ''' <summary>
    ''' Public and non-public instance members, for reaching the service's protected OnStart and
    ''' OnStop, its timer and its private fields.
    ''' </summary>
    Const Members As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    Shared ReadOnly Host As String = Environment.MachineName
    Shared ReadOnly Data As String = "\\" & Host & "\jsdata"
    Shared ReadOnly Archive As String = "\\" & Host & "\jsarchive"
    ''' <summary>
    ''' The lower-case host plus "-jsdata" under the Archive share, e.g. host "PC1" gives
    ''' \\PC1\jsarchive\pc1-jsdata; the last test relies on this name for the maintenance run to map
    ''' Mirror folders back to Data.
    ''' </summary>
    Shared ReadOnly Mirror As String = Archive & "\" & Host.ToLower & "-jsdata"
    Shared ReadOnly Grave As String = "\\" & Host & "\jsgrave"
    ''' <summary>
    ''' Folder under which Log reads the service's HTML logs, taken from the registry when the class
    ''' loads.
    ''' </summary>
    Shared ReadOnly InstLoc As String = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager").GetValue("InstLoc")
    ''' <summary>
    ''' The single instance that encrypts the account password both in Clean and in Run.
    ''' </summary>
    Shared ReadOnly Crypt As New TripleDES({1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}, {1, 2, 3, 4, 5, 6, 7, 8})
    ''' <summary>
    ''' The service that Started created, kept so that StopService can stop it; Nothing when the
    ''' test started none.
    ''' </summary>
    Private svc As JobScheduleEngine

    <SetUp()>
    Public Sub Clean()
        ' Each share is deleted and recreated empty, so no file from an earlier test is left
        ' behind.
        For Each share As String In {Data, Archive, Grave}
            If Directory.Exists(share) Then Directory.Delete(share, True)
            Directory.CreateDirectory(share)
        Next
        ' Job, account and filter tables are emptied, while the settings and notify_servers rows
        ' are only updated in place.
        For Each table As String In {"scheduled_jobs", "running_jobs", "accounts", "extensions", "exclusions", "notify_users"}
            Exec("DELETE FROM " & table)
        Next
        ' One account for the current user with the password "pw", and .txt as the only included
        ' extension for scheduled runs.
        Exec("INSERT INTO accounts (saved_username, saved_password) VALUES (@p0, @p1)", Environment.UserName, Crypt.Encrypt("pw"))
        Exec("INSERT INTO extensions (_extension, _include) VALUES ('.txt', 1)")
        Exec("UPDATE settings SET _txtvalue = @p0 WHERE _setting = 'archivelocation'", Archive)
        ' All maint% flags are turned off, including maintenance_job, which MaintenanceDue turns
        ' back on; the notify server name 'not set' is what Job24 replaces with localhost.
        Exec("UPDATE settings SET _boolvalue = 0 WHERE _setting LIKE 'maint%'")
        Exec("UPDATE notify_servers SET notify_servername = 'not set'")
    End Sub

    <TearDown()>
    Public Sub StopService()
        ' Returns at once when no service was started, or when a test already stopped it, since
        ' the field is cleared at the end.
        If svc Is Nothing Then Return
        'As the service control manager would, after the tick under way.
        GetType(JobScheduleEngine).GetProperty("Timer1", Members).GetValue(svc).Stop()
        WaitFor(Function() Not GetType(JobScheduleEngine).GetField("executing", Members).GetValue(svc))
        Call GetType(JobScheduleEngine).GetMethod("OnStop", Members).Invoke(svc, Nothing)
        ' Every archive and graveyard job gets prop_oktoclose, as Run sets it once a job has
        ' ended.
        For Each job As Object In svc.running_jobs.ToArray.Concat(svc.running_jobs_graveyard.ToArray)
            job.prop_oktoclose = True
        Next
        svc = Nothing
    End Sub

    Private Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New SqlConnection(Db), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Value(ByVal sql As String) As String
        Using con As New SqlConnection(Db), cmd As New SqlCommand(sql, con)
            con.Open()
            ' Gives the first column of the first row as text, and "" when there is no row; a NULL
            ' value also gives "" because DBNull's text is empty.
            Return If(cmd.ExecuteScalar, "").ToString
        End Using
    End Function

    'Files dated two years back.
    Private Sub Put(ByVal ParamArray paths() As String)
        ' Both times are set two years back, so the file is older than the one-year-back date most
        ' tests give, whichever time a run compares.
        For Each path As String In paths
            File.WriteAllText(path, "x")
            File.SetLastWriteTime(path, Now.AddYears(-2))
            File.SetLastAccessTime(path, Now.AddYears(-2))
        Next
    End Sub

    ''' <summary>
    ''' Unlike UI.WaitFor it pumps no messages; it polls every 200 ms for up to 40 seconds by
    ''' default.
    ''' </summary>
    Private Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 40) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > until
            Threading.Thread.Sleep(200)
        Loop
        Return condition()
    End Function

    Private Function Log(ByVal name As String) As String
        ' The name is a path relative to the install folder, e.g. "Scheduled/Errorlogs/a20.html".
        Return File.ReadAllText(InstLoc & "/" & name)
    End Function

    'A scheduled job as the console's wizard saves it; days is "1" or "0" for Sunday to Saturday.
    Private Sub AddJob(ByVal name As String, ByVal type As String, ByVal time As String, Optional ByVal days As String = "0000000", Optional ByVal qualifier As String = "", Optional ByVal source As String = Nothing)
        ' Parameters by position: name, Mirror as destination, source (Data unless given), user,
        ' type, start time, then Sunday to Saturday as booleans, then the qualifier. For example,
        ' days "0100000" sets only job_monday. The archive date and last run are fixed at 2000,
        ' with job_years 1.
        Exec("INSERT INTO scheduled_jobs (job_name, job_destination, job_source, archivedate, use_modified, move_files, create_shortcuts, delete_empty, delete_temp, program_avoid, job_username, job_utilization, lastrunresult, scheduletype, job_starttime, job_startdate, job_sunday, job_monday, job_tuesday, job_wednesday, job_thursday, job_friday, job_saturday, dayqualifier, job_years, job_months, job_days, lastrun, text1, text2) " &
             "VALUES (@p0, @p1, @p2, '01/01/2000 12:00:00', 1, 1, 1, 0, 0, 0, @p3, 'High', 'none', @p4, @p5, '', @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, 1, 0, 0, '01/01/2000 12:00:00', '', 'Archive')",
             name, Mirror, If(source, Data), Environment.UserName, type, time, days(0) = "1"c, days(1) = "1"c, days(2) = "1"c, days(3) = "1"c, days(4) = "1"c, days(5) = "1"c, days(6) = "1"c, qualifier)
    End Sub

    Private Function Started() As JobScheduleEngine
        svc = New JobScheduleEngine
        ' OnStart is protected, so it is invoked by reflection with no arguments, as a service
        ' start passes them.
        Call GetType(JobScheduleEngine).GetMethod("OnStart", Members).Invoke(svc, {New String() {}})
        Return svc
    End Function

    Private Function Running(ByVal service As JobScheduleEngine) As String()
        ' Names of the jobs in the service's running list at the moment of the call.
        Return service.running_jobs.ToArray.Select(Function(job) CStr(job.jobname)).ToArray
    End Function

    'An archive or graveyard run started as the service starts one, seen to its end.
    Private Function Run(ByVal name As String, ByVal type As String, ByVal source As String, ByVal destination As String, ByVal archivedate As Date, Optional ByVal deltemp As Boolean = False, Optional ByVal exclusions() As String = Nothing) As Object
        Dim service As New JobScheduleEngine
        ' A fresh engine on which OnStart is never called, so no timer runs and the test alone
        ' drives the job; .txt and .tmp are the included extensions.
        service.create_new_scheduled_engine(archivedate, False, deltemp, True, True, True, True, destination, name, source, "High", New ArrayList({".txt", ".tmp"}), New ArrayList(If(exclusions, New String() {})), Environment.UserName, Crypt.Encrypt("pw"), type, Archive)
        ' Single expects exactly one job across the archive and graveyard lists.
        Dim job As Object = service.running_jobs.ToArray.Concat(service.running_jobs_graveyard.ToArray).Single
        ' Allows 60 seconds before the job is marked closable, even if it has not finished.
        WaitFor(Function() Not job.running, 60)
        job.prop_oktoclose = True
        Return job
    End Function

    <Test()>
    Public Sub Job18_StartClearsRunningJobsAndTheLogNotesStartAndStop()
        ' A row left from an earlier run, which OnStart must clear.
        Exec("INSERT INTO running_jobs (job_name, status) VALUES ('left over', 'Archiving in Progress')")
        Started()
        Assert.AreEqual("", Value("SELECT job_name FROM running_jobs"))
        StringAssert.Contains("Job Service has started", Log("serviceerrorlog.html"))
        StopService()
        StringAssert.Contains("Service stopped", Log("serviceerrorlog.html"))
    End Sub

    <Test()>
    Public Sub Job19_TheTickStartsADueJobPublishesItsProgressAndRecordsItsResult()
        Put(Data & "\a.txt")
        ' A Once job whose start time is two seconds past, so the first tick finds it due.
        AddJob("j19", "Once", Now.AddSeconds(-2).ToString)
        Started()
        Assert.That(WaitFor(Function() Value("SELECT files_processed FROM running_jobs WHERE job_name = 'j19'") = "1"))
        'Its time past and its start a minute back, as a minute after the run, the next tick records it.
        Exec("UPDATE scheduled_jobs SET job_starttime = '01/01/2000 00:00:00'")
        ' The only running job is j19; its running flag and start time are read and set directly
        ' on it.
        Dim job As scheduled_engine_archive = svc.running_jobs(0)
        Assert.That(WaitFor(Function() Not job.running))
        job.starttime = job.starttime.AddMinutes(-1)
        ' And rather than AndAlso, so both queries run on each poll and the job must be recorded
        ' and gone from running_jobs at once.
        Assert.That(WaitFor(Function() Value("SELECT lastrunresult FROM scheduled_jobs") = "success" And Value("SELECT job_name FROM running_jobs") = ""))
    End Sub

    <Test()>
    Public Sub Job20_AnArchiveRunMovesOldFilesAndLeavesARecallScriptAndShortcut()
        Put(Data & "\old.txt")
        File.WriteAllText(Data & "\new.txt", "x")
        ' With the archive date a year back, old.txt (two years old) moves and new.txt (written
        ' now) stays.
        Dim job As Object = Run("a20", "archive", Data, Mirror, Now.AddYears(-1))
        Assert.AreEqual(0, job.errorcount)
        Assert.That(File.Exists(Mirror & "\old.txt") And Not File.Exists(Data & "\old.txt") And File.Exists(Data & "\new.txt"))
        ' The recall script starts with a REM line holding the file's first location, and the
        ' shortcut left in its place targets that script.
        StringAssert.StartsWith("REM " & Data & "\old.txt", File.ReadAllText(Mirror & "\old.txt.bat"))
        StringAssert.Contains("TargetPath=" & Mirror & "\old.txt.bat", File.ReadAllText(Data & "\old.txt.lnk"))
        StringAssert.Contains("1 files were migrated", Log("Scheduled/Errorlogs/a20.html"))
    End Sub

    <Test()>
    Public Sub Job21_AGraveyardRunMovesArchivedFilesOlderThanItsDateAndRemovesTheirScripts()
        Put(Data & "\old.txt")
        Run("a21", "archive", Data, Mirror, Now.AddYears(-1))
        ' With a date one day back, the file archived moments ago is not taken, though its own
        ' times are two years old.
        Run("g21early", "graveyard", Mirror, Grave, Now.AddDays(-1))
        Assert.That(File.Exists(Mirror & "\old.txt") And Not File.Exists(Grave & "\old.txt"))
        'A name already taken in the graveyard, for a file with its script and for one without.
        File.WriteAllText(Grave & "\old.txt", "y")
        File.WriteAllText(Grave & "\loose.txt", "y")
        Put(Mirror & "\loose.txt")
        ' A date a minute ahead takes both files, and names already taken in Grave come out with a
        ' "(2)" prefix.
        Run("g21", "graveyard", Mirror, Grave, Now.AddMinutes(1))
        Assert.That(File.Exists(Grave & "\(2)old.txt") And File.Exists(Grave & "\(2)loose.txt"))
        ' The graveyard run also removes the script in Mirror and the shortcut in Data.
        Assert.That(Not File.Exists(Mirror & "\old.txt") And Not File.Exists(Mirror & "\old.txt.bat") And Not File.Exists(Data & "\old.txt.lnk"))
    End Sub

    Private Sub MaintenanceDue(ByVal deletesync As Boolean)
        ' The maintenance flag goes on with its time two seconds past, so the first tick starts
        ' the run; both delete-sync flags follow the argument.
        Exec("UPDATE settings SET _boolvalue = 1, _txtvalue = @p0 WHERE _setting = 'maintenance_job'", Now.AddSeconds(-2).ToString)
        Exec("UPDATE settings SET _txtvalue = @p0 WHERE _setting = 'maint_user'", Environment.UserName)
        Exec("UPDATE settings SET _boolvalue = @p0 WHERE _setting IN ('maint_deletesyncenabled', 'maint_deletesyncdelete')", deletesync)
    End Sub

    'The run waits two minutes from its start before it clears its flag: taken off, and its start
    'moved back, it ends within the next five seconds.
    Private Sub MaintenanceOver()
        Exec("UPDATE settings SET _boolvalue = 0 WHERE _setting = 'maintenance_job'")
        ' starttime is not public, so it is set by reflection on the running maintenance job.
        GetType(Scheduled_engine_maintenance).GetField("starttime", Members).SetValue(svc.running_job_maint, Now.AddMinutes(-3))
    End Sub

    <Test()>
    Public Sub Job22_TheMaintenanceRunAtItsTimeRecreatesAMissingScriptAndShortcut()
        Put(Data & "\a.txt")
        Run("a22", "archive", Data, Mirror, Now.AddYears(-1))
        ' Both the script and the shortcut are removed, so the maintenance run has to recreate
        ' them.
        File.Delete(Mirror & "\a.txt.bat")
        File.Delete(Data & "\a.txt.lnk")
        MaintenanceDue(False)
        Started()
        Assert.That(WaitFor(Function() svc.maint_job_running))
        MaintenanceOver()
        Assert.That(WaitFor(Function() Not svc.maint_job_running))
        StringAssert.Contains("TargetPath=" & Mirror & "\a.txt.bat", File.ReadAllText(Data & "\a.txt.lnk"))
        StringAssert.StartsWith("REM " & Data & "\a.txt", File.ReadAllText(Mirror & "\a.txt.bat"))
        StringAssert.Contains("maintenance run complete", Log("Maintlog.html"))
    End Sub

    <Test()>
    Public Sub Job23_TheDeletedFileScanFollowsAMovedShortcutAndPurgesAFileWithNone()
        Directory.CreateDirectory(Data & "\moved")
        Put(Data & "\a.txt", Data & "\b.txt")
        Run("a23", "archive", Data, Mirror, Now.AddYears(-1))
        ' a.txt's shortcut moves into a subfolder and b.txt's is deleted; the scan should move
        ' a.txt to Mirror\moved and purge b.txt with its script.
        File.Move(Data & "\a.txt.lnk", Data & "\moved\a.txt.lnk")
        File.Delete(Data & "\b.txt.lnk")
        ' A Weekly job with no days ticked, so it never starts; it gives the scan Data as a job
        ' source.
        AddJob("j23", "Weekly", " 00:00:00")
        MaintenanceDue(True)
        Started()
        Assert.That(WaitFor(Function() svc.maint_job_running))
        MaintenanceOver()
        Assert.That(WaitFor(Function() File.Exists(Mirror & "\moved\a.txt") And Not svc.deletescannrunning And Not svc.maint_job_running))
        Assert.That(Not File.Exists(Mirror & "\a.txt"))
        ' In this case the recreated shortcut's target carries Mirror in lower case.
        StringAssert.Contains("TargetPath=" & Mirror.ToLower & "\moved\a.txt.bat", File.ReadAllText(Data & "\moved\a.txt.lnk"))
        Assert.That(Not File.Exists(Mirror & "\b.txt") And Not File.Exists(Mirror & "\b.txt.bat"))
        StringAssert.Contains("Found files", Log("DeletedFileScan.html"))
    End Sub

    <Test()>
    Public Sub TheDeletedFileScanPurgesNothingWhileASourceIsOffline()
        Directory.CreateDirectory(Mirror)
        File.WriteAllText(Mirror & "\b.txt", "x")
        ' The scan is built directly, with its own job table holding one existing source and one
        ' missing share; b.txt has no shortcut, yet it must stay while a source cannot be reached.
        Dim scan As New scheduled_deleted_scan With {.openedby = New JobScheduleEngine, .deletefiles = True}
        scan.filestocheck.Add(Mirror & "\b.txt")
        Dim jobs As DataTable = scan.ds.Tables.Add("scheduled_jobs")
        jobs.Columns.Add("job_utilization")
        jobs.Columns.Add("job_source")
        jobs.Rows.Add("High", Data)
        jobs.Rows.Add("High", "\\" & Host & "\jsmissing")
        scan.startscan()
        Assert.That(File.Exists(Mirror & "\b.txt"))
    End Sub

    <Test()>
    Public Sub StopEndsARunningGraveyardJobBeforeItReturns()
        Directory.CreateDirectory(Mirror)
        ' Ten files, so the job is still working when the first one shows up in Grave and the stop
        ' comes.
        Put(Enumerable.Range(1, 10).Select(Function(i) Mirror & "\g" & i & ".txt").ToArray)
        Started()
        svc.create_new_scheduled_engine(Now.AddMinutes(1), False, False, True, True, True, True, Grave, "gstop", Mirror, "Low", New ArrayList({".txt"}), New ArrayList, Environment.UserName, Crypt.Encrypt("pw"), "graveyard", Archive)
        Dim job As Object = svc.running_jobs_graveyard(0)
        Assert.That(WaitFor(Function() Directory.GetFiles(Grave).Length > 0))
        ' StopService waits for the tick and calls OnStop; the job's running flag being already
        ' false shows that OnStop ended it.
        StopService()
        Assert.That(Not job.running)
    End Sub

    'A one-message SMTP server on port 25 of this machine; gives the session as it was received.
    Private Function Smtp() As Threading.Tasks.Task(Of String)
        ' IPv6Any with DualMode accepts both IPv4 and IPv6 clients on port 25, whichever way
        ' localhost resolves.
        Dim listener As New TcpListener(IPAddress.IPv6Any, 25)
        listener.Server.DualMode = True
        listener.Start()
        ' Serves one client: a 220 greeting, 250 after each command, and 354 after DATA, then
        ' message lines up to the lone "." line. It ends at QUIT or when the stream closes, and
        ' QUIT itself is not kept.
        Return Threading.Tasks.Task.Run(Function()
                                            Dim session As New Text.StringBuilder
                                            Using client As TcpClient = listener.AcceptTcpClient, reader As New StreamReader(client.GetStream), writer As New StreamWriter(client.GetStream)
                                                writer.AutoFlush = True
                                                writer.Write("220 " & Host & vbCrLf)
                                                Dim line As String = reader.ReadLine
                                                Do Until line Is Nothing OrElse line.StartsWith("QUIT")
                                                    session.AppendLine(line)
                                                    If line.StartsWith("DATA") Then
                                                        writer.Write("354 go ahead" & vbCrLf)
                                                        Do Until line = "."
                                                            line = reader.ReadLine
                                                            session.AppendLine(line)
                                                        Loop
                                                    End If
                                                    writer.Write("250 OK" & vbCrLf)
                                                    line = reader.ReadLine
                                                Loop
                                                writer.Write("221 bye" & vbCrLf)
                                            End Using
                                            listener.Stop()
                                            Return session.ToString
                                        End Function)
    End Function

    <Test()>
    Public Sub Job24_AJobEndingWithErrorsMailsEachNotifyUserWithItsLog()
        ' The server becomes localhost with the level "Errors only - with log", so a run with
        ' errors mails its log.
        Exec("UPDATE notify_servers SET notify_servername = 'localhost', notify_level = 'Errors only - with log', notify_authentication = 'Integrated/None', notify_text2 = @p0", "archive@" & Host)
        Exec("INSERT INTO notify_users (notify_address) VALUES ('admin@example.org')")
        ' The source is a share that does not exist, so the run ends with errors.
        AddJob("j24", "Once", Now.AddSeconds(-2).ToString, source:="\\" & Host & "\jsmissing")
        Dim mail As Threading.Tasks.Task(Of String) = Smtp()
        Started()
        ' As in Job19, once the run has ended, its schedule time is cleared and its start moved
        ' back so the next tick records the result and sends the mail.
        Assert.That(WaitFor(Function() svc.running_jobs.Count = 1 AndAlso Not svc.running_jobs(0).running))
        Exec("UPDATE scheduled_jobs SET job_starttime = '01/01/2000 00:00:00'")
        svc.running_jobs(0).starttime = Now.AddMinutes(-2)
        ' The mail has up to 40 seconds to arrive before the test fails.
        Assert.That(mail.Wait(40000))
        StringAssert.Contains("RCPT TO:<admin@example.org>", mail.Result)
        StringAssert.Contains("Job completion report for job - j24", mail.Result)
        StringAssert.Contains("j24.html", mail.Result)
    End Sub

    <Test(), Apartment(Threading.ApartmentState.STA)>
    Public Sub Job25_InstallShowsTheServiceAccountFormAndChecksItsFields()
        ' Entries are username, domain and two passwords: all blank gives the first message,
        ' different passwords give the second, and the third entry is accepted.
        Dim entries As New Queue(Of String())({New String() {"", "", "", ""}, New String() {"amuser", "AM", "pw1", "pw2"}, New String() {"amuser", "AM", "pw1", "pw1"}})
        Dim messages As New List(Of String)
        ' Set after Save is pressed and cleared when a message box shows, so the form is not
        ' filled again before its reply; after the third entry it stays set.
        Dim waiting As Boolean = False
        Dim driver As New Timer With {.Interval = 100}
        AddHandler driver.Tick, Sub()
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
                                        Dim text As FieldInfo = open.GetType.GetField("msgbox_text", Members)
                                        If text IsNot Nothing Then
                                            messages.Add(text.GetValue(open))
                                            open.Close()
                                            waiting = False
                                        ElseIf TypeOf open Is Form_setupservice And Not waiting And entries.Count > 0 Then
                                            Dim entry() As String = entries.Dequeue
                                            For i As Integer = 0 To 3
                                                open.Controls.Find({"txtbx_username", "txtbx_domain", "txtbx_password1", "txtbx_password2"}(i), True)(0).Text = entry(i)
                                            Next
                                            waiting = True
                                            ' BeginInvoke posts the click, so the tick handler
                                            ' returns before the click's message box opens.
                                            open.BeginInvoke(New MethodInvoker(AddressOf CType(open.Controls.Find("btn_save", True)(0), Button).PerformClick))
                                        End If
                                    Next
                                End Sub
        driver.Start()
        ' The installer's constructor shows the account form, and the driver answers it until the
        ' form closes.
        Dim installer As New ProjectInstaller
        driver.Stop()
        Assert.AreEqual({"All fields must be completed", "The entered passwords do not match"}, messages)
        Dim account As ServiceProcessInstaller = installer.Installers.OfType(Of ServiceProcessInstaller).Single
        ' The account name is the domain, a backslash and the username.
        Assert.AreEqual("AM\amuser", account.Username)
        Assert.AreEqual(ServiceAccount.User, account.Account)
    End Sub

    <Test()>
    Public Sub WeeklyJobsStartOnlyOnTheirDays()
        Dim today As Integer = Now.DayOfWeek
        ' DayOfWeek counts Sunday as 0, e.g. on Wednesday (3) wtoday gets "0001000" and wother
        ' gets "1110111"; the time has the leading space that weekly jobs store.
        AddJob("wtoday", "Weekly", Now.AddSeconds(-2).ToString(" HH:mm:ss"), New String("0"c, today) & "1" & New String("0"c, 6 - today))
        AddJob("wother", "Weekly", Now.AddSeconds(-2).ToString(" HH:mm:ss"), New String("1"c, today) & "0" & New String("1"c, 6 - today))
        Started()
        Assert.That(WaitFor(Function() Running(svc).Contains("wtoday")))
        ' Six more seconds of ticks, to show that wother never starts.
        Threading.Thread.Sleep(6000)
        Assert.AreEqual({"wtoday"}, Running(svc))
    End Sub

    <Test()>
    Public Sub MonthlyJobsStartOnlyOnTheirWeekdayOfTheMonth()
        Dim today As Integer = Now.DayOfWeek
        ' nth is the week of the month, e.g. day 16 gives 15 \ 7 = 2, "Third". last holds when no
        ' same weekday follows in the month, e.g. day 25 of a 30-day month, since 32 > 30.
        Dim nth As Integer = (Now.Day - 1) \ 7
        Dim last As Boolean = Now.Day + 7 > Date.DaysInMonth(Now.Year, Now.Month)
        Dim days As String = New String("0"c, today) & "1" & New String("0"c, 6 - today)
        AddJob("mdue", "Monthly", Now.AddSeconds(-2).ToString(" HH:mm:ss"), days, If(last, "Last", {"First", "Second", "Third", "Fourth"}(nth)))
        ' "Last" in the first week and "First" after it; neither can match today, since a day
        ' within the first seven is never within the last seven.
        AddJob("mnot", "Monthly", Now.AddSeconds(-2).ToString(" HH:mm:ss"), days, If(nth = 0, "Last", "First"))
        Started()
        Assert.That(WaitFor(Function() Running(svc).Contains("mdue")))
        Threading.Thread.Sleep(6000)
        Assert.AreEqual({"mdue"}, Running(svc))
    End Sub

    <Test()>
    Public Sub AThirdScheduledJobStopsTheUnregisteredService()
        For Each name As String In {"s1", "s2", "s3"}
            ' Three Once jobs dated in 2000; the third exceeds the two-job limit and the service
            ' stops itself.
            AddJob(name, "Once", "01/01/2000 00:00:00")
        Next
        Started()
        Assert.That(WaitFor(Function() Log("serviceerrorlog.html").Contains("Service stopped")))
        StringAssert.Contains("the shareware version supports a maximum of 2 jobs", Log("serviceerrorlog.html"))
    End Sub

    <Test()>
    Public Sub UnregisteredRunsStopAfter100FilesAndRefuseOtherComputers()
        For i As Integer = 1 To 105
            Put(Data & "\f" & i & ".txt")
        Next
        ' 105 old files, of which a single run moves only 100.
        Assert.AreEqual(100, Run("a100", "archive", Data, Mirror, Now.AddYears(-1)).file_count_moved)
        StringAssert.Contains("The 100 file per run limit", Log("Scheduled/Errorlogs/a100.html"))
        ' A source on another computer is refused, and no file moves.
        Assert.AreEqual(0, Run("aremote", "archive", "\\elsewhere\jsdata", Mirror, Now.AddYears(-1)).file_count_moved)
        StringAssert.Contains("do not support the archiving of remote locations", Log("Scheduled/Errorlogs/aremote.html"))
    End Sub

    <Test()>
    Public Sub CalcDateCountsTheYearsMonthsAndDaysBack()
        ' calc_date(1, 2, 3) goes back one year, two months and three days; only the dates are
        ' compared, since the times can differ.
        Dim back As Date = GetType(JobScheduleEngine).GetMethod("calc_date", Members).Invoke(New JobScheduleEngine, {1, 2, 3})
        Assert.AreEqual(Today.AddYears(-1).AddMonths(-2).AddDays(-3), back.Date)
    End Sub

    <Test()>
    Public Sub AnArchiveRunTakesOldFilesOfIncludedTypesOutsideExcludedAndProgramFolders()
        Directory.CreateDirectory(Data & "\keep")
        Directory.CreateDirectory(Data & "\prog")
        Put(Data & "\a.txt", Data & "\b.doc", Data & "\c.tmp", Data & "\keep\d.txt", Data & "\prog\e.txt", Data & "\prog\setup.exe")
        ' a.txt moves; b.doc is not an included type; c.tmp is deleted with deltemp; keep is
        ' excluded; prog holds setup.exe, and its e.txt stays, as the assertions below check.
        Run("asel", "archive", Data, Mirror, Now.AddYears(-1), deltemp:=True, exclusions:={Data & "\keep"})
        Assert.That(File.Exists(Mirror & "\a.txt"))
        For Each stays As String In {"b.doc", "keep\d.txt", "prog\e.txt"}
            Assert.That(File.Exists(Data & "\" & stays), stays)
        Next
        Assert.That(Not File.Exists(Data & "\c.tmp") And Not File.Exists(Mirror & "\c.tmp"), "temporary file")
    End Sub

    <Test()>
    Public Sub MailGoesOnErrorsAndOnSuccessOnlyWhereTheLevelSaysAll()
        Dim check As MethodInfo = GetType(JobScheduleEngine).GetMethod("do_notify_check_send", Members)
        Dim service As New JobScheduleEngine
        ' Each case is a result, a level and whether mail is sent, e.g. "success" with "Errors
        ' only - with log" sends none.
        For Each c As Object() In New Object()() {New Object() {"errors", "Errors only - no log", True}, New Object() {"success", "Errors only - with log", False}, New Object() {"success", "All - no log", True}, New Object() {"success", "All - with log", True}}
            Assert.AreEqual(c(2), check.Invoke(service, {c(0), c(1)}), c(0) & " / " & c(1))
        Next
    End Sub

    <Test()>
    Public Sub MaintenanceMapsArchiveFoldersBackToTheirUncSources()
        Directory.CreateDirectory(Data & "\sub-a")
        Directory.CreateDirectory(Mirror & "\sub-a")
        ' f.txt and notes, which has no extension, have no script yet; gone.txt.bat names a file
        ' that is not in Mirror.
        Put(Mirror & "\sub-a\f.txt", Mirror & "\sub-a\notes")
        File.WriteAllLines(Mirror & "\gone.txt.bat", {"REM " & Data & "\gone.txt", "REM " & Mirror & "\gone.txt", "REM " & Now})
        Dim maintenance As New Scheduled_engine_maintenance
        maintenance.openedby = New JobScheduleEngine
        maintenance.archiveloc = Archive
        maintenance.user = Environment.UserName
        ' Start set three minutes back, so startjob finishes its pass and returns instead of
        ' waiting.
        GetType(Scheduled_engine_maintenance).GetField("starttime", Members).SetValue(maintenance, Now.AddMinutes(-3))
        maintenance.startjob()
        StringAssert.StartsWith("REM " & Data & "\sub-a\f.txt", File.ReadAllText(Mirror & "\sub-a\f.txt.bat"))
        StringAssert.Contains("TargetPath=" & Mirror & "\sub-a\f.txt.bat", File.ReadAllText(Data & "\sub-a\f.txt.lnk"))
        Assert.That(Not File.Exists(Mirror & "\gone.txt.bat"), "orphaned script")
        'A name with no extension; each recalled copy's name is tried only while it is free.
        Dim script As String() = File.ReadAllLines(Mirror & "\sub-a\notes.bat")
        StringAssert.Contains("TargetPath=" & Mirror & "\sub-a\notes.bat", File.ReadAllText(Data & "\sub-a\notes.lnk"))
        For n As Integer = 1 To 9
            ' Each label :alternate n is followed by a test for copy n that jumps to the next
            ' label when that name exists, e.g. n = 1 checks "notes(Recalled from archive-1)" and
            ' goes to alternate2.
            Assert.AreEqual("if exist """ & Data & "\sub-a\notes(Recalled from archive-" & n & ")"" goto alternate" & (n + 1), script(Array.IndexOf(script, ":alternate" & n) + 1))
        Next
    End Sub
End Class
