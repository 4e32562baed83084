Imports System.ServiceProcess
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.Threading
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.ServiceProcess.ServiceBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JobScheduleEngine
    Inherits System.ServiceProcess.ServiceBase
    ''' <summary>
    ''' Archive workers started by create_new_scheduled_engine. The schedule handlers check jobname
    ''' here so a job is not launched twice, update_progress syncs each worker with its running_jobs
    ''' row, and get_final_stats_all removes the workers that have finished.
    ''' </summary>
    Public running_jobs As New ArrayList
    ''' <summary>
    ''' Same role for graveyard-type workers. They are kept in a separate list because the two
    ''' worker classes are walked with separately typed For Each loops.
    ''' </summary>
    Public running_jobs_graveyard As New ArrayList
    ''' <summary>
    ''' Set True when start_maintenance launches the maintenance worker. While it is True no second
    ''' run starts, even if later ticks fall inside the same one-minute start window.
    ''' </summary>
    Public maint_job_running As Boolean = False
    Public running_job_maint As Scheduled_engine_maintenance
    ''' <summary>
    ''' Opened read-only from HKLM when the instance is built, and read again by OnStart for the
    ''' "debug" value. The key must exist: OpenSubKey returns Nothing for a missing key, and the
    ''' GetValue call in the next initializer needs it.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Install folder. It falls back to the process's current directory when the value is absent.
    ''' The service log and the per-job logs under Scheduled\Errorlogs are built from it.
    ''' </summary>
    Dim InstLoc As String = regKey.GetValue("InstLoc", My.Computer.FileSystem.CurrentDirectory)
    ''' <summary>
    ''' Service-wide HTML log. It is written by start_log, end_log, postcomment, NewError and
    ''' NewStringError, and each write opens, appends and closes the file.
    ''' </summary>
    Dim schedulederrorlog As String = InstLoc & "\serviceerrorlog.html"
    ''' <summary>
    ''' Licence tier set by validate on every tick: 0 when no code matches or a trial has lapsed,
    ''' otherwise 1 or 2 depending on which code form matched. Each new worker receives it as
    ''' prog_ver.
    ''' </summary>
    Public version As Integer = 0
    ''' <summary>
    ''' Set by validate when a trial's expiry date has passed. It only selects which over-limit
    ''' message gets logged.
    ''' </summary>
    Dim expiredtrial As Boolean = False
    ''' <summary>
    ''' Turned on in OnStart from the registry "debug" value. It adds the step entries to the event
    ''' log and is handed to archive workers.
    ''' </summary>
    Dim debuggmode As Boolean = False
    ''' <summary>
    ''' Re-entry guard for Timer1_Elapsed. System.Timers.Timer raises Elapsed on pool threads, so a
    ''' tick that outlasts the 5 second interval would otherwise overlap the next one.
    ''' </summary>
    Dim executing As Boolean = False
    ''' <summary>
    ''' Win32 values for LogonUserA: logon type 2 is an interactive logon, and provider 0 is the
    ''' default logon provider.
    ''' </summary>
    Dim LOGON32_LOGON_INTERACTIVE As Integer = 2
    Dim LOGON32_PROVIDER_DEFAULT As Integer = 0
    ''' <summary>
    ''' Makes the offline message for the archive location get logged once per outage rather than
    ''' every 5 seconds. It is cleared as soon as the folder is reachable again.
    ''' </summary>
    Dim loggedarchiveoffline As Boolean = False
    ''' <summary>
    ''' True while the deleted-file scan runs. start_maintenance starts no new scan while it is set.
    ''' </summary>
    Public deletescannrunning As Boolean = False
    ''' <summary>
    ''' Win32 LogonUser in its ANSI form. It returns non-zero on success and passes the logon token
    ''' back through phToken.
    ''' </summary>
    Public Declare Function LogonUserA Lib "advapi32.dll" _
      (ByVal lpszUsername As String, _
       ByVal lpszDomain As String, _
       ByVal lpszPassword As String, _
       ByVal dwLogonType As Integer, _
       ByVal dwLogonProvider As Integer, _
       ByRef phToken As IntPtr) As Integer

    ''' <summary>
    ''' Files queued for the deleted-file scan. start_maintenance copies this list into a new scan
    ''' when it holds entries and deletescanarrayupdating is False.
    ''' </summary>
    Public deletescanarray As New ArrayList
    Public deletescanarrayupdating As Boolean = False
    ''' <summary>
    ''' The current deleted-file scan worker. start_maintenance replaces it with a fresh instance
    ''' each time it starts a scan.
    ''' </summary>
    Public deleted_scan_engine As New scheduled_deleted_scan
#Region " Component Designer generated code "

    ''' <summary>
    ''' Timer1 is wired with AddHandler here rather than a Handles clause. The timer stays off until
    ''' OnStart has reached the database and cleared stale rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Component Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        AddHandler Timer1.Elapsed, AddressOf Timer1_Elapsed
    End Sub

    'UserService overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Standard designer disposal: the component container is released only on an explicit
        ' Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' The main entry point for the process
    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        ' Only this one service runs in the process.
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one NT Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New JobScheduleEngine}

        ' ServiceBase.Run hands the instance to the service control manager and blocks until the
        ' service stops; OnStart and OnStop are called from there.
        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AccountsTableAdapter = New JobService.DataSet1TableAdapters.accountsTableAdapter()
        Me.ExclusionsTableAdapter = New JobService.DataSet1TableAdapters.exclusionsTableAdapter()
        Me.ExtensionsTableAdapter = New JobService.DataSet1TableAdapters.extensionsTableAdapter()
        Me.HistoryTableAdapter = New JobService.DataSet1TableAdapters.historyTableAdapter()
        Me.Notify_serversTableAdapter = New JobService.DataSet1TableAdapters.notify_serversTableAdapter()
        Me.Notify_usersTableAdapter = New JobService.DataSet1TableAdapters.notify_usersTableAdapter()
        Me.Running_jobsTableAdapter = New JobService.DataSet1TableAdapters.running_jobsTableAdapter()
        Me.Scheduled_jobsTableAdapter = New JobService.DataSet1TableAdapters.scheduled_jobsTableAdapter()
        Me.SettingsTableAdapter = New JobService.DataSet1TableAdapters.settingsTableAdapter()
        Me.DataSet1 = New JobService.DataSet1
        Me.Timer1 = New System.Timers.Timer
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'AccountsTableAdapter
        '
        Me.AccountsTableAdapter.ClearBeforeFill = True
        '
        'ExclusionsTableAdapter
        '
        Me.ExclusionsTableAdapter.ClearBeforeFill = True
        '
        'ExtensionsTableAdapter
        '
        Me.ExtensionsTableAdapter.ClearBeforeFill = True
        '
        'HistoryTableAdapter
        '
        Me.HistoryTableAdapter.ClearBeforeFill = True
        '
        'Notify_serversTableAdapter
        '
        Me.Notify_serversTableAdapter.ClearBeforeFill = True
        '
        'Notify_usersTableAdapter
        '
        Me.Notify_usersTableAdapter.ClearBeforeFill = True
        '
        'Running_jobsTableAdapter
        '
        Me.Running_jobsTableAdapter.ClearBeforeFill = True
        '
        'Scheduled_jobsTableAdapter
        '
        Me.Scheduled_jobsTableAdapter.ClearBeforeFill = True
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'JobScheduleEngine
        '
        Me.ServiceName = "Archive Manager Job Engine"
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Typed adapters for the DataSet1 tables. With ClearBeforeFill True, each Fill empties its
    ''' table before reloading, so rows removed in the database disappear locally too.
    ''' </summary>
    Friend WithEvents AccountsTableAdapter As JobService.DataSet1TableAdapters.accountsTableAdapter
    Friend WithEvents ExclusionsTableAdapter As JobService.DataSet1TableAdapters.exclusionsTableAdapter
    Friend WithEvents ExtensionsTableAdapter As JobService.DataSet1TableAdapters.extensionsTableAdapter
    Friend WithEvents HistoryTableAdapter As JobService.DataSet1TableAdapters.historyTableAdapter
    Friend WithEvents Notify_serversTableAdapter As JobService.DataSet1TableAdapters.notify_serversTableAdapter
    Friend WithEvents Notify_usersTableAdapter As JobService.DataSet1TableAdapters.notify_usersTableAdapter
    Friend WithEvents Running_jobsTableAdapter As JobService.DataSet1TableAdapters.running_jobsTableAdapter
    Friend WithEvents Scheduled_jobsTableAdapter As JobService.DataSet1TableAdapters.scheduled_jobsTableAdapter
    Friend WithEvents SettingsTableAdapter As JobService.DataSet1TableAdapters.settingsTableAdapter
    ''' <summary>
    ''' In-memory tables shared by the timer tick and OnStop. Workers receive plain values rather
    ''' than this dataset, except the deleted-file scan, which gets a Copy.
    ''' </summary>
    Friend WithEvents DataSet1 As JobService.DataSet1
    ''' <summary>
    ''' Scheduler tick with a 5000 ms interval. Every schedule check relies on this rate to land at
    ''' least one tick inside each one-minute start window.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer

#End Region

    ''' <summary>
    ''' Startup order matters: database reachable, debug flag read, folders created, log restarted,
    ''' stale running_jobs rows removed, then the timer enabled. Rows left from an earlier run would
    ''' otherwise make scan treat those jobs as running and never start them.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Dim constring As String = My.MySettings.Default.AMDB1ConnectionString
        Dim con As New SqlClient.SqlConnection(constring)
        Dim conerror As Boolean = True
        ' Retries with no limit, so start does not return until the database accepts a connection.
        ' The 5 second sleep also runs once after the successful attempt.
        While conerror.Equals(True)
            Try
                con.Open()
                If con.State = ConnectionState.Open Then
                    conerror = False
                End If
            Catch ex As Exception
                conerror = True
            End Try
            System.Threading.Thread.Sleep(5000)
        End While
        ' Any value other than "true", in any letter case, leaves debug mode off.
        Dim getdebug As String = regKey.GetValue("debug", "False")
        If getdebug.ToLower = "true" Then
            debuggmode = True
        End If
        Timer1.Interval = 5000
        If debuggmode Then EventLog.WriteEntry("AM STEP 1 COMPLETE")
        Try
            ' Creates the folder for the per-job HTML logs that workers write and do_notify
            ' attaches to its mails.
            If Not System.IO.Directory.Exists(InstLoc & "\Scheduled") Then
                System.IO.Directory.CreateDirectory(InstLoc & "\Scheduled")
            End If
            If Not System.IO.Directory.Exists(InstLoc & "\Scheduled\Errorlogs") Then
                System.IO.Directory.CreateDirectory(InstLoc & "\Scheduled\Errorlogs")
            End If
        Catch ex As Exception
            ' If the folders cannot be created, the message goes to the service log and Stop is
            ' requested; the remaining OnStart steps still execute.
            Dim outfile As New StreamWriter(schedulederrorlog, True)
            outfile.WriteLine(ex.Message.ToString)
            outfile.Close()
            Me.Stop()
        End Try
        If debuggmode Then EventLog.WriteEntry("AM STEP 2 COMPLETE")
        start_log()
        If debuggmode Then EventLog.WriteEntry("AM STEP 2a COMPLETE")
        ' Loads rows left behind by a previous run so they can be deleted. A process that ended
        ' without running OnStop leaves them in the table.
        Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
        If debuggmode Then EventLog.WriteEntry("AM STEP 2b COMPLETE")
        Dim dsrow As DataRow
        For Each dsrow In DataSet1.running_jobs.Rows
            If debuggmode Then EventLog.WriteEntry("AM STEP 2c COMPLETE")
            dsrow.Delete()
            If debuggmode Then EventLog.WriteEntry("AM STEP 2d COMPLETE")
            ' Deleted rows remain in the table, marked Deleted, until Update sends them to the
            ' database.
            dsrow.EndEdit()
            If debuggmode Then EventLog.WriteEntry("AM STEP 2e COMPLETE")
        Next
        ' Sends the deletions to the database; AcceptChanges then drops the deleted rows from the
        ' local table.
        Running_jobsTableAdapter.Update(DataSet1.running_jobs)
        If debuggmode Then EventLog.WriteEntry("AM STEP 2f COMPLETE")
        DataSet1.running_jobs.AcceptChanges()
        If debuggmode Then EventLog.WriteEntry("AM STEP 2g COMPLETE")
        If debuggmode Then EventLog.WriteEntry("AM STEP 3 COMPLETE")
        ' Ticks begin only after the cleanup, so the first scan sees an empty running_jobs table.
        Timer1.Enabled = True
        If debuggmode Then EventLog.WriteEntry("AM STEP 4 COMPLETE")
    End Sub
    ''' <summary>
    ''' Shutdown: tell every worker to stop, wait for each to report it is no longer running, record
    ''' results for the finished ones, then empty the running_jobs table and close the log. The
    ''' waits have no time limit.
    ''' </summary>
    Protected Overrides Sub OnStop()
        Timer1.Stop()
        ' All workers are signalled first and waited on afterwards, so they wind down in parallel
        ' rather than one after another.
        For Each running As scheduled_engine_archive In running_jobs
            running.run = False
        Next
        For Each running As scheduled_engine_archive In running_jobs
            ' running is reported by the worker itself; the loop polls it once a second.
            While running.running = True
                System.Threading.Thread.Sleep(1000)
            End While
        Next
        ' Records results and sends notifications for the stopped archive workers. Workers started
        ' less than a minute ago are skipped by its age check and are left to the table clearing
        ' below.
        get_final_stats_all()
        Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
        ' Graveyard workers are stopped only after every archive worker has finished.
        For Each running As scheduled_engine_graveyard In running_jobs_graveyard
            running.run = False
        Next
        For Each running As scheduled_engine_graveyard In running_jobs_graveyard
            While running.running = True
                System.Threading.Thread.Sleep(1000)
            End While
        Next
        get_final_stats_all()
        Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
        Dim dsrow As DataRow, dsrow2 As DataRow
        ' Removes any row not already retired, so the next start begins with an empty table.
        For Each dsrow In DataSet1.running_jobs.Rows
            dsrow.Delete()
            dsrow.EndEdit()
        Next
        Running_jobsTableAdapter.Update(DataSet1.running_jobs)
        DataSet1.running_jobs.AcceptChanges()
        end_log()
        For Each dsrow2 In DataSet1.running_jobs.Rows
            dsrow2.Delete()
            dsrow2.EndEdit()
        Next
        Running_jobsTableAdapter.Update(DataSet1.running_jobs)

        DataSet1.running_jobs.AcceptChanges()
        end_log()
    End Sub
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) 'The scheduler tick, skipped while the last one still runs
        ' The flag is checked and set in two separate steps; the Try below ensures it is cleared
        ' even when a step throws.
        If executing Then Exit Sub
        executing = True
        Try
            ' Reloads settings, schedules and running rows on every tick, so edits made by other
            ' programs take effect within one tick.
            SettingsTableAdapter.Fill(DataSet1.settings)
            Scheduled_jobsTableAdapter.Fill(DataSet1.scheduled_jobs)
            Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
            ' validate can call Me.Stop, and OnStop stops Timer1. The Enabled check below then
            ' skips all scheduling on that tick.
            validate()
            ' Throws if the archivelocation setting row is missing; the Catch below logs the
            ' exception and the tick ends.
            Dim archive_location As String = DataSet1.settings.Rows.Find("archivelocation").Item("_txtvalue").ToString
            If Directory.Exists(archive_location) Then
                loggedarchiveoffline = False
            ElseIf Not loggedarchiveoffline Then
                NewStringError("The archive location " & archive_location & " is offline.")
                loggedarchiveoffline = True
            End If
            If Timer1.Enabled Then
                ' Order within a tick: start due jobs, exchange progress with running workers,
                ' retire finished ones, then handle maintenance.
                scan()
                update_progress()
                get_final_stats_all()
                start_maintenance(archive_location)
            End If
        Catch ex As Exception
            ' Any failure in a tick is logged to the service log. executing is reset below, so the
            ' next tick still runs.
            NewError(ex)
        End Try
        executing = False
    End Sub
    Private Sub start_maintenance(ByVal archive_location As String) 'Starts the maintenance run at its time of day, and the deleted file scan once the maintenance run has handed it files
        Dim maintjob As DataRow = DataSet1.settings.Rows.Find("maintenance_job")
        ' Takes only the time of day from _txtvalue and places it on today's date. For example,
        ' "02:00" gives today at 02:00, with a start window that ends at 02:01.
        Dim scheduletime As Date = My.Computer.Clock.LocalTime.Date.Add(DateTime.Parse(maintjob!_txtvalue).TimeOfDay)
        ' About twelve ticks fall inside the one-minute window; maint_job_running keeps it to a
        ' single launch. And (not AndAlso) evaluates every part, so _txtvalue must parse on every
        ' tick even when the job is disabled.
        If maintjob!_boolvalue = True And maint_job_running = False And My.Computer.Clock.LocalTime > scheduletime And My.Computer.Clock.LocalTime < scheduletime.AddMinutes(1) Then
            Dim user As String = DataSet1.settings.Rows.Find("maint_user").Item("_txtvalue").ToString
            AccountsTableAdapter.Fill(Me.DataSet1.accounts)
            ' Throws if the maintenance user has no accounts row; the tick's Catch logs it.
            Dim password As String = DataSet1.accounts.Rows.Find(user).Item("saved_password")
            running_job_maint = New Scheduled_engine_maintenance
            running_job_maint.openedby = Me
            running_job_maint.archiveloc = archive_location
            running_job_maint.wait = maintjob!_intvalue
            running_job_maint.deleteremoved = DataSet1.settings.Rows.Find("maint_deletesyncenabled").Item("_boolvalue")
            If user.IndexOf("\") <> -1 Then
                running_job_maint.domain = user.Split("\")(0)
                user = user.Split("\")(1)
            End If
            running_job_maint.user = user
            ' The TripleDES helper built from this key and IV decrypts the saved account password.
            ' The same pair is used wherever a stored password is read in this class.
            Dim keyvalue2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
            Dim IVValue() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}
            running_job_maint.password = New TripleDES(keyvalue2, IVValue).Decrypt(password)
            ' Set before the thread starts, so a later tick cannot launch a second run.
            maint_job_running = True
            Dim maintthread As New Threading.Thread(AddressOf running_job_maint.startjob)
            maintthread.Start()
        End If
        ' A scan starts only when files are queued, no scan is running, and the queue is not being
        ' updated.
        If deletescanarray.Count > 0 And deletescannrunning = False And deletescanarrayupdating = False Then
            deleted_scan_engine = New scheduled_deleted_scan
            deleted_scan_engine.openedby = Me
            ' A copy, so later changes to deletescanarray do not alter the list the scan is
            ' walking.
            deleted_scan_engine.filestocheck = New ArrayList(deletescanarray)
            ' The scan gets its own DataSet copy, so it does not share tables that the timer
            ' thread refills on every tick.
            deleted_scan_engine.ds = DataSet1.Copy
            deleted_scan_engine.archiveloc = archive_location
            deleted_scan_engine.deletefiles = DataSet1.settings.Rows.Find("maint_deletesyncdelete").Item("_boolvalue")
            ' Set before the thread starts, so the next tick does not start a second scan.
            deletescannrunning = True
            Dim scanthread As New Threading.Thread(AddressOf deleted_scan_engine.startscan)
            scanthread.Start()
        End If
    End Sub
    ''' <summary>
    ''' Starts due jobs. For each schedule row not already in running_jobs, column 13 selects the
    ''' handler, and any other frequency is ignored. A failure in one job's handler goes to the
    ''' event log and the loop continues with the next job.
    ''' </summary>
    Public Sub scan()
        Dim dsrow As DataRow
        'Cycle through jobs
        For Each dsrow In DataSet1.scheduled_jobs.Rows
            ' Find looks up by the table's primary key, here the job name, so a job already listed
            ' as running is skipped.
            If DataSet1.running_jobs.Rows.Find(dsrow!job_name) Is Nothing Then
                If dsrow.Item(13).ToString.ToLower = "once" Then
                    Try
                        once(dsrow.Item(0))
                    Catch ex As Exception
                        EventLog.WriteEntry(ex.Message.ToString)
                    End Try
                ElseIf dsrow.Item(13).ToString.ToLower = "weekly" Then
                    Try
                        weekly(dsrow.Item(0))
                    Catch ex As Exception
                        EventLog.WriteEntry(ex.Message.ToString)
                    End Try
                ElseIf dsrow.Item(13).ToString.ToLower = "monthly" Then
                    Try
                        monthly(dsrow.Item(0))
                    Catch ex As Exception
                        EventLog.WriteEntry(ex.Message.ToString)
                    End Try
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs the job on any flagged weekday, on a tick within one minute after the stored time.
    ''' </summary>
    Private Sub weekly(ByVal jobname As String)
        ' Also checks the in-memory worker lists, which can still hold a job whose running_jobs
        ' row has gone.
        Dim jobexecuting As Boolean = False
        For Each running As scheduled_engine_archive In running_jobs
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        For Each running As scheduled_engine_graveyard In running_jobs_graveyard
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        If jobexecuting = False Then
            Dim dsrow As DataRow = DataSet1.scheduled_jobs.Rows.Find(jobname)
            Dim activedaysofweek As New ArrayList
            ' These numbers match DayOfWeek values, Sunday 0 through Saturday 6, so they compare
            ' directly with the clock's DayOfWeek below.
            If dsrow!job_sunday = True Then activedaysofweek.Add(0)
            If dsrow!job_monday = True Then activedaysofweek.Add(1)
            If dsrow!job_tuesday = True Then activedaysofweek.Add(2)
            If dsrow!job_wednesday = True Then activedaysofweek.Add(3)
            If dsrow!job_thursday = True Then activedaysofweek.Add(4)
            If dsrow!job_friday = True Then activedaysofweek.Add(5)
            If dsrow!job_saturday = True Then activedaysofweek.Add(6)
            ' Stored as a String; VB converts it back to a number for the comparison with
            ' dayofweek.
            Dim currentdayofweek As String = My.Computer.Clock.LocalTime.DayOfWeek

            Dim executetoday As Boolean = False
            For Each dayofweek As Integer In activedaysofweek
                If dayofweek = currentdayofweek Then
                    executetoday = True
                End If
            Next

            If executetoday = True Then
                Dim currenttime As Date = My.Computer.Clock.LocalTime
                Dim currentdate As String = currenttime.Date
                ' Joins today's date text with the stored time text and parses the whole with
                ' CDate. Column 14 must therefore hold text that forms a valid date-time when
                ' appended.
                Dim scheduletime As Date = CDate(currentdate & dsrow.Item(14))

                Dim scheduletimeend As Date = scheduletime.AddMinutes(1)
                ' Both bounds are strict: a 09:00 start runs on a tick between 09:00 and 09:01. A
                ' job that misses that minute, for example because the service was down, waits for
                ' its next scheduled day.
                If My.Computer.Clock.LocalTime > scheduletime And My.Computer.Clock.LocalTime < scheduletimeend Then
                    Dim archiveSource As String = dsrow("job_source")
                    Dim archivedest As String = dsrow("job_destination")
                    ' Cut-off date: now minus the configured years, months and days (see
                    ' calc_date).
                    Dim archivedate As Date = CDate(calc_date(dsrow!job_years, dsrow!job_months, dsrow!job_days))
                    Dim use_modified As Boolean = dsrow!use_modified
                    Dim move_files As Boolean = dsrow!move_files
                    Dim create_shortcuts As Boolean = dsrow!create_shortcuts
                    Dim delete_empty As Boolean = dsrow!delete_empty
                    Dim delete_temp As Boolean = dsrow!delete_temp
                    Dim program_avoid As Boolean = dsrow!program_avoid
                    Dim utilization As String = dsrow!job_utilization
                    Dim useraccount As String = dsrow!job_username
                    AccountsTableAdapter.Fill(Me.DataSet1.accounts)
                    Dim accountrow As DataRow = DataSet1.accounts.Rows.Find(useraccount)
                    ' Throws if the job's account has no accounts row; scan writes that to the
                    ' event log.
                    Dim password As String = accountrow!saved_password
                    Dim archivetype As String = dsrow!text2
                    ExclusionsTableAdapter.Fill(Me.DataSet1.exclusions)
                    ExtensionsTableAdapter.Fill(Me.DataSet1.extensions)
                    Dim include_extensions As New ArrayList
                    ' dsrow is reused as the loop variable, since the job row is no longer needed
                    ' after this point.
                    For Each dsrow In DataSet1.extensions.Rows
                        ' Only extensions flagged _include are passed, while every exclusion path
                        ' is passed.
                        If dsrow!_include.Equals(True) Then
                            include_extensions.Add(dsrow!_extension)
                        End If
                    Next

                    Dim include_exclusions As New ArrayList
                    For Each dsrow In DataSet1.exclusions.Rows
                        include_exclusions.Add(dsrow!_path)
                    Next
                    Dim archive_location As String = DataSet1.settings.Rows.Find("archivelocation").Item("_txtvalue").ToString
                    ' weekly passes job_utilization as the throttle and text2 as the worker type;
                    ' once and monthly pass column 11 and text2 instead.
                    create_new_scheduled_engine(archivedate, delete_empty, delete_temp, move_files, program_avoid, create_shortcuts, use_modified, archivedest, jobname, archiveSource, utilization, include_extensions, include_exclusions, useraccount, password, archivetype, archive_location)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Column 14 holds a full date-time here, and the job runs only on a tick in the minute after
    ''' it.
    ''' </summary>
    Private Sub once(ByVal jobname As String)
        Dim jobexecuting As Boolean = False
        For Each running As scheduled_engine_archive In running_jobs
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        For Each running As scheduled_engine_graveyard In running_jobs_graveyard
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        If jobexecuting = False Then

            Dim dsrow As DataRow = DataSet1.scheduled_jobs.Rows.Find(jobname)
            Dim scheduletime As Date = CDate(dsrow.Item(14))
            Dim scheduletimeend As Date = scheduletime.AddMinutes(1)

            ' The one-minute window, as in weekly, but compared against the stored full date-time
            ' rather than today's date plus a time.
            If My.Computer.Clock.LocalTime > DateTime.Parse(scheduletime) And My.Computer.Clock.LocalTime < DateTime.Parse(scheduletimeend) Then
                Dim archiveSource As String = dsrow.Item(2)
                Dim archivedest As String = dsrow.Item(1)
                Dim archivedate As Date = CDate(calc_date(dsrow.Item("job_years"), dsrow.Item("job_months"), dsrow.Item("job_days")))
                Dim use_modified As Boolean = dsrow.Item(4)
                Dim move_files As Boolean = dsrow.Item(5)
                Dim create_shortcuts As Boolean = dsrow.Item(6)
                Dim delete_empty As Boolean = dsrow.Item(7)
                Dim delete_temp As Boolean = dsrow.Item(8)
                Dim program_avoid As Boolean = dsrow.Item(9)
                Dim archivetype As String = dsrow.Item(11)
                Dim useraccount As String = dsrow.Item(10)
                Dim archivetext As String = dsrow.Item("text2")

                AccountsTableAdapter.Fill(Me.DataSet1.accounts)
                Dim accountrow As DataRow = DataSet1.accounts.Rows.Find(useraccount)
                Dim password As String = accountrow!saved_password

                ExclusionsTableAdapter.Fill(Me.DataSet1.exclusions)
                ExtensionsTableAdapter.Fill(Me.DataSet1.extensions)
                Dim include_extensions As New ArrayList
                For Each dsrow In DataSet1.extensions.Rows
                    If dsrow!_include.Equals(True) Then
                        include_extensions.Add(dsrow!_extension)
                    End If
                Next

                Dim include_exclusions As New ArrayList
                For Each dsrow In DataSet1.exclusions.Rows
                    include_exclusions.Add(dsrow!_path)
                Next

                Dim archive_location As String = DataSet1.settings.Rows.Find("archivelocation").Item("_txtvalue").ToString
                create_new_scheduled_engine(archivedate, delete_empty, delete_temp, move_files, program_avoid, create_shortcuts, use_modified, archivedest, jobname, archiveSource, archivetype, include_extensions, include_exclusions, useraccount, password, archivetext, archive_location)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses a single weekday, the first one flagged from Sunday through Saturday (Sunday if none is
    ''' flagged), qualified by its first to fourth or last occurrence in the month.
    ''' </summary>
    Private Sub monthly(ByVal jobname As String)
        Dim jobexecuting As Boolean = False
        For Each running As scheduled_engine_archive In running_jobs
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        For Each running As scheduled_engine_graveyard In running_jobs_graveyard
            If running.jobname = jobname Then
                jobexecuting = True
            End If
        Next
        If jobexecuting = False Then

            Dim dsrow As DataRow = DataSet1.scheduled_jobs.Rows.Find(jobname)
            ' Compared case-insensitively; any other qualifier leaves dayqualifierMatch False, so
            ' the job never runs.
            Dim dayqual As String = dsrow.Item("dayqualifier")
            Dim scheduleday As Integer = 0
            If dsrow!job_sunday = True Then
                scheduleday = 0
            ElseIf dsrow!job_monday = True Then
                scheduleday = 1
            ElseIf dsrow!job_tuesday = True Then
                scheduleday = 2
            ElseIf dsrow!job_wednesday = True Then
                scheduleday = 3
            ElseIf dsrow!job_thursday = True Then
                scheduleday = 4
            ElseIf dsrow!job_friday = True Then
                scheduleday = 5
            ElseIf dsrow!job_saturday = True Then
                scheduleday = 6
            End If
            Dim executetoday As Boolean = False
            Dim dayqualifierMatch As Boolean = False
            Dim pastfirstcharge As Boolean = True
            ' Days other than the scheduled weekday skip all counting.
            If My.Computer.Clock.LocalTime.DayOfWeek <> scheduleday Then
                dayqualifierMatch = False
            ElseIf dayqual.ToLower.Equals("last") Then
                ' "last" walks forward from today to the month's end, counting matching weekdays
                ' including today; a count of 1 means no later one exists this month. Monday the
                ' 25th of a 31-day month sees only the 25th and matches; Monday the 18th sees the
                ' 18th and 25th, a count of 2, and does not match.
                Dim calclastweek As Date = My.Computer.Clock.LocalTime
                ' On the scheduled weekday these trace lines go into the service error log on
                ' every tick.
                NewStringError(calclastweek)
                Dim instancesofscheduleday As Integer = 0
                Dim currentscheduleday As Integer = calclastweek.DayOfWeek
                While calclastweek.Month = My.Computer.Clock.LocalTime.Month
                    If currentscheduleday = scheduleday Then
                        instancesofscheduleday = instancesofscheduleday + 1
                        NewStringError("instance found")
                    End If
                    calclastweek = calclastweek.AddDays(1)
                    NewStringError(calclastweek)
                    currentscheduleday = calclastweek.DayOfWeek
                End While
                If instancesofscheduleday = 1 Then
                    dayqualifierMatch = True
                End If
            ElseIf dayqual.ToLower.Equals("first") Then
                ' "first" walks backward from today to the 1st; a count of 1 means today is the
                ' month's first such weekday. "second" to "fourth" use the same walk with counts
                ' of 2 to 4. Tuesday the 10th sees the 10th and the 3rd, a count of 2, which
                ' matches "second".
                Dim calcfirstweek As Date = My.Computer.Clock.LocalTime
                NewStringError(calcfirstweek)
                Dim instancesofscheduleday As Integer = 0
                Dim currentscheduleday As Integer = calcfirstweek.DayOfWeek
                While calcfirstweek.Month = My.Computer.Clock.LocalTime.Month
                    If currentscheduleday = scheduleday Then
                        instancesofscheduleday = instancesofscheduleday + 1
                        NewStringError("instance found")
                    End If
                    calcfirstweek = calcfirstweek.AddDays(-1)
                    NewStringError(calcfirstweek)
                    currentscheduleday = calcfirstweek.DayOfWeek
                End While
                If instancesofscheduleday = 1 Then
                    dayqualifierMatch = True
                End If
            ElseIf dayqual.ToLower.Equals("second") Then
                ' Count of 2 walking backward: today is the second such weekday of the month.
                Dim calcsecondweek As Date = My.Computer.Clock.LocalTime
                NewStringError(calcsecondweek)
                Dim instancesofscheduleday As Integer = 0
                Dim currentscheduleday As Integer = calcsecondweek.DayOfWeek
                While calcsecondweek.Month = My.Computer.Clock.LocalTime.Month
                    If currentscheduleday = scheduleday Then
                        instancesofscheduleday = instancesofscheduleday + 1
                        NewStringError("instance found")
                    End If
                    calcsecondweek = calcsecondweek.AddDays(-1)
                    NewStringError(calcsecondweek)
                    currentscheduleday = calcsecondweek.DayOfWeek
                End While
                If instancesofscheduleday = 2 Then
                    dayqualifierMatch = True
                End If
            ElseIf dayqual.ToLower.Equals("third") Then
                ' Count of 3 walking backward: today is the third such weekday of the month.
                Dim calcthirdweek As Date = My.Computer.Clock.LocalTime
                NewStringError(calcthirdweek)
                Dim instancesofscheduleday As Integer = 0
                Dim currentscheduleday As Integer = calcthirdweek.DayOfWeek
                While calcthirdweek.Month = My.Computer.Clock.LocalTime.Month
                    If currentscheduleday = scheduleday Then
                        instancesofscheduleday = instancesofscheduleday + 1
                        NewStringError("instance found")
                    End If
                    calcthirdweek = calcthirdweek.AddDays(-1)
                    NewStringError(calcthirdweek)
                    currentscheduleday = calcthirdweek.DayOfWeek
                End While
                If instancesofscheduleday = 3 Then
                    dayqualifierMatch = True
                End If
            ElseIf dayqual.ToLower.Equals("fourth") Then
                NewStringError("Qualifier is fourth")
                ' Count of 4 walking backward: today is the fourth such weekday of the month.
                Dim calcfourthweek As Date = My.Computer.Clock.LocalTime
                NewStringError(calcfourthweek)
                Dim instancesofscheduleday As Integer = 0
                Dim currentscheduleday As Integer = calcfourthweek.DayOfWeek
                While calcfourthweek.Month = My.Computer.Clock.LocalTime.Month
                    If currentscheduleday = scheduleday Then
                        instancesofscheduleday = instancesofscheduleday + 1
                        NewStringError("instance found")
                    End If
                    calcfourthweek = calcfourthweek.AddDays(-1)
                    NewStringError(calcfourthweek)
                    currentscheduleday = calcfourthweek.DayOfWeek
                End While
                If instancesofscheduleday = 4 Then
                    dayqualifierMatch = True
                End If
            End If

            If dayqualifierMatch = True Then
                AccountsTableAdapter.Fill(Me.DataSet1.accounts)
                ' The same date-plus-time concatenation as in weekly, parsed with DateTime.Parse.
                Dim scheduletime As Date = DateTime.Parse(My.Computer.Clock.LocalTime.Date & dsrow.Item(14))
                Dim scheduletimeend As Date = scheduletime.AddMinutes(1)
                If My.Computer.Clock.LocalTime > scheduletime And My.Computer.Clock.LocalTime < scheduletimeend Then
                    Dim archiveSource As String = dsrow.Item(2)
                    Dim archivedest As String = dsrow.Item(1)
                    Dim archivedate As Date = CDate(calc_date(dsrow.Item("job_years"), dsrow.Item("job_months"), dsrow.Item("job_days")))
                    Dim use_modified As Boolean = dsrow.Item(4)
                    Dim move_files As Boolean = dsrow.Item(5)
                    Dim create_shortcuts As Boolean = dsrow.Item(6)
                    Dim delete_empty As Boolean = dsrow.Item(7)
                    Dim delete_temp As Boolean = dsrow.Item(8)
                    Dim program_avoid As Boolean = dsrow.Item(9)
                    Dim archivetype As String = dsrow.Item(11)
                    Dim useraccount As String = dsrow.Item(10)
                    Dim archivetext As String = dsrow.Item("text2")
                    AccountsTableAdapter.Fill(Me.DataSet1.accounts)
                    ' Looks up the account by job_username.
                    Dim accountrow As DataRow = DataSet1.accounts.Rows.Find(dsrow!job_username)
                    Dim password As String = accountrow!saved_password
                    Dim include_extensions As New ArrayList
                    ExclusionsTableAdapter.Fill(Me.DataSet1.exclusions)
                    ExtensionsTableAdapter.Fill(Me.DataSet1.extensions)
                    For Each dsrow In DataSet1.extensions.Rows
                        If dsrow!_include.Equals(True) Then
                            include_extensions.Add(dsrow!_extension)
                        End If
                    Next

                    Dim include_exclusions As New ArrayList
                    For Each dsrow In DataSet1.exclusions.Rows
                        include_exclusions.Add(dsrow!_path)
                    Next
                    Dim archive_location As String = DataSet1.settings.Rows.Find("archivelocation").Item("_txtvalue").ToString
                    create_new_scheduled_engine(archivedate, delete_empty, delete_temp, move_files, program_avoid, create_shortcuts, use_modified, archivedest, jobname, archiveSource, archivetype, include_extensions, include_exclusions, useraccount, password, archivetext, archive_location)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds and starts a worker of the kind named by type ("archive" or "graveyard", in any
    ''' case); any other value starts nothing. Each branch starts the worker thread, adds it to its
    ''' list, then inserts the running_jobs row that update_progress and get_final_stats_all work
    ''' from.
    ''' </summary>
    Public Sub create_new_scheduled_engine(ByVal archivedate As Date, ByVal chk_delempty As Boolean, ByVal chk_deltemp As Boolean, ByVal chk_move As Boolean, ByVal chk_progavoid As Boolean, ByVal chk_shortcuts As Boolean, ByVal chk_usemod As Boolean, ByVal destination As String, ByVal job_name As String, ByVal source As String, ByVal util As String, ByVal extensions As ArrayList, ByVal exclusions As ArrayList, ByVal user As String, ByVal password As String, ByVal type As String, ByVal archiveloc As String)
        If type.ToString.ToLower.Equals("archive") Then
            Dim newscanengine As New scheduled_engine_archive
            newscanengine.archivedate = archivedate
            newscanengine.chk_del_empty = chk_delempty
            newscanengine.chk_del_temp = chk_deltemp
            newscanengine.chk_move = chk_move
            newscanengine.chk_progavoid = chk_progavoid
            newscanengine.chk_shortcuts = chk_shortcuts
            newscanengine.chk_use_mod = chk_usemod
            newscanengine.orig_destination = destination
            newscanengine.jobname = job_name
            newscanengine.prog_ver = version
            newscanengine.orig_source = source
            newscanengine.errorlog_path = InstLoc & "\Scheduled\Errorlogs\" & job_name & ".html"
            newscanengine.starttime = My.Computer.Clock.LocalTime
            newscanengine.debug = debuggmode
            newscanengine.archiveloc = archiveloc
            ' Throttle in ms: trickle 3500, low 1000, normal 100, high 0. Any other value leaves
            ' wait at the worker's own default.
            If util.ToString.ToLower.Equals("trickle") Then
                newscanengine.wait = 3500
            ElseIf util.ToString.ToLower.Equals("low") Then
                newscanengine.wait = 1000
            ElseIf util.ToString.ToLower.Equals("normal") Then
                newscanengine.wait = 100
            ElseIf util.ToString.ToLower.Equals("high") Then
                newscanengine.wait = 0
            End If
            ' Copied into the worker's own lists, so the caller's lists are not shared with the
            ' worker.
            For Each ext As String In extensions
                newscanengine.extensions.Add(ext)
            Next
            For Each exc As String In exclusions
                newscanengine.exclusions.Add(exc)
            Next
            Dim userdomain As String = ""
            Dim marker As Integer = user.IndexOf("\")
            If marker = -1 Then
                userdomain = ""
            Else
                Dim temparry As Object = user.Split("\")
                userdomain = temparry(0)
                user = temparry(1)
            End If
            newscanengine.user = user
            newscanengine.domain = userdomain
            Dim keyvalue2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
            Dim IVValue() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}
            Dim encdev As New TripleDES(keyvalue2, IVValue)
            newscanengine.password = encdev.Decrypt(password)
            ' The row below is inserted before this method returns, so update_progress later in
            ' the same tick finds it.
            Dim archiveengthread As New Threading.Thread(AddressOf newscanengine.newloc)
            archiveengthread.Start()
            ' SyncLock on the list instance guards the Add.
            SyncLock running_jobs
                running_jobs.Add(newscanengine)
            End SyncLock
            ' Refreshing and accepting first means the Update below sends only the new insert.
            Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
            DataSet1.running_jobs.AcceptChanges()
            ' Counters start at 0, status at Starting, and run and running at True. text2 records
            ' "Archive" so the row can be told apart from a graveyard job.
            Dim dsrow As DataRow = DataSet1.running_jobs.NewRow
            dsrow.Item("job_name") = job_name
            dsrow.Item("job_destination") = destination
            dsrow.Item("job_source") = source
            dsrow.Item("archivedate") = archivedate
            dsrow.Item("use_modified") = chk_usemod
            dsrow.Item("move_files") = chk_move
            dsrow.Item("create_shortcuts") = chk_shortcuts
            dsrow.Item("delete_empty") = chk_delempty
            dsrow.Item("delete_temp") = chk_deltemp
            dsrow.Item("program_avoid") = chk_progavoid
            dsrow.Item("files_checked") = 0
            dsrow.Item("files_processed") = 0
            dsrow.Item("total_size") = 0
            dsrow.Item("moved_size") = 0
            dsrow.Item("Utilization") = util
            dsrow.Item("status") = "Starting"
            dsrow.Item("current_item") = "Scanning"
            ' run is the flag that can be set False in the database to stop the job;
            ' update_progress copies it to the worker each tick.
            dsrow.Item("run") = True
            dsrow.Item("running") = True
            dsrow.Item("start_time") = My.Computer.Clock.LocalTime
            dsrow.Item("job_username") = user
            dsrow.Item("errorcount") = 0
            dsrow.Item("text1") = "open"
            dsrow.Item("text2") = "Archive"
            dsrow.Item("text3") = "none"
            dsrow.Item("text4") = "none"
            dsrow.EndEdit()
            DataSet1.running_jobs.Rows.Add(dsrow)
            ' Writes the new row to the database.
            Running_jobsTableAdapter.Update(Me.DataSet1.running_jobs)
            DataSet1.running_jobs.AcceptChanges()
        ElseIf type.ToString.ToLower.Equals("graveyard") Then

            ' Set up like the archive branch, except debug is not passed to the worker.
            Dim newscanengine As New scheduled_engine_graveyard
            newscanengine.archivedate = archivedate
            newscanengine.chk_del_empty = chk_delempty
            newscanengine.chk_del_temp = chk_deltemp
            newscanengine.chk_move = chk_move
            newscanengine.chk_progavoid = chk_progavoid
            newscanengine.chk_shortcuts = chk_shortcuts
            newscanengine.chk_use_mod = chk_usemod
            newscanengine.destination = destination
            newscanengine.jobname = job_name
            newscanengine.prog_ver = version
            newscanengine.source = source
            newscanengine.errorlog_path = InstLoc & "\Scheduled\Errorlogs\" & job_name & ".html"
            newscanengine.starttime = My.Computer.Clock.LocalTime
            newscanengine.archiveloc = archiveloc
            If util.ToString.ToLower.Equals("trickle") Then
                newscanengine.wait = 3500
            ElseIf util.ToString.ToLower.Equals("low") Then
                newscanengine.wait = 1000
            ElseIf util.ToString.ToLower.Equals("normal") Then
                newscanengine.wait = 100
            ElseIf util.ToString.ToLower.Equals("high") Then
                newscanengine.wait = 0
            End If
            For Each ext As String In extensions
                newscanengine.extensions.Add(ext)
            Next
            For Each exc As String In exclusions
                newscanengine.exclusions.Add(exc)
            Next
            Dim userdomain As String = ""
            Dim marker As Integer = user.IndexOf("\")
            If marker = -1 Then
                userdomain = ""
            Else
                Dim temparry As Object = user.Split("\")
                userdomain = temparry(0)
                user = temparry(1)
            End If
            newscanengine.user = user
            Dim keyvalue2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
            Dim IVValue() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}
            Dim encdev As New TripleDES(keyvalue2, IVValue)
            newscanengine.password = encdev.Decrypt(password)
            newscanengine.domain = userdomain
            Dim archiveengthread As New Threading.Thread(AddressOf newscanengine.newloc)
            archiveengthread.Start()
            SyncLock running_jobs_graveyard
                running_jobs_graveyard.Add(newscanengine)
            End SyncLock
            Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
            DataSet1.running_jobs.AcceptChanges()
            Dim dsrow As DataRow = DataSet1.running_jobs.NewRow
            dsrow.Item("job_name") = job_name
            dsrow.Item("job_destination") = destination
            dsrow.Item("job_source") = source
            dsrow.Item("archivedate") = archivedate
            dsrow.Item("use_modified") = chk_usemod
            dsrow.Item("move_files") = chk_move
            dsrow.Item("create_shortcuts") = chk_shortcuts
            dsrow.Item("delete_empty") = chk_delempty
            dsrow.Item("delete_temp") = chk_deltemp
            dsrow.Item("program_avoid") = chk_progavoid
            dsrow.Item("files_checked") = 0
            dsrow.Item("files_processed") = 0
            dsrow.Item("total_size") = 0
            dsrow.Item("moved_size") = 0
            dsrow.Item("Utilization") = util
            dsrow.Item("status") = "Starting"
            dsrow.Item("current_item") = "Scanning"
            dsrow.Item("run") = True
            dsrow.Item("running") = True
            dsrow.Item("start_time") = My.Computer.Clock.LocalTime
            dsrow.Item("job_username") = user
            dsrow.Item("errorcount") = 0
            dsrow.Item("text1") = "open"
            ' Marks the row as a graveyard job.
            dsrow.Item("text2") = "Graveyard"
            dsrow.Item("text3") = "none"
            dsrow.Item("text4") = "none"
            dsrow.EndEdit()
            DataSet1.running_jobs.Rows.Add(dsrow)
            Running_jobsTableAdapter.Update(Me.DataSet1.running_jobs)
            DataSet1.running_jobs.AcceptChanges()
        End If
    End Sub
    Private Sub update_progress()   'Update the details in the running_jobs data table for active jobs
        Running_jobsTableAdapter.Fill(Me.DataSet1.running_jobs)
        Dim update As Boolean = False
        ' Pulls counters and status from each worker into its row, and pushes the row's run flag,
        ' utilization and options back to the worker, so edits to the row take effect within one
        ' tick. A worker whose row is missing gets Nothing from Find, and the tick's Catch logs
        ' the resulting error.
        For Each job As scheduled_engine_archive In running_jobs
            Dim dsrow As DataRow = DataSet1.running_jobs.Rows.Find(job.jobname)
            dsrow!files_checked = job.file_count
            dsrow!files_processed = job.file_count_moved
            dsrow!status = job.lbl_status
            dsrow!current_item = job.lbl_currentfolder
            dsrow!errorcount = job.errorcount
            ' Column 14 of running_jobs holds the utilization text, mapped to the same waits as in
            ' create_new_scheduled_engine.
            If dsrow.Item(14).ToLower.Equals("trickle") Then
                job.wait = 3500
            ElseIf dsrow.Item(14).ToLower.Equals("low") Then
                job.wait = 1000
            ElseIf dsrow.Item(14).ToLower.Equals("normal") Then
                job.wait = 100
            ElseIf dsrow.Item(14).ToLower.Equals("high") Then
                job.wait = 0
            End If
            ' Setting run False in the row is how a running job is stopped from outside the
            ' service.
            job.run = dsrow!run
            dsrow!running = job.running
            job.chk_del_empty = dsrow!delete_empty
            job.chk_del_temp = dsrow!delete_temp
            job.chk_move = dsrow!move_files
            job.chk_progavoid = dsrow!program_avoid
            job.chk_shortcuts = dsrow!create_shortcuts
            job.chk_use_mod = dsrow!use_modified
            dsrow.EndEdit()
            update = True
        Next
        For Each job As scheduled_engine_graveyard In running_jobs_graveyard
            Dim dsrow As DataRow = DataSet1.running_jobs.Rows.Find(job.jobname)
            dsrow!files_checked = job.file_count
            dsrow!files_processed = job.file_count_moved
            dsrow!status = job.lbl_status
            dsrow!current_item = job.lbl_currentfolder
            dsrow!errorcount = job.errorcount
            ' For graveyard workers, "normal" maps to 200 ms here.
            If dsrow.Item(14).ToLower.Equals("trickle") Then
                job.wait = 3500
            ElseIf dsrow.Item(14).ToLower.Equals("low") Then
                job.wait = 1000
            ElseIf dsrow.Item(14).ToLower.Equals("normal") Then
                job.wait = 200
            ElseIf dsrow.Item(14).ToLower.Equals("high") Then
                job.wait = 0
            End If
            job.run = CBool(dsrow!run)
            dsrow!running = job.running
            job.chk_del_empty = dsrow!delete_empty
            job.chk_del_temp = dsrow!delete_temp
            job.chk_move = dsrow!move_files
            job.chk_progavoid = dsrow!program_avoid
            job.chk_shortcuts = dsrow!create_shortcuts
            job.chk_use_mod = dsrow!use_modified
            dsrow.EndEdit()
            update = True
        Next
        ' The database is written only when at least one worker exists.
        If update Then
            Dim success As Integer = Running_jobsTableAdapter.Update(Me.DataSet1.running_jobs)
            Me.DataSet1.running_jobs.AcceptChanges()
        End If
    End Sub

    Private Sub get_final_stats_all() 'When complete or stop is called then find out which archive have stopped and get their final stats
        Dim stopped As Boolean = False
        ' A cheap first pass, so the tables are reloaded only when some worker has stopped.
        For Each job As scheduled_engine_archive In running_jobs
            If Not job.running Then
                stopped = True
            End If
        Next
        For Each job As scheduled_engine_graveyard In running_jobs_graveyard
            If Not job.running Then
                stopped = True
            End If
        Next
        If stopped Then
            Dim complete As New ArrayList
            Dim completeresp As New ArrayList
            Dim update As Boolean = False
            Running_jobsTableAdapter.Fill(DataSet1.running_jobs)
            Scheduled_jobsTableAdapter.Fill(DataSet1.scheduled_jobs)
            For Each job As scheduled_engine_archive In running_jobs
                If Not job.running Then
                    ' A worker must be at least a minute old to be retired. That keeps its job
                    ' listed through its one-minute start window, so scan cannot start it again in
                    ' the same window.
                    If job.starttime.AddMinutes(1) < My.Computer.Clock.LocalTime Then
                        Dim dsrunning As DataRow = DataSet1.running_jobs.Rows.Find(job.jobname)
                        Dim dsscheduled As DataRow = DataSet1.scheduled_jobs.Rows.Find(job.jobname)
                        ' errorcount above 0 gives "errors" and 0 gives "success". It is stored
                        ' before do_notify, which reads lastrunresult to decide and to word the
                        ' mail.
                        If dsrunning.Item("errorcount") > 0 Then
                            dsscheduled.Item("lastrunresult") = "errors"
                        ElseIf dsrunning.Item("errorcount") = 0 Then
                            dsscheduled.Item("lastrunresult") = "success"
                        End If
                        dsscheduled.EndEdit()
                        Scheduled_jobsTableAdapter.Update(DataSet1.scheduled_jobs)
                        DataSet1.scheduled_jobs.AcceptChanges()
                        ' Called before the row is deleted, because do_notify reads the job name
                        ' from it.
                        do_notify(dsrunning)
                        dsrunning.Delete()
                        dsrunning.EndEdit()
                        job.prop_oktoclose = True
                        ' Collected and removed after the loops, because removing from an
                        ' ArrayList inside its own For Each throws.
                        complete.Add(job)
                        update = True
                        Running_jobsTableAdapter.Update(DataSet1.running_jobs)
                        DataSet1.running_jobs.AcceptChanges()
                        Scheduled_jobsTableAdapter.Update(DataSet1.scheduled_jobs)
                        DataSet1.scheduled_jobs.AcceptChanges()
                    End If
                End If
            Next

            For Each job As scheduled_engine_graveyard In running_jobs_graveyard
                If Not job.running Then
                    If job.starttime.AddMinutes(1) < My.Computer.Clock.LocalTime Then
                        Dim dsrunning As DataRow = DataSet1.running_jobs.Rows.Find(job.jobname)
                        Dim dsscheduled As DataRow = DataSet1.scheduled_jobs.Rows.Find(job.jobname)
                        If dsrunning.Item("errorcount") > 0 Then
                            dsscheduled.Item("lastrunresult") = "errors"
                        ElseIf dsrunning.Item("errorcount") = 0 Then
                            dsscheduled.Item("lastrunresult") = "success"
                        End If
                        dsscheduled.EndEdit()
                        Scheduled_jobsTableAdapter.Update(DataSet1.scheduled_jobs)
                        DataSet1.scheduled_jobs.AcceptChanges()
                        do_notify(dsrunning)
                        dsrunning.Delete()
                        dsrunning.EndEdit()
                        job.prop_oktoclose = True
                        completeresp.Add(job)
                        update = True
                        Running_jobsTableAdapter.Update(DataSet1.running_jobs)
                        DataSet1.running_jobs.AcceptChanges()
                        Scheduled_jobsTableAdapter.Update(DataSet1.scheduled_jobs)
                        DataSet1.scheduled_jobs.AcceptChanges()
                    End If
                End If
            Next

            For Each job As scheduled_engine_graveyard In completeresp
                running_jobs_graveyard.Remove(job)
            Next

            For Each job As scheduled_engine_archive In complete
                running_jobs.Remove(job)
            Next

            complete.Clear()
            completeresp.Clear()

        End If
    End Sub
    ''' <summary>
    ''' Sends a completion mail for one finished job to every notify_users address, through the
    ''' first notify_servers row on port 25.
    ''' </summary>
    Private Sub do_notify(ByVal dsrow As DataRow)
        Notify_serversTableAdapter.Fill(DataSet1.notify_servers)
        Notify_usersTableAdapter.Fill(DataSet1.notify_users)
        Scheduled_jobsTableAdapter.Fill(DataSet1.scheduled_jobs)
        ' Needs at least one server row and one user row.
        If DataSet1.notify_servers.Rows.Count > 0 And DataSet1.notify_users.Rows.Count > 0 Then
            Dim sendmail As Boolean = True
            ' Any of these three settings still at "not set" turns mail off.
            If DataSet1.notify_servers.Rows(0).Item("notify_servername").ToString.ToLower.Equals("not set") Then
                sendmail = False
            End If
            If DataSet1.notify_servers.Rows(0).Item("notify_level").ToString.ToLower.Equals("not set") Then
                sendmail = False
            End If
            If DataSet1.notify_servers.Rows(0).Item("notify_authentication").ToString.ToLower.Equals("not set") Then
                sendmail = False
            End If
            If sendmail = True Then
                Dim notifyserver As DataRow = DataSet1.notify_servers.Rows(0)
                Dim scheduledrow As DataRow = DataSet1.scheduled_jobs.Rows.Find(dsrow.Item(0))
                ' Column 12 is the lastrunresult written by get_final_stats_all; column 4 is the
                ' notify level.
                If do_notify_check_send(scheduledrow.Item(12), notifyserver.Item(4)) = True Then
                    'Generate notification
                    Dim mailmsg As New System.Net.Mail.MailMessage
                    Dim smtpclient As New System.Net.Mail.SmtpClient(notifyserver.Item(1), 25)
                    Try
                        ' The job log is opened once before the loop. If the file is absent this
                        ' throws, no user gets a mail, and the message goes to the event log.
                        Dim attach As New System.Net.Mail.Attachment(InstLoc & "\Scheduled\Errorlogs\" & dsrow.Item(0).ToString & ".html")
                        ' "specified" uses the stored user name and password; any other value
                        ' leaves the client's default credentials.
                        If DataSet1.notify_servers.Rows(0).Item("notify_authentication").ToString.ToLower.Equals("specified") Then
                            Dim creds As New System.Net.NetworkCredential(CStr(notifyserver.Item(2)), CStr(notifyserver.Item(3)))
                            smtpclient.UseDefaultCredentials = False
                            smtpclient.Credentials = creds
                        End If
                        For Each User As DataRow In DataSet1.notify_users.Rows
                            ' The sender is notify_text2 and the recipient is column 0 of the user
                            ' row.
                            mailmsg = New System.Net.Mail.MailMessage(notifyserver.Item("notify_text2"), User.Item(0), "Job completion report for job - " & scheduledrow.Item(0), "Archive Manager completion report for " & scheduledrow.Item(0) & ". The job has completed with a final status of " & scheduledrow.Item(12))
                            If scheduledrow.Item(12).Equals("errors") Then
                                mailmsg.Priority = Net.Mail.MailPriority.High
                            ElseIf scheduledrow.Item(12).Equals("success") Then
                                mailmsg.Priority = Net.Mail.MailPriority.Normal
                            End If
                            If notifyserver.Item(4).ToString.ToLower.Equals("errors only - with log") Or notifyserver.Item(4).ToString.ToLower.Equals("all - with log") Then
                                ' The same attachment is reused for every message; rewinding its
                                ' stream lets each send read the whole log again.
                                attach.ContentStream.Position = 0
                                mailmsg.Attachments.Add(attach)
                            End If
                            smtpclient.Send(mailmsg)
                        Next
                    Catch ex As Exception
                        ' A failure with one recipient ends the loop, so later recipients get no
                        ' mail.
                        EventLog.WriteEntry(ex.Message)
                    End Try
                End If
            End If
        End If
    End Sub
    Private Function calc_date(ByVal years As Integer, ByVal months As Integer, ByVal days As Integer) As Object 'Returns the date based on the entered number of days, months and years
        Dim currentdate As Date = My.Computer.Clock.LocalTime
        ' x - 2x is -x, so each value is negated. Years 1, months 6, days 0 become -1, -6, 0,
        ' giving a cut-off one year and six months before now. AddMonths clamps to the month's
        ' end, so the 31st minus one month in a 30-day month gives the 30th.
        years = years - (years * 2)
        months = months - (months * 2)
        days = days - (days * 2)
        Dim archivedate As Date = currentdate.AddYears(years)
        archivedate = archivedate.AddMonths(months)
        archivedate = archivedate.AddDays(days)
        Return archivedate
    End Function
    Private Sub validate()  'Prevents program execution if it's not licenced
        Dim compid As Long
        ' Find returns Nothing for a missing setting row; reading from it then throws, and the
        ' tick logs the error.
        Dim dsrow = Me.DataSet1.settings.Rows.Find("lic_compid")
        compid = dsrow!_intvalue
        dsrow = Me.DataSet1.settings.Rows.Find("lic_name")
        Dim regname As String = dsrow!_txtvalue
        dsrow = Me.DataSet1.settings.Rows.Find("lic_date")
        Dim regdate As String = dsrow!_txtvalue
        dsrow = Me.DataSet1.settings.Rows.Find("lic_code")
        Dim regcode As String = dsrow!_txtvalue
        Dim keyvalue2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
        Dim IVValue() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}
        Dim encdev2 As New TripleDES(keyvalue2, IVValue)
        ' Two candidate strings are built from the company id, name and date, the second with
        ' fixed text added before and after. Each is encrypted with the TripleDES helper, cut to
        ' 40 characters and compared with lic_code: a match on the first gives tier 1, on the
        ' second tier 2, and no match gives 0.
        Dim licstring1 As String = compid.ToString & regname.ToString & regdate.ToString
        Dim licstring2 As String = "<license-salt-1>" & compid.ToString & regname.ToString & regdate.ToString & "<license-salt-2>"
        Dim licstring1hash As String = encdev2.Encrypt(licstring1)
        If licstring1hash.ToString.Length > 40 Then
            licstring1hash = licstring1hash.Remove(40, licstring1hash.Length - 40)
        End If
        Dim licstring2hash As String = encdev2.Encrypt(licstring2)
        If licstring2hash.ToString.Length > 40 Then
            licstring2hash = licstring2hash.Remove(40, licstring2hash.Length - 40)
        End If
        If licstring1hash.ToString.Equals(regcode.ToString) Then
            version = 1
            ' Names starting with "trial copy, expires - " carry an expiry date after that prefix.
            ' Once today's UTC date is past it, the tier drops to 0.
            If regname.ToLower.IndexOf("trial copy, expires - ") = 0 Then
                If Date.Compare(My.Computer.Clock.GmtTime.Date, DateTime.Parse(regname.Replace("trial copy, expires - ", ""))) > 0 Then
                    version = 0
                    expiredtrial = True
                End If
            End If
        ElseIf licstring2hash.ToString.Equals(regcode.ToString) Then
            version = 2
            If regname.ToLower.IndexOf("trial copy, expires - ") = 0 Then
                If Date.Compare(My.Computer.Clock.GmtTime.Date, DateTime.Parse(regname.Replace("trial copy, expires - ", ""))) > 0 Then
                    version = 0
                    expiredtrial = True
                End If
            End If
        Else
            version = 0
        End If
        'Check software isnt over jobs limit
        Dim runningjobs As Integer = DataSet1.scheduled_jobs.Rows.Count
        If version = 0 And runningjobs > 2 Then
            If expiredtrial Then
                NewStringError("Trial expired, operating as shareware version - To many jobs scheduled, the shareware version supports a maximum of 2 jobs. Either remove some jobs or upgrade to the Standard or Enterprise version.")
            Else
                NewStringError("To many jobs scheduled, the shareware version supports a maximum of 2 jobs.  Either remove some jobs or upgrade to the Standard or Enterprise version.")
            End If
            Me.Stop()
        ElseIf version = 1 And runningjobs > 5 Then
            NewStringError("To many jobs scheduled, the Standard version supports a maximum of 5 jobs. Either remove some jobs or upgrade to the Enterprise version.")
            Me.Stop()
        ElseIf version = 2 And runningjobs > 60 Then
            NewStringError("To many jobs scheduled, the Enterprise version supports a maximum of 60 jobs. Please contact sales.example for a bespoke version of Archive Manager.")
            Me.Stop()
        End If
    End Sub
    Private Sub start_log() 'Starts the error log
        ' In both branches a new file starts with the opening html tag and a start line. Normal
        ' attributes are set first because a read-only file cannot be deleted.
        If File.Exists(schedulederrorlog) Then
            File.SetAttributes(schedulederrorlog, FileAttributes.Normal)
            File.Delete(schedulederrorlog)
            Dim outfile As New StreamWriter(schedulederrorlog, False)
            outfile.WriteLine("<html><body>")
            outfile.WriteLine("<p><span style=" & Chr(34) & "background-color: #0066FF" & Chr(34) & "><font size=" & Chr(34) & "5" & Chr(34) & " face=" & Chr(34) & "Arial" & Chr(34) & ">The Archive Manager Job Service has started at " & My.Computer.Clock.LocalTime & " </font></span></p>")
            outfile.Close()
        Else
            Dim outfile As New StreamWriter(schedulederrorlog, False)
            outfile.WriteLine("<html><body>")
            outfile.WriteLine("<p><span style=" & Chr(34) & "background-color: #0066FF" & Chr(34) & "><font size=" & Chr(34) & "5" & Chr(34) & " face=" & Chr(34) & "Arial" & Chr(34) & ">The Archive Manager Job Service has started at " & My.Computer.Clock.LocalTime & " </font></span></p>")
            outfile.Close()
        End If
    End Sub
    Private Sub end_log() 'Writes end log
        ' Appends the stop line and closes the body and html tags that start_log opened.
        Dim outfile As New StreamWriter(schedulederrorlog, True)
        outfile.WriteLine("<p><font face=" & Chr(34) & "Arial" & Chr(34) & " color=" & Chr(34) & "#0000FF" & Chr(34) & "> Service stopped at - " & My.Computer.Clock.LocalTime & " </font></p>")
        outfile.WriteLine("</body></html>")
        outfile.Close()
    End Sub
    Private Sub postcomment(ByVal comment As String) 'Post a comment into the log file
        Dim outfile As New StreamWriter(schedulederrorlog, True)
        outfile.WriteLine("<p><font face=" & Chr(34) & "Arial" & Chr(34) & " color=" & Chr(34) & "#0000FF" & Chr(34) & "> " & comment & " </font></p>")
        outfile.Close()
    End Sub
    Private Sub NewError(ByVal ex As Exception) 'Write error to log file
        ' Only the exception message is logged, in red; no stack trace is kept.
        Dim outfile As New StreamWriter(schedulederrorlog, True)
        outfile.WriteLine("<p><font face=" & Chr(34) & "Arial" & Chr(34) & " color=" & Chr(34) & "#FF0000" & Chr(34) & "> " & ex.Message & " </font></p>")
        outfile.Close()
    End Sub
    Private Sub NewStringError(ByVal ex As String)  'Write error to log file
        Dim outfile As New StreamWriter(schedulederrorlog, True)
        outfile.WriteLine("<p><font face=" & Chr(34) & "Arial" & Chr(34) & " color=" & Chr(34) & "#FF0000" & Chr(34) & "> " & ex & " </font></p>")
        outfile.Close()
    End Sub
    ''' <summary>
    ''' "errors" always sends. "success" sends only at level "all - no log" or "all - with log", so
    ''' success with "errors only - with log" returns False. Any other status returns False.
    ''' </summary>
    Private Function do_notify_check_send(ByVal status As String, ByVal notify_level As String) As Object
        Dim sendemail As Boolean = False
        If status.ToString.ToLower.Equals("errors") Then
            sendemail = True
        ElseIf status.ToString.ToLower.Equals("success") Then
            If notify_level.ToString.ToLower.Equals("all - no log") Or notify_level.ToString.ToLower.Equals("all - with log") Then
                sendemail = True
            End If
        End If
        Return sendemail
    End Function
End Class
