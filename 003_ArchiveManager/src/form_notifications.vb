''' <summary>
''' Lets the user edit the mail-server settings for notification e-mails and maintain the list of
''' notification recipients, using the data set's notify_servers and notify_users tables. On load,
''' both tables are filled from their table adapters, and the first notify_servers row fills the
''' text boxes and list selections. Saving writes the controls back into that same row. Recipients
''' are added through a separate form that receives this form as its owner, and deleted by looking
''' up the selected list value. Each save or delete edits the row, calls EndEdit, sends it through
''' the adapter's Update, then calls AcceptChanges.
''' </summary>
Public Class form_notifications

    Private Sub Notifications_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
        Me.Notify_usersTableAdapter.Fill(Me.AmdB1DataSet.notify_users)
        Me.Notify_serversTableAdapter.Fill(Me.AmdB1DataSet.notify_servers)
        
        ' The server settings are kept as a single row, so only row 0 is read; an empty
        ' notify_servers table throws here.
        Dim myrow As DataRow = Me.AmdB1DataSet.notify_servers.Rows(0)

        txtbx_notifyserver.Text = myrow.Item("notify_servername")
        txtbx_notifypassword.Text = myrow.Item("notify_password")
        txtbx_notifyusername.Text = myrow.Item("notify_username")
        txtbx_notifysendas.Text = myrow.Item("notify_text2")

        ' IndexOf returns -1 when the stored text matches no list item, and SetSelected then
        ' throws instead of leaving the list unselected.
        lstbx_notifylevel.SetSelected(lstbx_notifylevel.Items.IndexOf(myrow.Item("notify_level")), True)
        lstbx_notifyauth.SetSelected(lstbx_notifyauth.Items.IndexOf(myrow.Item("notify_authentication")), True)

        If lstbx_notifyusers.Items.Count > 0 Then
            lstbx_notifyusers.SelectedIndex = 0
        End If


    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If lstbx_notifyusers.Items.Count > 0 Then
            Me.Notify_usersTableAdapter.Fill(Me.AmdB1DataSet.notify_users)
            Dim myrow As DataRow = Me.AmdB1DataSet.notify_users.Rows.Find(lstbx_notifyusers.SelectedValue)
            myrow.Delete()
            myrow.EndEdit()
            Me.Notify_usersTableAdapter.Update(Me.AmdB1DataSet.notify_users)
            Me.AmdB1DataSet.notify_users.AcceptChanges()
            MessageBox.Show("Address deleted", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        ' owningform is set before Show so the add-user form can refer back to this form.
        form_notifications_add_user.owningform = Me
        form_notifications_add_user.Show()

    End Sub

    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' Items can exist while nothing is selected, so both checks are needed before
        ' SelectedValue is used as the primary key for Find.
        If lstbx_notifyusers.Items.Count <> 0 AndAlso lstbx_notifyusers.SelectedItem IsNot Nothing Then

            Dim myrow As DataRow = Me.AmdB1DataSet.notify_users.Rows.Find(lstbx_notifyusers.SelectedValue)
            myrow.Delete()
            myrow.EndEdit()
            ' Delete only marks the row; Update sends the deletion to the database, and
            ' AcceptChanges then removes the row from the local table.
            Me.Notify_usersTableAdapter.Update(Me.AmdB1DataSet.notify_users)
            Me.AmdB1DataSet.notify_users.AcceptChanges()

            MessageBox.Show("Address deleted", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub Button13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        'Verify data and save email settings
        Dim ok As Boolean = True
        ' Each check also tests ok, so only the first failing rule shows a warning.
        If ok = True And txtbx_notifyserver.Text.Trim.Equals("") Then
            MessageBox.Show("You must enter a mail server name", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ok = False
        End If
        ' A username and password are required only when the authentication choice is "Specified".
        If ok = True And lstbx_notifyauth.SelectedItem = "Specified" AndAlso (txtbx_notifyusername.Text.Trim.Equals("") Or txtbx_notifypassword.Text.Trim.Equals("")) Then
            MessageBox.Show("If you are using specified authentication you must enter a username and password", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ok = False
        End If
        If ok = True Then
            If txtbx_notifysendas.Text.Trim.Equals("") Then
                MessageBox.Show("You must enter an e-mail address that will be used as the senders address for notification e-mails ", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ok = False
            End If
        End If
        If ok Then

            ' Refilling first means the edits are applied to the current database row.
            Me.Notify_serversTableAdapter.Fill(Me.AmdB1DataSet.notify_servers)
            Dim myrow As DataRow = Me.AmdB1DataSet.notify_servers.Rows(0)
            myrow.Item("notify_servername") = txtbx_notifyserver.Text
            myrow.Item("notify_username") = txtbx_notifyusername.Text
            myrow.Item("notify_password") = txtbx_notifypassword.Text
            myrow.Item("notify_level") = lstbx_notifylevel.SelectedItem
            myrow.Item("notify_authentication") = lstbx_notifyauth.SelectedItem
            myrow.Item("notify_text2") = txtbx_notifysendas.Text
            myrow.EndEdit()
            Me.Notify_serversTableAdapter.Update(Me.AmdB1DataSet.notify_servers)
            Me.AmdB1DataSet.notify_servers.AcceptChanges()

            MessageBox.Show("settings updated", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub
End Class
