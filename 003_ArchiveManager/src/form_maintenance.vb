''' <summary>
''' Edits the schedule and options of a maintenance job, stored as keyed rows in the settings table
''' of AmdB1DataSet. On load the accounts, notify_users and settings tables are filled and the rows
''' maintenance_job, maint_deletesyncenabled, maint_deletesyncdelete and maint_user are copied into
''' the controls. Saving copies the controls back into those rows, writes them through
''' SettingsTableAdapter and closes. The enabled checkbox decides, through setpage, whether the
''' slider and time picker can be edited.
''' </summary>
Public Class form_maintenance

    Private Sub form_maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three tables are filled before any Rows.Find call below, which looks rows up by the
        ' settings table's primary key.
        Me.AccountsTableAdapter.Fill(Me.AmdB1DataSet.accounts)
        Me.Notify_usersTableAdapter.Fill(Me.AmdB1DataSet.notify_users)
        Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)
        If lstbx_username.Items.Count = 0 Then
            MessageBox.Show("You must add at least one user account before you can set up the maintainence job.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An empty user list closes the form before any setting row is read.
            Me.Close()
        Else
            Dim settingrow As DataRow
            ' Each keyed row must exist, since Find returns Nothing for a missing key.
            settingrow = AmdB1DataSet.settings.Rows.Find("maintenance_job")

            chk_enabled.Checked = settingrow.Item("_boolvalue")
            TrackBar1.Value = settingrow.Item("_intvalue")
            ' The time is kept as text in _txtvalue, and save writes dtp_time.Value back into that
            ' same column.
            dtp_time.Value = DateTime.Parse(settingrow.Item("_txtvalue"))

            chkbx_deletesync.Checked = AmdB1DataSet.settings.Rows.Find("maint_deletesyncenabled").Item("_boolvalue")
            chkbx_deletesyncdelete.Checked = AmdB1DataSet.settings.Rows.Find("maint_deletesyncdelete").Item("_boolvalue")

            ' Until a user is saved the list keeps its first account selected.
            Dim maint_user As String = AmdB1DataSet.settings.Rows.Find("maint_user").Item("_txtvalue").ToString
            ' An empty stored user leaves the list's default selection in place.
            If maint_user <> "" Then lstbx_username.SelectedValue = maint_user

            ' Called directly because assigning Checked raises CheckedChanged only when the value
            ' actually changes.
            setpage()
        End If
    End Sub

    Private Sub setpage()
        If chk_enabled.Checked Then
            TrackBar1.Enabled = True
            dtp_time.Enabled = True
        Else
            TrackBar1.Enabled = False
            dtp_time.Enabled = False
        End If
    End Sub
    Private Sub chk_enabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_enabled.CheckedChanged
        setpage()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' With no user selected, the click does nothing and the form stays open.
        If lstbx_username.SelectedValue Is Nothing Then
        Else
            Dim settingrowmaint As DataRow
            settingrowmaint = AmdB1DataSet.settings.Rows.Find("maintenance_job")
            settingrowmaint.Item("_boolvalue") = chk_enabled.Checked.ToString
            settingrowmaint.Item("_intvalue") = TrackBar1.Value
            settingrowmaint.Item("_txtvalue") = dtp_time.Value
            settingrowmaint.EndEdit()

            Dim settingrowsyncscan As DataRow
            settingrowsyncscan = AmdB1DataSet.settings.Rows.Find("maint_deletesyncenabled")
            settingrowsyncscan.Item("_boolvalue") = chkbx_deletesync.Checked
            settingrowsyncscan.EndEdit()

            Dim settingrowmaintuser As DataRow
            settingrowmaintuser = AmdB1DataSet.settings.Rows.Find("maint_user")
            settingrowmaintuser.Item("_txtvalue") = lstbx_username.SelectedValue
            settingrowmaintuser.EndEdit()

            Dim settingrowsyncscandelete As DataRow
            settingrowsyncscandelete = AmdB1DataSet.settings.Rows.Find("maint_deletesyncdelete")
            settingrowsyncscandelete.Item("_boolvalue") = chkbx_deletesyncdelete.Checked
            settingrowsyncscandelete.EndEdit()

            ' The row edits reach the database only here.
            Me.SettingsTableAdapter.Update(AmdB1DataSet.settings)
            AmdB1DataSet.settings.AcceptChanges()

            MessageBox.Show("Settings Saved", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        ' Closes without touching the rows, so unsaved control changes are dropped.
        Me.Close()
    End Sub
End Class
