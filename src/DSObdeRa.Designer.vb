'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DSObdeRa"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DSObdeRa
    Inherits Global.System.Data.DataSet
    
    Private tableBINS As BINSDataTable
    
    Private tableDOWNLOADS As DOWNLOADSDataTable
    
    Private tableFINAL As FINALDataTable
    
    Private tableREPORT_APP As REPORT_APPDataTable
    
    Private tableSALES As SALESDataTable
    
    Private tableSAVESTATE As SAVESTATEDataTable
    
    Private tableSHOPDETAILS As SHOPDETAILSDataTable
    
    Private tableSOH_AFTER As SOH_AFTERDataTable
    
    Private tableSOH_BEFORE As SOH_BEFOREDataTable
    
    Private tableSTAFFTIME As STAFFTIMEDataTable
    
    Private tableSTCODE As STCODEDataTable
    
    Private tableVARIANCE As VARIANCEDataTable
    
    Private tableZONES As ZONESDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BINS")) Is Nothing) Then
                MyBase.Tables.Add(New BINSDataTable(ds.Tables("BINS")))
            End If
            If (Not (ds.Tables("DOWNLOADS")) Is Nothing) Then
                MyBase.Tables.Add(New DOWNLOADSDataTable(ds.Tables("DOWNLOADS")))
            End If
            If (Not (ds.Tables("FINAL")) Is Nothing) Then
                MyBase.Tables.Add(New FINALDataTable(ds.Tables("FINAL")))
            End If
            If (Not (ds.Tables("REPORT_APP")) Is Nothing) Then
                MyBase.Tables.Add(New REPORT_APPDataTable(ds.Tables("REPORT_APP")))
            End If
            If (Not (ds.Tables("SALES")) Is Nothing) Then
                MyBase.Tables.Add(New SALESDataTable(ds.Tables("SALES")))
            End If
            If (Not (ds.Tables("SAVESTATE")) Is Nothing) Then
                MyBase.Tables.Add(New SAVESTATEDataTable(ds.Tables("SAVESTATE")))
            End If
            If (Not (ds.Tables("SHOPDETAILS")) Is Nothing) Then
                MyBase.Tables.Add(New SHOPDETAILSDataTable(ds.Tables("SHOPDETAILS")))
            End If
            If (Not (ds.Tables("SOH_AFTER")) Is Nothing) Then
                MyBase.Tables.Add(New SOH_AFTERDataTable(ds.Tables("SOH_AFTER")))
            End If
            If (Not (ds.Tables("SOH_BEFORE")) Is Nothing) Then
                MyBase.Tables.Add(New SOH_BEFOREDataTable(ds.Tables("SOH_BEFORE")))
            End If
            If (Not (ds.Tables("STAFFTIME")) Is Nothing) Then
                MyBase.Tables.Add(New STAFFTIMEDataTable(ds.Tables("STAFFTIME")))
            End If
            If (Not (ds.Tables("STCODE")) Is Nothing) Then
                MyBase.Tables.Add(New STCODEDataTable(ds.Tables("STCODE")))
            End If
            If (Not (ds.Tables("VARIANCE")) Is Nothing) Then
                MyBase.Tables.Add(New VARIANCEDataTable(ds.Tables("VARIANCE")))
            End If
            If (Not (ds.Tables("ZONES")) Is Nothing) Then
                MyBase.Tables.Add(New ZONESDataTable(ds.Tables("ZONES")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BINS() As BINSDataTable
        Get
            Return Me.tableBINS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOWNLOADS() As DOWNLOADSDataTable
        Get
            Return Me.tableDOWNLOADS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FINAL() As FINALDataTable
        Get
            Return Me.tableFINAL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property REPORT_APP() As REPORT_APPDataTable
        Get
            Return Me.tableREPORT_APP
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SALES() As SALESDataTable
        Get
            Return Me.tableSALES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SAVESTATE() As SAVESTATEDataTable
        Get
            Return Me.tableSAVESTATE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SHOPDETAILS() As SHOPDETAILSDataTable
        Get
            Return Me.tableSHOPDETAILS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOH_AFTER() As SOH_AFTERDataTable
        Get
            Return Me.tableSOH_AFTER
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SOH_BEFORE() As SOH_BEFOREDataTable
        Get
            Return Me.tableSOH_BEFORE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property STAFFTIME() As STAFFTIMEDataTable
        Get
            Return Me.tableSTAFFTIME
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property STCODE() As STCODEDataTable
        Get
            Return Me.tableSTCODE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VARIANCE() As VARIANCEDataTable
        Get
            Return Me.tableVARIANCE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ZONES() As ZONESDataTable
        Get
            Return Me.tableZONES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DSObdeRa = CType(MyBase.Clone,DSObdeRa)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("BINS")) Is Nothing) Then
                MyBase.Tables.Add(New BINSDataTable(ds.Tables("BINS")))
            End If
            If (Not (ds.Tables("DOWNLOADS")) Is Nothing) Then
                MyBase.Tables.Add(New DOWNLOADSDataTable(ds.Tables("DOWNLOADS")))
            End If
            If (Not (ds.Tables("FINAL")) Is Nothing) Then
                MyBase.Tables.Add(New FINALDataTable(ds.Tables("FINAL")))
            End If
            If (Not (ds.Tables("REPORT_APP")) Is Nothing) Then
                MyBase.Tables.Add(New REPORT_APPDataTable(ds.Tables("REPORT_APP")))
            End If
            If (Not (ds.Tables("SALES")) Is Nothing) Then
                MyBase.Tables.Add(New SALESDataTable(ds.Tables("SALES")))
            End If
            If (Not (ds.Tables("SAVESTATE")) Is Nothing) Then
                MyBase.Tables.Add(New SAVESTATEDataTable(ds.Tables("SAVESTATE")))
            End If
            If (Not (ds.Tables("SHOPDETAILS")) Is Nothing) Then
                MyBase.Tables.Add(New SHOPDETAILSDataTable(ds.Tables("SHOPDETAILS")))
            End If
            If (Not (ds.Tables("SOH_AFTER")) Is Nothing) Then
                MyBase.Tables.Add(New SOH_AFTERDataTable(ds.Tables("SOH_AFTER")))
            End If
            If (Not (ds.Tables("SOH_BEFORE")) Is Nothing) Then
                MyBase.Tables.Add(New SOH_BEFOREDataTable(ds.Tables("SOH_BEFORE")))
            End If
            If (Not (ds.Tables("STAFFTIME")) Is Nothing) Then
                MyBase.Tables.Add(New STAFFTIMEDataTable(ds.Tables("STAFFTIME")))
            End If
            If (Not (ds.Tables("STCODE")) Is Nothing) Then
                MyBase.Tables.Add(New STCODEDataTable(ds.Tables("STCODE")))
            End If
            If (Not (ds.Tables("VARIANCE")) Is Nothing) Then
                MyBase.Tables.Add(New VARIANCEDataTable(ds.Tables("VARIANCE")))
            End If
            If (Not (ds.Tables("ZONES")) Is Nothing) Then
                MyBase.Tables.Add(New ZONESDataTable(ds.Tables("ZONES")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableBINS = CType(MyBase.Tables("BINS"),BINSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBINS) Is Nothing) Then
                Me.tableBINS.InitVars
            End If
        End If
        Me.tableDOWNLOADS = CType(MyBase.Tables("DOWNLOADS"),DOWNLOADSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOWNLOADS) Is Nothing) Then
                Me.tableDOWNLOADS.InitVars
            End If
        End If
        Me.tableFINAL = CType(MyBase.Tables("FINAL"),FINALDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFINAL) Is Nothing) Then
                Me.tableFINAL.InitVars
            End If
        End If
        Me.tableREPORT_APP = CType(MyBase.Tables("REPORT_APP"),REPORT_APPDataTable)
        If (initTable = true) Then
            If (Not (Me.tableREPORT_APP) Is Nothing) Then
                Me.tableREPORT_APP.InitVars
            End If
        End If
        Me.tableSALES = CType(MyBase.Tables("SALES"),SALESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSALES) Is Nothing) Then
                Me.tableSALES.InitVars
            End If
        End If
        Me.tableSAVESTATE = CType(MyBase.Tables("SAVESTATE"),SAVESTATEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSAVESTATE) Is Nothing) Then
                Me.tableSAVESTATE.InitVars
            End If
        End If
        Me.tableSHOPDETAILS = CType(MyBase.Tables("SHOPDETAILS"),SHOPDETAILSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSHOPDETAILS) Is Nothing) Then
                Me.tableSHOPDETAILS.InitVars
            End If
        End If
        Me.tableSOH_AFTER = CType(MyBase.Tables("SOH_AFTER"),SOH_AFTERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOH_AFTER) Is Nothing) Then
                Me.tableSOH_AFTER.InitVars
            End If
        End If
        Me.tableSOH_BEFORE = CType(MyBase.Tables("SOH_BEFORE"),SOH_BEFOREDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSOH_BEFORE) Is Nothing) Then
                Me.tableSOH_BEFORE.InitVars
            End If
        End If
        Me.tableSTAFFTIME = CType(MyBase.Tables("STAFFTIME"),STAFFTIMEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSTAFFTIME) Is Nothing) Then
                Me.tableSTAFFTIME.InitVars
            End If
        End If
        Me.tableSTCODE = CType(MyBase.Tables("STCODE"),STCODEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSTCODE) Is Nothing) Then
                Me.tableSTCODE.InitVars
            End If
        End If
        Me.tableVARIANCE = CType(MyBase.Tables("VARIANCE"),VARIANCEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVARIANCE) Is Nothing) Then
                Me.tableVARIANCE.InitVars
            End If
        End If
        Me.tableZONES = CType(MyBase.Tables("ZONES"),ZONESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZONES) Is Nothing) Then
                Me.tableZONES.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DSObdeRa"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSObdeRa.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBINS = New BINSDataTable()
        MyBase.Tables.Add(Me.tableBINS)
        Me.tableDOWNLOADS = New DOWNLOADSDataTable()
        MyBase.Tables.Add(Me.tableDOWNLOADS)
        Me.tableFINAL = New FINALDataTable()
        MyBase.Tables.Add(Me.tableFINAL)
        Me.tableREPORT_APP = New REPORT_APPDataTable()
        MyBase.Tables.Add(Me.tableREPORT_APP)
        Me.tableSALES = New SALESDataTable()
        MyBase.Tables.Add(Me.tableSALES)
        Me.tableSAVESTATE = New SAVESTATEDataTable()
        MyBase.Tables.Add(Me.tableSAVESTATE)
        Me.tableSHOPDETAILS = New SHOPDETAILSDataTable()
        MyBase.Tables.Add(Me.tableSHOPDETAILS)
        Me.tableSOH_AFTER = New SOH_AFTERDataTable()
        MyBase.Tables.Add(Me.tableSOH_AFTER)
        Me.tableSOH_BEFORE = New SOH_BEFOREDataTable()
        MyBase.Tables.Add(Me.tableSOH_BEFORE)
        Me.tableSTAFFTIME = New STAFFTIMEDataTable()
        MyBase.Tables.Add(Me.tableSTAFFTIME)
        Me.tableSTCODE = New STCODEDataTable()
        MyBase.Tables.Add(Me.tableSTCODE)
        Me.tableVARIANCE = New VARIANCEDataTable()
        MyBase.Tables.Add(Me.tableVARIANCE)
        Me.tableZONES = New ZONESDataTable()
        MyBase.Tables.Add(Me.tableZONES)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBINS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOWNLOADS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFINAL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeREPORT_APP() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSALES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSAVESTATE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSHOPDETAILS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSOH_AFTER() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSOH_BEFORE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSTAFFTIME() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSTCODE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVARIANCE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeZONES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSObdeRa = New DSObdeRa()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
End Class
