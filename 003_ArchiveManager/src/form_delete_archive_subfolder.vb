''' <summary>
''' Lists the subfolders of the archive path in current_archive and lets the user pick one to hand
''' to a return__engine that runs on a worker thread. Clicking delete copies the checkbox state and
''' the public settings into the engine, then starts its start method. A timer polls the engine's
''' current_file, status and running fields to update the labels and buttons. While no run is active
''' it also rebuilds the list and keeps the user's selection. current_archive must be set before the
''' form loads, because Load reads it straight away.
''' </summary>
Public Class form_delete_archive_subfolder
    Public current_archive As String

    Public Sub New()
        InitializeComponent()
        ' btn_delete_Click has no Handles clause, so this is its only link to the button.
        AddHandler btn_delete.Click, AddressOf btn_delete_Click
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        delete_engine.run = False
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the list from the folder on disk and leaves delete disabled until an item is
    ''' selected again.
    ''' </summary>
    Sub refresh_archive()
        Try
            If System.IO.Directory.Exists(current_archive) = True Then

                lstbx_archives.Items.Clear()
                Dim archive_subfolders = My.Computer.FileSystem.GetDirectories(current_archive)

                txtbx_currentarchive.Text = current_archive
                If archive_subfolders.Count = 0 Then

                    lstbx_archives.Items.Add("This archive is currently empty")
                    lstbx_archives.Enabled = False
                    btn_delete.Enabled = False
                Else
                    For Each dir As String In archive_subfolders

                        lstbx_archives.Items.Add(dir)

                    Next
                    lstbx_archives.Enabled = True
                    ' Clearing the list drops the selection, so delete stays off until the timer's
                    ' reselect raises SelectedIndexChanged.
                    btn_delete.Enabled = False

                End If
            Else

                txtbx_currentarchive.Text = current_archive
                lstbx_archives.Items.Clear()
                lstbx_archives.Items.Add("The Archive is currently offline")
                lstbx_archives.Enabled = False
                btn_delete.Enabled = False
            End If

            If lstbx_archives.SelectedItem = True Then
                btn_delete.Enabled = True
            End If
        Catch ex As Exception
            ' Directory errors such as access denied end up here, and the list keeps whatever
            ' state it had reached.
            MessageBox.Show("Cannot contact archive, please ensure it is online and you are logged in with a suitable account", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lstbx_archives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbx_archives.SelectedIndexChanged
        If lstbx_archives.SelectedItem <> "" Then
            btn_delete.Enabled = True
        Else
            btn_delete.Enabled = False

        End If
    End Sub

    Private Sub form_delete_archive_subfolder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        refresh_archive()

        Timer1.Start()
    End Sub

    Private Sub chk_return_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_return.CheckedChanged
        If chk_return.Checked = False Then
            ' Yes keeps the box unchecked, and setting the same value raises no new event. No
            ' re-checks it, and the resulting event does nothing because Checked is then True.
            If MessageBox.Show("You have chosen to delete an archive subfolder without returning its contents to thier origional locations. The files in this folder will be permantly deleted.", "CRITICAL WARNING", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                chk_return.Checked = False

            Else
                chk_return.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Holds the checkbox state copied at the last start.
    ''' </summary>
    Public chk_return_checked As Boolean = True
    Public wait As Integer = 0

    Public errors As Integer = 0
    Public delete_engine As New return__engine
    Public instloc As String = ""
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lbl_current.Text = delete_engine.current_file
        lbl_status.Text = delete_engine.status
        If delete_engine.running = True Then
            lstbx_archives.Enabled = False
            btn_cancel.Enabled = False
            btn_delete.Text = "Stop"
        Else
            ' Cancel is disabled only while a run is active, so the list is re-enabled only on the
            ' first idle tick after a run. On other ticks refresh_archive keeps control of it.
            If btn_cancel.Enabled = False Then
                lstbx_archives.Enabled = True
            End If
            btn_cancel.Enabled = True
            btn_delete.Text = "Start"
        End If
        ' Refreshing on each idle tick picks up folders that were added or removed. The selection
        ' is saved first and restored by text if that folder still exists.
        If lstbx_archives.SelectedItem IsNot Nothing And delete_engine.running = False Then

            Dim selected_item As String = lstbx_archives.SelectedItem.ToString
            refresh_archive()
            If lstbx_archives.Items.IndexOf(selected_item) <> -1 Then
                lstbx_archives.SelectedItem = selected_item
            End If
        End If

    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The same button toggles: while a run is active it clears run to ask for a stop, and the
        ' timer restores the Start label once running is False.
        If delete_engine.running = True Then
            delete_engine.run = False
        ElseIf lstbx_archives.SelectedItem IsNot Nothing Then
            chk_return_checked = chk_return.Checked
            delete_engine.chk_return = chk_return_checked
            delete_engine.wait = wait
            delete_engine.instloc = instloc
            delete_engine.current_archive = current_archive
            delete_engine.subfolder = lstbx_archives.SelectedItem.ToString
            delete_engine.run = True
            ' running is set before the thread starts so a second click, or the next tick, already
            ' treats the engine as busy.
            delete_engine.running = True
            Dim engine_runner As New System.Threading.Thread(AddressOf delete_engine.start)
            engine_runner.Start()
        End If
    End Sub

End Class
