Option Strict Off
Option Explicit On

Partial Public Class AMDB1DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class notify_serversDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event notify_serversRowChanged As notify_serversRowChangeEventHandler
        
        Public Event notify_serversRowDeleting As notify_serversRowChangeEventHandler
        
        Public Event notify_serversRowDeleted As notify_serversRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addnotify_serversRow(ByVal row As notify_serversRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addnotify_serversRow(ByVal notify_id As String, ByVal notify_servername As String, ByVal notify_username As String, ByVal notify_password As String, ByVal notify_level As String, ByVal notify_authentication As String, ByVal notify_text2 As String, ByVal notify_text3 As String, ByVal notify_text4 As String) As notify_serversRow
            Dim rownotify_serversRow As notify_serversRow = CType(Me.NewRow,notify_serversRow)
            Dim columnValuesArray() As Object = New Object() {notify_id, notify_servername, notify_username, notify_password, notify_level, notify_authentication, notify_text2, notify_text3, notify_text4}
            rownotify_serversRow.ItemArray = columnValuesArray
            Me.Rows.Add(rownotify_serversRow)
            Return rownotify_serversRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBynotify_id(ByVal notify_id As String) As notify_serversRow
            Return CType(Me.Rows.Find(New Object() {notify_id}),notify_serversRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As notify_serversDataTable = CType(MyBase.Clone,notify_serversDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New notify_serversDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnotify_id = MyBase.Columns("notify_id")
            Me.columnnotify_servername = MyBase.Columns("notify_servername")
            Me.columnnotify_username = MyBase.Columns("notify_username")
            Me.columnnotify_password = MyBase.Columns("notify_password")
            Me.columnnotify_level = MyBase.Columns("notify_level")
            Me.columnnotify_authentication = MyBase.Columns("notify_authentication")
            Me.columnnotify_text2 = MyBase.Columns("notify_text2")
            Me.columnnotify_text3 = MyBase.Columns("notify_text3")
            Me.columnnotify_text4 = MyBase.Columns("notify_text4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnotify_id = New Global.System.Data.DataColumn("notify_id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_id)
            Me.columnnotify_servername = New Global.System.Data.DataColumn("notify_servername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_servername)
            Me.columnnotify_username = New Global.System.Data.DataColumn("notify_username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_username)
            Me.columnnotify_password = New Global.System.Data.DataColumn("notify_password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_password)
            Me.columnnotify_level = New Global.System.Data.DataColumn("notify_level", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_level)
            Me.columnnotify_authentication = New Global.System.Data.DataColumn("notify_authentication", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_authentication)
            Me.columnnotify_text2 = New Global.System.Data.DataColumn("notify_text2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text2)
            Me.columnnotify_text3 = New Global.System.Data.DataColumn("notify_text3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text3)
            Me.columnnotify_text4 = New Global.System.Data.DataColumn("notify_text4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnotify_id}, true))
            Me.columnnotify_id.AllowDBNull = false
            Me.columnnotify_id.Unique = true
            Me.columnnotify_id.MaxLength = 100
            Me.columnnotify_servername.MaxLength = 100
            Me.columnnotify_username.MaxLength = 100
            Me.columnnotify_password.MaxLength = 100
            Me.columnnotify_level.MaxLength = 50
            Me.columnnotify_authentication.MaxLength = 50
            Me.columnnotify_text2.MaxLength = 100
            Me.columnnotify_text3.MaxLength = 100
            Me.columnnotify_text4.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newnotify_serversRow() As notify_serversRow
            Return CType(Me.NewRow,notify_serversRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New notify_serversRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(notify_serversRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.notify_serversRowChangedEvent) Is Nothing) Then
                RaiseEvent notify_serversRowChanged(Me, New notify_serversRowChangeEvent(CType(e.Row,notify_serversRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.notify_serversRowChangingEvent) Is Nothing) Then
                RaiseEvent notify_serversRowChanging(Me, New notify_serversRowChangeEvent(CType(e.Row,notify_serversRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.notify_serversRowDeletedEvent) Is Nothing) Then
                RaiseEvent notify_serversRowDeleted(Me, New notify_serversRowChangeEvent(CType(e.Row,notify_serversRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.notify_serversRowDeletingEvent) Is Nothing) Then
                RaiseEvent notify_serversRowDeleting(Me, New notify_serversRowChangeEvent(CType(e.Row,notify_serversRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removenotify_serversRow(ByVal row As notify_serversRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As AMDB1DataSet = New AMDB1DataSet
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "notify_serversDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class notify_usersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnotify_address As Global.System.Data.DataColumn
        
        Private columnnotify_text1 As Global.System.Data.DataColumn
        
        Private columnnotify_text2 As Global.System.Data.DataColumn
        
        Private columnnotify_text3 As Global.System.Data.DataColumn
        
        Private columnnotify_text4 As Global.System.Data.DataColumn
        
        Private columnnotify_text5 As Global.System.Data.DataColumn
        
        Private columnnotify_text6 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "notify_users"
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
        Public ReadOnly Property notify_addressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_address
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property notify_text6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnnotify_text6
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As notify_usersRow
            Get
                Return CType(Me.Rows(index),notify_usersRow)
            End Get
        End Property
        
        Public Event notify_usersRowChanging As notify_usersRowChangeEventHandler
        
        Public Event notify_usersRowChanged As notify_usersRowChangeEventHandler
        
        Public Event notify_usersRowDeleting As notify_usersRowChangeEventHandler
        
        Public Event notify_usersRowDeleted As notify_usersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub Addnotify_usersRow(ByVal row As notify_usersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function Addnotify_usersRow(ByVal notify_address As String, ByVal notify_text1 As String, ByVal notify_text2 As String, ByVal notify_text3 As String, ByVal notify_text4 As String, ByVal notify_text5 As String, ByVal notify_text6 As String) As notify_usersRow
            Dim rownotify_usersRow As notify_usersRow = CType(Me.NewRow,notify_usersRow)
            Dim columnValuesArray() As Object = New Object() {notify_address, notify_text1, notify_text2, notify_text3, notify_text4, notify_text5, notify_text6}
            rownotify_usersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rownotify_usersRow)
            Return rownotify_usersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As notify_usersDataTable = CType(MyBase.Clone,notify_usersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New notify_usersDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnotify_address = MyBase.Columns("notify_address")
            Me.columnnotify_text1 = MyBase.Columns("notify_text1")
            Me.columnnotify_text2 = MyBase.Columns("notify_text2")
            Me.columnnotify_text3 = MyBase.Columns("notify_text3")
            Me.columnnotify_text4 = MyBase.Columns("notify_text4")
            Me.columnnotify_text5 = MyBase.Columns("notify_text5")
            Me.columnnotify_text6 = MyBase.Columns("notify_text6")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnotify_address = New Global.System.Data.DataColumn("notify_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_address)
            Me.columnnotify_text1 = New Global.System.Data.DataColumn("notify_text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text1)
            Me.columnnotify_text2 = New Global.System.Data.DataColumn("notify_text2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text2)
            Me.columnnotify_text3 = New Global.System.Data.DataColumn("notify_text3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text3)
            Me.columnnotify_text4 = New Global.System.Data.DataColumn("notify_text4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text4)
            Me.columnnotify_text5 = New Global.System.Data.DataColumn("notify_text5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text5)
            Me.columnnotify_text6 = New Global.System.Data.DataColumn("notify_text6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnotify_text6)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnnotify_address}, true))
            Me.columnnotify_address.AllowDBNull = false
            Me.columnnotify_address.Unique = true
            Me.columnnotify_address.MaxLength = 100
            Me.columnnotify_text1.MaxLength = 100
            Me.columnnotify_text2.MaxLength = 100
            Me.columnnotify_text3.MaxLength = 100
            Me.columnnotify_text4.MaxLength = 100
            Me.columnnotify_text5.MaxLength = 100
            Me.columnnotify_text6.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Newnotify_usersRow() As notify_usersRow
            Return CType(Me.NewRow,notify_usersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New notify_usersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(notify_usersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.notify_usersRowChangedEvent) Is Nothing) Then
                RaiseEvent notify_usersRowChanged(Me, New notify_usersRowChangeEvent(CType(e.Row,notify_usersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.notify_usersRowChangingEvent) Is Nothing) Then
                RaiseEvent notify_usersRowChanging(Me, New notify_usersRowChangeEvent(CType(e.Row,notify_usersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.notify_usersRowDeletedEvent) Is Nothing) Then
                RaiseEvent notify_usersRowDeleted(Me, New notify_usersRowChangeEvent(CType(e.Row,notify_usersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.notify_usersRowDeletingEvent) Is Nothing) Then
                RaiseEvent notify_usersRowDeleting(Me, New notify_usersRowChangeEvent(CType(e.Row,notify_usersRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Removenotify_usersRow(ByVal row As notify_usersRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As AMDB1DataSet = New AMDB1DataSet
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "notify_usersDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class running_jobsDataTable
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
        
        Private columnfiles_checked As Global.System.Data.DataColumn
        
        Private columnfiles_processed As Global.System.Data.DataColumn
        
        Private columntotal_size As Global.System.Data.DataColumn
        
        Private columnmoved_size As Global.System.Data.DataColumn
        
        Private columnUtilization As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        Private columncurrent_item As Global.System.Data.DataColumn
        
        Private columnrun As Global.System.Data.DataColumn
        
        Private columnrunning As Global.System.Data.DataColumn
        
        Private columnstart_time As Global.System.Data.DataColumn
        
        Private columnjob_username As Global.System.Data.DataColumn
        
        Private columnerrorcount As Global.System.Data.DataColumn
        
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
            Me.TableName = "running_jobs"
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
        
    End Class
    
End Class
