Option Strict Off
Option Explicit On

Partial Public Class AMDB1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class scheduled_jobsRow
        Inherits Global.System.Data.DataRow
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_thursday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_thursdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_thursday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_thursdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_friday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_fridayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_friday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_fridayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_saturday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_saturdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_saturday' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_saturdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dayqualifier() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.dayqualifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dayqualifier' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.dayqualifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_years() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_yearsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_years' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_yearsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_months() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_monthsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_months' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_monthsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property job_days() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.job_daysColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'job_days' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.job_daysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lastrun() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.lastrunColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lastrun' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.lastrunColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text1() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.text1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text1' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.text1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text2() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.text2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text2' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.text2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text3() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.text3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text3' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.text3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text4() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.text4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text4' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.text4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property text5() As String
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.text5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'text5' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.text5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.boolean1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean1' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.boolean1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.boolean2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean2' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.boolean2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean3() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.boolean3Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean3' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.boolean3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property boolean4() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablescheduled_jobs.boolean4Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'boolean4' in table 'scheduled_jobs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablescheduled_jobs.boolean4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_destinationNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_destinationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_destinationNull()
            Me(Me.tablescheduled_jobs.job_destinationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_sourceNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_sourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_sourceNull()
            Me(Me.tablescheduled_jobs.job_sourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsarchivedateNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.archivedateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetarchivedateNull()
            Me(Me.tablescheduled_jobs.archivedateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isuse_modifiedNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.use_modifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setuse_modifiedNull()
            Me(Me.tablescheduled_jobs.use_modifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ismove_filesNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.move_filesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setmove_filesNull()
            Me(Me.tablescheduled_jobs.move_filesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Iscreate_shortcutsNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.create_shortcutsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setcreate_shortcutsNull()
            Me(Me.tablescheduled_jobs.create_shortcutsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdelete_emptyNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.delete_emptyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdelete_emptyNull()
            Me(Me.tablescheduled_jobs.delete_emptyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdelete_tempNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.delete_tempColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdelete_tempNull()
            Me(Me.tablescheduled_jobs.delete_tempColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprogram_avoidNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.program_avoidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprogram_avoidNull()
            Me(Me.tablescheduled_jobs.program_avoidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_usernameNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_usernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_usernameNull()
            Me(Me.tablescheduled_jobs.job_usernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_utilizationNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_utilizationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_utilizationNull()
            Me(Me.tablescheduled_jobs.job_utilizationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslastrunresultNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.lastrunresultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlastrunresultNull()
            Me(Me.tablescheduled_jobs.lastrunresultColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsscheduletypeNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.scheduletypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetscheduletypeNull()
            Me(Me.tablescheduled_jobs.scheduletypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_starttimeNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_starttimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_starttimeNull()
            Me(Me.tablescheduled_jobs.job_starttimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_startdateNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_startdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_startdateNull()
            Me(Me.tablescheduled_jobs.job_startdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_sundayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_sundayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_sundayNull()
            Me(Me.tablescheduled_jobs.job_sundayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_mondayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_mondayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_mondayNull()
            Me(Me.tablescheduled_jobs.job_mondayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_tuesdayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_tuesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_tuesdayNull()
            Me(Me.tablescheduled_jobs.job_tuesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_wednesdayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_wednesdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_wednesdayNull()
            Me(Me.tablescheduled_jobs.job_wednesdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_thursdayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_thursdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_thursdayNull()
            Me(Me.tablescheduled_jobs.job_thursdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_fridayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_fridayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_fridayNull()
            Me(Me.tablescheduled_jobs.job_fridayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_saturdayNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_saturdayColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_saturdayNull()
            Me(Me.tablescheduled_jobs.job_saturdayColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdayqualifierNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.dayqualifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdayqualifierNull()
            Me(Me.tablescheduled_jobs.dayqualifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_yearsNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_yearsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_yearsNull()
            Me(Me.tablescheduled_jobs.job_yearsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_monthsNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_monthsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_monthsNull()
            Me(Me.tablescheduled_jobs.job_monthsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isjob_daysNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.job_daysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setjob_daysNull()
            Me(Me.tablescheduled_jobs.job_daysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslastrunNull() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.lastrunColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlastrunNull()
            Me(Me.tablescheduled_jobs.lastrunColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext1Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.text1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext1Null()
            Me(Me.tablescheduled_jobs.text1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext2Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.text2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext2Null()
            Me(Me.tablescheduled_jobs.text2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext3Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.text3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext3Null()
            Me(Me.tablescheduled_jobs.text3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext4Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.text4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext4Null()
            Me(Me.tablescheduled_jobs.text4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Istext5Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.text5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Settext5Null()
            Me(Me.tablescheduled_jobs.text5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean1Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.boolean1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean1Null()
            Me(Me.tablescheduled_jobs.boolean1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean2Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.boolean2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean2Null()
            Me(Me.tablescheduled_jobs.boolean2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean3Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.boolean3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean3Null()
            Me(Me.tablescheduled_jobs.boolean3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isboolean4Null() As Boolean
            Return Me.IsNull(Me.tablescheduled_jobs.boolean4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setboolean4Null()
            Me(Me.tablescheduled_jobs.boolean4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class settingsRow
        Inherits Global.System.Data.DataRow
        
        Private tablesettings As settingsDataTable
        
    End Class
    
End Class
