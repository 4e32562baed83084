''' <summary>
''' Edits the stored list of file extensions and shows each one's include flag as the item's check
''' mark. populate loads the extensions table into the checked list, and apply rewrites the whole
''' table from that list and saves it. changestoapply records pending edits. Those edits are saved
''' before the add or delete form opens, and the user is asked whether to save them when the form is
''' disposed.
''' </summary>
Public Class form_filetypes
    Public changestoapply As Boolean = False

    Private Sub form_filetypes_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Every way of closing the form ends in Disposed, so this is the last chance to save
        ' pending check changes.
        If changestoapply = True Then
            If (MessageBox.Show("Do you wish to save your changes?", "Save Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                apply()
                MessageBox.Show("Changes saved", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub form_exclusions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populate()
    End Sub

    Public Sub populate()
        Dim ex As DataRow
        Me.ExtensionsTableAdapter.Fill(Me.AmdB1DataSet.extensions)

        LstBx_ext.Items.Clear()
        For Each ex In AmdB1DataSet.extensions.Rows
            ' The second Add argument sets the check mark, so a row with _include True is shown
            ' checked.
            LstBx_ext.Items.Add(ex.Item("_extension"), ex.Item("_include"))
        Next
    End Sub

    Public Sub apply()
        Dim ex, exn As DataRow
        ' No diff is made: every existing row is marked deleted and the list is inserted again,
        ' and Update later sends both the deletes and the inserts.
        For Each ex In AmdB1DataSet.extensions.Rows
            ex.Delete()
            ex.EndEdit()
        Next
        Dim criteria As String
        For Each criteria In Me.LstBx_ext.Items
            exn = AmdB1DataSet.extensions.NewRow
            exn.Item("_extension") = criteria

            exn.Item("_include") = False
            AmdB1DataSet.extensions.Rows.Add(exn)
            exn.EndEdit()
        Next
        ' Find uses the table's primary key. For example, with .txt checked and .tmp unchecked,
        ' .txt ends up True and .tmp stays False.
        For Each criteria In Me.LstBx_ext.CheckedItems
            ex = AmdB1DataSet.extensions.Rows.Find(criteria)
            ex.Item("_include") = True
            ex.EndEdit()
        Next

        Me.ExtensionsTableAdapter.Update(AmdB1DataSet.extensions)
        AmdB1DataSet.extensions.AcceptChanges()
        changestoapply = False
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        ' Pending edits are saved first so the stored table matches the list before the other
        ' form, given this one as openedby, works on it.
        If changestoapply = True Then
            apply()

        End If
        Dim del As New form_filetypes_delete
        del.openedby = Me
        del.Show()
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        If changestoapply = True Then
            apply()

        End If
        Dim add1 As New form_filetypes_add
        add1.openedby = Me
        add1.Show()
    End Sub

    Private Sub LstBx_ext_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstBx_ext.SelectedIndexChanged
        changestoapply = True
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        apply()
        MessageBox.Show("Changes saved", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
