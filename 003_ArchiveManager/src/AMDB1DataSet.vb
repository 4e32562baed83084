' Defines part of a strongly typed ADO.NET DataSet with two typed tables: one whose rows each
' describe a scheduled job (source, destination, flags, weekday switches, age thresholds and spare
' text and boolean fields) keyed by job name, and a key/value settings table holding text, integer
' and boolean values. Each table caches its DataColumn objects in fields: InitClass creates the
' columns and constraints, while InitVars looks up existing columns by name after Clone or
' deserialization, and every typed accessor, finder and add helper depends on those fields being
' bound. Row additions and lookups go through the base Rows collection, and the On* overrides
' relay the base row events as typed events carrying the typed row.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections

Partial Public Class AMDB1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class scheduled_jobsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column accessor returns the cached field set by InitClass or InitVars; it is
        ''' Nothing until one of them has run, so code that indexes rows by these columns must not
        ''' run before the table is initialised.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property job_daysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjob_days
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property lastrunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlastrun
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
        
        ''' <summary>
        ''' Browsable(False) hides this from designer property grids; the value is simply the live
        ''' Rows.Count, so it includes rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the base row at the given position to the typed row; an index below zero or at or
        ''' above Count throws from the Rows indexer rather than returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As scheduled_jobsRow
            Get
                Return CType(Me.Rows(index),scheduled_jobsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base RowChanging, RowChanged, RowDeleting and RowDeleted
        ''' events; they are raised only from the On* overrides further down, after the base event
        ''' has fired.
        ''' </summary>
        Public Event scheduled_jobsRowChanging As scheduled_jobsRowChangeEventHandler
        
        Public Event scheduled_jobsRowChanged As scheduled_jobsRowChangeEventHandler
        
        Public Event scheduled_jobsRowDeleting As scheduled_jobsRowChangeEventHandler
        
        Public Event scheduled_jobsRowDeleted As scheduled_jobsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addscheduled_jobsRow(ByVal row As scheduled_jobsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addscheduled_jobsRow( _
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
                    ByVal job_username As String,  _
                    ByVal job_utilization As String,  _
                    ByVal lastrunresult As String,  _
                    ByVal scheduletype As String,  _
                    ByVal job_starttime As String,  _
                    ByVal job_startdate As String,  _
                    ByVal job_sunday As Boolean,  _
                    ByVal job_monday As Boolean,  _
                    ByVal job_tuesday As Boolean,  _
                    ByVal job_wednesday As Boolean,  _
                    ByVal job_thursday As Boolean,  _
                    ByVal job_friday As Boolean,  _
                    ByVal job_saturday As Boolean,  _
                    ByVal dayqualifier As String,  _
                    ByVal job_years As Integer,  _
                    ByVal job_months As Integer,  _
                    ByVal job_days As Integer,  _
                    ByVal lastrun As String,  _
                    ByVal text1 As String,  _
                    ByVal text2 As String,  _
                    ByVal text3 As String,  _
                    ByVal text4 As String,  _
                    ByVal text5 As String,  _
                    ByVal boolean1 As Boolean,  _
                    ByVal boolean2 As Boolean,  _
                    ByVal boolean3 As Boolean,  _
                    ByVal boolean4 As Boolean) As scheduled_jobsRow
            ' NewRow returns a scheduled_jobsRow because NewRowFromBuilder is overridden below,
            ' which is what makes this cast succeed.
            Dim rowscheduled_jobsRow As scheduled_jobsRow = CType(Me.NewRow,scheduled_jobsRow)
            ' Values are placed by position, so this order must match the order in which InitClass
            ' adds the columns: index 0 is job_name, 4 is use_modified, 16 to 22 are Sunday to
            ' Saturday, 24 to 26 are years, months and days, and 33 to 36 are boolean1 to
            ' boolean4, giving 37 values for 37 columns.
            Dim columnValuesArray() As Object = New Object() {job_name, job_destination, job_source, archivedate, use_modified, move_files, create_shortcuts, delete_empty, delete_temp, program_avoid, job_username, job_utilization, lastrunresult, scheduletype, job_starttime, job_startdate, job_sunday, job_monday, job_tuesday, job_wednesday, job_thursday, job_friday, job_saturday, dayqualifier, job_years, job_months, job_days, lastrun, text1, text2, text3, text4, text5, boolean1, boolean2, boolean3, boolean4}
            ' Assigning ItemArray converts each value to its column type and checks MaxLength, so
            ' a 101-character job_name throws here; a Nothing entry leaves that column at its
            ' default instead of setting it.
            rowscheduled_jobsRow.ItemArray = columnValuesArray
            ' The unique primary key on job_name is checked on Add, so a duplicate name raises a
            ' ConstraintException and a null name raises NoNullAllowedException, and the row is
            ' not added.
            Me.Rows.Add(rowscheduled_jobsRow)
            Return rowscheduled_jobsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByjob_name(ByVal job_name As String) As scheduled_jobsRow
            ' Rows.Find works only because InitClass makes job_name the primary key; the single
            ' key value is wrapped in an array, and Nothing comes back when no row has that name.
            Return CType(Me.Rows.Find(New Object() {job_name}),scheduled_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the underlying Rows collection, so For Each yields DataRow-typed items
            ' that callers cast to scheduled_jobsRow themselves.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the new table through CreateInstance, which is why the result
            ' can be cast to this typed class; schema is copied but not rows.
            Dim cln As scheduled_jobsDataTable = CType(MyBase.Clone,scheduled_jobsDataTable)
            ' Rebinds the cached column fields to the clone's own columns, so the typed accessors
            ' on the clone do not return columns that belong to another table.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Used by the base class when it needs a fresh table of the same type, as in Clone;
            ' returning a plain DataTable here would make the cast in Clone fail.
            Return New scheduled_jobsDataTable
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
            Me.columnjob_username = MyBase.Columns("job_username")
            Me.columnjob_utilization = MyBase.Columns("job_utilization")
            Me.columnlastrunresult = MyBase.Columns("lastrunresult")
            Me.columnscheduletype = MyBase.Columns("scheduletype")
            Me.columnjob_starttime = MyBase.Columns("job_starttime")
            Me.columnjob_startdate = MyBase.Columns("job_startdate")
            Me.columnjob_sunday = MyBase.Columns("job_sunday")
            Me.columnjob_monday = MyBase.Columns("job_monday")
            Me.columnjob_tuesday = MyBase.Columns("job_tuesday")
            Me.columnjob_wednesday = MyBase.Columns("job_wednesday")
            Me.columnjob_thursday = MyBase.Columns("job_thursday")
            Me.columnjob_friday = MyBase.Columns("job_friday")
            Me.columnjob_saturday = MyBase.Columns("job_saturday")
            Me.columndayqualifier = MyBase.Columns("dayqualifier")
            Me.columnjob_years = MyBase.Columns("job_years")
            Me.columnjob_months = MyBase.Columns("job_months")
            Me.columnjob_days = MyBase.Columns("job_days")
            Me.columnlastrun = MyBase.Columns("lastrun")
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
            ' Columns are created and added in the exact order Addscheduled_jobsRow lists its
            ' values; Element mapping writes each value as a child element when the table is saved
            ' as XML.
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
            Me.columnjob_username = New Global.System.Data.DataColumn("job_username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_username)
            Me.columnjob_utilization = New Global.System.Data.DataColumn("job_utilization", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_utilization)
            Me.columnlastrunresult = New Global.System.Data.DataColumn("lastrunresult", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastrunresult)
            Me.columnscheduletype = New Global.System.Data.DataColumn("scheduletype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnscheduletype)
            Me.columnjob_starttime = New Global.System.Data.DataColumn("job_starttime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_starttime)
            Me.columnjob_startdate = New Global.System.Data.DataColumn("job_startdate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_startdate)
            ' The seven weekday columns are plain booleans, one per day, and hold nothing beyond
            ' true or false for that day.
            Me.columnjob_sunday = New Global.System.Data.DataColumn("job_sunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_sunday)
            Me.columnjob_monday = New Global.System.Data.DataColumn("job_monday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_monday)
            Me.columnjob_tuesday = New Global.System.Data.DataColumn("job_tuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_tuesday)
            Me.columnjob_wednesday = New Global.System.Data.DataColumn("job_wednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_wednesday)
            Me.columnjob_thursday = New Global.System.Data.DataColumn("job_thursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_thursday)
            Me.columnjob_friday = New Global.System.Data.DataColumn("job_friday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_friday)
            Me.columnjob_saturday = New Global.System.Data.DataColumn("job_saturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_saturday)
            Me.columndayqualifier = New Global.System.Data.DataColumn("dayqualifier", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndayqualifier)
            ' Years, months and days are stored as separate Integer columns; any combination into
            ' one period is left to the code that reads these rows.
            Me.columnjob_years = New Global.System.Data.DataColumn("job_years", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_years)
            Me.columnjob_months = New Global.System.Data.DataColumn("job_months", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_months)
            Me.columnjob_days = New Global.System.Data.DataColumn("job_days", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjob_days)
            ' lastrun, like archivedate, job_starttime and job_startdate, is stored as text, so no
            ' date parsing or validation happens at this level.
            Me.columnlastrun = New Global.System.Data.DataColumn("lastrun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastrun)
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
            ' Passing True as the last argument makes this unique constraint on job_name the
            ' table's primary key, which FindByjob_name and Rows.Find rely on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnjob_name}, true))
            ' With nulls disallowed every row must carry a job_name; ItemArray entries of Nothing
            ' leave it null and the add then fails.
            Me.columnjob_name.AllowDBNull = false
            Me.columnjob_name.Unique = true
            ' Each MaxLength is enforced when a string is assigned, so for example a destination
            ' of 301 characters or a source of 51 characters is rejected with an exception rather
            ' than truncated.
            Me.columnjob_name.MaxLength = 100
            Me.columnjob_destination.MaxLength = 300
            Me.columnjob_source.MaxLength = 50
            Me.columnarchivedate.MaxLength = 30
            Me.columnjob_username.MaxLength = 100
            Me.columnjob_utilization.MaxLength = 20
            Me.columnlastrunresult.MaxLength = 20
            Me.columnscheduletype.MaxLength = 20
            Me.columnjob_starttime.MaxLength = 20
            Me.columnjob_startdate.MaxLength = 20
            Me.columndayqualifier.MaxLength = 20
            Me.columnlastrun.MaxLength = 20
            ' The five spare text columns share a 100-character limit; the boolean and integer
            ' columns have no length limit.
            Me.columntext1.MaxLength = 100
            Me.columntext2.MaxLength = 100
            Me.columntext3.MaxLength = 100
            Me.columntext4.MaxLength = 100
            Me.columntext5.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newscheduled_jobsRow() As scheduled_jobsRow
            Return CType(Me.NewRow,scheduled_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row built by the base NewRow passes through here, so every row in this table
            ' is a scheduled_jobsRow.
            Return New scheduled_jobsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base class uses this type when it allocates row arrays, so arrays it returns
            ' hold typed rows.
            Return GetType(scheduled_jobsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so plain DataTable subscribers are notified before the
            ' typed event fires.
            MyBase.OnRowChanged(e)
            ' The hidden VB backing field of the event is checked so the typed event arguments are
            ' only built when someone has subscribed.
            If (Not (Me.scheduled_jobsRowChangedEvent) Is Nothing) Then
                RaiseEvent scheduled_jobsRowChanged(Me, New scheduled_jobsRowChangeEvent(CType(e.Row,scheduled_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the change is committed; an exception thrown by a subscriber propagates
            ' out of the change and stops it.
            MyBase.OnRowChanging(e)
            If (Not (Me.scheduled_jobsRowChangingEvent) Is Nothing) Then
                RaiseEvent scheduled_jobsRowChanging(Me, New scheduled_jobsRowChangeEvent(CType(e.Row,scheduled_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs the row is marked Deleted, so handlers should not read its
            ' current values.
            MyBase.OnRowDeleted(e)
            If (Not (Me.scheduled_jobsRowDeletedEvent) Is Nothing) Then
                RaiseEvent scheduled_jobsRowDeleted(Me, New scheduled_jobsRowChangeEvent(CType(e.Row,scheduled_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before deletion; the base handler runs first, then typed subscribers receive
            ' the same row and action.
            MyBase.OnRowDeleting(e)
            If (Not (Me.scheduled_jobsRowDeletingEvent) Is Nothing) Then
                RaiseEvent scheduled_jobsRowDeleting(Me, New scheduled_jobsRowChangeEvent(CType(e.Row,scheduled_jobsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removescheduled_jobsRow(ByVal row As scheduled_jobsRow)
            ' Rows.Remove drops the row from the collection at once instead of marking it Deleted,
            ' so a later adapter update will not see a deletion for it.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds an XML schema type for this table alone: the whole dataset schema is added to
            ' the set, and the table type is described as any XSD content plus a DiffGram block.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dataset instance is created only to obtain its serializable schema and its
            ' Namespace for the fixed attribute below.
            Dim ds As AMDB1DataSet = New AMDB1DataSet
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The first wildcard allows zero or more inline schema elements, with unbounded
            ' MaxOccurs and Lax processing, so unknown elements are validated only if a schema for
            ' them is available.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The DiffGram wildcard has MinOccurs 1, so the described content must contain the
            ' DiffGram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            ' The two fixed attributes record the dataset namespace and the typed table class
            ' name, so a reader of the schema can identify which typed table the content belongs
            ' to.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "scheduled_jobsDataTable"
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
    Partial Public Class settingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "settings"
            ' BeginInit and EndInit bracket InitClass so the table finishes its initialisation at
            ' EndInit, after all columns and constraints have been added.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' dataset, so values that match keep following the dataset once this table joins one.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally because they are not compared
            ' with the dataset here.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Column names start with an underscore, so these accessors and the finder keep that
        ''' underscore in their names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _settingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_setting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _txtvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_txtvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _intvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_intvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _boolvalueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_boolvalue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in Rows, including rows marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As settingsRow
            Get
                ' Casts the base row at this position to settingsRow; an out-of-range index throws
                ' rather than returning Nothing.
                Return CType(Me.Rows(index),settingsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row events for the settings table, each one declared with the
        ''' settingsRowChangeEventHandler delegate.
        ''' </summary>
        Public Event settingsRowChanging As settingsRowChangeEventHandler
        
        Public Event settingsRowChanged As settingsRowChangeEventHandler
        
        Public Event settingsRowDeleting As settingsRowChangeEventHandler
        
        Public Event settingsRowDeleted As settingsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddsettingsRow(ByVal row As settingsRow)
            ' Adds a row created from this table's schema; a row that already belongs to a table
            ' is rejected by Rows.Add.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddsettingsRow(ByVal _setting As String, ByVal _txtvalue As String, ByVal _intvalue As Long, ByVal _boolvalue As Boolean) As settingsRow
            Dim rowsettingsRow As settingsRow = CType(Me.NewRow,settingsRow)
            ' Values go in by position as setting name, text value, integer value and boolean
            ' value; the integer is passed as a Long, and ItemArray converts it to the column's
            ' type.
            Dim columnValuesArray() As Object = New Object() {_setting, _txtvalue, _intvalue, _boolvalue}
            rowsettingsRow.ItemArray = columnValuesArray
            ' Any key or null constraints on the table are checked here, so a failing row is not
            ' added.
            Me.Rows.Add(rowsettingsRow)
            Return rowsettingsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy_setting(ByVal _setting As String) As settingsRow
            ' Rows.Find needs a primary key on the table and throws MissingPrimaryKeyException
            ' without one; when no row has the given setting name it returns Nothing.
            Return CType(Me.Rows.Find(New Object() {_setting}),settingsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the base Rows collection, so each item arrives typed as DataRow and must
            ' be cast to settingsRow.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone builds the copy through CreateInstance, so the cast to
            ' settingsDataTable succeeds; only the schema is copied.
            Dim cln As settingsDataTable = CType(MyBase.Clone,settingsDataTable)
            ' Without this the clone's cached column fields would not point at the clone's own
            ' columns.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returns a settingsDataTable from the public constructor, so the clone gets its name
            ' and initialisation from that constructor before the base copies the schema.
            Return New settingsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.column_setting = MyBase.Columns("_setting")
            Me.column_txtvalue = MyBase.Columns("_txtvalue")
            Me.column_intvalue = MyBase.Columns("_intvalue")
            Me.column_boolvalue = MyBase.Columns("_boolvalue")
        End Sub
        
    End Class
    
End Class
