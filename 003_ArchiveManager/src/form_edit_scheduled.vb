''' <summary>
''' Edits one scheduled archive job, picked by jobname. Load fills the accounts and scheduled_jobs
''' tables, and set_page then finds the job's row by key and copies its columns into the controls,
''' splitting job_starttime into a date and hour, minute and second fields. Changing the schedule
''' type enables only the controls that type uses. Save copies the controls back into the same row,
''' rebuilds job_starttime as zero-padded text, resets the day and qualifier columns the chosen type
''' does not use, and writes the table through the adapter. jobname must be set before the form
''' loads, because both set_page and Save look the row up by it.
''' </summary>
Public Class form_edit_scheduled
    ''' <summary>
    ''' Key of the row being edited, passed to Rows.Find, so it must match the primary key value of
    ''' a row in scheduled_jobs.
    ''' </summary>
    Public jobname As String = ""
    Dim stopping As Boolean = False

    Private Sub form_edit_scheduled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AccountsTableAdapter.Fill(Me.AmdB1DataSet.accounts)
        Me.Scheduled_jobsTableAdapter.Fill(Me.AmdB1DataSet.scheduled_jobs)

        ' Defaults give the monthly lists a selection even for jobs that are not monthly, so
        ' Save's monthly branch always has a day and qualifier to read; set_page overwrites them
        ' for monthly jobs.
        monthly_day.SelectedItem = "Sunday"
        monthly_dayqualifier.SelectedItem = "First"

        Me.txtbx_jobname.Text = jobname
        ' Runs after both Fill calls because it reads the row from the filled scheduled_jobs
        ' table.
        Call set_page()

    End Sub

    Public Sub set_page()
        Dim row As DataRow
        ' The lines below use row without a check, so jobname must match an existing key.
        row = AmdB1DataSet.scheduled_jobs.Rows.Find(jobname)

        ' Selecting the stored type raises SelectedIndexChanged when it matches a list item, which
        ' enables the controls for that type.
        Me.lstbx_scheduletype.SelectedItem = row.Item("scheduletype")

        Me.lstbx_utilization.SelectedItem = row.Item("job_utilization")

        Me.lstbx_username.SelectedValue = row.Item("job_username")

        ' The stored values must fall within each up-down control's Minimum and Maximum, or
        ' setting Value raises an exception.
        Years_updown.Value = CType(row.Item("job_years"), Decimal)
        Months_updown.Value = CType(row.Item("job_months"), Decimal)
        Days_updown.Value = CType(row.Item("job_days"), Decimal)

        'one of these whole blocks that follow are run depending on what one of the three stored schedules the row is.
        If row.Item("scheduletype").ToString.ToLower.Equals("once") Then
            ' A once start time is stored as the date text, a space, then hh:mm:ss, as Save builds
            ' it, for example "D 09:05:30" with date text D.
            Dim stringy As String = row.Item("job_starttime")
            'Break date from time
            Dim index, length As Integer
            Dim date_part As Date
            ' The first space divides date from time, so the stored value must contain a space for
            ' the Remove calls below to work.
            index = stringy.IndexOf(" ")
            length = stringy.Length
            length = length - index
            ' Removing from the space to the end leaves only the date text, which CType parses
            ' with the current culture.
            stringy = stringy.Remove(index, length)
            date_part = CType(stringy, Date)
            Me.lstbx_once.Value = date_part
            'break time from date string
            stringy = row.Item("job_starttime")
            ' Dropping the date part and trimming the leading space leaves "09:05:30".
            stringy = stringy.Remove(0, index)
            stringy = stringy.Trim()
            length = stringy.Length
            'parse time string
            Dim hour, min, sec As String
            ' Fixed positions assume exactly two digits for each part: Remove(2, 6) keeps "09",
            ' Remove(0, 3) then Remove(2, 3) keeps "05", and Remove(0, 6) keeps "30". Shorter text
            ' makes Remove throw.
            hour = stringy.Remove(2, 6)
            Me.drp_hours.Value = CType(hour, Decimal)
            min = stringy.Remove(0, 3)
            min = min.Remove(2, 3)
            Me.drp_minutes.Value = CType(min, Decimal)
            sec = stringy.Remove(0, 6)
            Me.drp_seconds.Value = CType(sec, Decimal)
        ElseIf row.Item("scheduletype").ToString.ToLower.Equals("weekly") Then
            Dim hour, min, sec, stringy As String
            'trim the weekly time from the stored format
            stringy = row.Item("job_starttime")
            ' Weekly times are saved with a leading space (" 09:05:30"); trimming it gives the
            ' same eight-character layout the fixed-position parse needs.
            stringy = stringy.Trim()
            'parse time string
            hour = stringy.Remove(2, 6)
            Me.drp_hours.Value = CType(hour, Decimal)
            min = stringy.Remove(0, 3)
            min = min.Remove(2, 3)
            Me.drp_minutes.Value = CType(min, Decimal)
            sec = stringy.Remove(0, 6)
            Me.drp_seconds.Value = CType(sec, Decimal)
            'checks all the checkboxes for weekly values
            If row.Item("job_sunday") = True Then
                Me.chk_sunday.Checked = True
            End If
            If row.Item("job_monday") = True Then
                Me.chk_monday.Checked = True
            End If
            If row.Item("job_tuesday") = True Then
                Me.chk_tuesday.Checked = True
            End If
            If row.Item("job_wednesday") = True Then
                Me.chk_wednesday.Checked = True
            End If
            If row.Item("job_thursday") = True Then
                Me.chk_thursday.Checked = True
            End If
            If row.Item("job_friday") = True Then
                Me.chk_friday.Checked = True
            End If
            If row.Item("job_saturday") = True Then
                Me.chk_saturday.Checked = True
            End If
        ElseIf row.Item("scheduletype").ToString.ToLower.Equals("monthly") Then
            'Set monthly days
            If row.Item("job_sunday") = True Then
                Me.monthly_day.SelectedItem = "Sunday"
            End If
            If row.Item("job_monday") = True Then
                Me.monthly_day.SelectedItem = "Monday"
            End If
            If row.Item("job_tuesday") = True Then
                Me.monthly_day.SelectedItem = "Tuesday"
            End If
            If row.Item("job_wednesday") = True Then
                Me.monthly_day.SelectedItem = "Wednesday"
            End If
            If row.Item("job_thursday") = True Then
                Me.monthly_day.SelectedItem = "Thursday"
            End If
            If row.Item("job_friday") = True Then
                Me.monthly_day.SelectedItem = "Friday"
            End If
            If row.Item("job_saturday") = True Then
                Me.monthly_day.SelectedItem = "Saturday"
            End If

            'select the qualifier for the monthly date, ie first sunday
            Me.monthly_dayqualifier.SelectedItem = row.Item("dayqualifier")
            Dim hour, min, sec, stringy As String
            'trim the monthly time from the stored format
            stringy = row.Item("job_starttime")
            stringy = stringy.Trim()
            'parse time string
            hour = stringy.Remove(2, 6)
            Me.drp_hours.Value = CType(hour, Decimal)
            min = stringy.Remove(0, 3)
            min = min.Remove(2, 3)
            Me.drp_minutes.Value = CType(min, Decimal)
            sec = stringy.Remove(0, 6)
            Me.drp_seconds.Value = CType(sec, Decimal)

        End If

        ' These six options apply to every schedule type and are copied straight from their
        ' boolean columns.
        Me.chk_delempty.Checked = row.Item("delete_empty")
        Me.chk_deltemp.Checked = row.Item("delete_temp")
        Me.chk_move.Checked = row.Item("move_files")
        Me.chk_progavoid.Checked = row.Item("program_avoid")
        Me.chk_shortcuts.Checked = row.Item("create_shortcuts")
        Me.chk_usemod.Checked = row.Item("use_modified")

        ' A job whose text2 is "graveyard" gets a different label and locked option checkboxes;
        ' because Save still writes these checkboxes, the values loaded here are stored back
        ' unchanged.
        If row.Item("text2").ToString.ToLower.Equals("graveyard") Then
            Me.SelectedDate.Text = "Graveyard files that have been in the archive for:"
            chk_delempty.Enabled = False
            chk_deltemp.Enabled = False
            chk_move.Enabled = False
            chk_progavoid.Enabled = False
            chk_shortcuts.Enabled = False
            chk_usemod.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Compares case-sensitively with "Once", "Weekly" and "Monthly"; any other selection leaves
    ''' the enabled states as they were. The hour, minute and second controls serve all three types
    ''' and are never toggled here.
    ''' </summary>
    Private Sub lstbx_scheduletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbx_scheduletype.SelectedIndexChanged
        If lstbx_scheduletype.SelectedItem = "Once" Then
            Me.lstbx_once.Enabled = True
            Me.chk_sunday.Enabled = False
            Me.chk_monday.Enabled = False
            Me.chk_tuesday.Enabled = False
            Me.chk_wednesday.Enabled = False
            Me.chk_thursday.Enabled = False
            Me.chk_friday.Enabled = False
            Me.chk_saturday.Enabled = False
            Me.monthly_dayqualifier.Enabled = False
            Me.monthly_day.Enabled = False

        ElseIf lstbx_scheduletype.SelectedItem = "Weekly" Then
            Me.lstbx_once.Enabled = False
            Me.chk_sunday.Enabled = True
            Me.chk_monday.Enabled = True
            Me.chk_tuesday.Enabled = True
            Me.chk_wednesday.Enabled = True
            Me.chk_thursday.Enabled = True
            Me.chk_friday.Enabled = True
            Me.chk_saturday.Enabled = True
            Me.monthly_dayqualifier.Enabled = False
            Me.monthly_day.Enabled = False

        ElseIf lstbx_scheduletype.SelectedItem = "Monthly" Then
            Me.lstbx_once.Enabled = False
            Me.chk_sunday.Enabled = False
            Me.chk_monday.Enabled = False
            Me.chk_tuesday.Enabled = False
            Me.chk_wednesday.Enabled = False
            Me.chk_thursday.Enabled = False
            Me.chk_friday.Enabled = False
            Me.chk_saturday.Enabled = False
            Me.monthly_dayqualifier.Enabled = True
            Me.monthly_day.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Writes into the same row set_page loaded, found again by jobname.
    ''' </summary>
    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim row As DataRow
        row = AmdB1DataSet.scheduled_jobs.Rows.Find(jobname)
        row.Item("program_avoid") = Me.chk_progavoid.Checked
        row.Item("delete_empty") = Me.chk_delempty.Checked
        row.Item("delete_temp") = Me.chk_deltemp.Checked
        row.Item("create_shortcuts") = Me.chk_shortcuts.Checked
        row.Item("move_files") = Me.chk_move.Checked
        row.Item("use_modified") = Me.chk_usemod.Checked

        ' Up-down values are Decimal; the row converts them to each column's type when assigned.
        row.Item("job_years") = Me.Years_updown.Value
        row.Item("job_months") = Me.Months_updown.Value
        row.Item("job_days") = Me.Days_updown.Value
        row.Item("job_username") = Me.lstbx_username.SelectedValue
        row.Item("job_utilization") = Me.lstbx_utilization.SelectedItem

        'We check which type of schedule is selected, then build the stored values for that schedule and reset the columns it does not use.
        If lstbx_scheduletype.SelectedItem.ToString.ToLower.Equals("once") Then
            'store a once date, one time
            Dim Date_string, hour_string, min_string, sec_string As String
            ' Converting the picker's Date to String gives date and time text in the current
            ' culture; only the part before the first space is kept as the date.
            Date_string = CType(Me.lstbx_once.Value, String)
            Dim index, length As Integer
            'store the date part of a once date from the datetime picker
            index = Date_string.IndexOf(" ")
            ' With no space in the text, the whole string is kept as the date.
            If index > -1 Then
                length = Date_string.Length
                length = length - index
                Date_string = Date_string.Remove(index, length)
            End If
            'convert number values to two digit strings
            hour_string = CType(drp_hours.Value, String)
            min_string = CType(drp_minutes.Value, String)
            sec_string = CType(drp_seconds.Value, String)
            If hour_string.Length = 1 Then
                hour_string = "0" + hour_string
            End If
            If min_string.Length = 1 Then
                min_string = ":0" + min_string
            Else
                min_string = ":" + min_string
            End If
            If sec_string.Length = 1 Then
                sec_string = ":0" + sec_string
            Else
                sec_string = ":" + sec_string
            End If
            Date_string = Date_string + " " + hour_string + min_string + sec_string
            'Adjust stored values depending on schedule type
            row.Item("scheduletype") = "Once"
            row.Item("job_starttime") = Date_string
            ' A once job clears every day flag and the qualifier, so no weekly or monthly values
            ' stay in the row.
            row.Item("job_sunday") = False
            row.Item("job_monday") = False
            row.Item("job_tuesday") = False
            row.Item("job_wednesday") = False
            row.Item("job_thursday") = False
            row.Item("job_friday") = False
            row.Item("job_saturday") = False
            row.Item("dayqualifier") = ""

        ElseIf lstbx_scheduletype.SelectedItem.Equals("Weekly") Then
            'Build string of format " dd:dd:dd"
            Dim hour_string, min_string, sec_string As String
            hour_string = CType(drp_hours.Value, String)
            min_string = CType(drp_minutes.Value, String)
            sec_string = CType(drp_seconds.Value, String)
            If hour_string.Length = 1 Then
                hour_string = "0" + hour_string
            End If
            If min_string.Length = 1 Then
                min_string = ":0" + min_string
            Else
                min_string = ":" + min_string
            End If
            If sec_string.Length = 1 Then
                sec_string = ":0" + sec_string
            Else
                sec_string = ":" + sec_string
            End If
            Dim Weekly_time As String
            ' The leading space takes the place of the date part; set_page trims it before
            ' parsing.
            Weekly_time = " " + hour_string + min_string + sec_string
            'build into new schedule value
            row.Item("scheduletype") = "Weekly"
            row.Item("job_starttime") = Weekly_time
            ' Each weekly day flag copies its checkbox, so any number of days can be set.
            row.Item("job_sunday") = chk_sunday.Checked
            row.Item("job_monday") = chk_monday.Checked
            row.Item("job_tuesday") = chk_tuesday.Checked
            row.Item("job_wednesday") = chk_wednesday.Checked
            row.Item("job_thursday") = chk_thursday.Checked
            row.Item("job_friday") = chk_friday.Checked
            row.Item("job_saturday") = chk_saturday.Checked
            ' Weekly jobs do not use a qualifier, so it is reset.
            row.Item("dayqualifier") = ""

        ElseIf lstbx_scheduletype.SelectedItem.Equals("Monthly") Then
            'Build string of format " dd:dd:dd"
            Dim hour_string, min_string, sec_string As String
            hour_string = CType(drp_hours.Value, String)
            min_string = CType(drp_minutes.Value, String)
            sec_string = CType(drp_seconds.Value, String)
            If hour_string.Length = 1 Then
                hour_string = "0" + hour_string
            End If
            If min_string.Length = 1 Then
                min_string = ":0" + min_string
            Else
                min_string = ":" + min_string
            End If
            If sec_string.Length = 1 Then
                sec_string = ":0" + sec_string
            Else
                sec_string = ":" + sec_string
            End If
            Dim Monthly_time As String
            Monthly_time = " " + hour_string + min_string + sec_string
            'build into new schedule value
            row.Item("job_starttime") = Monthly_time
            ' Exactly one day flag ends up True, the one matching monthly_day, which is the layout
            ' set_page reads back. This relies on monthly_day having a selection, which Load's
            ' default ensures.
            If monthly_day.SelectedItem.Equals("Sunday") Then
                row.Item("job_sunday") = True
            Else
                row.Item("job_sunday") = False
            End If
            If monthly_day.SelectedItem.Equals("Monday") Then
                row.Item("job_monday") = True
            Else
                row.Item("job_monday") = False
            End If
            If monthly_day.SelectedItem.Equals("Tuesday") Then
                row.Item("job_tuesday") = True
            Else
                row.Item("job_tuesday") = False
            End If
            If monthly_day.SelectedItem.Equals("Wednesday") Then
                row.Item("job_wednesday") = True
            Else
                row.Item("job_wednesday") = False
            End If
            If monthly_day.SelectedItem.Equals("Thursday") Then
                row.Item("job_thursday") = True
            Else
                row.Item("job_thursday") = False
            End If
            If monthly_day.SelectedItem.Equals("Friday") Then
                row.Item("job_friday") = True
            Else
                row.Item("job_friday") = False
            End If
            If monthly_day.SelectedItem.Equals("Saturday") Then
                row.Item("job_saturday") = True
            Else
                row.Item("job_saturday") = False
            End If
            row.Item("scheduletype") = "Monthly"
            ' Stores the qualifier text set_page selects again on the next edit.
            row.Item("dayqualifier") = Me.monthly_dayqualifier.SelectedItem
        End If

        ' EndEdit commits the row's pending edit before Update sends the table's changes to the
        ' database; AcceptChanges then marks the rows unchanged. If Update throws, the message box
        ' and Close are skipped.
        row.EndEdit()
        Me.Scheduled_jobsTableAdapter.Update(Me.AmdB1DataSet.scheduled_jobs)
        AmdB1DataSet.scheduled_jobs.AcceptChanges()
        MessageBox.Show("Job edited sucessfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing, because the row changes only in Save; edits made in the controls are
    ''' discarded.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub
End Class
