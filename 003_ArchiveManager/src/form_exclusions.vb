''' <summary>
''' Loads the exclusions table into a dataset-bound grid when the form opens, and lets the user add
''' an exclusion through a separate form or remove the selected one. Removal reloads the table from
''' the database, finds the row by the key in the selected row's first cell, deletes it, then writes
''' the change back and reloads.
''' </summary>
Public Class form_exclusions
    Private Sub ExclusionsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate commits any open cell edit, so EndEdit can push it into the table before Update
        ' writes the changes to the database.
        Me.Validate()
        Me.ExclusionsBindingSource.EndEdit()
        Me.ExclusionsTableAdapter.Update(Me.AmdB1DataSet.exclusions)

    End Sub

    Private Sub form_exclusions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ExclusionsTableAdapter.Fill(Me.AmdB1DataSet.exclusions)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim addform As New form_exclusions_add

        ' Gives the add form a reference back to this form.
        addform.openingform = Me
        addform.Show()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Me.ExclusionsDataGridView.Rows.Count > 0 Then
            If Me.ExclusionsDataGridView.SelectedRows.Count > 0 Then
                If MessageBox.Show("Are you sure you want to remove the selected exclusion?", "Confirm exclusion removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Me.ExclusionsTableAdapter.Fill(Me.AmdB1DataSet.exclusions)
                    ' Find searches on the table's primary key. If no row matches, nothing is
                    ' deleted, but the update and success message still run.
                    Dim mydatarow As DataRow = Me.AmdB1DataSet.exclusions.Rows.Find(Me.ExclusionsDataGridView.SelectedRows(0).Cells(0).Value)
                    If mydatarow IsNot Nothing Then
                        mydatarow.Delete()
                        mydatarow.EndEdit()
                    End If
                    ' Update writes the deletion to the database. AcceptChanges then clears the
                    ' row states, and the reload refreshes the grid.
                    Me.ExclusionsTableAdapter.Update(Me.AmdB1DataSet.exclusions)
                    Me.AmdB1DataSet.exclusions.AcceptChanges()
                    Me.ExclusionsTableAdapter.Fill(Me.AmdB1DataSet.exclusions)
                    MessageBox.Show("Exclusion removed", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("No exclusion selected", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No exclusion selected", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
