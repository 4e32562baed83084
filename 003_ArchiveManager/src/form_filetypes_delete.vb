' Lets the user delete one entry from the extensions table after confirming, saves the change to
' the database, then refreshes the calling form and marks that it has changes to apply.
Option Explicit On
Option Strict On

''' <summary>
''' A form to allow for the removal of file types from the extension list
''' </summary>
Public Class form_filetypes_delete

    ''' <summary>
    ''' The instance of the form that called the delete form
    ''' </summary>
    Public openedby As form_filetypes

    Private Sub form_filetypes_delete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ExtensionsTableAdapter.Fill(Me.AmdB1DataSet.extensions)
    End Sub

    ''' <summary>
    ''' The delete button is enabled only while the list box has a selected item.
    ''' </summary>
    Private Sub setform()
        If listbox1.selecteditem IsNot Nothing Then
            btn_delete.Enabled = True
        ElseIf listbox1.selecteditem Is Nothing Then
            btn_delete.Enabled = False
        End If
    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        If listbox1.selecteditem Is Nothing Then Exit Sub
        Dim todelete As DataRow

        If MessageBox.Show("Are you sure you want to remove the selected item?", "Confirm File Type Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Rows.Find looks up the row by primary key, using the list box's selected value as
            ' the key.
            todelete = AmdB1DataSet.extensions.Rows.Find(listbox1.selectedvalue)
            todelete.Delete()
            todelete.EndEdit()
            ' Update must run before AcceptChanges, because AcceptChanges clears the pending
            ' deletion and the database would never receive it.
            ExtensionsTableAdapter.Update(AmdB1DataSet.extensions)
            AmdB1DataSet.extensions.AcceptChanges()
            ' The calling form must set openedby before a delete, since it is used here without a
            ' check.
            openedby.populate()
            openedby.changestoapply = True
            MessageBox.Show("File type removed", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Close()
    End Sub
End Class
