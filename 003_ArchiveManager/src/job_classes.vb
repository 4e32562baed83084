' Holds the settings of one scheduled job in public fields and writes them as a row of the
' scheduled_jobs table in a local SQL Server Express database. Two classes carry the same fields
' and the same save routine, and differ only in the defaults of job_text1 and job_text2. A caller
' sets the fields and then calls savejob. Saving replaces any stored row found under the
' lowercased job name: the old row is deleted in the database first, then a new row built from
' every field is inserted. Each object also reads an install location from the registry while it
' is being built.
Imports System.Data.SqlClient
Imports Microsoft.Win32
''' <summary>
''' Each public field maps to one scheduled_jobs column in savejob, and the initial values below are
''' what a job gets for any field the caller leaves unset.
''' </summary>
Public Class job_new_archive
    Public job_name As String = ""
    Public job_destination As String = ""
    Public job_source As String = ""
    ''' <summary>
    ''' Date and time values are kept as strings and copied into the row as they are, so their
    ''' format is whatever the caller puts here.
    ''' </summary>
    Public job_archivedate As String = "01/01/2000 00:00"

    Public job_usemodified As Boolean = True
    Public job_movefiles As Boolean = True
    Public job_createshortcuts As Boolean = True
    Public job_deleteempty As Boolean = False
    Public job_deletetemp As Boolean = True
    Public job_programavoid As Boolean = True

    Public job_username As String = ""
    Public job_utilization As String = "Normal"
    Public job_lastrunresult As String = "not yet run"

    ''' <summary>
    ''' The schedule type and the seven day flags are stored side by side, and savejob writes all of
    ''' them without checking them against each other.
    ''' </summary>
    Public job_scheduletype As String = "Once"
    Public job_starttime As String = "01/01/2000 00:00"
    Public job_startdate As String = "01/01/2000 00:00"

    Public job_sunday As Boolean = False
    Public job_monday As Boolean = False
    Public job_tuesday As Boolean = False
    Public job_wednesday As Boolean = False
    Public job_thursday As Boolean = False
    Public job_friday As Boolean = False
    Public job_saturday As Boolean = False

    Public job_dayqualifier As String = ""

    Public job_years As Integer = 3
    Public job_months As Integer = 0
    Public job_days As Integer = 0

    Public job_lastrun As String = "01/01/2000 00:00"
    Public job_text1 As String = " "
    ''' <summary>
    ''' Besides text2 being "archive", text1 defaulting to a single space is the only other default
    ''' that differs from job_new_graveyard, where it is empty.
    ''' </summary>
    Public job_text2 As String = "archive"

    ''' <summary>
    ''' The key is opened read-only when the object is built. OpenSubKey returns Nothing if the key
    ''' is absent, and the next initializer then throws, so no job object can be created.
    ''' </summary>
    Private regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' Field initializers run before the body of Sub New, so this value is read while the key is
    ''' still open. If the InstLoc value is absent, the given default path is used.
    ''' </summary>
    Private InstLoc As String = regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager")

    ''' <summary>
    ''' Closes the key opened by the initializers, so regKey must not be read after construction.
    ''' </summary>
    Public Sub New()
        regKey.Close()
    End Sub

    ''' <summary>
    ''' Returns True whenever it runs to the end. Database or data errors come out as exceptions
    ''' instead of a False result.
    ''' </summary>
    Public Function savejob()
        Dim ret = True
        Dim ds As New DataSet
        Dim conn As New SqlClient.SqlConnection("Data Source=.\SQLExpress;Initial Catalog=AMDB1;Persist Security Info=True;User ID=prog_archivemanager;Password=YOUR_PASSWORD")
        Dim da As New SqlClient.SqlDataAdapter("Select * from scheduled_jobs", conn)
        ' AddWithKey loads the table's primary key from the database, and Rows.Find below needs
        ' it. Without a key, Find throws.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        ' The command builder derives, from the select statement, the delete and insert commands
        ' that da.Update runs.
        Dim cb As New SqlClient.SqlCommandBuilder(da)
        Dim dr As DataRow
        conn.Open()
        ' The whole table is loaded on every save, so the cost grows with the number of stored
        ' jobs.
        da.Fill(ds, "scheduled_jobs")
        ' Find searches the primary key with the lowercased name, the same value the new row gets
        ' in job_name. So saving "Backup" after "backup" replaces that row rather than adding a
        ' second one.
        If ds.Tables("scheduled_jobs").Rows.Find(job_name.ToLower) IsNot Nothing Then
            dr = ds.Tables("scheduled_jobs").Rows.Find(job_name.ToLower)
            dr.Delete()
            dr.EndEdit()
            Dim delcmd As SqlCommand = cb.GetDeleteCommand
            ' The delete is sent to the database on its own, before the insert, so the new row
            ' under the same name does not meet the old one. AcceptChanges then drops the deleted
            ' row from the in-memory table.
            da.Update(ds, "scheduled_jobs")
            ds.Tables("scheduled_jobs").AcceptChanges()
        End If

        ' NewRow gives a detached row with the table's columns, and every column is then set from
        ' its matching field.
        dr = ds.Tables("scheduled_jobs").NewRow()
        dr("job_name") = job_name.ToLower
        dr("job_destination") = job_destination
        dr("job_source") = job_source
        dr("archivedate") = job_archivedate
        dr("use_modified") = job_usemodified
        dr("move_files") = job_movefiles
        dr("create_shortcuts") = job_createshortcuts
        dr("delete_empty") = job_deleteempty
        dr("delete_temp") = job_deletetemp
        dr("program_avoid") = job_programavoid
        dr("job_username") = job_username
        dr("job_utilization") = job_utilization
        dr("lastrunresult") = job_lastrunresult
        dr("scheduletype") = job_scheduletype
        dr("job_starttime") = job_starttime
        dr("job_startdate") = job_startdate
        dr("job_sunday") = job_sunday
        dr("job_monday") = job_monday
        dr("job_tuesday") = job_tuesday
        dr("job_wednesday") = job_wednesday
        dr("job_thursday") = job_thursday
        dr("job_friday") = job_friday
        dr("job_saturday") = job_saturday
        dr("dayqualifier") = job_dayqualifier
        dr("job_years") = job_years
        dr("job_months") = job_months
        dr("job_days") = job_days
        dr("lastrun") = job_lastrun
        dr("text1") = job_text1
        dr("text2") = job_text2

        ' Adding the row marks it as Added, which is what makes the next Update send an insert for
        ' it.
        ds.Tables("scheduled_jobs").Rows.Add(dr)
        dr.EndEdit()

        Dim svecmd As SqlCommand = cb.GetInsertCommand
        ' Only the new row has pending changes at this point, so this Update runs a single insert.
        da.Update(ds, "scheduled_jobs")

        ds.Tables("scheduled_jobs").AcceptChanges()
        conn.Close()

        Return ret
    End Function
End Class
''' <summary>
''' Has the same fields and save routine as job_new_archive, except that text1 defaults to empty and
''' text2 to "graveyard". Both classes write to the same table, so a name saved by one replaces the
''' row saved by the other.
''' </summary>
Public Class job_new_graveyard
    Public job_name As String = ""
    Public job_destination As String = ""
    Public job_source As String = ""
    Public job_archivedate As String = "01/01/2000 00:00"

    Public job_usemodified As Boolean = True
    Public job_movefiles As Boolean = True
    Public job_createshortcuts As Boolean = True
    Public job_deleteempty As Boolean = False
    Public job_deletetemp As Boolean = True
    Public job_programavoid As Boolean = True

    Public job_username As String = ""
    Public job_utilization As String = "Normal"
    Public job_lastrunresult As String = "not yet run"

    Public job_scheduletype As String = "Once"
    Public job_starttime As String = "01/01/2000 00:00"
    Public job_startdate As String = "01/01/2000 00:00"

    Public job_sunday As Boolean = False
    Public job_monday As Boolean = False
    Public job_tuesday As Boolean = False
    Public job_wednesday As Boolean = False
    Public job_thursday As Boolean = False
    Public job_friday As Boolean = False
    Public job_saturday As Boolean = False

    Public job_dayqualifier As String = ""

    Public job_years As Integer = 3
    Public job_months As Integer = 0
    Public job_days As Integer = 0

    Public job_lastrun As String = "01/01/2000 00:00"
    Public job_text1 As String = ""
    Public job_text2 As String = "graveyard"

    Private regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", False)
    ''' <summary>
    ''' As in job_new_archive, the key is read during initialization and closed in Sub New, and a
    ''' missing key makes construction throw.
    ''' </summary>
    Private InstLoc As String = regKey.GetValue("InstLoc", "C:\Program Files\Archive Manager")

    Public Sub New()
        regKey.Close()
    End Sub

    ''' <summary>
    ''' Works exactly as job_new_archive.savejob: it deletes any row found under the lowercased
    ''' name, inserts the fields as a new row, and returns True when it completes.
    ''' </summary>
    Public Function savejob()
        Dim ret = True
        Dim ds As New DataSet
        Dim conn As New SqlClient.SqlConnection("Data Source=.\SQLExpress;Initial Catalog=AMDB1;Persist Security Info=True;User ID=prog_archivemanager;Password=YOUR_PASSWORD")
        Dim da As New SqlClient.SqlDataAdapter("Select * from scheduled_jobs", conn)
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Dim cb As New SqlClient.SqlCommandBuilder(da)
        Dim dr As DataRow
        conn.Open()
        da.Fill(ds, "scheduled_jobs")
        If ds.Tables("scheduled_jobs").Rows.Find(job_name.ToLower) IsNot Nothing Then
            dr = ds.Tables("scheduled_jobs").Rows.Find(job_name.ToLower)
            dr.Delete()
            dr.EndEdit()
            Dim delcmd As SqlCommand = cb.GetDeleteCommand
            da.Update(ds, "scheduled_jobs")
            ds.Tables("scheduled_jobs").AcceptChanges()
        End If

        dr = ds.Tables("scheduled_jobs").NewRow()
        dr("job_name") = job_name.ToLower
        dr("job_destination") = job_destination
        dr("job_source") = job_source
        dr("archivedate") = job_archivedate
        dr("use_modified") = job_usemodified
        dr("move_files") = job_movefiles
        dr("create_shortcuts") = job_createshortcuts
        dr("delete_empty") = job_deleteempty
        dr("delete_temp") = job_deletetemp
        dr("program_avoid") = job_programavoid
        dr("job_username") = job_username
        dr("job_utilization") = job_utilization
        dr("lastrunresult") = job_lastrunresult
        dr("scheduletype") = job_scheduletype
        dr("job_starttime") = job_starttime
        dr("job_startdate") = job_startdate
        dr("job_sunday") = job_sunday
        dr("job_monday") = job_monday
        dr("job_tuesday") = job_tuesday
        dr("job_wednesday") = job_wednesday
        dr("job_thursday") = job_thursday
        dr("job_friday") = job_friday
        dr("job_saturday") = job_saturday
        dr("dayqualifier") = job_dayqualifier
        dr("job_years") = job_years
        dr("job_months") = job_months
        dr("job_days") = job_days
        dr("lastrun") = job_lastrun
        dr("text1") = job_text1
        dr("text2") = job_text2

        ds.Tables("scheduled_jobs").Rows.Add(dr)
        dr.EndEdit()

        Dim svecmd As SqlCommand = cb.GetInsertCommand
        da.Update(ds, "scheduled_jobs")

        ds.Tables("scheduled_jobs").AcceptChanges()
        conn.Close()

        Return ret
    End Function
End Class
