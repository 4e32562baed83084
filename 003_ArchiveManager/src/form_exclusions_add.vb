Public Class form_exclusions_add
    ''' <summary>
    ''' The caller must set this to the list form before showing the dialog, because a successful
    ''' save refreshes that form's table.
    ''' </summary>
    Public openingform As form_exclusions

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        FolderBrowserDialog1.ShowDialog()
        If Not String.IsNullOrEmpty(FolderBrowserDialog1.SelectedPath) Then
            Dim index As Integer
            ' In VB "\\" is two literal backslashes, so index 0 means the path starts with a UNC
            ' prefix.
            index = FolderBrowserDialog1.SelectedPath.ToString.IndexOf("\\")
            If index = 0 Then
                txtbx_path.Text = FolderBrowserDialog1.SelectedPath.ToString
            Else
                MessageBox.Show("The selected path does not appear to be a UNC path.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        'Validation checks the path actually exists and is a UNC path(\\)
        If IO.Directory.Exists(txtbx_path.Text) Then
            If txtbx_path.Text.IndexOf("\\") = 0 Then
                'get latest version of table in memory
                Me.ExclusionsTableAdapter.Fill(Me.AmdB1DataSet.exclusions)
                Dim myRow As DataRow
                Dim subRowsHandle As Boolean = False
                Dim subRows As New ArrayList
                'iteratate rows and check the following criteria for each path
                For Each myRow In Me.AmdB1DataSet.exclusions.Rows
                    'will the new entry be fully covered by an existing path? - this would make the new one useless
                    Dim index As Integer
                    ' A case-insensitive prefix test: an existing "\\srv\data" blocks a new
                    ' "\\srv\data\x". An identical path also matches, so duplicates are rejected.
                    index = txtbx_path.Text.ToLower.IndexOf(myRow("_path").ToString.ToLower)
                    If index = 0 AndAlso EndsAtFolder(txtbx_path.Text, myRow("_path").ToString) Then
                        subRowsHandle = True
                    End If
                    'are there any existing exclusions that will be fully covered by the new entry?
                    index = myRow("_path").ToString.ToLower.IndexOf(txtbx_path.Text.ToLower.ToLower)
                    ' Covered rows are only collected here and deleted after the loop, so the Rows
                    ' collection is not changed while it is being enumerated.
                    If index = 0 AndAlso EndsAtFolder(myRow("_path").ToString, txtbx_path.Text) Then
                        'if so, add them to an array so we can delete them later
                        subRows.Add(myRow)
                    End If
                Next
                'if the new entry will not be wholly covered by an existing path
                If subRowsHandle = False Then
                    ' if we found any rows that will be wholly covered by the new path, delete them, they are no longer needed
                    For Each myRow In subRows
                        ' Delete only marks the rows. They are removed from the database by the
                        ' Update call below, together with the insert.
                        myRow.Delete()
                        myRow.EndEdit()
                    Next
                    'create a new row
                    Dim newRow As DataRow
                    newRow = Me.AmdB1DataSet.exclusions.NewRow
                    'clean up the given path into something useful
                    newRow("_path") = txtbx_path.Text.ToLower
                    newRow("_job") = "global"
                    'implement changes in the database
                    Me.AmdB1DataSet.exclusions.Rows.Add(newRow)
                    newRow.EndEdit()
                    Me.ExclusionsTableAdapter.Update(Me.AmdB1DataSet.exclusions)
                    Me.AmdB1DataSet.exclusions.AcceptChanges()
                    MessageBox.Show("Exclusion added", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    'update the datagridview in the form form_exclusions so that it contains our new row
                    openingform.ExclusionsTableAdapter.Fill(openingform.AmdB1DataSet.exclusions)
                Else
                    MessageBox.Show("The exclusion already exists, or the location is excluded by a higher level exclusion", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("The path does not appear to be a UNC path", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("The location appears to be invalid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ' For a child path that begins with parent (the callers' index = 0): True where that prefix
    ' is the whole path or ends at a folder, so \srv\data covers \srv\data\x but not \srv\data2.
    Private Function EndsAtFolder(ByVal child As String, ByVal parent As String) As Boolean
        Return child.Length = parent.Length OrElse parent.EndsWith("\") OrElse child.Chars(parent.Length) = "\"c
    End Function
End Class
