Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Microsoft.Win32
Public Class form_welcome
    Public version As Integer = 0
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this key must already exist under
    ''' HKLM. If it is missing, the next line throws and the form cannot be built.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    Private InstLoc As String = CStr(regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager"))
    Public btn_attach_show As Boolean = False
    Public btn_users_show As Boolean = False
    Public btn_jobs_show As Boolean = False


    Private Sub form_welcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)
        Me.AccountsTableAdapter.Fill(Me.AmdB1DataSet.accounts)
        'if the user has clicked to view the userguide in the past then enable the options to access the rest of the membership.
        Dim row As DataRow
        ' Find needs a primary key on settings, and the rows "welcome_userguide" and
        ' "archivelocation" must exist. Otherwise row is Nothing and the read below throws.
        row = Me.AmdB1DataSet.settings.Rows.Find("welcome_userguide")
        ' A DBNull value does not equal True, so an unset flag leaves the button disabled.
        If row.Item("_boolvalue").Equals(True) Then
            btn_attach.Enabled = True
        End If

        'if an archive location has already been assigned then enable the ablity to add accounts.
        row = Me.AmdB1DataSet.settings.Rows.Find("archivelocation")
        ' The match is exact and case-sensitive. Any other text, including DBNull (which reads as
        ' ""), unlocks the users step.
        If row.Item("_txtvalue").ToString.Equals("not set") Then
        Else
            btn_users.Enabled = True
        End If

        'if there is already a useraccount in place then enable job creation.
        If Me.AmdB1DataSet.accounts.Rows.Count > 0 Then
            btn_jobs.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_attach.Click
        Dim formdialog = New form_maint_attacharchive
        ' Show is modeless, so the next lines run before the dialog has saved anything.
        formdialog.Show()
        'This pseudo variable allows the button to be enabled even if the user clicks on it without the userguide being disabled.
        btn_users_show = True
        checkaccess()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_users.Click
        Dim formdialog = New form_accounts_view
        formdialog.Show()
        btn_jobs_show = True
        checkaccess()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_jobs.Click
        Dim formdialog = New wizard_new_archive_job
        formdialog.version = version
        formdialog.Show()
    End Sub

    Private Sub btn_userguide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_userguide.Click
        ' This only changes the in-memory dataset. It is written to the database when the form is
        ' disposed.
        Me.AmdB1DataSet.settings.Rows.Find("welcome_userguide").Item("_boolvalue") = True
        Me.AmdB1DataSet.settings.Rows.Find("welcome_userguide").EndEdit()

        Try
            System.Diagnostics.Process.Start(InstLoc + "\UserGuide.pdf")
        Catch ex As Exception
            MessageBox.Show("Unable to open userguide, please ensure that you have Adobe Reader installed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Step 2 unlocks for this session even if the guide failed to open.
        btn_attach_show = True
        checkaccess()
    End Sub

    ''' <summary>
    ''' This only ever enables buttons and never disables them.
    ''' </summary>
    Private Sub checkaccess()
        'if the user has clicked to view the userguide in the past then enable the options to access the rest of the membership.
        Dim row As DataRow
        row = Me.AmdB1DataSet.settings.Rows.Find("welcome_userguide")
        If row.Item("_boolvalue").Equals(True) Then
            btn_attach.Enabled = True
        End If

        'if an archive location has already been assigned then enable the ablity to add accounts.
        row = Me.AmdB1DataSet.settings.Rows.Find("archivelocation")
        If row.Item("_txtvalue").ToString.Equals("not set") Then
        Else
            btn_users.Enabled = True
        End If

        'if there is already a useraccount in place then enable job creation.
        If Me.AmdB1DataSet.accounts.Rows.Count > 0 Then
            btn_jobs.Enabled = True
        End If

        'These pseduo variables allow the boxes to stay enabled even if the userguide is switched to disabled at a later time.
        If btn_attach_show = True Then
            btn_attach.Enabled = True
        End If

        If btn_users_show = True Then
            btn_users.Enabled = True
        End If

        If btn_jobs_show = True Then
            btn_jobs.Enabled = True
        End If
    End Sub

    Private Sub form_welcome_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Only the settings table is saved here. Changes made without disposing the form are lost.
        Me.SettingsTableAdapter.Update(Me.AmdB1DataSet.settings)
        Me.AmdB1DataSet.settings.AcceptChanges()
        regKey.Close()
    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The box always starts unchecked, so show_welcome is written only when the user toggles it.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Me.AmdB1DataSet.settings.Rows.Find("show_welcome").Item("_boolvalue") = False
            Me.AmdB1DataSet.settings.Rows.Find("show_welcome").EndEdit()
        Else
            Me.AmdB1DataSet.settings.Rows.Find("show_welcome").Item("_boolvalue") = True
            Me.AmdB1DataSet.settings.Rows.Find("show_welcome").EndEdit()
        End If
    End Sub
End Class
