Option Strict Off
Option Explicit On

Partial Public Class AMDB1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class running_jobsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property archivedateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarchivedate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property use_modifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuse_modified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property move_filesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmove_files
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property create_shortcutsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreate_shortcuts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delete_emptyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelete_empty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delete_tempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelete_temp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property program_avoidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogram_avoid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property files_checkedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfiles_checked
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property files_processedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfiles_processed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property total_sizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal_size
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property moved_sizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmoved_size
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UtilizationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtilization
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property current_itemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurrent_item
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property runColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property runningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrunning
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property start_timeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstart_time
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_usernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_username
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property errorcountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnerrorcount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property text1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntext1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property text2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntext2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property text3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntext3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property text4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntext4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property text5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntext5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property boolean1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnboolean1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property boolean2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnboolean2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property boolean3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnboolean3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property boolean4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnboolean4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As running_jobsRow
            Get
                Return CType(Me.Rows(index),running_jobsRow)
            End Get
        End Property
        
        Public Event running_jobsRowChanging As running_jobsRowChangeEventHandler
        
        Public Event running_jobsRowChanged As running_jobsRowChangeEventHandler
        
        Public Event running_jobsRowDeleting As running_jobsRowChangeEventHandler
        
        Public Event running_jobsRowDeleted As running_jobsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addrunning_jobsRow(ByVal row As running_jobsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addrunning_jobsRow( _
                    ByVal job_name As String,  _
                    ByVal job_destination As String,  _
                    ByVal job_source As String,  _
                    ByVal archivedate As String,  _
                    ByVal use_modified As Boolean,  _
                    ByVal move_files As Boolean,  _
                    ByVal create_shortcuts As Boolean,  _
                    ByVal delete_empty As Boolean,  _
                    ByVal delete_temp As Boolean,  _
                    ByVal program_avoid As Boolean,  _
                    ByVal files_checked As Long,  _
                    ByVal files_processed As Long,  _
                    ByVal total_size As Long,  _
                    ByVal moved_size As Long,  _
                    ByVal Utilization As String,  _
                    ByVal status As String,  _
                    ByVal current_item As String,  _
                    ByVal run As Boolean,  _
                    ByVal running As Boolean,  _
                    ByVal start_time As String,  _
                    ByVal job_username As String,  _
                    ByVal errorcount As Long,  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal boolean1 As Boolean,  _
                    ByVal boolean2 As Boolean,  _
                    ByVal boolean3 As Boolean,  _
                    ByVal boolean4 As Boolean) As running_jobsRow
            Dim rowrunning_jobsRow As running_jobsRow = CType(Me.NewRow,running_jobsRow)
            Dim columnValuesArray() As Object = New Object() {job_name, job_destination, job_source, archivedate, use_modified, move_files, create_shortcuts, delete_empty, delete_temp, program_avoid, files_checked, files_processed, total_size, moved_size, Utilization, status, current_item, run, running, start_time, job_username, errorcount, text1, text2, text3, text4, text5, boolean1, boolean2, boolean3, boolean4}
            rowrunning_jobsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowrunning_jobsRow)
            Return rowrunning_jobsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByjob_name(ByVal job_name As String) As running_jobsRow
            Return CType(Me.Rows.Find(New Object() {job_name}),running_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As running_jobsDataTable = CType(MyBase.Clone,running_jobsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New running_jobsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnjob_name = MyBase.Columns("job_name")
            Me.columnjob_destination = MyBase.Columns("job_destination")
            Me.columnjob_source = MyBase.Columns("job_source")
            Me.columnarchivedate = MyBase.Columns("archivedate")
            Me.columnuse_modified = MyBase.Columns("use_modified")
            Me.columnmove_files = MyBase.Columns("move_files")
            Me.columncreate_shortcuts = MyBase.Columns("create_shortcuts")
            Me.columndelete_empty = MyBase.Columns("delete_empty")
            Me.columndelete_temp = MyBase.Columns("delete_temp")
            Me.columnprogram_avoid = MyBase.Columns("program_avoid")
            Me.columnfiles_checked = MyBase.Columns("files_checked")
            Me.columnfiles_processed = MyBase.Columns("files_processed")
            Me.columntotal_size = MyBase.Columns("total_size")
            Me.columnmoved_size = MyBase.Columns("moved_size")
            Me.columnUtilization = MyBase.Columns("Utilization")
            Me.columnstatus = MyBase.Columns("status")
            Me.columncurrent_item = MyBase.Columns("current_item")
            Me.columnrun = MyBase.Columns("run")
            Me.columnrunning = MyBase.Columns("running")
            Me.columnstart_time = MyBase.Columns("start_time")
            Me.columnjob_username = MyBase.Columns("job_username")
            Me.columnerrorcount = MyBase.Columns("errorcount")
            Me.columntext1 = MyBase.Columns("text1")
            Me.columntext2 = MyBase.Columns("text2")
            Me.columntext3 = MyBase.Columns("text3")
            Me.columntext4 = MyBase.Columns("text4")
            Me.columntext5 = MyBase.Columns("text5")
            Me.columnboolean1 = MyBase.Columns("boolean1")
            Me.columnboolean2 = MyBase.Columns("boolean2")
            Me.columnboolean3 = MyBase.Columns("boolean3")
            Me.columnboolean4 = MyBase.Columns("boolean4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnjob_name = New Global.System.Data.DataColumn("job_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_name)
            Me.columnjob_destination = New Global.System.Data.DataColumn("job_destination", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_destination)
            Me.columnjob_source = New Global.System.Data.DataColumn("job_source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_source)
            Me.columnarchivedate = New Global.System.Data.DataColumn("archivedate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarchivedate)
            Me.columnuse_modified = New Global.System.Data.DataColumn("use_modified", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuse_modified)
            Me.columnmove_files = New Global.System.Data.DataColumn("move_files", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmove_files)
            Me.columncreate_shortcuts = New Global.System.Data.DataColumn("create_shortcuts", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreate_shortcuts)
            Me.columndelete_empty = New Global.System.Data.DataColumn("delete_empty", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelete_empty)
            Me.columndelete_temp = New Global.System.Data.DataColumn("delete_temp", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelete_temp)
            Me.columnprogram_avoid = New Global.System.Data.DataColumn("program_avoid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogram_avoid)
            Me.columnfiles_checked = New Global.System.Data.DataColumn("files_checked", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfiles_checked)
            Me.columnfiles_processed = New Global.System.Data.DataColumn("files_processed", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfiles_processed)
            Me.columntotal_size = New Global.System.Data.DataColumn("total_size", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal_size)
            Me.columnmoved_size = New Global.System.Data.DataColumn("moved_size", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmoved_size)
            Me.columnUtilization = New Global.System.Data.DataColumn("Utilization", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtilization)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columncurrent_item = New Global.System.Data.DataColumn("current_item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncurrent_item)
            Me.columnrun = New Global.System.Data.DataColumn("run", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrun)
            Me.columnrunning = New Global.System.Data.DataColumn("running", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrunning)
            Me.columnstart_time = New Global.System.Data.DataColumn("start_time", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstart_time)
            Me.columnjob_username = New Global.System.Data.DataColumn("job_username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_username)
            Me.columnerrorcount = New Global.System.Data.DataColumn("errorcount", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnerrorcount)
            Me.columntext1 = New Global.System.Data.DataColumn("text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext1)
            Me.columntext2 = New Global.System.Data.DataColumn("text2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext2)
            Me.columntext3 = New Global.System.Data.DataColumn("text3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext3)
            Me.columntext4 = New Global.System.Data.DataColumn("text4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext4)
            Me.columntext5 = New Global.System.Data.DataColumn("text5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntext5)
            Me.columnboolean1 = New Global.System.Data.DataColumn("boolean1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnboolean1)
            Me.columnboolean2 = New Global.System.Data.DataColumn("boolean2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnboolean2)
            Me.columnboolean3 = New Global.System.Data.DataColumn("boolean3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnboolean3)
            Me.columnboolean4 = New Global.System.Data.DataColumn("boolean4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnboolean4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnjob_name}, true))
            Me.columnjob_name.AllowDBNull = false
            Me.columnjob_name.Unique = true
            Me.columnjob_name.MaxLength = 100
            Me.columnjob_destination.MaxLength = 300
            Me.columnjob_source.MaxLength = 300
            Me.columnarchivedate.MaxLength = 30
            Me.columnUtilization.MaxLength = 20
            Me.columnstatus.MaxLength = 30
            Me.columncurrent_item.MaxLength = 300
            Me.columnstart_time.MaxLength = 20
            Me.columnjob_username.MaxLength = 100
            Me.columntext1.MaxLength = 100
            Me.columntext2.MaxLength = 100
            Me.columntext3.MaxLength = 100
            Me.columntext4.MaxLength = 100
            Me.columntext5.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newrunning_jobsRow() As running_jobsRow
            Return CType(Me.NewRow,running_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New running_jobsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(running_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.running_jobsRowChangedEvent) Is Nothing) Then
                RaiseEvent running_jobsRowChanged(Me, New running_jobsRowChangeEvent(CType(e.Row,running_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.running_jobsRowChangingEvent) Is Nothing) Then
                RaiseEvent running_jobsRowChanging(Me, New running_jobsRowChangeEvent(CType(e.Row,running_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.running_jobsRowDeletedEvent) Is Nothing) Then
                RaiseEvent running_jobsRowDeleted(Me, New running_jobsRowChangeEvent(CType(e.Row,running_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.running_jobsRowDeletingEvent) Is Nothing) Then
                RaiseEvent running_jobsRowDeleting(Me, New running_jobsRowChangeEvent(CType(e.Row,running_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removerunning_jobsRow(ByVal row As running_jobsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As AMDB1DataSet = New AMDB1DataSet()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "running_jobsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class scheduled_jobsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnjob_name As Global.System.Data.DataColumn
        
        Private columnjob_destination As Global.System.Data.DataColumn
        
        Private columnjob_source As Global.System.Data.DataColumn
        
        Private columnarchivedate As Global.System.Data.DataColumn
        
        Private columnuse_modified As Global.System.Data.DataColumn
        
        Private columnmove_files As Global.System.Data.DataColumn
        
        Private columncreate_shortcuts As Global.System.Data.DataColumn
        
        Private columndelete_empty As Global.System.Data.DataColumn
        
        Private columndelete_temp As Global.System.Data.DataColumn
        
        Private columnprogram_avoid As Global.System.Data.DataColumn
        
        Private columnjob_username As Global.System.Data.DataColumn
        
        Private columnjob_utilization As Global.System.Data.DataColumn
        
        Private columnlastrunresult As Global.System.Data.DataColumn
        
        Private columnscheduletype As Global.System.Data.DataColumn
        
        Private columnjob_starttime As Global.System.Data.DataColumn
        
        Private columnjob_startdate As Global.System.Data.DataColumn
        
        Private columnjob_sunday As Global.System.Data.DataColumn
        
        Private columnjob_monday As Global.System.Data.DataColumn
        
        Private columnjob_tuesday As Global.System.Data.DataColumn
        
        Private columnjob_wednesday As Global.System.Data.DataColumn
        
        Private columnjob_thursday As Global.System.Data.DataColumn
        
        Private columnjob_friday As Global.System.Data.DataColumn
        
        Private columnjob_saturday As Global.System.Data.DataColumn
        
        Private columndayqualifier As Global.System.Data.DataColumn
        
        Private columnjob_years As Global.System.Data.DataColumn
        
        Private columnjob_months As Global.System.Data.DataColumn
        
        Private columnjob_days As Global.System.Data.DataColumn
        
        Private columnlastrun As Global.System.Data.DataColumn
        
        Private columntext1 As Global.System.Data.DataColumn
        
        Private columntext2 As Global.System.Data.DataColumn
        
        Private columntext3 As Global.System.Data.DataColumn
        
        Private columntext4 As Global.System.Data.DataColumn
        
        Private columntext5 As Global.System.Data.DataColumn
        
        Private columnboolean1 As Global.System.Data.DataColumn
        
        Private columnboolean2 As Global.System.Data.DataColumn
        
        Private columnboolean3 As Global.System.Data.DataColumn
        
        Private columnboolean4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "scheduled_jobs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_nameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_destinationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_destination
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_sourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_source
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property archivedateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarchivedate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property use_modifiedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuse_modified
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property move_filesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmove_files
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property create_shortcutsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreate_shortcuts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delete_emptyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelete_empty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delete_tempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndelete_temp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property program_avoidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogram_avoid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_usernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_username
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_utilizationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_utilization
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lastrunresultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastrunresult
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property scheduletypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnscheduletype
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_starttimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_starttime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_startdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_startdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_sundayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_sunday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_mondayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_monday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_tuesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_tuesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_wednesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_wednesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_thursdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_thursday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_fridayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_friday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_saturdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_saturday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dayqualifierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndayqualifier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_yearsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_years
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_monthsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_months
            End Get
        End Property
        
    End Class
    
End Class
