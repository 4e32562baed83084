' Lets the user attach an archive folder by choosing a UNC path, checking that the path can be
' written to, and storing it in the "archivelocation" settings row. Load shows the stored value.
' Browse puts a chosen UNC path into the text box, and Save writes whatever the text box holds to
' the database once the write test passes.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO

Public Class form_maint_attacharchive

    Private Sub form_maint_attacharchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)

        Dim settingsrow As DataRow = AmdB1DataSet.settings.Rows.Find("archivelocation")
        txtbx_path.Text = CStr(settingsrow.Item("_txtvalue"))

        ' The comparison ignores case. While the value is "not set", Save stays disabled until
        ' Browse accepts a UNC path. Otherwise the warning is shown and Save stays enabled.
        If Not (settingsrow.Item("_txtvalue").ToString.ToLower.Equals("not set")) Then
            MessageBox.Show("WARNING : Changing the location of your archive once set can result in data integrity problems. Please ensure you have decomissioned all locations in the existing archive first.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Else
            btn_save.Enabled = False

        End If
    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        'Try and write a file to the chosen location - hence test permissions.
        Dim success As Boolean = True
        Try
            ' If writing or deleting test.txt throws for any reason, such as a missing folder,
            ' denied access or an offline share, success becomes false and the path is not saved.
            Dim temp As New StreamWriter(txtbx_path.Text & "\test.txt")
            temp.WriteLine("safoiwehjfe093jj920jf2e90fjjsdpjd09fj23")
            temp.Close()
            ' The test file is deleted one second after it is closed.
            System.Threading.Thread.Sleep(1000)
            My.Computer.FileSystem.DeleteFile(txtbx_path.Text & "\test.txt")
        Catch ex As Exception
            success = False
        End Try

        If success Then
            'set the path to this one.
            Me.SettingsTableAdapter.Fill(AmdB1DataSet.settings)
            Dim settingRow As DataRow = AmdB1DataSet.settings.Rows.Find("archivelocation")
            settingRow.Item("_txtvalue") = txtbx_path.Text
            settingRow.EndEdit()
            Me.SettingsTableAdapter.Update(AmdB1DataSet.settings)
            AmdB1DataSet.settings.AcceptChanges()
            MessageBox.Show("Archive attached succesfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'close
            Me.Close()
        Else
            MessageBox.Show("Error connecting to archive, please verify it is online and that you have full control permissions over the chosen location", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        FolderBrowserDialog1.ShowDialog()
        If Not String.IsNullOrEmpty(FolderBrowserDialog1.SelectedPath) Then
            ' Only a path that begins with two backslashes gives 0: "\\Server\Archive" gives 0,
            ' while "C:\Archive" gives -1 and is rejected.
            Dim index As Integer = FolderBrowserDialog1.SelectedPath.IndexOf("\\")
            If index = 0 Then
                txtbx_path.Text = FolderBrowserDialog1.SelectedPath.ToString()
                btn_save.Enabled = True
            Else
                MessageBox.Show("The selected path does not appear to be a UNC path, please ensure you are using a UNC path to access your files, eg. \\YourServer\Archive\Clients", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
