''' <summary>
''' On load, restarts the local SQL Express service and takes the database folder from the registry,
''' or from the current directory if there is none. It then attaches the two database files, creates
''' a SQL login and a matching database user, and adds that user to db_owner. If every step
''' succeeded, it tests a SQL-authenticated connection. One connection object serves every step and
''' is closed between them, so that its connection string can be changed. Each step records failure
''' in the errors field and logs it to the event log, and the result decides the final message
''' before the form closes.
''' </summary>
Public Class Form1
    Dim InstallPath As String = ""
    Dim DBInstFolder As String = ""
    ''' <summary>
    ''' Built from DBInstFolder: a folder of C:\Data gives C:\Data\AMDB1.mdf, and the log path gives
    ''' C:\Data\AMDB1_log.ldf.
    ''' </summary>
    Dim DBFullPath_MDB As String = ""
    Dim DBFullPath_LOG As String = ""
    ''' <summary>
    ''' Holds 0 when nothing failed, 1 when a setup step failed, and 2 when only the final test
    ''' login failed. The value 2 is set only while errors is 0, so a 1 is never replaced.
    ''' </summary>
    Dim errors As Integer = 0
    Dim errormessage As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Threading.Thread.Sleep(2000)

        'set some vars. if the DB install folder is defined in the registry, grab it, otherwise fall back on same folder this exe runs from. 
        Dim sc As New ServiceProcess.ServiceController
        ' The named instance SQLEXPRESS is the same one the connection strings reach as
        ' .\SQLEXPRESS.
        sc = New ServiceProcess.ServiceController("MSSQL$SQLEXPRESS")
        Try
            ' Stop errors, such as the service already being stopped, are ignored so that the wait
            ' and restart below still run.
            sc.Stop()
        Catch ex As Exception

        End Try
        Try
            ' There is no timeout here, so this blocks until the service reports Stopped. It returns
            ' at once if the service was already stopped, and throws if the service can't be queried.
            sc.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
            sc.Start()
        Catch ex As Exception
            ' The message box blocks until the user clicks OK, and setup then continues whether or
            ' not the service is running.
            MessageBox.Show("Could not start the SQL Express service, please start it manually BEFORE clicking 'Ok'")
        End Try

        lbl_status.Text = "Getting enviroment Information"
        ProgressBar1.PerformStep()
        ' OpenSubKey returns Nothing when the key is missing, which leaves the current-directory
        ' fallback in place.
        Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\LansaVik\ArchiveManager", True)
        Dim d As String = My.Computer.FileSystem.CurrentDirectory
        Dim methodresponse As String = d
        If rk IsNot Nothing Then
            ' GetValue returns d when the InstLoc value is missing.
            methodresponse = CStr(rk.GetValue("InstLoc", d))
        End If
        DBInstFolder = methodresponse
        DBFullPath_MDB = DBInstFolder & "\AMDB1.mdf"
        DBFullPath_LOG = DBInstFolder & "\AMDB1_log.ldf"

        ' Attaching a database and creating a login are server-level operations, so this first
        ' connection targets master.
        Dim myConnection As New SqlClient.SqlConnection("Server=.\SQLEXPRESS;Database=master;Trusted_Connection=yes")
        Dim myCommand As SqlClient.SqlCommand
        lbl_status.Text = "Connecting to local SQL express instance"
        ProgressBar1.PerformStep()
        Dim success As Boolean = True
        System.Threading.Thread.Sleep(2000)
        Try
            myConnection.Open()
        Catch ex As Exception
            ' When success is False, every setup step and the test login are skipped, and errors =
            ' 1 produces the failure message.
            success = False
            errors = 1
            EventLog.WriteEntry("ArchiveManager", "Error connecting to local SQL Express instance." & ex.Message, EventLogEntryType.Error, 1000)
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

        If success Then
            System.Threading.Thread.Sleep(2000)
            Try
                lbl_status.Text = "Attaching database"
                ProgressBar1.PerformStep()
                ' Earlier steps may have closed the shared connection, so each step reopens it
                ' only if it is closed.
                If myConnection.State = ConnectionState.Closed Then
                    myConnection.Open()
                End If
                ' Only the two file paths are passed as parameters. The database name AMDB1 is
                ' fixed and matches the file names built above.
                myCommand = New SqlClient.SqlCommand("EXEC sp_attach_db @dbname = 'AMDB1', @filename1 = @mdfPath, @filename2 = @ldfPath", myConnection)
                myCommand.Parameters.AddWithValue("@mdfPath", DBFullPath_MDB)
                myCommand.Parameters.AddWithValue("@ldfPath", DBFullPath_LOG)
                myCommand.ExecuteNonQuery()
                If myConnection.State = ConnectionState.Open Then
                    myConnection.Close()
                End If
            Catch ex As Exception
                EventLog.WriteEntry("ArchiveManager", "Error(s) encountered attaching database." & ex.Message, EventLogEntryType.Error, 1000)
                errors = 1
            End Try
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If

            System.Threading.Thread.Sleep(2000)
            'Fix SID's of AMDB1
            Try
                lbl_status.Text = "Creating sql login"
                ProgressBar1.PerformStep()
                If myConnection.State = ConnectionState.Closed Then
                    myConnection.Open()
                End If
                ' This throws if the login already exists, for example on a second run. That sets
                ' errors to 1, but the later steps still run.
                myCommand = New SqlClient.SqlCommand("CREATE LOGIN [prog_archivemanager] WITH PASSWORD=N'YOUR_PASSWORD', DEFAULT_DATABASE=[AMDB1], CHECK_EXPIRATION=OFF, CHECK_POLICY=OFF", myConnection)
                myCommand.ExecuteNonQuery()
            Catch ex As Exception
                EventLog.WriteEntry("ArchiveManager", "Error(s) encountered creating prog_archivemanager sql login." & ex.Message, EventLogEntryType.Error, 1000)
                errors = 1
            End Try
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
            System.Threading.Thread.Sleep(2000)
            Try
                lbl_status.Text = "Configuring database user prog_archivemanager"
                ProgressBar1.PerformStep()
                ' The connection string can only be changed while the connection is closed, which
                ' the close just above ensures. The user and its role belong to AMDB1, so the
                ' connection switches to that database.
                myConnection.ConnectionString = "Server=.\SQLEXPRESS;Database=AMDB1;trusted_Connection=yes"
                If myConnection.State = ConnectionState.Closed Then
                    myConnection.Open()
                End If
                ' This needs the attached AMDB1 database and the login created above, so these
                ' steps must run in this order.
                myCommand = New SqlClient.SqlCommand("CREATE USER [prog_archivemanager] FOR LOGIN [prog_archivemanager]", myConnection)
                myCommand.ExecuteNonQuery()
                If myConnection.State = ConnectionState.Open Then
                    myConnection.Close()
                End If
            Catch ex As Exception
                EventLog.WriteEntry("ArchiveManager", "Error(s) encountered creating prog_archivemanager AMDB1 db user." & ex.Message, EventLogEntryType.Error, 1000)
                errors = 1
            End Try
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
            System.Threading.Thread.Sleep(2000)
            Try
                lbl_status.Text = "Granting db access to prog_archivemanager"
                ProgressBar1.PerformStep()
                If myConnection.State = ConnectionState.Closed Then
                    myConnection.Open()
                End If
                myCommand = New SqlClient.SqlCommand("EXEC sp_addrolemember N'db_owner', N'prog_archivemanager'", myConnection)
                myCommand.ExecuteNonQuery()
                If myConnection.State = ConnectionState.Open Then
                    myConnection.Close()
                End If
            Catch ex As Exception
                EventLog.WriteEntry("ArchiveManager", "Error(s) encountered configuring CISearch database login." & ex.Message, EventLogEntryType.Error, 1000)
                errors = 1
            End Try
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End If


        ' The test uses SQL authentication with the new login, so it proves that the login, user
        ' and password work together.
        If errors = 0 And success = True Then
            Try
                myConnection.ConnectionString = "Server=.\SQLEXPRESS;Database=AMDB1;User ID=prog_archivemanager;Password=YOUR_PASSWORD"
                myConnection.Open()
            Catch ex As Exception
                EventLog.WriteEntry("ArchiveManager", "Unable to log in as 'prog_archivemanager'. Local SQL Express instance set to Windows Authentication only. Please see the ArchiveManager install guide for instructions on how to enable support for Windows and SQL Authentication on the local SQL Express instance." & ex.Message, EventLogEntryType.Error, 1000)
                ' The close in this Catch is harmless even though Open failed, because closing a
                ' connection that isn't open does nothing.
                errors = 2
                myConnection.Close()
            End Try
        End If

        If myConnection.State = ConnectionState.Open Then
            myConnection.Close()
        End If
        lbl_status.Text = "Completing database setup"
        ProgressBar1.PerformStep()
        System.Threading.Thread.Sleep(2000)
        ' When errors is 0, no message is shown and the form simply closes.
        If errors = 1 Then
            MessageBox.Show("Errors encountered configuring database and/or security. Details have been logged in the event log. ")
        ElseIf errors = 2 Then
            MessageBox.Show("Database installed and configured sucessfully, but a test connection failed. See the event log for more details.")
        End If
        ' The form closes after reporting, whatever the outcome of the steps above.
        Me.Close()
    End Sub
End Class
