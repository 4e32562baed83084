Imports System.IO
''' <summary>
''' Main window. On load it starts the job engine service and sets the licence level in version. A
''' timer then keeps the running-jobs grid (DataGridView1) and the scheduled-jobs grid
''' (DataGridView2) refreshed. Toolbar and menu handlers open the other forms, and the new-job
''' button limits the job count by licence level.
''' </summary>
Public Class main
    ''' <summary>
    ''' Licence level set by lic_check. It is 0 when unregistered or when a trial has expired, 1
    ''' when the stored code matches the unsalted form, and 2 when it matches the salted form. The
    ''' job-count limits read it, and it is passed to form_welcome and form_warn_jobs.
    ''' </summary>
    Public version As Integer = 0
    ''' <summary>
    ''' The key is opened read-only under LocalMachine and is Nothing when absent, which the next
    ''' field checks before reading it.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Install folder used to build the user guide, service log and job error log paths. It falls
    ''' back to the default folder both when the key is missing and when only the value is missing.
    ''' Field initialisers run in declaration order, so regKey is already set here.
    ''' </summary>
    Dim InstLoc As String = If(regKey Is Nothing, "C:\Program Files\Archive Manager", regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager"))
    ''' <summary>
    ''' Guard flag for refresh_grids, set at the start of a refresh and cleared in its Finally
    ''' block, so an exception during a refresh does not leave it set.
    ''' </summary>
    Dim refreshing As Boolean = False
    ''' <summary>
    ''' Set only when a trial licence with a matching code is past its expiry date; it is public so
    ''' other forms can read it.
    ''' </summary>
    Public expiredtrial As Boolean = False


    ''' <summary>
    ''' The service starts first because lic_check fills the settings table from the database that
    ''' the service may still be bringing up. The grid timer starts only after version is known.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'start the job engine service
        Try
            ' The controller wraps the Windows service named AMJobEngine. A missing service or
            ' lack of rights throws into the Catch, which only shows a message, so the form still
            ' loads.
            Dim schedjobServiceController As New System.ServiceProcess.ServiceController("AMJobEngine")
            If schedjobServiceController.Status <> ServiceProcess.ServiceControllerStatus.Running Then
                schedjobServiceController.Start()
            End If

            ' Waits up to 15 seconds whether or not Start was called. A timeout throws and is
            ' reported with the same message as a failed start.
            schedjobServiceController.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running, TimeSpan.FromMilliseconds(15000))
        Catch ex As Exception
            MessageBox.Show("The Archive Manager Job Engine service could not be started.")
        End Try

        lic_check()
        timer_refresh_grids.Enabled = True
        timer_refresh_grids.Start()
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so lic_check has already filled the settings table. If the
    ''' show_welcome row is absent, Find returns Nothing and the next line throws.
    ''' </summary>
    Private Sub main_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim row As System.Data.DataRow
        row = AmdB1DataSet.settings.Rows.Find("show_welcome")

        If row("_boolvalue") = True Then
            form_welcome.version = version
            form_welcome.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reads four licence rows and concatenates company id, name and date. It encrypts that text
    ''' once plain and once wrapped in two fixed strings, trims each ciphertext to 40 characters and
    ''' compares each with the stored code. A plain match gives 1, a salted match 2, and anything
    ''' else 0. A name beginning with the trial prefix also has its expiry date checked.
    ''' </summary>
    Private Sub lic_check()
        Dim compid As Long
        Dim desobj As TripleDES
        Dim row As System.Data.DataRow
        Dim prestring As String
        Dim strString As String
        Dim CryptoText As String
        Dim CryptoText2 As String
        Dim key() As Byte
        Dim iv() As Byte
        Dim licurl As String
        Dim licdate As String
        Dim liccode As String
        'get licence details from settings table
        'retry the fill once in case the service has not finished starting the DB yet
        Try
            SettingsTableAdapter.Fill(AmdB1DataSet.settings)
        Catch ex As Exception
            ' The second Fill is outside any Try, so a second failure propagates out of lic_check
            ' and out of Form1_Load.
            System.Threading.Thread.Sleep(15000)
            SettingsTableAdapter.Fill(AmdB1DataSet.settings)
        End Try

        ' Each lookup uses the settings table's primary key. A missing row gives Nothing and the
        ' indexer then throws, so all four rows must exist. compid comes from _intvalue; the other
        ' three come from _txtvalue.
        row = AmdB1DataSet.settings.Rows.Find("lic_compid")
        compid = row("_intvalue")
        row = AmdB1DataSet.settings.Rows.Find("lic_name")
        licurl = row("_txtvalue")
        row = AmdB1DataSet.settings.Rows.Find("lic_date")
        licdate = row("_txtvalue")
        row = AmdB1DataSet.settings.Rows.Find("lic_code")
        liccode = row("_txtvalue")

        'now check for full version
        key = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
        iv = {1, 2, 3, 4, 5, 6, 7, 8}
        ' The equality tests below rely on Encrypt returning the same text for the same input
        ' under this fixed key and IV.
        desobj = New TripleDES(key, iv)

        ' Unsalted input is the three values joined with no separator. For example, compid 1234,
        ' name "Shop" and date "D" give "1234ShopD".
        prestring = compid.ToString & licurl.ToString & licdate.ToString
        ' The same three values wrapped in two fixed strings; a code matching this form marks
        ' level 2 rather than level 1.
        strString = "SALT_PREFIX" & compid.ToString & licurl.ToString & licdate.ToString & "SALT_SUFFIX"

        CryptoText = desobj.Encrypt(prestring)
        ' Only the first 40 characters are kept. A 60-character ciphertext loses its last 20
        ' through Remove(40, 20), so a stored code must equal that 40-character prefix. Shorter
        ' ciphertext is compared whole.
        If CryptoText.ToString.Length > 40 Then
            CryptoText = CryptoText.Remove(40, CryptoText.Length - 40)
        End If

        CryptoText2 = desobj.Encrypt(strString)
        If CryptoText2.ToString.Length > 40 Then
            CryptoText2 = CryptoText2.Remove(40, CryptoText2.Length - 40)
        End If

        ' The unsalted form is tested first, so a code that matched both forms would give level 1.
        If CryptoText.ToString.Equals(liccode.ToString) Then
            version = 1
            ' IndexOf returning 0 means the lower-cased name starts with the prefix. For example,
            ' "Trial Copy, Expires - X" qualifies.
            If licurl.ToLower.IndexOf("trial copy, expires - ") = 0 Then
                'added trial copy verison
                'check the date first
                If My.Computer.Clock.GmtTime.Date > DateTime.Parse(licurl.Replace("trial copy, expires - ", "")) Then
                    version = 0
                    expiredtrial = True
                    MessageBox.Show("The trial licence entered into this copy of Archive Manager has expired, it will now operate in shareware mode")
                End If
            End If
        ElseIf CryptoText2.ToString.Equals(liccode.ToString) Then
            version = 2
            'added trial copy verison
            'check the date first
            If licurl.ToLower.IndexOf("trial copy, expires - ") = 0 Then
                If My.Computer.Clock.GmtTime.Date > DateTime.Parse(licurl.Replace("trial copy, expires - ", "")) Then
                    version = 0
                    expiredtrial = True
                    MessageBox.Show("The trial licence entered into this copy of Archive Manager has expired, it will now operate in shareware mode")
                End If
            End If
        Else
            ' No match on either form leaves shareware mode.
            version = 0
        End If
    End Sub

    Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        form_accounts_view.Show()
    End Sub

    ''' <summary>
    ''' Reloads both job tables while keeping each grid's selected job. It then sets grid 2's status
    ''' icons and writes a readable schedule into each grid 2 row. The timer calls it, and so does
    ''' job deletion.
    ''' </summary>
    Public Sub refresh_grids()
        ' Polls every 100 ms until refreshing is cleared, so the If below always finds it False.
        While refreshing = True
            System.Threading.Thread.Sleep(100)
        End While

        If refreshing = False Then
            refreshing = True
            Try
                Dim previousjob1 = ""
                Dim previousjob2 = ""

                ' The selection is remembered by job name, because Fill rebuilds the bound rows
                ' and the selection would otherwise be lost.
                If DataGridView1.SelectedRows.Count > 0 Then
                    previousjob1 = DataGridView1.SelectedRows(0).Cells("job_name").Value
                End If
                If DataGridView2.SelectedRows.Count > 0 Then
                    previousjob2 = DataGridView2.SelectedRows(0).Cells("grid2_job_name").Value
                End If


                Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
                Running_jobsTableAdapter.Fill(AmdB1DataSet.running_jobs)

                ' Every row whose job name matches is reselected. Jobs are found by name as the
                ' table key elsewhere, so normally one row matches.
                If previousjob1.Equals("") = False Then
                    For Each row1 As DataGridViewRow In DataGridView1.Rows
                        If row1.Cells("job_name").Value.Equals(previousjob1) = True Then
                            DataGridView1.Rows.Item(DataGridView1.Rows.IndexOf(row1)).Selected = True
                        End If
                    Next
                End If

                ' Icons are set only inside this block, so they update only when grid 2 had a
                ' selected row before the refresh. A last run result other than errors or success
                ' leaves the icon cell unchanged.
                If previousjob2.Equals("") = False Then
                    For Each row2 As DataGridViewRow In DataGridView2.Rows
                        If row2.Cells("grid2_job_name").Value.Equals(previousjob2) = True Then
                            DataGridView2.Rows.Item(DataGridView2.Rows.IndexOf(row2)).Selected = True
                        End If

                        If row2.Cells("grid2_lastrunresult").Value.ToString.ToLower.Equals("errors") Then
                            row2.Cells("grid2_statusicon").Value = My.Resources.Resources.icon_error
                        ElseIf row2.Cells("grid2_lastrunresult").Value.ToString.ToLower.Equals("success") Then
                            row2.Cells("grid2_statusicon").Value = My.Resources.Resources.icon_success
                        End If
                    Next
                End If


                'update the schedule documentation
                Dim scheduledoc As String = ""
                Dim jobdetailrow As System.Data.DataRow
                For Each jobrow As DataGridViewRow In DataGridView2.Rows
                    ' The full scheduled_jobs row is found by the grid's job name. Columns are
                    ' then read partly by position: 14 is the value printed after "Once -" and
                    ' "at", and 16 through 22 are the Sunday-through-Saturday flags in that order.
                    jobdetailrow = AmdB1DataSet.scheduled_jobs.Rows.Find(jobrow.Cells("grid2_job_name").Value)
                    If jobdetailrow("scheduletype").ToString.ToLower.Equals("once") Then
                        ' scheduledoc is reassigned only in the three matched branches. A schedule
                        ' type other than once, weekly or monthly therefore writes the previous
                        ' row's text into this row.
                        scheduledoc = "Once - " & jobdetailrow(14)
                    ElseIf jobdetailrow("scheduletype").ToString.ToLower.Equals("weekly") Then
                        ' Weekly lists every flagged day. For example, column 14 "09:00" with
                        ' Monday and Friday set gives "09:00 every  Monday  Friday ", with doubled
                        ' spaces from the padding.
                        scheduledoc = jobdetailrow(14) & " every "
                        If jobdetailrow(16).Equals(True) Then
                            scheduledoc = scheduledoc & " Sunday "
                        End If
                        If jobdetailrow(17).Equals(True) Then
                            scheduledoc = scheduledoc & " Monday "
                        End If
                        If jobdetailrow(18).Equals(True) Then
                            scheduledoc = scheduledoc & " Tuesday "
                        End If
                        If jobdetailrow(19).Equals(True) Then
                            scheduledoc = scheduledoc & " Wednesday "
                        End If
                        If jobdetailrow(20).Equals(True) Then
                            scheduledoc = scheduledoc & " Thursday "
                        End If
                        If jobdetailrow(21).Equals(True) Then
                            scheduledoc = scheduledoc & " Friday "
                        End If
                        If jobdetailrow(22).Equals(True) Then
                            scheduledoc = scheduledoc & " Saturday "
                        End If
                    ElseIf jobdetailrow("scheduletype").ToString.ToLower.Equals("monthly") Then
                        ' Monthly uses only the first flagged day in Sunday-to-Saturday order,
                        ' after dayqualifier. For example, "first" with Monday set gives "Monthly
                        ' on the first Monday of each month at 09:00".
                        scheduledoc = "Monthly on the " & jobdetailrow("dayqualifier")
                        If jobdetailrow(16).Equals(True) Then
                            scheduledoc = scheduledoc & " Sunday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(17).Equals(True) Then
                            scheduledoc = scheduledoc & " Monday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(18).Equals(True) Then
                            scheduledoc = scheduledoc & " Tuesday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(19).Equals(True) Then
                            scheduledoc = scheduledoc & " Wednesday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(20).Equals(True) Then
                            scheduledoc = scheduledoc & " Thursday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(21).Equals(True) Then
                            scheduledoc = scheduledoc & " Friday of each month at " & jobdetailrow(14)
                        ElseIf jobdetailrow(22).Equals(True) Then
                            scheduledoc = scheduledoc & " Saturday of each month at " & jobdetailrow(14)
                        End If
                    End If

                    jobrow.Cells("grid2_schedule").Value = scheduledoc
                Next

            Finally
                ' Cleared even when a Fill or cell lookup throws, so later ticks and callers are
                ' not blocked forever.
                refreshing = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Every timer tick runs a full refresh of both grids.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_refresh_grids.Tick
        refresh_grids()
    End Sub

    Private Sub AttachToArchiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachToArchiveToolStripMenuItem.Click
        Dim fattacharchive As New form_maint_attacharchive
        fattacharchive.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ' Opens the pricing web page in the default browser through shell execute.
        System.Diagnostics.Process.Start("http://www.vendor.example/archivemanagerprices.html")
    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/support.html")
    End Sub

    Private Sub UserguideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserguideToolStripMenuItem.Click
        ' Opens the guide with whichever program is registered for the file type; a missing file
        ' makes Process.Start throw.
        System.Diagnostics.Process.Start(InstLoc & "\UserGuide.pdf")
    End Sub

    Private Sub JobServiceLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobServiceLogToolStripMenuItem.Click
        ' Existence is checked first, because Process.Start throws on a missing file and this
        ' handler has no Try.
        If My.Computer.FileSystem.FileExists(InstLoc & "\serviceerrorlog.html") Then
            System.Diagnostics.Process.Start(InstLoc & "\serviceerrorlog.html")
        Else
            MessageBox.Show("Cannot find the Scheduled Job Engine service log file")
        End If

    End Sub

    Private Sub NotificationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotificationsToolStripMenuItem.Click
        Dim fnotice As New form_notifications
        fnotice.Show()
    End Sub

    Private Sub LocalSystemInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalSystemInfoToolStripMenuItem.Click
        Dim flocalinfo As New form_info_local
        flocalinfo.Show()
    End Sub

    Private Sub RemoteSystemPerformanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteSystemPerformanceToolStripMenuItem.Click
        Dim fperfmon As New form_perf_mon
        fperfmon.Show()
    End Sub

    Private Sub ExclusionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExclusionsToolStripMenuItem.Click
        Dim fexcl As New form_exclusions
        fexcl.Show()
    End Sub

    Private Sub FileTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypesToolStripMenuItem.Click
        Dim fexcl As New form_filetypes
        fexcl.Show()
    End Sub

    Private Sub main_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        ' Fades the window to 30% opacity while it does not have focus; GotFocus restores full
        ' opacity.
        Me.Opacity = 0.3
    End Sub

    Private Sub main_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        Me.Opacity = 1.0
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fjobedit As New form_edit_scheduled
        fjobedit.Show()
    End Sub


    Private Sub btn_register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_register.Click
        Dim fwiz_reg As New wizard_registration
        ' The wizard receives this form as openedby, so it can refer back to this window.
        fwiz_reg.openedby = Me
        fwiz_reg.Show()
    End Sub

    Private Sub btn_viewlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If DataGridView2.SelectedRows.Count > 0 Then
            If Not DataGridView2.SelectedRows.Item(0) Is Nothing Then
                Try
                    System.Diagnostics.Process.Start(My.Computer.FileSystem.CurrentDirectory & "\Scheduled\Errorlogs\" & DataGridView2.SelectedRows.Item(0).Cells(1).Value & ".html")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the running-job editor for the selected row of grid 1, passing the job name and this
    ''' form as openedby; the toolbar button at ToolStripButton5 does the same.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        If DataGridView1.SelectedRows.Count > 0 Then
            If Not DataGridView1.SelectedRows(0).Cells("job_name").Value.ToString() Is Nothing Then
                Dim feditrunjob2 As New form_edit_running
                feditrunjob2.jobname = DataGridView1.SelectedRows(0).Cells("job_name").Value.ToString()
                feditrunjob2.openedby = Me
                feditrunjob2.Show()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Checks run in order, and each runs only if the previous one passed, so at most one message
    ''' appears. An archive location must be set, at least one account must exist, and the job count
    ''' must be below the licence limit: 2, 5 or 60 for version 0, 1 or 2. Only then does
    ''' form_warn_jobs open.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        'check for registration etc.
        Dim ok As Boolean = True
        Dim row As System.Data.DataRow

        ' Refills settings so that an archive attached since load is seen here.
        SettingsTableAdapter.Fill(AmdB1DataSet.settings)
        row = AmdB1DataSet.settings.Rows.Find("archivelocation")
        If row("_txtvalue").ToString.ToLower.Equals("not set") = True Then
            ok = False
            MessageBox.Show("Please attach Archive Manger to your archive share first")
        End If

        If ok = True Then
            AccountsTableAdapter.Fill(AmdB1DataSet.accounts)
            If AmdB1DataSet.accounts.Rows.Count = 0 Then
                ok = False
                MessageBox.Show("Please configure at least one user account first.")
            End If
        End If

        If ok = True Then
            Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
            Dim nojobs As Integer = AmdB1DataSet.scheduled_jobs.Rows.Count
            ' The test is >= because the new job adds one. For example, version 0 with 2 jobs is
            ' refused because a third job would exceed the cap, while version 1 with 4 jobs may
            ' add a fifth.
            If version = 0 And nojobs >= 2 Then
                ok = False
                MessageBox.Show("The un-registered version of Archive Manager supports a maximum of 2 scheduled jobs.")
            End If
            If version = 1 And nojobs >= 5 Then
                ok = False
                MessageBox.Show("The standard version of Archive Manager supports a maximum of 5 scheduled jobs.")
            End If
            If version = 2 And nojobs >= 60 Then
                ok = False
                MessageBox.Show("The Enterprise version of Archive Manager supports a maximum of 60 scheduled jobs.")
            End If
        End If

        If ok = True Then
            Dim f As New form_warn_jobs
            f.version = version
            f.Show()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected scheduled job only if it is not in running_jobs and the user confirms.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If DataGridView2.SelectedRows.Count > 0 Then
            Dim jobname As String = DataGridView2.SelectedRows(0).Cells("grid2_job_name").Value.ToString()
            ' Re-checks the job in the loaded table, since the grid row may be from before the
            ' last refresh.
            If Not AmdB1DataSet.scheduled_jobs.Rows.Find(jobname) Is Nothing Then
                If AmdB1DataSet.running_jobs.Rows.Find(jobname) Is Nothing Then
                    Dim row As System.Data.DataRow
                    Dim result As Integer
                    result = MessageBox.Show("Delete the selected job?", "Confirm Job Deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = DialogResult.Yes Then
                        If Not (AmdB1DataSet.scheduled_jobs.Rows.Find(jobname) Is Nothing) Then
                            row = AmdB1DataSet.scheduled_jobs.Rows.Find(jobname)
                            ' Delete marks the row and Update sends the delete to the database.
                            ' refresh_grids then refills the tables before AcceptChanges commits
                            ' the local state.
                            row.Delete()
                            row.EndEdit()
                            Scheduled_jobsTableAdapter.Update(AmdB1DataSet.scheduled_jobs)
                            refresh_grids()
                            AmdB1DataSet.scheduled_jobs.AcceptChanges()
                            MessageBox.Show("Scheduled job deleted")
                        End If
                    End If
                Else
                    MessageBox.Show("The job is currently running, please wait untill it has completed.")
                End If
            End If
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If DataGridView2.SelectedRows.Count > 0 Then
            If Not DataGridView2.SelectedRows.Item(0) Is Nothing Then
                Dim feditsched As New form_edit_scheduled
                ' Opens the scheduled-job editor for the selected grid 2 job by name;
                ' double-clicking grid 2 does the same.
                feditsched.jobname = DataGridView2.SelectedRows.Item(0).Cells("grid2_job_name").Value.ToString()
                feditsched.Show()
            End If
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If DataGridView2.SelectedRows.Count > 0 Then
            If Not DataGridView2.SelectedRows.Item(0) Is Nothing Then
                Try
                    ' The error log is named after the job, with an html extension, in
                    ' Scheduled\Errorlogs under the install folder. A missing file throws, and its
                    ' message is shown.
                    System.Diagnostics.Process.Start(InstLoc & "\Scheduled\Errorlogs\" & DataGridView2.SelectedRows.Item(0).Cells("grid2_job_name").Value & ".html")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
        End If
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            If Not DataGridView1.SelectedRows(0).Cells("job_name").Value.ToString() Is Nothing Then
                Dim feditrunjob2 As New form_edit_running
                feditrunjob2.jobname = DataGridView1.SelectedRows(0).Cells("job_name").Value.ToString()
                feditrunjob2.openedby = Me
                feditrunjob2.Show()
            End If

        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            ' Passes the selected running job's name to the stop form, which carries out the stop.
            Dim jobname = DataGridView1.SelectedRows(0).Cells("job_name").Value.ToString()
            If Not jobname Is Nothing Then
                Dim fstop As New form_stop_running_job()
                fstop.jobname = jobname
                fstop.Show()
            End If
        End If
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lic_check()
    End Sub

    Private Sub DataGridView2_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick
        If DataGridView2.SelectedRows.Count > 0 Then
            If Not DataGridView2.SelectedRows(0) Is Nothing Then
                Dim feditsched As New form_edit_scheduled
                feditsched.jobname = DataGridView2.SelectedRows.Item(0).Cells("grid2_job_name").Value.ToString()
                feditsched.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills settings to read the current archive location, then hands it and the install folder
    ''' to the return-files form.
    ''' </summary>
    Private Sub ReturnFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnFilesToolStripMenuItem.Click
        SettingsTableAdapter.Fill(AmdB1DataSet.settings)
        Dim currentarchive As String
        Dim currloc As System.Data.DataRow = AmdB1DataSet.settings.Rows.Find("archivelocation")
        currentarchive = currloc("_txtvalue").ToString()


        Dim freturnfiles As New form_delete_archive_subfolder
        freturnfiles.current_archive = currentarchive
        freturnfiles.instloc = InstLoc

        freturnfiles.Show()

    End Sub

    Private Sub MaintenanceJobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintenanceJobToolStripMenuItem.Click
        ' Opens a new maintenance form instance on each click.
        Dim fmaint As New form_maintenance
        fmaint.Show()
    End Sub
End Class
