Public Class form_accounts_delete

    'this form is used to delete accounts
    'it is openend by form_accounts_view


    'declar public column to refer back to the form(s) that opened this
    Public jobname As String = ""
    Public openedby As form_accounts_view

    Private Sub form_accounts_delete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'triggers when the form is first opened
        'checks to see if the list of accounts is empty, disabling the remove button if it is
        'else, selects the account that opened it
        If lstbx_accounts.Items.Count = 0 Then
            btn_delete.Enabled = False
        Else
            If jobname = "" Then
                lstbx_accounts.SelectedIndex = 0
            Else
                lstbx_accounts.SelectedItem = jobname
            End If

        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        'closes the form
        Me.Close()
    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        'deletes the selected account
        If lstbx_accounts.Items.Count > 0 Then
            ' There's at least one item in the listbox

            'collects all the accounts jobs and settings
            AccountsTableAdapter.Fill(AmdB1DataSet.accounts)
            Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
            SettingsTableAdapter.Fill(AmdB1DataSet.settings)

            Dim Inuse As Boolean = False

            'checks to see if account is in use by a job
            Dim JobRow As DataRow
            For Each JobRow In AmdB1DataSet.scheduled_jobs.Rows 'for every job...
                If JobRow.Item("job_username").ToString = lstbx_accounts.SelectedValue.ToString Then 'if job uses the account being deleted...
                    Inuse = True ' flag that account is in use
                End If
            Next

            'checks to see if account is in use by maint_user config
            If AmdB1DataSet.settings.Rows.Find("maint_user").Item("_txtvalue") = lstbx_accounts.SelectedValue Then
                Inuse = True 'flag that account is in use
            End If

            If Inuse = False Then
                'account is not in use, so continue with deletion

                ' Gets a Datarow instance of selected item
                Dim DeletingRow As DataRow = AmdB1DataSet.accounts.Rows.Find(lstbx_accounts.SelectedValue)

                'deletes the selected row and accepts the change
                DeletingRow.Delete()
                DeletingRow.EndEdit()
                AccountsTableAdapter.Update(AmdB1DataSet.accounts)
                AmdB1DataSet.accounts.AcceptChanges()


                MessageBox.Show("Account deleted", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                openedby.AccountsTableAdapter.Fill(openedby.AmdB1DataSet.accounts)

                If lstbx_accounts.Items.Count = 0 Then 'if there are no more accounts, disables the delete button
                    btn_delete.Enabled = False
                Else 'else, enables the delete button
                    btn_delete.Enabled = True
                End If

            Else
                'account is in use, and therefore cant be deleted
                MessageBox.Show("The account cannot be deleted because it is in use by one or more jobs", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
End Class
