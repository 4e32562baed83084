''' <summary>
''' Lists accounts from the accounts table and opens add and edit forms, passing this form to each
''' as its opener. refreshgrid reloads the accounts table and sets the edit and delete buttons from
''' the list's item count. Before deleting an account, the form reloads the running jobs, scheduled
''' jobs and settings tables. It refuses the delete if the selected account is a job's user or the
''' maintenance user.
''' </summary>
Public Class form_accounts_view

    Public openby As main

    Private Sub form_accounts_view_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.refreshgrid()
    End Sub

    Public Sub refreshgrid()
        Me.AccountsTableAdapter.Fill(Me.AmdB1DataSet.accounts)
        ' Runs after the fill, so an empty accounts table leaves edit and delete disabled.
        If Me.ListBox1.Items.Count = 0 Then
            Me.btn_edit.Enabled = False
            Me.btn_delete.Enabled = False
        Else
            Me.btn_edit.Enabled = True
            Me.btn_delete.Enabled = True
        End If
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim add_window As New form_accounts_add
        add_window.openedby = Me
        add_window.Show()
    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        If Me.ListBox1.SelectedValue IsNot Nothing Then
            Dim edit_window As New form_accounts_edit
            edit_window.openedby = Me
            ' The selected value is passed as text to identify which account the edit form works
            ' on.
            edit_window.account = CStr(Me.ListBox1.SelectedValue)
            edit_window.Show()
        End If
    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click

        If Not (Me.ListBox1.SelectedItem Is Nothing) Then

            If (MessageBox.Show("Are you sure you wish to delete the selected account?", "Confirm Account Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                ' Starts true, and any match in the checks below clears it. The loops only skip
                ' rows that don't match, so every row is scanned even after a hit.
                Dim safe_to_delete As Boolean = True
                'fill datatables related to checking against
                Me.Running_jobsTableAdapter.Fill(Me.AmdB1DataSet.running_jobs)
                Me.Scheduled_jobsTableAdapter.Fill(Me.AmdB1DataSet.scheduled_jobs)
                Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)
                Dim row As DataRow
                'check running jobs rows
                For Each row In AmdB1DataSet.running_jobs.Rows
                    ' Equals compares the cell object with SelectedValue, so both the type and the
                    ' value must match for a row to count.
                    If Not (row.Item("job_username").Equals(Me.ListBox1.SelectedValue)) Then
                        Continue For
                    Else
                        safe_to_delete = False
                    End If
                Next
                'check scheduled jobs rows
                For Each row In AmdB1DataSet.scheduled_jobs.Rows
                    If Not (row.Item("job_username").Equals(Me.ListBox1.SelectedValue)) Then
                        Continue For
                    Else
                        safe_to_delete = False
                    End If
                Next
                'check settings row just in case
                row = AmdB1DataSet.settings.Rows.Find("maint_user")
                If row.Item("_txtvalue").ToString = Me.ListBox1.SelectedValue.ToString Then
                    safe_to_delete = False
                End If
                'delete if in the clear otherwise warn
                If safe_to_delete = True Then
                    ' Finds the account row by primary key using the selected value. Delete only
                    ' marks the row, and Update sends the deletion to the database.
                    row = AmdB1DataSet.accounts.Rows.Find(Me.ListBox1.SelectedValue)
                    row.Delete()
                    row.EndEdit()
                    Me.AccountsTableAdapter.Update(Me.AmdB1DataSet.accounts)
                    ' Clears the pending change state, then the refill reloads the list from the
                    ' database.
                    Me.AmdB1DataSet.accounts.AcceptChanges()
                    Me.AccountsTableAdapter.Fill(Me.AmdB1DataSet.accounts)
                Else
                    MessageBox.Show("You cannot delete the account, it is in use by one or more scheduled/running jobs and/or the maintenance job.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

End Class
