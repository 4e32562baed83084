Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class running_jobsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text4() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.text4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text4' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.text4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text5() As String
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.text5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text5' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.text5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.boolean1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean1' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.boolean1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.boolean2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean2' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.boolean2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.boolean3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean3' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.boolean3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablerunning_jobs.boolean4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean4' in table 'running_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablerunning_jobs.boolean4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_destinationNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.job_destinationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_destinationNull()
            Me(Me.tablerunning_jobs.job_destinationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_sourceNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.job_sourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_sourceNull()
            Me(Me.tablerunning_jobs.job_sourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsarchivedateNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.archivedateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetarchivedateNull()
            Me(Me.tablerunning_jobs.archivedateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_modifiedNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.use_modifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_modifiedNull()
            Me(Me.tablerunning_jobs.use_modifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismove_filesNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.move_filesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmove_filesNull()
            Me(Me.tablerunning_jobs.move_filesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreate_shortcutsNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.create_shortcutsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreate_shortcutsNull()
            Me(Me.tablerunning_jobs.create_shortcutsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdelete_emptyNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.delete_emptyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdelete_emptyNull()
            Me(Me.tablerunning_jobs.delete_emptyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdelete_tempNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.delete_tempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdelete_tempNull()
            Me(Me.tablerunning_jobs.delete_tempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogram_avoidNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.program_avoidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogram_avoidNull()
            Me(Me.tablerunning_jobs.program_avoidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfiles_checkedNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.files_checkedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfiles_checkedNull()
            Me(Me.tablerunning_jobs.files_checkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isfiles_processedNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.files_processedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setfiles_processedNull()
            Me(Me.tablerunning_jobs.files_processedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istotal_sizeNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.total_sizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settotal_sizeNull()
            Me(Me.tablerunning_jobs.total_sizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismoved_sizeNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.moved_sizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmoved_sizeNull()
            Me(Me.tablerunning_jobs.moved_sizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUtilizationNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.UtilizationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUtilizationNull()
            Me(Me.tablerunning_jobs.UtilizationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstatusNull()
            Me(Me.tablerunning_jobs.statusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscurrent_itemNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.current_itemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcurrent_itemNull()
            Me(Me.tablerunning_jobs.current_itemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrunNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.runColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrunNull()
            Me(Me.tablerunning_jobs.runColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrunningNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.runningColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrunningNull()
            Me(Me.tablerunning_jobs.runningColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isstart_timeNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.start_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setstart_timeNull()
            Me(Me.tablerunning_jobs.start_timeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_usernameNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.job_usernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_usernameNull()
            Me(Me.tablerunning_jobs.job_usernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IserrorcountNull() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.errorcountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeterrorcountNull()
            Me(Me.tablerunning_jobs.errorcountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext1Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.text1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext1Null()
            Me(Me.tablerunning_jobs.text1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext2Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.text2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext2Null()
            Me(Me.tablerunning_jobs.text2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext3Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.text3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext3Null()
            Me(Me.tablerunning_jobs.text3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext4Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.text4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext4Null()
            Me(Me.tablerunning_jobs.text4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext5Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.text5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext5Null()
            Me(Me.tablerunning_jobs.text5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean1Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.boolean1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean1Null()
            Me(Me.tablerunning_jobs.boolean1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean2Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.boolean2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean2Null()
            Me(Me.tablerunning_jobs.boolean2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean3Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.boolean3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean3Null()
            Me(Me.tablerunning_jobs.boolean3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean4Null() As Boolean
            Return Me.IsNull(Me.tablerunning_jobs.boolean4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean4Null()
            Me(Me.tablerunning_jobs.boolean4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class scheduled_jobsRow
        Inherits Global.System.Data.DataRow
        
        Private tablescheduled_jobs As scheduled_jobsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablescheduled_jobs = CType(Me.Table,scheduled_jobsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_name() As String
            Get
                Return CType(Me(Me.tablescheduled_jobs.job_nameColumn),String)
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_destination() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_destinationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_destination' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_destinationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_source() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_sourceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_source' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_sourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property archivedate() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.archivedateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'archivedate' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.archivedateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property use_modified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.use_modifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'use_modified' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.use_modifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property move_files() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.move_filesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'move_files' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.move_filesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property create_shortcuts() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.create_shortcutsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'create_shortcuts' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.create_shortcutsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delete_empty() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.delete_emptyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delete_empty' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.delete_emptyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property delete_temp() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.delete_tempColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'delete_temp' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.delete_tempColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property program_avoid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.program_avoidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'program_avoid' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.program_avoidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_username' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_utilization() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_utilizationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_utilization' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_utilizationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lastrunresult() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.lastrunresultColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastrunresult' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.lastrunresultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property scheduletype() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.scheduletypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'scheduletype' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.scheduletypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_starttime() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_starttimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_starttime' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_starttimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_startdate() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_startdateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_startdate' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_startdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_sunday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_sundayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_sunday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_sundayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_monday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_mondayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_monday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_mondayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_tuesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_tuesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_tuesday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_tuesdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_wednesday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_wednesdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_wednesday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_wednesdayColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
