''' <summary>
''' Lets the user flag one running job for cancelation. The caller sets jobname, and clicking stop
''' reloads the running_jobs table, finds that job by primary key, clears its run flag and writes
''' the change back to the database. Only the stored flag changes here.
''' </summary>
Public Class form_stop_running_job
    ''' <summary>
    ''' Primary-key value looked up on stop, so the caller must set it first.
    ''' </summary>
    Public jobname As String = ""
    Private Sub form_stop_running_job_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click

        'This sub marks a running job for cancelation by modifying the running jobs table.

        Running_jobsTableAdapter.Fill(AmdB1DataSet.running_jobs)

        ' A job no longer in the table closes the form without any message.
        If AmdB1DataSet.running_jobs.Rows.Find(jobname) Is Nothing Then
            Me.Close()
        Else
            Dim running_jobs_row As DataRow

            running_jobs_row = AmdB1DataSet.running_jobs.Rows.Find(jobname)

            ' A False run flag means cancelation was already requested, so nothing is written
            ' again.
            If running_jobs_row.Item("run") = False Then
                MessageBox.Show("The job is already stopping", "Job Already Stopping", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else

                running_jobs_row.Item("run") = False
                running_jobs_row.EndEdit()
                ' Update must run before AcceptChanges, because AcceptChanges marks the row
                ' unchanged and Update would then write nothing.
                Running_jobsTableAdapter.Update(AmdB1DataSet.running_jobs)
                AmdB1DataSet.running_jobs.AcceptChanges()

                MessageBox.Show("The job has been marked for cancelation", "Job Marked For Cancelation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        End If

    End Sub
End Class
