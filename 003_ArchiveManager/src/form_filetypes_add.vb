''' <summary>
''' Adds one file extension to the stored extensions table and then refreshes the form_filetypes
''' held in openedby. The text is checked for format, lowercased, and saved at once with the
''' checkbox as its include flag.
''' </summary>
Public Class form_filetypes_add
    Public openedby As form_filetypes
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim valid = True
        Dim extension As DataRow
        ' Together these checks require a single dot at position 0. For example, ".txt" passes,
        ' while "txt" gives -1 and ".tar.gz" gives a last index of 4.
        If txtbx_extension.Text.IndexOf(".").Equals(0) = False Then
            valid = False
        End If
        If txtbx_extension.Text.LastIndexOf(".").Equals(0) = False Then
            valid = False
        End If
        If valid = True Then
            ' Reloading lets Find see rows that the parent's apply has saved.
            Me.ExtensionsTableAdapter.Fill(Me.AmdB1DataSet.extensions)
            If AmdB1DataSet.extensions.Rows.Find(txtbx_extension.Text.ToLower) Is Nothing Then
                extension = AmdB1DataSet.extensions.NewRow
                extension.Item("_extension") = txtbx_extension.Text.ToLower
                extension.Item("_include") = CheckBox1.Checked
                AmdB1DataSet.extensions.Rows.Add(extension)
                extension.EndEdit()
                Me.ExtensionsTableAdapter.Update(AmdB1DataSet.extensions)
                AmdB1DataSet.extensions.AcceptChanges()
                ' The parent reloads its list so the new row appears, and it is then marked as
                ' having pending changes.
                openedby.populate()
                openedby.changestoapply = True
                MessageBox.Show("File extension added", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("The extension already exists", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Please check the extension entered and try again. You should only enter one at a time and include the ""."" at the start", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
