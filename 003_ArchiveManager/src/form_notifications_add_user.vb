''' <summary>
''' Dialog that adds a lowercased address to the owning form's notify_users table: the save handler
''' reloads the table, checks for the address, then inserts it and writes it back through the
''' owner's table adapter, so owningform must be set before saving.
''' </summary>
Public Class form_notifications_add_user
    Public owningform As form_notifications
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click

        Dim new_datarow As DataRow

        ' Refilling first lets the duplicate check see rows stored since the owner last loaded the
        ' table.
        owningform.Notify_usersTableAdapter.Fill(owningform.AmdB1DataSet.notify_users)

        ' Find searches the primary key; lowercasing here and on insert makes "A@x" and "a@x" one
        ' address.
        If owningform.AmdB1DataSet.notify_users.Rows.Find(txtbx_address.Text.ToLower) Is Nothing Then

            ''explicitly declare new_datarow
            new_datarow = owningform.AmdB1DataSet.notify_users.NewRow()

            ''add data to datarow
            new_datarow.Item(0) = txtbx_address.Text.ToLower

            ''add datarow to table
            owningform.AmdB1DataSet.notify_users.Rows.Add(new_datarow)

            ''call endedit on datarow
            new_datarow.EndEdit()

            ''update the table adapter
            owningform.Notify_usersTableAdapter.Update(owningform.AmdB1DataSet.notify_users)

            ''accept table changes
            owningform.AmdB1DataSet.notify_users.AcceptChanges()

            MessageBox.Show("Address Added", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            ' On a duplicate nothing is added or written back.
            MessageBox.Show("The address already exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
