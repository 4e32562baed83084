Public Class form_accounts_add

    'this form is used for adding accounts, current form is opened by form_accounts_view



    'declars a public column representing the form that opened it
    Public openedby As form_accounts_view


    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Close button, used instead of 'X' button on top of form.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' this section adds new accounts

        Dim Adding As Boolean = True 'used for validating data
        If txtbx_username.Text.Trim = "" Then 'checking for null username
            Adding = False
        End If
        If txtbx_password1.Text <> txtbx_password2.Text Then 'checking for password mismatch
            Adding = False
        End If
        If Adding = True Then 'everything checks out
            openedby.AccountsTableAdapter.Fill(openedby.AmdB1DataSet.accounts) 'gets all accounts from database
            If openedby.AmdB1DataSet.accounts.Rows.Find(txtbx_username.Text.Trim) Is Nothing Then 'and checks to see if username being added is already in the list
                'not in list and validated, so continue...
                'encrypt password
                Dim Keydata() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
                ' Initialization Vector 
                Dim IVData() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}

                Dim TDES As New TripleDES(Keydata, IVData)
                'gets new row instance for accounts table
                Dim NewRow As DataRow = openedby.AmdB1DataSet.accounts.NewRow
                'saves username and encrypted password to data row
                NewRow(0) = txtbx_username.Text.Trim
                NewRow(1) = TDES.Encrypt(txtbx_password1.Text.Trim)
                'and adds data row to accounts table
                openedby.AmdB1DataSet.accounts.Rows.Add(NewRow)
                'data row and table are then saved to the database
                'and accepted 
                NewRow.EndEdit()
                openedby.AccountsTableAdapter.Update(openedby.AmdB1DataSet.accounts)
                openedby.AmdB1DataSet.accounts.AcceptChanges()
                MessageBox.Show("Account added", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                openedby.refreshgrid()
                'and form is closed
                Me.Close()
            Else
                'in list, so not saved
                MessageBox.Show("The account already exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Username/Password incorrectly entered, please check and try again", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'closes the form
        Me.Close()
    End Sub
End Class
