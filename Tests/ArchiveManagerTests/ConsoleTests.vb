Imports System.IO

'The console's jobs (JOBS.md 2-17) through its own forms, with the stand-in holding AMDB1 (see README).
'The archive share \\<this computer>\am is the folder /<this computer>/am (MONO_IOMAP=all).
<TestFixture(), Apartment(Threading.ApartmentState.STA)>
Public Class ConsoleTests
    Shared ReadOnly Unc As String = "\\" & Environment.MachineName & "\am"
    Shared ReadOnly Share As String = "/" & Environment.MachineName & "/am"
    Shared ReadOnly Crypt As New TripleDES({1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}, {1, 2, 3, 4, 5, 6, 7, 8})

    Dim settings, server As DataTable

    <OneTimeSetUp()>
    Public Sub Prepare()
        settings = Query("SELECT * FROM settings")
        server = Query("SELECT * FROM notify_servers")
        For Each folder As String In {"a", "src", "excl", "excl2", "grave"}
            Directory.CreateDirectory(Share & "/" & folder)
        Next
        Exec("UPDATE settings SET _txtvalue = @p0 WHERE _setting = 'archivelocation'", Unc & "\a")
        Exec("UPDATE settings SET _boolvalue = 0 WHERE _setting = 'show_welcome'")
        Exec("DELETE FROM accounts")
        Exec("INSERT INTO accounts (saved_username, saved_password) VALUES ('svc', @p0)", Crypt.Encrypt("pw"))
    End Sub

    'Leaves the database as the other parts' tests find it.
    <OneTimeTearDown()>
    Public Sub Restore()
        For Each r As DataRow In settings.Rows
            Exec("UPDATE settings SET _txtvalue = @p0, _intvalue = @p1, _boolvalue = @p2 WHERE _setting = @p3", r("_txtvalue"), r("_intvalue"), r("_boolvalue"), r("_setting"))
        Next
        For Each r As DataRow In server.Rows
            Exec("UPDATE notify_servers SET notify_servername = @p0, notify_level = @p1, notify_authentication = @p2, notify_text2 = @p3 WHERE notify_id = @p4", r("notify_servername"), r("notify_level"), r("notify_authentication"), r("notify_text2"), r("notify_id"))
        Next
        For Each table As String In {"accounts", "scheduled_jobs", "running_jobs", "exclusions", "notify_users"}
            Exec("DELETE FROM " & table)
        Next
    End Sub

    <SetUp()>
    Public Sub Clean()
        Exec("DELETE FROM scheduled_jobs")
        Exec("DELETE FROM running_jobs")
        Watch()
    End Sub

    <TearDown()>
    Public Sub CloseForms()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        WaitFor(Function() Application.OpenForms.Count = 0, 3000)
    End Sub

    Private Sub SaveJob(ByVal name As String, ByVal type As String, ByVal time As String)
        Dim job As New job_new_archive
        job.job_name = name
        job.job_source = Unc & "\src"
        job.job_username = "svc"
        job.job_scheduletype = type
        job.job_starttime = time
        job.job_monday = True
        job.job_dayqualifier = "Last"
        job.savejob()
    End Sub

    Private Function Schedules(ByVal m As main) As Dictionary(Of String, String)
        m.refresh_grids()
        Return CType(Ctl(m, "DataGridView2"), DataGridView).Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells("grid2_job_name").Value), Function(r) CStr(r.Cells("grid2_schedule").Value))
    End Function

    <Test()>
    Public Sub Job02_StartRunsUnregisteredAndShowsEachJobsSchedule()
        SaveJob("Weekly", "Weekly", " 07:05:00")
        SaveJob("Monthly", "Monthly", " 21:00:00")
        SaveJob("Once", "Once", "12/24/2030 09:00:00")
        Dim m As New main
        m.Show()
        Assert.That(WaitFor(Function() Messages.Contains("The Archive Manager Job Engine service could not be started.")))
        Assert.AreEqual(0, m.version)
        Dim text As Dictionary(Of String, String) = Schedules(m)
        Assert.AreEqual(" 07:05:00 every  Monday ", text("weekly"))
        Assert.AreEqual("Monthly on the Last Monday of each month at  21:00:00", text("monthly"))
        Assert.AreEqual("Once - 12/24/2030 09:00:00", text("once"))
    End Sub

    <Test()>
    Public Sub Job03_WelcomeShowsOnStartUntilHidden()
        Exec("UPDATE settings SET _boolvalue = 1 WHERE _setting = 'show_welcome'")
        Dim m As New main
        m.Show()
        Assert.That(WaitFor(Function() Application.OpenForms.OfType(Of form_welcome).Any))
        Dim w As form_welcome = Opened(Of form_welcome)()
        CType(Ctl(w, "CheckBox1"), CheckBox).Checked = True
        Press(w, "Button3")
        Assert.AreEqual(False, Setting("show_welcome")("_boolvalue"))
        m.Close()
        Dim m2 As New main
        m2.Show()
        WaitFor(Function() False, 1500)
        Assert.IsFalse(Application.OpenForms.OfType(Of form_welcome).Any)
    End Sub

    <Test()>
    Public Sub Job04_AccountsAddResetAndDelete()
        Dim v As New form_accounts_view
        v.Show()
        Press(v, "btn_add")
        Dim a As form_accounts_add = Opened(Of form_accounts_add)()
        Ctl(a, "txtbx_username").Text = "alice"
        Ctl(a, "txtbx_password1").Text = "secret"
        Ctl(a, "txtbx_password2").Text = "secret"
        Press(a, "Button1")
        Assert.AreEqual("secret", Crypt.Decrypt(Query("SELECT saved_password FROM accounts WHERE saved_username = 'alice'").Rows(0)(0)))

        Pick(Ctl(v, "ListBox1"), "alice")
        Press(v, "btn_edit")
        Dim ed As form_accounts_edit = Opened(Of form_accounts_edit)()
        Ctl(ed, "txtbx_password1").Text = "changed"
        Ctl(ed, "txtbx_password2").Text = "changed"
        Press(ed, "btn_save")
        Assert.AreEqual("changed", Crypt.Decrypt(Query("SELECT saved_password FROM accounts WHERE saved_username = 'alice'").Rows(0)(0)))
        'Saved again without retyping it, the password stays.
        Pick(Ctl(v, "ListBox1"), "alice")
        Press(v, "btn_edit")
        Press(Opened(Of form_accounts_edit)(), "btn_save")
        Assert.AreEqual("changed", Crypt.Decrypt(Query("SELECT saved_password FROM accounts WHERE saved_username = 'alice'").Rows(0)(0)))

        Pick(Ctl(v, "ListBox1"), "alice")
        Press(v, "btn_delete")
        Assert.AreEqual(0, Query("SELECT * FROM accounts WHERE saved_username = 'alice'").Rows.Count)
        Assert.AreEqual({"Account added", "Password reset", "The passwords are invalid or do not match, please check and try again.", "Are you sure you wish to delete the selected account?"}, Messages)
    End Sub

    <Test()>
    Public Sub AccountsRefuseMismatchedPasswordsDuplicatesAndDeletingOneInUse()
        Dim v As New form_accounts_view
        v.Show()
        Press(v, "btn_add")
        Dim a As form_accounts_add = Opened(Of form_accounts_add)()
        Ctl(a, "txtbx_username").Text = "bob"
        Ctl(a, "txtbx_password1").Text = "one"
        Ctl(a, "txtbx_password2").Text = "two"
        Press(a, "Button1")
        Ctl(a, "txtbx_username").Text = "svc"
        Ctl(a, "txtbx_password2").Text = "one"
        Press(a, "Button1")
        SaveJob("Uses svc", "Weekly", " 07:05:00")
        Pick(Ctl(v, "ListBox1"), "svc")
        Press(v, "btn_delete")
        Assert.AreEqual({"Username/Password incorrectly entered, please check and try again", "The account already exists", "Are you sure you wish to delete the selected account?", "You cannot delete the account, it is in use by one or more scheduled/running jobs and/or the maintenance job."}, Messages)
        Assert.AreEqual(1, Query("SELECT * FROM accounts").Rows.Count)
    End Sub

    <Test()>
    Public Sub Job05_AttachArchiveSavesAReachableLocationAndRefusesAnUnreachableOne()
        Dim f As New form_maint_attacharchive
        f.Show()
        Ctl(f, "txtbx_path").Text = Unc & "\missing"
        Press(f, "btn_save")
        Ctl(f, "txtbx_path").Text = Unc & "\src"
        Press(f, "btn_save")
        Assert.AreEqual(Unc & "\src", Setting("archivelocation")("_txtvalue"))
        Exec("UPDATE settings SET _txtvalue = @p0 WHERE _setting = 'archivelocation'", Unc & "\a")
        Assert.AreEqual({"Error connecting to archive, please verify it is online and that you have full control permissions over the chosen location", "Archive attached succesfully"}, Messages.Skip(1))
    End Sub

    <Test()>
    Public Sub Job06_ExclusionsAddRefuseAndRemove()
        Exec("DELETE FROM exclusions")
        Dim f As New form_exclusions
        f.Show()
        Press(f, "btn_add")
        Dim a As form_exclusions_add = Opened(Of form_exclusions_add)()
        Ctl(a, "txtbx_path").Text = ""
        Press(a, "btn_save")
        Ctl(a, "txtbx_path").Text = Unc & "\excl"
        Press(a, "btn_save")
        Press(a, "btn_save")
        Assert.AreEqual((Unc & "\excl").ToLower, Query("SELECT _path FROM exclusions").Rows(0)(0))

        CType(Ctl(f, "ExclusionsDataGridView"), DataGridView).Rows(0).Selected = True
        Press(f, "Button2")
        Assert.AreEqual(0, Query("SELECT * FROM exclusions").Rows.Count)

        'A folder whose name begins another's neither covers it nor is covered by it.
        Ctl(a, "txtbx_path").Text = Unc & "\excl2"
        Press(a, "btn_save")
        Ctl(a, "txtbx_path").Text = Unc & "\excl"
        Press(a, "btn_save")
        Assert.AreEqual(2, Query("SELECT * FROM exclusions").Rows.Count)
        Assert.AreEqual({"The location appears to be invalid", "Exclusion added", "The exclusion already exists, or the location is excluded by a higher level exclusion", "Are you sure you want to remove the selected exclusion?", "Exclusion removed", "Exclusion added", "Exclusion added"}, Messages)
    End Sub

    <Test()>
    Public Sub Job07_FileTypesAddIncludeExcludeAndDelete()
        Exec("DELETE FROM extensions WHERE _extension = '.tst'")
        Dim f As New form_filetypes
        f.Show()
        Press(f, "btn_add")
        Dim a As form_filetypes_add = Opened(Of form_filetypes_add)()
        Ctl(a, "txtbx_extension").Text = ""
        Press(a, "btn_save")
        Ctl(a, "txtbx_extension").Text = ".TST"
        CType(Ctl(a, "CheckBox1"), CheckBox).Checked = True
        Press(a, "btn_save")
        Assert.AreEqual(True, Query("SELECT _include FROM extensions WHERE _extension = '.tst'").Rows(0)(0))

        Dim list As CheckedListBox = Ctl(f, "LstBx_ext")
        list.SetItemChecked(list.Items.IndexOf(".tst"), False)
        Press(f, "btn_save")
        Assert.AreEqual(False, Query("SELECT _include FROM extensions WHERE _extension = '.tst'").Rows(0)(0))

        Press(f, "btn_delete")
        Dim d As form_filetypes_delete = Opened(Of form_filetypes_delete)()
        Pick(Ctl(d, "ListBox1"), ".tst")
        Press(d, "btn_delete")
        Assert.AreEqual(0, Query("SELECT * FROM extensions WHERE _extension = '.tst'").Rows.Count)
        Assert.AreEqual("Please check the extension entered and try again. You should only enter one at a time and include the ""."" at the start", Messages(0))
        Assert.AreEqual({"File extension added", "Changes saved", "Are you sure you want to remove the selected item?", "File type removed"}, Messages.Skip(1))
    End Sub

    <Test()>
    Public Sub Job08_NotificationServerSettingsAndUsers()
        Exec("DELETE FROM notify_users")
        Dim f As New form_notifications
        f.Show()
        Ctl(f, "txtbx_notifyserver").Text = "mail.example.com"
        Ctl(f, "txtbx_notifysendas").Text = "am@example.com"
        CType(Ctl(f, "lstbx_notifylevel"), ListBox).SelectedItem = "All - with log"
        Press(f, "Button13")
        Dim server As DataRow = Query("SELECT * FROM notify_servers").Rows(0)
        Assert.AreEqual({"mail.example.com", "am@example.com", "All - with log"}, {server("notify_servername"), server("notify_text2"), server("notify_level")})
        Exec("UPDATE notify_servers SET notify_servername = 'not set'")

        Press(f, "Button11")
        Dim a As form_notifications_add_user = Opened(Of form_notifications_add_user)()
        Ctl(a, "txtbx_address").Text = "Ops@Example.com"
        Press(a, "btn_save")
        Press(a, "btn_save")
        Assert.AreEqual("ops@example.com", Query("SELECT notify_address FROM notify_users").Rows(0)(0))
        Pick(Ctl(f, "lstbx_notifyusers"), "ops@example.com")
        Press(f, "Button12")
        Assert.AreEqual(0, Query("SELECT * FROM notify_users").Rows.Count)
        Assert.AreEqual({"settings updated", "Address Added", "The address already exists", "Address deleted"}, Messages)
    End Sub

    <Test()>
    Public Sub Job09_MaintenanceSettingsSavedAndReadBack()
        Dim f As New form_maintenance
        f.Show()
        CType(Ctl(f, "chk_enabled"), CheckBox).Checked = True
        CType(Ctl(f, "TrackBar1"), TrackBar).Value = 300
        CType(Ctl(f, "chkbx_deletesync"), CheckBox).Checked = True
        Pick(Ctl(f, "lstbx_username"), "svc")
        Press(f, "btn_save")
        Assert.AreEqual("svc", Setting("maint_user")("_txtvalue"))
        Dim g As New form_maintenance
        g.Show()
        Assert.AreEqual({True, True}, {CType(Ctl(g, "chk_enabled"), CheckBox).Checked, CType(Ctl(g, "chkbx_deletesync"), CheckBox).Checked})
        Assert.AreEqual(300, CType(Ctl(g, "TrackBar1"), TrackBar).Value)
        Assert.AreEqual({"Settings Saved"}, Messages)
    End Sub

    <Test()>
    Public Sub Job10_NewArchiveJobThroughWarningChoiceAndWizard()
        Dim m As New main
        m.Show()
        Press(m, "ToolStripButton1")
        Press(Opened(Of form_warn_jobs)(), "btn_continue")
        Press(Opened(Of newjob_start)(), "Button1")
        Dim z As wizard_new_archive_job = Opened(Of wizard_new_archive_job)()
        CType(Ctl(z, "FolderBrowserDialog1"), FolderBrowserDialog).SelectedPath = Unc & "\src"
        Press(z, "btn_browse")
        Ctl(z, "txtbx_name").Text = "Docs (old)"
        Press(z, "btn_next2")
        Pick(Ctl(z, "lstbx_username"), "svc")
        Press(z, "btn_create")
        Dim job As DataRow = Query("SELECT * FROM scheduled_jobs").Rows(0)
        Assert.AreEqual({"Docs -old-", (Unc & "\src").ToLower, Unc & "\a\" & Environment.MachineName.ToLower & "-am-src", "svc", "Archive"}, {job("job_name"), job("job_source"), job("job_destination"), job("job_username"), job("text2")})
        StringAssert.StartsWith("Once - ", Schedules(m)("Docs -old-"))
        Assert.AreEqual("Job scheduled sucessfully", Messages.Last)
    End Sub

    <Test()>
    Public Sub Job10_NewGraveyardJobThroughChoiceAndWizard()
        Directory.CreateDirectory(Share & "/a/old")
        Dim s As New newjob_start
        s.Show()
        CType(Ctl(s, "rbtn_graveyard"), RadioButton).Checked = True
        Press(s, "Button1")
        Dim g As wizard_new_graveyard_job = Opened(Of wizard_new_graveyard_job)()
        CType(Ctl(g, "lstbx_source"), ListBox).SelectedItem = Unc & "\a\old"
        Ctl(g, "txtbx_destination").Text = Share & "/grave"
        Press(g, "btn_next")
        Ctl(g, "txtbx_name").Text = "Clear Old"
        Pick(Ctl(g, "lstbx_username"), "svc")
        Press(g, "btn_next2")
        CType(Ctl(g, "lstbx_scheduletype"), ListBox).SelectedItem = "Weekly"
        CType(Ctl(g, "chk_friday"), CheckBox).Checked = True
        CType(Ctl(g, "hours"), NumericUpDown).Value = 6
        CType(Ctl(g, "Years_updown"), NumericUpDown).Value = 7
        Press(g, "btn_create")
        Dim job As DataRow = Query("SELECT * FROM scheduled_jobs").Rows(0)
        Assert.AreEqual({"clear old", Unc & "\a\old", Share & "/grave", "graveyard", " 06:00:00", True, False, 7}, {job("job_name"), job("job_source"), job("job_destination"), job("text2"), job("job_starttime"), job("job_friday"), job("job_monday"), job("job_years")})
        Assert.AreEqual({"Job scheduled sucessfully"}, Messages)
    End Sub

    <Test()>
    Public Sub NewJobRefusedPastTheUnregisteredLimitOrWithoutAnArchive()
        SaveJob("One", "Weekly", " 07:05:00")
        SaveJob("Two", "Weekly", " 07:05:00")
        Dim m As New main
        m.Show()
        Press(m, "ToolStripButton1")
        Exec("UPDATE settings SET _txtvalue = 'not set' WHERE _setting = 'archivelocation'")
        Press(m, "ToolStripButton1")
        Exec("UPDATE settings SET _txtvalue = @p0 WHERE _setting = 'archivelocation'", Unc & "\a")
        Assert.AreEqual({"The un-registered version of Archive Manager supports a maximum of 2 scheduled jobs.", "Please attach Archive Manger to your archive share first"}, Messages.Skip(1))
        Assert.IsFalse(Application.OpenForms.OfType(Of form_warn_jobs).Any)
    End Sub

    <Test()>
    Public Sub Job11_EditAndDeleteAScheduledJob()
        SaveJob("Edit Me", "Weekly", " 07:05:00")
        Dim f As New form_edit_scheduled
        f.jobname = "edit me"
        f.Show()
        CType(Ctl(f, "Years_updown"), NumericUpDown).Value = 5
        CType(Ctl(f, "lstbx_utilization"), ListBox).SelectedItem = "Low"
        Press(f, "btn_save")
        Dim job As DataRow = Query("SELECT * FROM scheduled_jobs").Rows(0)
        Assert.AreEqual({5, "Low", " 07:05:00"}, {job("job_years"), job("job_utilization"), job("job_starttime")})

        Dim m As New main
        m.Show()
        m.refresh_grids()
        CType(Ctl(m, "DataGridView2"), DataGridView).Rows(0).Selected = True
        Press(m, "ToolStripButton2")
        Assert.AreEqual(0, Query("SELECT * FROM scheduled_jobs").Rows.Count)
        Assert.AreEqual({"Job edited sucessfully", "The Archive Manager Job Engine service could not be started.", "Delete the selected job?", "Scheduled job deleted"}, Messages)
    End Sub

    <Test()>
    Public Sub Job12_EditAndStopARunningJob()
        Exec("INSERT INTO running_jobs (job_name, job_source, text2, files_processed, files_checked, Utilization, program_avoid, delete_empty, delete_temp, create_shortcuts, move_files, use_modified, run, running, job_username) VALUES ('runner', @p0, 'Archive', 1, 2, 'Normal', 1, 0, 1, 1, 1, 1, 1, 1, 'svc')", Unc & "\src")
        'The archive engine the job service runs under that name, which takes the row at each tick.
        Dim service As New JobService.JobScheduleEngine
        Dim job As New JobService.scheduled_engine_archive With {.jobname = "runner", .chk_move = True}
        service.running_jobs.Add(job)
        Dim tick = Sub() GetType(JobService.JobScheduleEngine).GetMethod("update_progress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(service, Nothing)
        Dim f As New form_edit_running
        f.jobname = "runner"
        f.Show()
        CType(Ctl(f, "lstbx_utilization"), ListBox).SelectedItem = "Trickle"
        CType(Ctl(f, "chkbx_move"), CheckBox).Checked = False
        Press(f, "btn_apply")
        tick()
        Assert.AreEqual({3500, False, True}, {job.wait, job.chk_move, job.chk_shortcuts})
        For i As Integer = 1 To 2
            Dim s As New form_stop_running_job
            s.jobname = "runner"
            s.Show()
            Press(s, "btn_stop")
        Next
        tick()
        Dim row As DataRow = Query("SELECT * FROM running_jobs").Rows(0)
        Assert.AreEqual({"Trickle", False, False, False}, {row("Utilization"), row("move_files"), row("run"), job.run})
        Assert.AreEqual({"Job updated", "The job has been marked for cancelation", "The job is already stopping"}, Messages)
    End Sub

    <Test()>
    Public Sub Job13_LogsAndUserGuideGoToTheOpener()
        File.Delete(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager").GetValue("InstLoc") & "/serviceerrorlog.html")
        Dim m As New main
        m.Show()
        Press(m, "JobServiceLogToolStripMenuItem")
        SaveJob("Logged", "Weekly", " 07:05:00")
        m.refresh_grids()
        CType(Ctl(m, "DataGridView2"), DataGridView).Rows(0).Selected = True
        Press(m, "ToolStripButton4")
        Assert.AreEqual("Cannot find the Scheduled Job Engine service log file", Messages(1))
        Assert.AreEqual(3, Messages.Count)
        Assert.That(Sub() Press(m, "UserguideToolStripMenuItem"), Throws.InnerException.TypeOf(Of ComponentModel.Win32Exception))
    End Sub

    <Test()>
    Public Sub Job14_ReturnFilesPutsEachFileBackAndRemovesTheFolder()
        Dim origin As String = Share & "/src/report.doc"
        Directory.CreateDirectory(Share & "/a/ret/sub")
        File.WriteAllText(Share & "/a/ret/sub/report.doc", "data")
        File.WriteAllText(Share & "/a/ret/sub/report.doc.bat", "REM " & Unc & "\src\report.doc" & vbCrLf & "REM x" & vbCrLf)
        File.WriteAllText(origin & ".lnk", "shortcut")
        Dim f As New form_delete_archive_subfolder
        f.current_archive = Unc & "\a"
        f.Show()
        Dim list As ListBox = Ctl(f, "lstbx_archives")
        list.SelectedItem = list.Items.Cast(Of String).Single(Function(x) x.EndsWith("ret"))
        Press(f, "btn_delete")
        Assert.That(WaitFor(Function() Not f.delete_engine.running))
        Assert.AreEqual("data", File.ReadAllText(origin))
        Assert.IsFalse(File.Exists(origin & ".lnk"))
        Assert.IsFalse(Directory.Exists(Share & "/a/ret"))
        Assert.AreEqual("Complete", f.delete_engine.status)
        File.Delete(origin)
    End Sub

    <Test()>
    Public Sub Job14_DeleteRemovesTheFilesAndTheirShortcutsAfterAWarning()
        Directory.CreateDirectory(Share & "/a/gone")
        File.WriteAllText(Share & "/a/gone/report.doc", "data")
        File.WriteAllText(Share & "/a/gone/report.doc.bat", "REM " & Unc & "\src\gone.doc" & vbCrLf & "REM x" & vbCrLf)
        File.WriteAllText(Share & "/src/gone.doc.lnk", "shortcut")
        Dim f As New form_delete_archive_subfolder
        f.current_archive = Unc & "\a"
        f.Show()
        CType(Ctl(f, "chk_return"), CheckBox).Checked = False
        Dim list As ListBox = Ctl(f, "lstbx_archives")
        list.SelectedItem = list.Items.Cast(Of String).Single(Function(x) x.EndsWith("gone"))
        Press(f, "btn_delete")
        Assert.That(WaitFor(Function() Not f.delete_engine.running))
        Assert.IsFalse(Directory.Exists(Share & "/a/gone") Or File.Exists(Share & "/src/gone.doc.lnk"))
        StringAssert.StartsWith("You have chosen to delete an archive subfolder", Messages.Single)
    End Sub

    <Test()>
    Public Sub Job15_LocalInfoFillsTheBarsAndAnUnknownServerGivesItsMessage()
        Dim l As New form_info_local
        l.Show()
        Assert.That(WaitFor(Function() CType(Ctl(l, "bar_cpu_util"), ProgressBar).BackColor <> Drawing.Color.White, 5000))
        l.Close()
        Dim p As New form_perf_mon
        p.Show()
        Ctl(p, "txt_box_servername").Text = "no-such-server"
        Press(p, "btn_start")
        Assert.That(WaitFor(Function() Messages.Any))
        StringAssert.StartsWith("CONNECTION PROBLEMS ENCOUNTERED", Messages.First)
        Assert.That(WaitFor(Function() CType(Ctl(p, "btn_start"), Button).Enabled, 5000))
    End Sub

    <Test()>
    Public Sub Job16_RegistrationShowsTheComputerIdAndRefusesAWrongCode()
        Dim r As New wizard_registration
        r.Show()
        Assert.That(Integer.TryParse(Ctl(r, "txtbx_compid").Text, 0))
        Press(r, "btn_next")
        Ctl(r, "txtbx_name").Text = "Example Ltd"
        Ctl(r, "txtbx_date").Text = "01/01/2030"
        Ctl(r, "txtbx_code").Text = "WRONG"
        Press(r, "btn_next")
        Assert.AreEqual({"All of the fields must be completed", "Unable to validate licence details, please check and try again"}, Messages)
        Assert.AreEqual("", Setting("lic_code")("_txtvalue"))
    End Sub

    <Test()>
    Public Sub Job17_HelpLinksGoToTheOpener()
        Dim m As New main
        m.Show()
        Assert.That(Sub() Press(m, "RegisterToolStripMenuItem"), Throws.InnerException.TypeOf(Of ComponentModel.Win32Exception))
        Assert.That(Sub() Press(m, "OnlineSupportToolStripMenuItem"), Throws.InnerException.TypeOf(Of ComponentModel.Win32Exception))
    End Sub
End Class
