' Runs a multi-page wizard that gathers the settings for a new archive job, stores them as one row
' of the scheduled_jobs table and then writes an HTML log file for that job. All pages sit in one
' TabControl whose tab strip is clipped away, so the Next and Back handlers move between pages by
' showing one page index and hiding the current one. The browse handler checks the chosen UNC
' source against the version field and the stored archive location, and derives the destination
' path kept in a form-level field. The create handler reads the controls from every page, fills
' the schedule columns through applyschedule, replaces any job with the same name and closes the
' form.
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading

Public Class wizard_new_archive_job
    ''' <summary>
    ''' Read only in btn_browse_Click: 2 accepts any UNC path, while 1 and 0 require the path to be
    ''' on this machine; any other value skips the machine check. It is public and starts at 0, so a
    ''' caller must set it before the user browses.
    ''' </summary>
    Public version As Integer = 0
    ''' <summary>
    ''' The key is opened read-only at construction, so it must exist in HKLM before the form is
    ''' created; OpenSubKey returns Nothing for a missing key.
    ''' </summary>
    Dim regKey As Microsoft.Win32.RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Read once, when the form is built; the default path is used when the InstLoc value is
    ''' absent. It roots both the log file path and the footer image path written by
    ''' btn_create_Click.
    ''' </summary>
    Dim InstLoc As String = regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager")

    Private Sub wizard_new_archive_job_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccountsTableAdapter.Fill(AmdB1DataSet.accounts)

        ' Clips the control to the bounds of the first page, so the tab strip outside that
        ' rectangle is not drawn and pages change only through the buttons below.
        TabControl1.Region = New Region(New RectangleF(TabControl1.TabPages(0).Left, _
                                                           TabControl1.TabPages(0).Top, _
                                                           TabControl1.TabPages(0).Width, _
                                                           TabControl1.TabPages(0).Height))

        ' Selecting Once and then calling setmenu means only the date picker among the schedule
        ' controls is enabled when the wizard opens.
        lstbx_scheduletype.SelectedItem = "Once"
        setmenu()
        lstbx_utilization.SelectedItem = "Normal"
        monthly_day.SelectedItem = "Sunday"
        monthly_dayqualifier.SelectedItem = "First"
        Years_updown.Value = 3

    End Sub

    Private Sub wizard_new_archive_job_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Releases the registry key opened by the field initializer; it stays open for the whole
        ' life of the form.
        regKey.Close()
    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click
        FolderBrowserDialog1.Description = "Where would you like to archive from?"
        FolderBrowserDialog1.ShowNewFolderButton = True

        ' Nothing changes unless the dialog returns OK, so cancelling keeps any source and
        ' destination chosen earlier.
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not FolderBrowserDialog1.SelectedPath Is Nothing Then

                Dim valid As Boolean = True

                ' VB strings have no escapes, so "\\" is two backslashes and IndexOf = 0 means the
                ' lower-cased path begins with a UNC prefix; a drive path such as c:\data fails
                ' here whatever the version.
                If Not FolderBrowserDialog1.SelectedPath.ToLower.IndexOf("\\") = 0 Then
                    MessageBox.Show("Archive Manager is designed to archive network shares, and as such you should only select content by browsing through Network Neighborhood or or entering UNC paths.")
                    valid = False

                ElseIf version = 2 Then
                    'enterprise can do anything as long as the network path is correct

                    valid = True

                ElseIf version = 1 Then
                    'standard can only archive local content

                    If FolderBrowserDialog1.SelectedPath.ToLower.IndexOf("\\" & My.Computer.Name.ToLower & "\") = 0 Then
                        valid = True
                    Else
                        valid = False
                        MessageBox.Show("The standard version of Archive Manager can only archive its local content, although the archive itself can be on another machine.")
                    End If

                ElseIf version = 0 Then
                    'unreg can only archive local content

                    If FolderBrowserDialog1.SelectedPath.ToLower.IndexOf("\\" & My.Computer.Name.ToLower & "\") = 0 Then
                        valid = True
                    Else
                        valid = False
                        MessageBox.Show("The un-registered version of Archive Manager can only archive its local content, although the archive itself can be on another machine.")
                    End If
                End If

                ' The settings table is refilled on each browse and searched by its primary key; a
                ' row keyed archivelocation must exist, because its _txtvalue is read with no
                ' Nothing check.
                SettingsTableAdapter.Fill(AmdB1DataSet.settings)
                Dim dsrow As DataRow = AmdB1DataSet.settings.Rows.Find("archivelocation")


                ' A prefix match on the lower-cased archive location rejects the archive share and
                ' everything under it; the message appears only for paths that passed the version
                ' rules, so a rejected path shows one message.
                If FolderBrowserDialog1.SelectedPath.ToLower.IndexOf(dsrow("_txtvalue").ToString.ToLower) = 0 And valid = True Then
                    MessageBox.Show("You cannot archive your archive share. To remove files from your archive create a 'graveyard files' job.")
                Else
                    If valid = True Then
                        ' The source is stored lower-cased, and Next on the first page is enabled
                        ' here once a path passes every check.
                        txtbx_source.Text = FolderBrowserDialog1.SelectedPath.ToLower
                        btn_next.Enabled = True

                        'prepare the destination variable
                        destination = txtbx_source.Text.ToLower
                        ' For \\server\share\my docs, dropping the first two characters, turning
                        ' slashes into dashes and removing spaces gives server-share-mydocs, which
                        ' is then placed under the archive location as
                        ' location\server-share-mydocs.
                        destination = destination.Remove(0, 2)
                        destination = destination.Replace("\", "-")
                        destination = destination.Replace("/", "-")
                        destination = destination.Replace(" ", "")
                        destination = dsrow("_txtvalue") & "\" & destination

                    End If
                End If

            End If
        End If


    End Sub
    ''' <summary>
    ''' Set only by btn_browse_Click and written to job_destination in btn_create_Click; it stays
    ''' empty until a valid source has been chosen.
    ''' </summary>
    Dim destination As String = ""

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        ' Moves from page 0 to page 1 only when a source is filled in.
        If Not txtbx_source.Text.Trim.Equals("") Then

            TabControl1.TabPages(1).Show()
            TabControl1.TabPages(0).Hide()
        End If
    End Sub


    Private Sub btn_next2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next2.Click


        ' The cleaned name becomes both the primary key of the job row and the log file name, so
        ' characters that could break a file name are replaced or removed.
        If Not txtbx_name.Text.Trim.Equals("") Then

            Dim startstring As String
            startstring = txtbx_name.Text.Trim

            startstring = Trim(startstring)
            ' Order matters: for a:/b the slash becomes a dash (a:-b), the colon then becomes a
            ' dash (a--b), and the double dash is removed below, leaving ab.
            startstring = Replace(startstring, "/", "-")
            startstring = Replace(startstring, "\", "-")
            startstring = Replace(startstring, ".", "-")
            startstring = Replace(startstring, Chr(34), "")
            startstring = Replace(startstring, ":", "-")
            startstring = Replace(startstring, "*", "-")
            startstring = Replace(startstring, "?", "")
            startstring = Replace(startstring, ",", "-")
            startstring = Replace(startstring, ">", "-")
            startstring = Replace(startstring, "<", "-")
            ' Runs after the earlier replacements, so dash pairs they produce are dropped, while
            ' parentheses are replaced afterwards, so (x) still ends up as -x-.
            startstring = Replace(startstring, "--", "")
            startstring = Replace(startstring, "(", "-")
            startstring = Replace(startstring, ")", "-")

            ' Refreshing from the database before Rows.Find on the primary key means a job saved
            ' since the wizard opened is also seen.
            Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
            Dim exists As Boolean = False

            If AmdB1DataSet.scheduled_jobs.Rows.Find(startstring) Is Nothing Then

                ' Writing the cleaned name back means btn_create_Click looks up and saves the same
                ' key that was checked here.
                txtbx_name.Text = startstring
                TabControl1.TabPages(2).Show()
                TabControl1.TabPages(1).Hide()
            Else
                ' Yes only lets the wizard go on; the existing row is deleted later in
                ' btn_create_Click, and No leaves the user on the name page.
                If MessageBox.Show("The job already exists, do you wish to overwrite it?", "Job Already Exists", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                    txtbx_name.Text = startstring
                    TabControl1.TabPages(2).Show()
                    TabControl1.TabPages(1).Hide()
                End If
            End If

        End If


    End Sub

    Private Sub btn_back2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back2.Click
        ' Going back runs the same cleaning and existence check as btn_next2_Click, while a blank
        ' name returns to page 0 with no check.
        If Not txtbx_name.Text.Trim.Equals("") Then

            Dim startstring As String
            startstring = txtbx_name.Text.Trim

            startstring = Trim(startstring)
            startstring = Replace(startstring, "/", "-")
            startstring = Replace(startstring, "\", "-")
            startstring = Replace(startstring, ".", "-")
            startstring = Replace(startstring, Chr(34), "")
            startstring = Replace(startstring, ":", "-")
            startstring = Replace(startstring, "*", "-")
            startstring = Replace(startstring, "?", "")
            startstring = Replace(startstring, ",", "-")
            startstring = Replace(startstring, ">", "-")
            startstring = Replace(startstring, "<", "-")
            startstring = Replace(startstring, "--", "")
            startstring = Replace(startstring, "(", "-")
            startstring = Replace(startstring, ")", "-")

            Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)
            Dim exists As Boolean = False

            If AmdB1DataSet.scheduled_jobs.Rows.Find(startstring) Is Nothing Then

                txtbx_name.Text = startstring
                TabControl1.TabPages(0).Show()
                TabControl1.TabPages(1).Hide()
            Else
                If MessageBox.Show("The job already exists, do you wish to overwrite it?", "Job Already Exists", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                    txtbx_name.Text = startstring
                    TabControl1.TabPages(0).Show()
                    TabControl1.TabPages(1).Hide()
                End If
            End If

        Else
            TabControl1.TabPages(0).Show()
            TabControl1.TabPages(1).Hide()
        End If
    End Sub

    Private Sub txtbx_name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbx_name.TextChanged
        ' Next on the name page is enabled only while the name has non-blank text.
        If Not txtbx_name.Text.Trim.Equals("") Then
            btn_next2.Enabled = True
        Else
            btn_next2.Enabled = False

        End If
    End Sub

    Private Sub btn_next3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next3.Click
        ' Back handlers mirror the Next ones with the two page indices swapped.
        TabControl1.TabPages(3).Show()
        TabControl1.TabPages(2).Hide()
    End Sub

    Private Sub btn_back3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back3.Click
        TabControl1.TabPages(1).Show()
        TabControl1.TabPages(2).Hide()

    End Sub

    Private Sub btn_back4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back4.Click
        TabControl1.TabPages(2).Show()
        TabControl1.TabPages(3).Hide()
    End Sub

    Private Sub btn_next4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next4.Click
        TabControl1.TabPages(4).Show()
        TabControl1.TabPages(3).Hide()
    End Sub
    Private Sub tab_utilization_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab_utilization.Enter
        ' Entering the utilization page resets the choice to the second list entry each time,
        ' replacing the Normal set on load and any earlier pick.
        lstbx_utilization.SelectedIndex = 1
    End Sub


    Private Sub btn_back5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back5.Click
        TabControl1.TabPages(3).Show()
        TabControl1.TabPages(4).Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'go to page 6
        TabControl1.TabPages(5).Show()
        TabControl1.TabPages(4).Hide()

    End Sub

    Private Sub btn_next5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.TabPages(5).Show()
        TabControl1.TabPages(4).Hide()
    End Sub

    ''' <summary>
    ''' Enables only the controls the chosen schedule type uses: the date for Once, the seven day
    ''' boxes for Weekly, the qualifier and day lists for Monthly. Any other selection leaves every
    ''' enabled state as it was.
    ''' </summary>
    Private Sub setmenu()
        If lstbx_scheduletype.SelectedItem = "Once" Then
            once_date.Enabled = True

            'disable checkboxes
            chk_sunday.Enabled = False
            chk_monday.Enabled = False
            chk_tuesday.Enabled = False
            chk_wednesday.Enabled = False
            chk_thursday.Enabled = False
            chk_friday.Enabled = False
            chk_saturday.Enabled = False

            'disable monhtly dropdowns

            monthly_dayqualifier.Enabled = False
            monthly_day.Enabled = False
        ElseIf lstbx_scheduletype.SelectedItem = "Weekly" Then
            'enable checkboxes
            once_date.Enabled = False

            chk_sunday.Enabled = True
            chk_monday.Enabled = True
            chk_tuesday.Enabled = True
            chk_wednesday.Enabled = True
            chk_thursday.Enabled = True
            chk_friday.Enabled = True
            chk_saturday.Enabled = True

            'disable monhtly dropdowns

            monthly_dayqualifier.Enabled = False
            monthly_day.Enabled = False

        ElseIf lstbx_scheduletype.SelectedItem = "Monthly" Then
            'disable checkboxes
            once_date.Enabled = False

            chk_sunday.Enabled = False
            chk_monday.Enabled = False
            chk_tuesday.Enabled = False
            chk_wednesday.Enabled = False
            chk_thursday.Enabled = False
            chk_friday.Enabled = False
            chk_saturday.Enabled = False

            'enable monhtly dropdowns

            monthly_dayqualifier.Enabled = True
            monthly_day.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Fills job_starttime, job_startdate, the seven day flags and dayqualifier according to the
    ''' schedule type and hands back the same row; with no declared return type the result is an
    ''' Object that the caller assigns back to its DataRow.
    ''' </summary>
    Private Function applyschedule(ByVal dsrow As DataRow)
        If lstbx_scheduletype.SelectedItem.Equals("Once") Then

            ' Keeps the date part of the picker's value as a string, so the time chosen below takes
            ' the place of the picker's own time.
            Dim txt As String = once_date.Value.ToShortDateString

            'now fomrat the time

            Dim a As String
            Dim b As String
            Dim c As String

            ' The numeric values become plain strings, so 9, 5 and 30 give 9, 5 and 30; the
            ' padding below turns them into 09, :05 and :30, that is 09:05:30.
            a = hours.Value
            b = minutes.Value
            c = seconds.Value

            If a.Length = 1 Then a = "0" & a
            If b.Length = 1 Then
                b = ":0" & b
            Else
                b = ":" & b
            End If
            If c.Length = 1 Then
                c = ":0" & c
            Else
                c = ":" & c
            End If


            ' Produces the short date in the current culture's format followed by a space and the
            ' time, for example the date then 09:05:30.
            txt = txt & " " & a & b & c

            dsrow("job_starttime") = txt

            ' A Once job keeps its whole date and time in job_starttime, so job_startdate is
            ' blanked and every day flag and the qualifier are cleared.
            dsrow("job_startdate") = ""

            dsrow("job_sunday") = False
            dsrow("job_monday") = False
            dsrow("job_tuesday") = False
            dsrow("job_wednesday") = False
            dsrow("job_thursday") = False
            dsrow("job_friday") = False
            dsrow("job_saturday") = False
            dsrow("dayqualifier") = ""


        ElseIf lstbx_scheduletype.SelectedItem.Equals("Weekly") Then
            'same as above but without the date

            'now fomrat the time

            Dim a As String
            Dim b As String
            Dim c As String

            a = hours.Value
            b = minutes.Value
            c = seconds.Value

            If a.Length = 1 Then a = "0" & a
            If b.Length = 1 Then
                b = ":0" & b
            Else
                b = ":" & b
            End If
            If c.Length = 1 Then
                c = ":0" & c
            Else
                c = ":" & c
            End If


            Dim time As String

            ' Weekly times are stored with a leading space, for example " 09:05:30", the same
            ' shape as the Once value with the date part left out.
            time = " " & a & b & c

            dsrow("job_starttime") = time

            dsrow("job_startdate") = ""

            ' Each day flag copies its checkbox, so a weekly job may run on any mix of days,
            ' including none.
            dsrow("job_sunday") = chk_sunday.Checked
            dsrow("job_monday") = chk_monday.Checked
            dsrow("job_tuesday") = chk_tuesday.Checked
            dsrow("job_wednesday") = chk_wednesday.Checked
            dsrow("job_thursday") = chk_thursday.Checked
            dsrow("job_friday") = chk_friday.Checked
            dsrow("job_saturday") = chk_saturday.Checked
            dsrow("dayqualifier") = ""


        ElseIf lstbx_scheduletype.SelectedItem.Equals("Monthly") Then
            'same as above but without the date

            'now fomrat the time

            Dim a As String
            Dim b As String
            Dim c As String

            a = hours.Value
            b = minutes.Value
            c = seconds.Value

            If a.Length = 1 Then a = "0" & a
            If b.Length = 1 Then
                b = ":0" & b
            Else
                b = ":" & b
            End If
            If c.Length = 1 Then
                c = ":0" & c
            Else
                c = ":" & c
            End If


            Dim time As String

            time = " " & a & b & c

            dsrow("job_starttime") = time

            dsrow("job_startdate") = ""

            'the ones below the same as they are used for start time on a weekly schedule, for monthly - we use the monthly setting below to workout when the job should run
            If monthly_day.SelectedItem.Equals("Sunday") Then
                dsrow("job_sunday") = True
            Else
                dsrow("job_sunday") = False
            End If
            If monthly_day.SelectedItem.Equals("Monday") Then
                dsrow("job_monday") = True
            Else
                dsrow("job_monday") = False
            End If
            If monthly_day.SelectedItem.Equals("Tuesday") Then
                dsrow("job_tuesday") = True
            Else
                dsrow("job_tuesday") = False
            End If
            If monthly_day.SelectedItem.Equals("Wednesday") Then
                dsrow("job_wednesday") = True
            Else
                dsrow("job_wednesday") = False
            End If
            If monthly_day.SelectedItem.Equals("Thursday") Then
                dsrow("job_thursday") = True
            Else
                dsrow("job_thursday") = False
            End If
            If monthly_day.SelectedItem.Equals("Friday") Then
                dsrow("job_friday") = True
            Else
                dsrow("job_friday") = False
            End If
            If monthly_day.SelectedItem.Equals("Saturday") Then
                dsrow("job_saturday") = True
            Else
                dsrow("job_saturday") = False
            End If


            ' Together with the single day flag, this records which weekday in the month the job
            ' runs, for example First with Sunday.
            dsrow("dayqualifier") = monthly_dayqualifier.SelectedItem

        End If

        Return dsrow
    End Function

    Private Sub lstbx_scheduletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbx_scheduletype.SelectedIndexChanged
        setmenu()
    End Sub

    Private Sub btn_next6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next6.Click
        TabControl1.TabPages(6).Show()
        TabControl1.TabPages(5).Hide()
    End Sub

    Private Sub btn_back6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back6.Click
        TabControl1.TabPages(4).Show()
        TabControl1.TabPages(5).Hide()
    End Sub

    Private Sub btn_back7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back7.Click
        TabControl1.TabPages(5).Show()
        TabControl1.TabPages(6).Hide()
    End Sub

    Private Sub btn_next7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next7.Click
        TabControl1.TabPages(7).Show()
        TabControl1.TabPages(6).Hide()
    End Sub

    Private Sub btn_back8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back8.Click
        TabControl1.TabPages(6).Show()
        TabControl1.TabPages(7).Hide()
    End Sub

    Private Sub btn_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_create.Click
        'add values to the database
        Scheduled_jobsTableAdapter.Fill(AmdB1DataSet.scheduled_jobs)

        Dim dsrow As DataRow

        ' An existing job with the same name is deleted here, which is the overwrite the user
        ' agreed to on the name page.
        If Not AmdB1DataSet.scheduled_jobs.Rows.Find(txtbx_name.Text.Trim) Is Nothing Then
            dsrow = AmdB1DataSet.scheduled_jobs.Rows.Find(txtbx_name.Text.Trim)

            dsrow.Delete()
            dsrow.EndEdit()

            ' The deletion is sent to the database and accepted before the new row is built, so
            ' the old record is gone before the replacement is inserted.
            Me.Scheduled_jobsTableAdapter.Update(Me.AmdB1DataSet.scheduled_jobs)
            Me.AmdB1DataSet.scheduled_jobs.AcceptChanges()

        End If

        dsrow = Me.AmdB1DataSet.scheduled_jobs.NewRow()

        ' The name was already trimmed and cleaned when leaving the name page, so this matches the
        ' key used for the lookups above.
        dsrow("job_name") = txtbx_name.Text
        dsrow("job_destination") = destination
        dsrow("job_source") = txtbx_source.Text.Trim
        ' archivedate and lastrun start at a fixed past timestamp and lastrunresult at success, so
        ' a new job begins with a completed-run history.
        dsrow("archivedate") = "01/01/2000 12:00:00"

        dsrow("use_modified") = chkbx_usemod.Checked
        dsrow("move_files") = chkbx_move.Checked
        dsrow("create_shortcuts") = chkbx_createshortcuts.Checked
        dsrow("delete_empty") = chk_delempty.Checked
        dsrow("delete_temp") = chk_deltemp.Checked
        dsrow("program_avoid") = chk_avoidprogs.Checked
        dsrow("job_username") = lstbx_username.SelectedValue
        dsrow("job_utilization") = lstbx_utilization.SelectedItem
        dsrow("scheduletype") = lstbx_scheduletype.SelectedItem

        ' Must follow the scheduletype assignment and precede the insert, because it fills the
        ' schedule columns on this same row.
        dsrow = applyschedule(dsrow)

        ' The three retention values are stored separately, not combined into one span.
        dsrow("job_years") = Years_updown.Value
        dsrow("job_months") = months_updown.Value
        dsrow("job_days") = Days_updown.Value

        dsrow("lastrun") = "01/01/2000 12:00:00"
        dsrow("text1") = ""
        dsrow("text2") = "Archive"

        dsrow("lastrunresult") = "success"

        ' Adding, then calling Update inserts the row, and AcceptChanges marks it unchanged so a
        ' later Update does not send it again.
        Me.AmdB1DataSet.scheduled_jobs.Rows.Add(dsrow)
        dsrow.EndEdit()
        Me.Scheduled_jobsTableAdapter.Update(Me.AmdB1DataSet.scheduled_jobs)
        Me.AmdB1DataSet.scheduled_jobs.AcceptChanges()

        'now create the log file for later use

        Dim errorlogpath As String = InstLoc & "\Scheduled\Errorlogs\" & txtbx_name.Text.Trim & ".html"
        Dim problemwithlog As Boolean = False


        If File.Exists(errorlogpath) = True Then

            Try

                ' Resetting attributes to Normal lets a read-only log be deleted before it is
                ' rewritten.
                File.SetAttributes(errorlogpath, FileAttributes.Normal)


                File.Delete(errorlogpath)

                ' Append is False, so the writer always starts a fresh file.
                Dim objWriter As New System.IO.StreamWriter(errorlogpath, False)


                objWriter.WriteLine("<html><body>")
                objWriter.WriteLine("<p><span style=""background-color: #67A6CB""><font size=""5"" face=""Arial"">          Logfile for -" & txtbx_name.Text.Trim & "          </font></span></p>")
                objWriter.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Logfile created - " & My.Computer.Clock.LocalTime & " </font></span></p>")
                ' The footer image is referenced by its path in the install folder rather than
                ' copied next to the log.
                objWriter.WriteLine("<p><img border=""0"" src=""" & InstLoc & "\footer.bmp"" width=""525"" height=""90""></p>")
                objWriter.WriteLine("<html></body>")

                objWriter.Close()

            Catch objex As Exception
                ' The job row is already saved by now, so a log failure only replaces the success
                ' message with this prompt.
                problemwithlog = True
                MessageBox.Show("Error preparing log file, please delete " & errorlogpath & " manually and retry creating this job.")

            End Try

        Else
            'create new file

            Try


                ' The new-file branch writes the same HTML as the branch above, after pausing one
                ' second with the writer open.
                Dim objWriter As New System.IO.StreamWriter(errorlogpath, False)
                Thread.Sleep(1000)

                objWriter.WriteLine("<html><body>")
                objWriter.WriteLine("<p><span style=""background-color: #67A6CB""><font size=""5"" face=""Arial"">Logfile for -" & txtbx_name.Text.Trim & "</font></span></p>")
                objWriter.WriteLine("<p><font face=""Arial"" color=""#0000FF"">Logfile created - " & My.Computer.Clock.LocalTime & " </font></span></p>")
                objWriter.WriteLine("<p><img border=""0"" src=""" & InstLoc & "\footer.bmp"" width=""525"" height=""90""></p>")
                objWriter.WriteLine("<html></body>")

                objWriter.Close()

            Catch objex As Exception
                problemwithlog = True
                MessageBox.Show("Error preparing log file, please delete " & errorlogpath & " manually and retry creating this job.")

            End Try

        End If

        ' The success message appears only when the log file was written without an exception.
        If problemwithlog = False Then
            MessageBox.Show("Job scheduled sucessfully")
        End If


        ' The form closes in every case, including after a log failure.
        Me.Close()

    End Sub
End Class
