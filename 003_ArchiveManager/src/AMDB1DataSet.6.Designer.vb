Option Strict Off
Option Explicit On

Partial Public Class AMDB1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class historyRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_timestampNull() As Boolean
            Return Me.IsNull(Me.tablehistory._timestampColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_timestampNull()
            Me(Me.tablehistory._timestampColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class notify_serversRow
        Inherits Global.System.Data.DataRow
        
        Private tablenotify_servers As notify_serversDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablenotify_servers = CType(Me.Table,notify_serversDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_id() As String
            Get
                Return CType(Me(Me.tablenotify_servers.notify_idColumn),String)
            End Get
            Set
                Me(Me.tablenotify_servers.notify_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_servername() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_servernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_servername' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_servernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_username' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_password() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_passwordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_password' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_passwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_level() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_levelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_level' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_levelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_authentication() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_authenticationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_authentication' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_authenticationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text2() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_text2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text2' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_text2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text3() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_text3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text3' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_text3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text4() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_servers.notify_text4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text4' in table 'notify_servers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_servers.notify_text4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_servernameNull() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_servernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_servernameNull()
            Me(Me.tablenotify_servers.notify_servernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_usernameNull() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_usernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_usernameNull()
            Me(Me.tablenotify_servers.notify_usernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_passwordNull() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_passwordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_passwordNull()
            Me(Me.tablenotify_servers.notify_passwordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_levelNull() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_levelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_levelNull()
            Me(Me.tablenotify_servers.notify_levelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_authenticationNull() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_authenticationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_authenticationNull()
            Me(Me.tablenotify_servers.notify_authenticationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text2Null() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_text2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text2Null()
            Me(Me.tablenotify_servers.notify_text2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text3Null() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_text3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text3Null()
            Me(Me.tablenotify_servers.notify_text3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text4Null() As Boolean
            Return Me.IsNull(Me.tablenotify_servers.notify_text4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text4Null()
            Me(Me.tablenotify_servers.notify_text4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class notify_usersRow
        Inherits Global.System.Data.DataRow
        
        Private tablenotify_users As notify_usersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablenotify_users = CType(Me.Table,notify_usersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_address() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_addressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_address' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_addressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text1() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text1' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text2() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text2' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text3() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text3' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text4() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text4' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text5() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text5' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property notify_text6() As String
            Get
                Try 
                    Return CType(Me(Me.tablenotify_users.notify_text6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'notify_text6' in table 'notify_users' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablenotify_users.notify_text6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_addressNull() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_addressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_addressNull()
            Me(Me.tablenotify_users.notify_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text1Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text1Null()
            Me(Me.tablenotify_users.notify_text1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text2Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text2Null()
            Me(Me.tablenotify_users.notify_text2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text3Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text3Null()
            Me(Me.tablenotify_users.notify_text3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text4Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text4Null()
            Me(Me.tablenotify_users.notify_text4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text5Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text5Null()
            Me(Me.tablenotify_users.notify_text5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isnotify_text6Null() As Boolean
            Return Me.IsNull(Me.tablenotify_users.notify_text6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setnotify_text6Null()
            Me(Me.tablenotify_users.notify_text6Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class running_jobsRow
        Inherits Global.System.Data.DataRow
        
        Private tablerunning_jobs As running_jobsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablerunning_jobs = CType(Me.Table,running_jobsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_name() As String
            Get
                Return CType(Me(Me.tablerunning_jobs.job_nameColumn),String)
            End Get
            Set
                Me(Me.tablerunning_jobs.job_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_destination() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.job_destinationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_destination' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.job_destinationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_source() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.job_sourceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_source' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.job_sourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property archivedate() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.archivedateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'archivedate' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.archivedateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_modified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.use_modifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_modified' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.use_modifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property move_files() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.move_filesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'move_files' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.move_filesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property create_shortcuts() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.create_shortcutsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'create_shortcuts' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.create_shortcutsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delete_empty() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.delete_emptyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delete_empty' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.delete_emptyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delete_temp() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.delete_tempColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delete_temp' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.delete_tempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property program_avoid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.program_avoidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'program_avoid' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.program_avoidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property files_checked() As Long
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.files_checkedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'files_checked' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.files_checkedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property files_processed() As Long
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.files_processedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'files_processed' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.files_processedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total_size() As Long
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.total_sizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total_size' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.total_sizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property moved_size() As Long
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.moved_sizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'moved_size' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.moved_sizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Utilization() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.UtilizationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Utilization' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.UtilizationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.statusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property current_item() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.current_itemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'current_item' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.current_itemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property run() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.runColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'run' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.runColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property running() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.runningColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'running' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.runningColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
