''' <summary>
''' Creates a graveyard job: the archive subfolder to clear, where its old files go, the job's
''' name, account, utilization, schedule and age. The job is saved through job_new_graveyard.
''' </summary>
Public Class wizard_new_graveyard_job

    Private Sub wizard_new_graveyard_job_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccountsTableAdapter.Fill(AmdB1DataSet.accounts)
        SettingsTableAdapter.Fill(AmdB1DataSet.settings)

        TabControl1.Region = New Region(New RectangleF(TabControl1.TabPages(0).Left, _
                                                           TabControl1.TabPages(0).Top, _
                                                           TabControl1.TabPages(0).Width, _
                                                           TabControl1.TabPages(0).Height))

        'the subfolders of the archive are what a graveyard job can clear
        Dim archive As String = AmdB1DataSet.settings.Rows.Find("archivelocation").Item("_txtvalue").ToString
        If System.IO.Directory.Exists(archive) Then
            For Each dir As String In My.Computer.FileSystem.GetDirectories(archive)
                If Not My.Computer.FileSystem.GetName(dir).ToLower.Equals("iconfiles") Then
                    lstbx_source.Items.Add(archive & "\" & My.Computer.FileSystem.GetName(dir))
                End If
            Next
        End If

        lstbx_scheduletype.SelectedItem = "Once"
        lstbx_utilization.SelectedItem = "Normal"
        monthly_day.SelectedItem = "Sunday"
        monthly_dayqualifier.SelectedItem = "First"
        Years_updown.Value = 3
    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        FolderBrowserDialog1.Description = "Where would you like the graveyarded files moved to?"
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtbx_destination.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If lstbx_source.SelectedItem Is Nothing Then
            MessageBox.Show("Please choose the archive folder this job will graveyard.")
        ElseIf Not System.IO.Directory.Exists(txtbx_destination.Text) Then
            MessageBox.Show("The graveyard location appears to be invalid.")
        Else
            TabControl1.TabPages(1).Show()
            TabControl1.TabPages(0).Hide()
        End If
    End Sub

    Private Sub btn_back2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back2.Click
        TabControl1.TabPages(0).Show()
        TabControl1.TabPages(1).Hide()
    End Sub

    Private Sub btn_next2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next2.Click
        'the name is the job's key and its log file name
        Dim startstring As String = txtbx_name.Text.Trim
        For Each c As String In New String() {"/", "\", ".", ":", "*", ",", ">", "<", "(", ")"}
            startstring = Replace(startstring, c, "-")
        Next
        startstring = Replace(Replace(startstring, Chr(34), ""), "?", "")

        If startstring.Equals("") Then
            MessageBox.Show("Please enter a name for the job.")
        ElseIf lstbx_username.SelectedValue Is Nothing Then
            MessageBox.Show("Please configure at least one user account first.")
        Else
            Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
            If AmdB1DataSet.scheduled_jobs.Rows.Find(startstring.ToLower) Is Nothing OrElse _
               MessageBox.Show("The job already exists, do you wish to overwrite it?", "Job Already Exists", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                txtbx_name.Text = startstring
                TabControl1.TabPages(2).Show()
                TabControl1.TabPages(1).Hide()
            End If
        End If
    End Sub

    Private Sub lstbx_scheduletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbx_scheduletype.SelectedIndexChanged
        once_date.Enabled = lstbx_scheduletype.SelectedItem = "Once"
        pnl_weekly.Enabled = lstbx_scheduletype.SelectedItem = "Weekly"
        pnl_monthly.Enabled = lstbx_scheduletype.SelectedItem = "Monthly"
    End Sub

    Private Sub btn_back3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back3.Click
        TabControl1.TabPages(1).Show()
        TabControl1.TabPages(2).Hide()
    End Sub

    Private Sub btn_next3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next3.Click
        TabControl1.TabPages(3).Show()
        TabControl1.TabPages(2).Hide()
    End Sub

    Private Sub btn_back4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back4.Click
        TabControl1.TabPages(2).Show()
        TabControl1.TabPages(3).Hide()
    End Sub

    Private Sub btn_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_create.Click
        Dim job As New job_new_graveyard
        job.job_name = txtbx_name.Text
        job.job_source = lstbx_source.SelectedItem.ToString
        job.job_destination = txtbx_destination.Text
        job.job_username = lstbx_username.SelectedValue
        job.job_utilization = lstbx_utilization.SelectedItem
        job.job_scheduletype = lstbx_scheduletype.SelectedItem

        'Once keeps "<date> hh:mm:ss", Weekly and Monthly " hh:mm:ss", as the archive wizard stores them
        Dim time As String = Format(hours.Value, "00") & ":" & Format(minutes.Value, "00") & ":" & Format(seconds.Value, "00")
        If job.job_scheduletype.Equals("Once") Then
            job.job_starttime = once_date.Value.ToShortDateString & " " & time
        Else
            job.job_starttime = " " & time
        End If
        job.job_startdate = ""
        If job.job_scheduletype.Equals("Weekly") Then
            job.job_sunday = chk_sunday.Checked
            job.job_monday = chk_monday.Checked
            job.job_tuesday = chk_tuesday.Checked
            job.job_wednesday = chk_wednesday.Checked
            job.job_thursday = chk_thursday.Checked
            job.job_friday = chk_friday.Checked
            job.job_saturday = chk_saturday.Checked
        ElseIf job.job_scheduletype.Equals("Monthly") Then
            job.job_sunday = monthly_day.SelectedItem.Equals("Sunday")
            job.job_monday = monthly_day.SelectedItem.Equals("Monday")
            job.job_tuesday = monthly_day.SelectedItem.Equals("Tuesday")
            job.job_wednesday = monthly_day.SelectedItem.Equals("Wednesday")
            job.job_thursday = monthly_day.SelectedItem.Equals("Thursday")
            job.job_friday = monthly_day.SelectedItem.Equals("Friday")
            job.job_saturday = monthly_day.SelectedItem.Equals("Saturday")
            job.job_dayqualifier = monthly_dayqualifier.SelectedItem
        End If

        job.job_years = Years_updown.Value
        job.job_months = months_updown.Value
        job.job_days = Days_updown.Value

        Try
            job.savejob()
            MessageBox.Show("Job scheduled sucessfully")
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("The job could not be saved: " & ex.Message)
        End Try
    End Sub
End Class
