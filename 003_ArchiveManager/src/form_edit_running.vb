''' <summary>
''' Shows one running job, named by jobname, which must be set before the form loads, and lets the
''' user change its options while it runs. On load it refills the running_jobs table, finds the
''' job's row by key and copies its fields into the controls. A timer then refreshes the progress
''' counts on each tick and closes the form once the row disappears. Apply copies the checkboxes and
''' utilization back into the row and saves them. Every handler refills the table first, so each
''' read or edit works on the currently stored row.
''' </summary>
Public Class form_edit_running

    Public jobname As String = ""
    Public openedby As main

    Private Sub form_edit_running_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Timer1.Stop()
    End Sub

    Private Sub form_edit_running_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Update jobname box
        TextBox1.Text = jobname

        Dim r As DataRow

        'Load table
        Me.Running_jobsTableAdapter.Fill(Me.AmdB1DataSet.running_jobs)

        'See if row exists
        If Me.AmdB1DataSet.running_jobs.Rows.Find(jobname) Is Nothing Then

            'No longer there, close
            Me.Close()
            ' Leaving here skips Timer1.Start, so a form opened for a job that has already ended
            ' never begins polling.
            Exit Sub
        Else
            'Yes, load data
            r = Me.AmdB1DataSet.running_jobs.Rows.Find(jobname)

            txtbx_source.Text = r("job_source").ToString
            txtbx_jobtype.Text = r("text2").ToString
            txtbx_actioned.Text = r("files_processed").ToString
            txtbx_checked.Text = r("files_checked").ToString

            ' Only selects an entry if the list holds an item equal to the stored value.
            lstbx_utilization.SelectedItem = r("Utilization")
            ' CStr fails on a null field, and Boolean.Parse accepts only true/false text, so other
            ' stored values throw here.
            chk_avoidprogs.Checked = Boolean.Parse(CStr(r("program_avoid")))
            chk_delempty.Checked = Boolean.Parse(CStr(r("delete_empty")))
            chk_deltemp.Checked = Boolean.Parse(CStr(r("delete_temp")))
            chkbx_createshortcuts.Checked = Boolean.Parse(CStr(r("create_shortcuts")))
            chkbx_move.Checked = Boolean.Parse(CStr(r("move_files")))
            chkbx_usemod.Checked = Boolean.Parse(CStr(r("use_modified")))

        End If

        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim r As DataRow

        'Load table
        Me.Running_jobsTableAdapter.Fill(Me.AmdB1DataSet.running_jobs)

        'First see if the job is still there
        If Me.AmdB1DataSet.running_jobs.Rows.Find(jobname) Is Nothing Then
            ' The timer must stop before the modal box, because ticks keep firing while it is
            ' shown and would raise the box again.
            Timer1.Stop()
            MessageBox.Show("The job has ended", "Job Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else

            r = Me.AmdB1DataSet.running_jobs.Rows.Find(jobname)

            ' Only the counters are refreshed, so settings the user has changed but not yet
            ' applied are not overwritten.
            txtbx_actioned.Text = r("files_processed").ToString
            txtbx_checked.Text = r("files_checked").ToString

        End If

    End Sub

    Private Sub btn_apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_apply.Click

        'Update
        Dim r As DataRow

        'Load table
        Me.Running_jobsTableAdapter.Fill(Me.AmdB1DataSet.running_jobs)

        'First see if the job is still there
        If Me.AmdB1DataSet.running_jobs.Rows.Find(jobname) Is Nothing Then
            MessageBox.Show("The job has ended", "Job COmplete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else

            r = Me.AmdB1DataSet.running_jobs.Rows.Find(jobname)

            'Copy new settings to original
            r("use_modified") = chkbx_usemod.Checked
            r("move_files") = chkbx_move.Checked
            r("create_shortcuts") = chkbx_createshortcuts.Checked
            r("delete_empty") = chk_delempty.Checked
            r("delete_temp") = chk_deltemp.Checked
            r("program_avoid") = chk_avoidprogs.Checked

            r("Utilization") = lstbx_utilization.SelectedItem

            ' Ends the edit so that Update sees the row as modified and writes it.
            r.EndEdit()


            Try
                Me.Running_jobsTableAdapter.Update(Me.AmdB1DataSet.running_jobs)
            Catch ex As Exception
                ' After any failure it waits 1.5 seconds and tries once more; a second failure is
                ' not caught here.
                System.Threading.Thread.Sleep(1500)
                Me.Running_jobsTableAdapter.Update(Me.AmdB1DataSet.running_jobs)
            End Try

            ' Marks the saved changes as accepted so the table holds no pending edits.
            Me.AmdB1DataSet.running_jobs.AcceptChanges()

            MessageBox.Show("Job updated", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
