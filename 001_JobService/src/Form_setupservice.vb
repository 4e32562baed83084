''' <summary>
''' Collects a service account's user name, domain and password, checks that every field is filled
''' and both password entries agree, then copies the trimmed values into the shared installvalues
''' object and closes with an OK result for the caller to read after ShowDialog returns.
''' </summary>
Public Class Form_setupservice
    ''' <summary>
    ''' The caller must assign this before the save button is clicked, because the form writes its
    ''' results into it rather than returning them.
    ''' </summary>
    Public installvalues As Class_installvalues

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim valid As Boolean = True
        If txtbx_username.Text.Trim = "" Then
            valid = False
            MessageBox.Show("All fields must be completed")
        ElseIf txtbx_domain.Text.Trim.Equals("") Then
            valid = False
            MessageBox.Show("All fields must be completed")
        ElseIf txtbx_password1.Text.Trim.Equals("") Then
            valid = False
            MessageBox.Show("All fields must be completed")
        ElseIf txtbx_password2.Text.Trim.Equals("") Then
            valid = False
            MessageBox.Show("All fields must be completed")
        ElseIf Not txtbx_password1.Text.Trim.Equals(txtbx_password2.Text.Trim) Then
            valid = False
            MessageBox.Show("The entered passwords do not match")
        End If
        If valid Then
            installvalues.username = txtbx_username.Text.Trim
            installvalues.domain = txtbx_domain.Text.Trim
            installvalues.password = txtbx_password1.Text.Trim
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        End If
    End Sub

    Private Sub Form_setupservice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
