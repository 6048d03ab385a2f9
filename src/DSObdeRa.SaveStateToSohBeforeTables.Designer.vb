Option Strict Off
Option Explicit On

Partial Public Class DSObdeRa
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SAVESTATEDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnSS_STCODE As Global.System.Data.DataColumn
        
        Private columnSS_SHOPNAME As Global.System.Data.DataColumn
        
        Private columnSS_ZONEQTY As Global.System.Data.DataColumn
        
        Private columnSS_BINQTY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SAVESTATE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SS_STCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSS_STCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SS_SHOPNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSS_SHOPNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SS_ZONEQTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSS_ZONEQTY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SS_BINQTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSS_BINQTY
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SAVESTATERowChanging As SAVESTATERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SAVESTATERowChanged As SAVESTATERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SAVESTATERowDeleting As SAVESTATERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SAVESTATERowDeleted As SAVESTATERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SAVESTATEDataTable = CType(MyBase.Clone,SAVESTATEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SAVESTATEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSS_STCODE = MyBase.Columns("SS_STCODE")
            Me.columnSS_SHOPNAME = MyBase.Columns("SS_SHOPNAME")
            Me.columnSS_ZONEQTY = MyBase.Columns("SS_ZONEQTY")
            Me.columnSS_BINQTY = MyBase.Columns("SS_BINQTY")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSS_STCODE = New Global.System.Data.DataColumn("SS_STCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSS_STCODE)
            Me.columnSS_SHOPNAME = New Global.System.Data.DataColumn("SS_SHOPNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSS_SHOPNAME)
            Me.columnSS_ZONEQTY = New Global.System.Data.DataColumn("SS_ZONEQTY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSS_ZONEQTY)
            Me.columnSS_BINQTY = New Global.System.Data.DataColumn("SS_BINQTY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSS_BINQTY)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSS_STCODE}, true))
            Me.columnSS_STCODE.AllowDBNull = false
            Me.columnSS_STCODE.Unique = true
            Me.columnSS_STCODE.MaxLength = 30
            Me.columnSS_SHOPNAME.MaxLength = 50
            Me.columnSS_ZONEQTY.MaxLength = 6
            Me.columnSS_BINQTY.MaxLength = 6
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SAVESTATERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SAVESTATERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SAVESTATERowChangedEvent) Is Nothing) Then
                RaiseEvent SAVESTATERowChanged(Me, New SAVESTATERowChangeEvent(CType(e.Row,SAVESTATERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SAVESTATERowChangingEvent) Is Nothing) Then
                RaiseEvent SAVESTATERowChanging(Me, New SAVESTATERowChangeEvent(CType(e.Row,SAVESTATERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SAVESTATERowDeletedEvent) Is Nothing) Then
                RaiseEvent SAVESTATERowDeleted(Me, New SAVESTATERowChangeEvent(CType(e.Row,SAVESTATERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SAVESTATERowDeletingEvent) Is Nothing) Then
                RaiseEvent SAVESTATERowDeleting(Me, New SAVESTATERowChangeEvent(CType(e.Row,SAVESTATERow), e.Action))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SHOPDETAILSDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnSD_ID As Global.System.Data.DataColumn
        
        Private columnSD_NAME As Global.System.Data.DataColumn
        
        Private columnSD_SERVERNAME As Global.System.Data.DataColumn
        
        Private columnSD_SERVERIP As Global.System.Data.DataColumn
        
        Private columnSD_EMAILADDRESS As Global.System.Data.DataColumn
        
        Private columnSD_BRANCHNUMBER As Global.System.Data.DataColumn
        
        Private columnSD_ACTIVE As Global.System.Data.DataColumn
        
        Private columnSD_MANAGER As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SHOPDETAILS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_SERVERNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_SERVERNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_SERVERIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_SERVERIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_EMAILADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_EMAILADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_BRANCHNUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_BRANCHNUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_ACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_ACTIVE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SD_MANAGERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_MANAGER
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SHOPDETAILSRowChanging As SHOPDETAILSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SHOPDETAILSRowChanged As SHOPDETAILSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SHOPDETAILSRowDeleting As SHOPDETAILSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SHOPDETAILSRowDeleted As SHOPDETAILSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SHOPDETAILSDataTable = CType(MyBase.Clone,SHOPDETAILSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SHOPDETAILSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSD_ID = MyBase.Columns("SD_ID")
            Me.columnSD_NAME = MyBase.Columns("SD_NAME")
            Me.columnSD_SERVERNAME = MyBase.Columns("SD_SERVERNAME")
            Me.columnSD_SERVERIP = MyBase.Columns("SD_SERVERIP")
            Me.columnSD_EMAILADDRESS = MyBase.Columns("SD_EMAILADDRESS")
            Me.columnSD_BRANCHNUMBER = MyBase.Columns("SD_BRANCHNUMBER")
            Me.columnSD_ACTIVE = MyBase.Columns("SD_ACTIVE")
            Me.columnSD_MANAGER = MyBase.Columns("SD_MANAGER")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSD_ID = New Global.System.Data.DataColumn("SD_ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_ID)
            Me.columnSD_NAME = New Global.System.Data.DataColumn("SD_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_NAME)
            Me.columnSD_SERVERNAME = New Global.System.Data.DataColumn("SD_SERVERNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_SERVERNAME)
            Me.columnSD_SERVERIP = New Global.System.Data.DataColumn("SD_SERVERIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_SERVERIP)
            Me.columnSD_EMAILADDRESS = New Global.System.Data.DataColumn("SD_EMAILADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_EMAILADDRESS)
            Me.columnSD_BRANCHNUMBER = New Global.System.Data.DataColumn("SD_BRANCHNUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_BRANCHNUMBER)
            Me.columnSD_ACTIVE = New Global.System.Data.DataColumn("SD_ACTIVE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_ACTIVE)
            Me.columnSD_MANAGER = New Global.System.Data.DataColumn("SD_MANAGER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_MANAGER)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSD_ID}, true))
            Me.columnSD_ID.AutoIncrement = true
            Me.columnSD_ID.AutoIncrementSeed = 1
            Me.columnSD_ID.AllowDBNull = false
            Me.columnSD_ID.Unique = true
            Me.columnSD_NAME.MaxLength = 50
            Me.columnSD_SERVERNAME.MaxLength = 40
            Me.columnSD_SERVERIP.MaxLength = 40
            Me.columnSD_EMAILADDRESS.MaxLength = 40
            Me.columnSD_BRANCHNUMBER.MaxLength = 6
            Me.columnSD_MANAGER.MaxLength = 40
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SHOPDETAILSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SHOPDETAILSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SHOPDETAILSRowChangedEvent) Is Nothing) Then
                RaiseEvent SHOPDETAILSRowChanged(Me, New SHOPDETAILSRowChangeEvent(CType(e.Row,SHOPDETAILSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SHOPDETAILSRowChangingEvent) Is Nothing) Then
                RaiseEvent SHOPDETAILSRowChanging(Me, New SHOPDETAILSRowChangeEvent(CType(e.Row,SHOPDETAILSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SHOPDETAILSRowDeletedEvent) Is Nothing) Then
                RaiseEvent SHOPDETAILSRowDeleted(Me, New SHOPDETAILSRowChangeEvent(CType(e.Row,SHOPDETAILSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SHOPDETAILSRowDeletingEvent) Is Nothing) Then
                RaiseEvent SHOPDETAILSRowDeleting(Me, New SHOPDETAILSRowChangeEvent(CType(e.Row,SHOPDETAILSRow), e.Action))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SOH_AFTERDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnPM_PRODUCTCODE As Global.System.Data.DataColumn
        
        Private columnPM_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPM_CURRENTCOSTPRICE As Global.System.Data.DataColumn
        
        Private columnPXC_COLOUR_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPXS_SIZE_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPA_ALIASCODE As Global.System.Data.DataColumn
        
        Private columnPL_QTYONHAND As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOH_AFTER"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_PRODUCTCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_PRODUCTCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_CURRENTCOSTPRICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_CURRENTCOSTPRICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PXC_COLOUR_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPXC_COLOUR_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PXS_SIZE_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPXS_SIZE_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PA_ALIASCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA_ALIASCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PL_QTYONHANDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_QTYONHAND
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_AFTERRowChanging As SOH_AFTERRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_AFTERRowChanged As SOH_AFTERRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_AFTERRowDeleting As SOH_AFTERRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_AFTERRowDeleted As SOH_AFTERRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOH_AFTERDataTable = CType(MyBase.Clone,SOH_AFTERDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOH_AFTERDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPM_PRODUCTCODE = MyBase.Columns("PM_PRODUCTCODE")
            Me.columnPM_DESCRIPTION = MyBase.Columns("PM_DESCRIPTION")
            Me.columnPM_CURRENTCOSTPRICE = MyBase.Columns("PM_CURRENTCOSTPRICE")
            Me.columnPXC_COLOUR_DESCRIPTION = MyBase.Columns("PXC_COLOUR_DESCRIPTION")
            Me.columnPXS_SIZE_DESCRIPTION = MyBase.Columns("PXS_SIZE_DESCRIPTION")
            Me.columnPA_ALIASCODE = MyBase.Columns("PA_ALIASCODE")
            Me.columnPL_QTYONHAND = MyBase.Columns("PL_QTYONHAND")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPM_PRODUCTCODE = New Global.System.Data.DataColumn("PM_PRODUCTCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_PRODUCTCODE)
            Me.columnPM_DESCRIPTION = New Global.System.Data.DataColumn("PM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_DESCRIPTION)
            Me.columnPM_CURRENTCOSTPRICE = New Global.System.Data.DataColumn("PM_CURRENTCOSTPRICE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_CURRENTCOSTPRICE)
            Me.columnPXC_COLOUR_DESCRIPTION = New Global.System.Data.DataColumn("PXC_COLOUR_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPXC_COLOUR_DESCRIPTION)
            Me.columnPXS_SIZE_DESCRIPTION = New Global.System.Data.DataColumn("PXS_SIZE_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPXS_SIZE_DESCRIPTION)
            Me.columnPA_ALIASCODE = New Global.System.Data.DataColumn("PA_ALIASCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA_ALIASCODE)
            Me.columnPL_QTYONHAND = New Global.System.Data.DataColumn("PL_QTYONHAND", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_QTYONHAND)
            Me.columnPM_PRODUCTCODE.MaxLength = 25
            Me.columnPM_DESCRIPTION.MaxLength = 50
            Me.columnPXC_COLOUR_DESCRIPTION.MaxLength = 15
            Me.columnPXS_SIZE_DESCRIPTION.MaxLength = 15
            Me.columnPA_ALIASCODE.MaxLength = 25
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOH_AFTERRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOH_AFTERRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SOH_AFTERRowChangedEvent) Is Nothing) Then
                RaiseEvent SOH_AFTERRowChanged(Me, New SOH_AFTERRowChangeEvent(CType(e.Row,SOH_AFTERRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SOH_AFTERRowChangingEvent) Is Nothing) Then
                RaiseEvent SOH_AFTERRowChanging(Me, New SOH_AFTERRowChangeEvent(CType(e.Row,SOH_AFTERRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SOH_AFTERRowDeletedEvent) Is Nothing) Then
                RaiseEvent SOH_AFTERRowDeleted(Me, New SOH_AFTERRowChangeEvent(CType(e.Row,SOH_AFTERRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SOH_AFTERRowDeletingEvent) Is Nothing) Then
                RaiseEvent SOH_AFTERRowDeleting(Me, New SOH_AFTERRowChangeEvent(CType(e.Row,SOH_AFTERRow), e.Action))
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class SOH_BEFOREDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnPM_PRODUCTCODE As Global.System.Data.DataColumn
        
        Private columnPM_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPM_CURRENTCOSTPRICE As Global.System.Data.DataColumn
        
        Private columnPXC_COLOUR_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPXS_SIZE_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnPA_ALIASCODE As Global.System.Data.DataColumn
        
        Private columnPL_QTYONHAND As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SOH_BEFORE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_PRODUCTCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_PRODUCTCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PM_CURRENTCOSTPRICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPM_CURRENTCOSTPRICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PXC_COLOUR_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPXC_COLOUR_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PXS_SIZE_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPXS_SIZE_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PA_ALIASCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPA_ALIASCODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PL_QTYONHANDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPL_QTYONHAND
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_BEFORERowChanging As SOH_BEFORERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_BEFORERowChanged As SOH_BEFORERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_BEFORERowDeleting As SOH_BEFORERowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SOH_BEFORERowDeleted As SOH_BEFORERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SOH_BEFOREDataTable = CType(MyBase.Clone,SOH_BEFOREDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SOH_BEFOREDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPM_PRODUCTCODE = MyBase.Columns("PM_PRODUCTCODE")
            Me.columnPM_DESCRIPTION = MyBase.Columns("PM_DESCRIPTION")
            Me.columnPM_CURRENTCOSTPRICE = MyBase.Columns("PM_CURRENTCOSTPRICE")
            Me.columnPXC_COLOUR_DESCRIPTION = MyBase.Columns("PXC_COLOUR_DESCRIPTION")
            Me.columnPXS_SIZE_DESCRIPTION = MyBase.Columns("PXS_SIZE_DESCRIPTION")
            Me.columnPA_ALIASCODE = MyBase.Columns("PA_ALIASCODE")
            Me.columnPL_QTYONHAND = MyBase.Columns("PL_QTYONHAND")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPM_PRODUCTCODE = New Global.System.Data.DataColumn("PM_PRODUCTCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_PRODUCTCODE)
            Me.columnPM_DESCRIPTION = New Global.System.Data.DataColumn("PM_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_DESCRIPTION)
            Me.columnPM_CURRENTCOSTPRICE = New Global.System.Data.DataColumn("PM_CURRENTCOSTPRICE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPM_CURRENTCOSTPRICE)
            Me.columnPXC_COLOUR_DESCRIPTION = New Global.System.Data.DataColumn("PXC_COLOUR_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPXC_COLOUR_DESCRIPTION)
            Me.columnPXS_SIZE_DESCRIPTION = New Global.System.Data.DataColumn("PXS_SIZE_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPXS_SIZE_DESCRIPTION)
            Me.columnPA_ALIASCODE = New Global.System.Data.DataColumn("PA_ALIASCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPA_ALIASCODE)
            Me.columnPL_QTYONHAND = New Global.System.Data.DataColumn("PL_QTYONHAND", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPL_QTYONHAND)
            Me.columnPM_PRODUCTCODE.MaxLength = 25
            Me.columnPM_DESCRIPTION.MaxLength = 50
            Me.columnPXC_COLOUR_DESCRIPTION.MaxLength = 15
            Me.columnPXS_SIZE_DESCRIPTION.MaxLength = 15
            Me.columnPA_ALIASCODE.MaxLength = 25
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SOH_BEFORERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SOH_BEFORERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SOH_BEFORERowChangedEvent) Is Nothing) Then
                RaiseEvent SOH_BEFORERowChanged(Me, New SOH_BEFORERowChangeEvent(CType(e.Row,SOH_BEFORERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SOH_BEFORERowChangingEvent) Is Nothing) Then
                RaiseEvent SOH_BEFORERowChanging(Me, New SOH_BEFORERowChangeEvent(CType(e.Row,SOH_BEFORERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SOH_BEFORERowDeletedEvent) Is Nothing) Then
                RaiseEvent SOH_BEFORERowDeleted(Me, New SOH_BEFORERowChangeEvent(CType(e.Row,SOH_BEFORERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SOH_BEFORERowDeletingEvent) Is Nothing) Then
                RaiseEvent SOH_BEFORERowDeleting(Me, New SOH_BEFORERowChangeEvent(CType(e.Row,SOH_BEFORERow), e.Action))
            End If
        End Sub
    End Class
End Class
