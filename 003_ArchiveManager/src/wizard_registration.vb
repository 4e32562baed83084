''' <summary>
''' Runs a tabbed licence registration wizard. On load it derives a computer ID from the install
''' path and machine details, then checks whether the licence name, date and code stored in the
''' settings table match a Standard or Enterprise code for that ID. The same check runs on details
''' the user enters; when they match, the settings are saved and the main form's version is updated.
''' The Back, Next and Begin buttons move between tab pages by showing one page and hiding another.
''' </summary>
Public Class wizard_registration
    ''' <summary>
    ''' compid is filled in during Load and reused by btn_next_Click; version is 0 for unvalidated,
    ''' 1 for Standard and 2 for Enterprise.
    ''' </summary>
    Private compid As Long = 0 : Private version As Integer = 0
    Public openedby As main
    ''' <summary>
    ''' The key is opened for writing when the form is built, and InstLoc falls back to a fixed
    ''' default path when the value is missing, so the computer ID can still be derived.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", True)
    Dim InstLoc As String = regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager")


    Private Sub wizard_registration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '1 = standard
        '2 = enterprise

        Me.TabControl1.Region = New Region(New RectangleF(Me.TabControl1.TabPages(0).Left, Me.TabControl1.TabPages(0).Top, Me.TabControl1.TabPages(0).Width, Me.TabControl1.TabPages(0).Height))

        ' The computer ID comes from the install path, the length of the machine name, the machine
        ' name and the domain name joined in that order; for a machine named PC01 the second part
        ' is "4".
        Dim compinfoA As String = InstLoc
        Dim compinfoB As String = My.Computer.Name.Length.ToString
        Dim compinfoC As String = My.Computer.Name
        Dim compinfoD As String = System.Environment.UserDomainName.ToString
        Dim compinfoCombined As String = compinfoA & compinfoB & compinfoC & compinfoD
        ' The ID is the string's hash code, so it can be negative, and it changes whenever any of
        ' the four parts changes.
        Dim CompID_Integer As Integer = compinfoCombined.GetHashCode
        Me.txtbx_compid.Text = CompID_Integer
        Me.compid = CompID_Integer

        ' Find looks up rows by primary key, so the rows lic_name, lic_date and lic_code must
        ' already exist; otherwise existingsettings is Nothing and reading _txtvalue fails.
        Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)
        Dim existingsettings As DataRow
        existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_name") : Dim existingname As String = existingsettings("_txtvalue")
        existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_date") : Dim existingdate As String = existingsettings("_txtvalue")
        existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_code") : Dim existingcode As String = existingsettings("_txtvalue")

        Dim k1() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
        Dim k2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}

        ' The same key arrays are used here and in btn_next_Click, so a code that validates there
        ' gives the same result here on the next load.
        Dim CTDES As New Archive_Manager.TripleDES(k1, k2)
        Dim compInput As String = compid.ToString & existingname.ToString & existingdate.ToString 'computer id + company name + reg date
        ' The Enterprise variant wraps the same ID, name and date in a fixed prefix and suffix, so
        ' the two editions produce different ciphertexts from the same details.
        Dim compInput_hidden As String = "889u464hfgh68" & compid.ToString & existingname.ToString & existingdate.ToString & "889ufsdf8fs" 'computer id + company name + reg date

        Dim compOutput As String = Nothing : Dim compOutput_hidden As String = Nothing
        compOutput = CTDES.Encrypt(compInput)
        ' Stored codes are compared with at most the first 40 characters, so a 64-character output
        ' is cut by Remove(40, 24) to 40.
        If compOutput.ToString.Length > 40 Then
            compOutput = compOutput.Remove(40, compOutput.Length - 40)
        End If

        compOutput_hidden = CTDES.Encrypt(compInput_hidden)
        If compOutput_hidden.ToString.Length > 40 Then
            compOutput_hidden = compOutput_hidden.Remove(40, compOutput_hidden.Length - 40)
        End If

        ' The Standard match is tested first, so a code matching both variants counts as version
        ' 1.
        If compOutput.ToString.Equals(existingcode.ToString) = True Then
            version = 1
        ElseIf compOutput_hidden.ToString.Equals(existingcode.ToString) = True Then
            version = 2
        Else
            version = 0
        End If

        ' Only an already validated licence triggers the prompt; answering No leaves the wizard on
        ' its first page.
        If version <> 0 Then
            If MessageBox.Show("Your copy of Archive Manager is already registered, would you like to just see your current details instead of entering new ones?", "Re-enter Licence Details?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Me.txtbx_reg_code.Text = existingcode
                Me.txtbx_reg_name.Text = existingname
                Me.txtbx_reg_id.Text = CStr(compid)

                If version = 1 Then
                    Me.txtbx_reg_version.Text = "Standard"
                ElseIf version = 2 Then
                    Me.txtbx_reg_version.Text = "Enterprise"
                End If

                ' Showing the summary page and hiding the other three skips the wizard steps.
                Me.TabControl1.TabPages(3).Show()
                Me.TabControl1.TabPages(2).Hide()
                Me.TabControl1.TabPages(1).Hide()
                Me.TabControl1.TabPages(0).Hide()
            End If
        End If
    End Sub

    Private Sub btn_begin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_begin.Click
        Me.TabControl1.TabPages(1).Show()
        Me.TabControl1.TabPages(0).Hide()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the pricing page in the default browser.
        Process.Start("http://www.vendor.example/archivemanagerprices.html")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.TabPages(0).Show()
        Me.TabControl1.TabPages(1).Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.TabPages(2).Show()
        Me.TabControl1.TabPages(1).Hide()
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Me.TabControl1.TabPages(1).Show()
        Me.TabControl1.TabPages(2).Hide()
    End Sub

    ''' <summary>
    ''' Validates typed-in details with the same derivation as Load, using the compid computed
    ''' there.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click

        ' Each field only has to be non-empty, so whitespace passes this check and fails later at
        ' the code comparison.
        If Not Me.txtbx_name.Text.Equals("") And Not Me.txtbx_date.Text.Equals("") And Not Me.txtbx_code.Text.Equals("") Then
            Dim k1() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18}
            Dim k2() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}

            Dim CTDES As New Archive_Manager.TripleDES(k1, k2)
            Dim compInput As String = compid.ToString & Me.txtbx_name.Text.ToString & Me.txtbx_date.Text.ToString  'computer id + company name + reg date
            Dim compInput_hidden As String = "889u464hfgh68" & compid.ToString & Me.txtbx_name.Text.ToString & Me.txtbx_date.Text.ToString & "889ufsdf8fs" 'computer id + company name + reg date

            Dim compOutput As String = Nothing : Dim compOutput_hidden As String = Nothing
            compOutput = CTDES.Encrypt(compInput)
            If compOutput.ToString.Length > 40 Then
                compOutput = compOutput.Remove(40, compOutput.Length - 40)
            End If

            compOutput_hidden = CTDES.Encrypt(compInput_hidden)
            If compOutput_hidden.ToString.Length > 40 Then
                compOutput_hidden = compOutput_hidden.Remove(40, compOutput_hidden.Length - 40)
            End If

            If compOutput.ToString.Equals(Me.txtbx_code.Text.ToString) = True Then
                version = 1
            ElseIf compOutput_hidden.ToString.Equals(Me.txtbx_code.Text.ToString) = True Then
                version = 2
            Else
                version = 0
            End If

            If version = 0 Then
                MessageBox.Show("Unable to validate licence details, please check and try again")
            Else
                ' If licence validates then update localised database with details
                Me.SettingsTableAdapter.Fill(Me.AmdB1DataSet.settings)
                Dim existingsettings As DataRow
                ' The computer ID goes into the integer column and the other values into the text
                ' column, and EndEdit commits each row edit before Update writes the table back.
                existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_compid") : existingsettings("_intvalue") = Me.compid : existingsettings.EndEdit()
                existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_name") : existingsettings("_txtvalue") = Me.txtbx_name.Text : existingsettings.EndEdit()
                existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_date") : existingsettings("_txtvalue") = Me.txtbx_date.Text : existingsettings.EndEdit()
                existingsettings = Me.AmdB1DataSet.settings.Rows.Find("lic_code") : existingsettings("_txtvalue") = Me.txtbx_code.Text : existingsettings.EndEdit()
                Me.SettingsTableAdapter.Update(Me.AmdB1DataSet.settings)

                Me.TabControl1.TabPages(3).Show()
                Me.TabControl1.TabPages(2).Hide()

                Me.txtbx_reg_code.Text = Me.txtbx_date.Text
                Me.txtbx_reg_name.Text = Me.txtbx_name.Text
                Me.txtbx_reg_id.Text = CStr(compid)

                If version = 1 Then
                    Me.txtbx_reg_version.Text = "Standard"
                ElseIf version = 2 Then
                    Me.txtbx_reg_version.Text = "Enterprise"
                End If

                Me.txtbx_reg_code.Text = Me.txtbx_code.Text
                Me.txtbx_reg_name.Text = Me.txtbx_name.Text
                Me.txtbx_reg_id.Text = CStr(compid)

                If version = 1 Then
                    Me.txtbx_reg_version.Text = "Standard"
                ElseIf version = 2 Then
                    Me.txtbx_reg_version.Text = "Enterprise"
                End If

                ' Passing the version to the main form lets it apply the new edition without a
                ' restart.
                My.Forms.main.version = version
                Me.TabControl1.TabPages(3).Show()
                Me.TabControl1.TabPages(2).Hide()

            End If
        Else
            MessageBox.Show("All of the fields must be completed")
        End If
    End Sub

    ''' <summary>
    ''' Closing saves nothing; settings are written only after a successful validation.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
