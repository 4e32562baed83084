''' <summary>
''' Form that resets the saved password of one account row. Before it loads, the caller must set
''' account to that row's primary key and openedby to the opening view, whose dataset and table
''' adapter this form reads and writes. Loading shows the username and empties both password boxes.
''' Saving checks the two entries, encrypts the first and writes it back through the view's adapter.
''' </summary>
Public Class form_accounts_edit

    Public account As String = ""
    Public openedby As form_accounts_view

    Private Sub form_accounts_edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'retrieve the username and set the text to the name
        Dim rowToEdit As DataRow = openedby.AmdB1DataSet.accounts.Rows.Find(Me.account)
        ' Rows.Find returns Nothing for an unknown key, so account must match an existing row.
        Me.txtbx_username.Text = rowToEdit.Item("saved_username")

        'for security best practice clear the existing entered information when reloaded.
        Me.txtbx_password1.Text = ""
        Me.txtbx_password2.Text = ""

    End Sub


    ''' <summary>
    ''' Both boxes must be non-blank after trimming and must match exactly without trimming, so " a"
    ''' and "a" are rejected.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        'add password for entery
        If Not (Me.txtbx_password1.Text.Trim.Equals("")) And _
        Not (Me.txtbx_password2.Text.Trim.Equals("")) And _
        (Me.txtbx_password1.Text.Equals(Me.txtbx_password2.Text)) Then

            Dim TripleDES As TripleDES
            Dim rowToEdit As DataRow = openedby.AmdB1DataSet.accounts.Rows.Find(Me.account)


            ' create a 3DES key and an IV to encrypt some data
            Dim key() As Byte
            Dim IV() As Byte
            key = New Byte() {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, _
                              &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
            IV = New Byte() {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}

            TripleDES = New TripleDES(key, IV)

            'store the sftp password
            rowToEdit.Item("saved_password") = TripleDES.Encrypt(Me.txtbx_password1.Text)

            rowToEdit.EndEdit()

            ' Update writes the edited row to the database, then AcceptChanges marks the dataset
            ' rows as unchanged.
            openedby.AccountsTableAdapter.Update(openedby.AmdB1DataSet.accounts)
            openedby.AmdB1DataSet.accounts.AcceptChanges()
            MessageBox.Show("Password reset", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("The passwords are invalid or do not match, please check and try again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
