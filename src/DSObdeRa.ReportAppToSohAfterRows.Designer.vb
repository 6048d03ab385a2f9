Option Strict Off
Option Explicit On

Partial Public Class DSObdeRa
    Inherits Global.System.Data.DataSet
    
    Partial Public Class REPORT_APPRow
        Inherits Global.System.Data.DataRow
        
        Private tableREPORT_APP As REPORT_APPDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property REP_APP_SHOPNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableREPORT_APP.REP_APP_SHOPNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REP_APP_SHOPNAME' in table 'REPORT_APP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableREPORT_APP.REP_APP_SHOPNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsREP_APP_SHOPNAMENull() As Boolean
            Return Me.IsNull(Me.tableREPORT_APP.REP_APP_SHOPNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetREP_APP_SHOPNAMENull()
            Me(Me.tableREPORT_APP.REP_APP_SHOPNAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SALESRow
        Inherits Global.System.Data.DataRow
        
        Private tableSALES As SALESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSALES = CType(Me.Table,SALESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PA_ALIASCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSALES.PA_ALIASCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA_ALIASCODE' in table 'SALES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSALES.PA_ALIASCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PL_QTYONHAND() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSALES.PL_QTYONHANDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PL_QTYONHAND' in table 'SALES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSALES.PL_QTYONHANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SA_STATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tableSALES.SA_STATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SA_STATUS' in table 'SALES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSALES.SA_STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPA_ALIASCODENull() As Boolean
            Return Me.IsNull(Me.tableSALES.PA_ALIASCODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPA_ALIASCODENull()
            Me(Me.tableSALES.PA_ALIASCODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPL_QTYONHANDNull() As Boolean
            Return Me.IsNull(Me.tableSALES.PL_QTYONHANDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPL_QTYONHANDNull()
            Me(Me.tableSALES.PL_QTYONHANDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSA_STATUSNull() As Boolean
            Return Me.IsNull(Me.tableSALES.SA_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSA_STATUSNull()
            Me(Me.tableSALES.SA_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SAVESTATERow
        Inherits Global.System.Data.DataRow
        
        Private tableSAVESTATE As SAVESTATEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSAVESTATE = CType(Me.Table,SAVESTATEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SS_STCODE() As String
            Get
                Return CType(Me(Me.tableSAVESTATE.SS_STCODEColumn),String)
            End Get
            Set
                Me(Me.tableSAVESTATE.SS_STCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SS_SHOPNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVESTATE.SS_SHOPNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SS_SHOPNAME' in table 'SAVESTATE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVESTATE.SS_SHOPNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SS_ZONEQTY() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVESTATE.SS_ZONEQTYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SS_ZONEQTY' in table 'SAVESTATE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVESTATE.SS_ZONEQTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SS_BINQTY() As String
            Get
                Try 
                    Return CType(Me(Me.tableSAVESTATE.SS_BINQTYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SS_BINQTY' in table 'SAVESTATE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSAVESTATE.SS_BINQTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSS_SHOPNAMENull() As Boolean
            Return Me.IsNull(Me.tableSAVESTATE.SS_SHOPNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSS_SHOPNAMENull()
            Me(Me.tableSAVESTATE.SS_SHOPNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSS_ZONEQTYNull() As Boolean
            Return Me.IsNull(Me.tableSAVESTATE.SS_ZONEQTYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSS_ZONEQTYNull()
            Me(Me.tableSAVESTATE.SS_ZONEQTYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSS_BINQTYNull() As Boolean
            Return Me.IsNull(Me.tableSAVESTATE.SS_BINQTYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSS_BINQTYNull()
            Me(Me.tableSAVESTATE.SS_BINQTYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SHOPDETAILSRow
        Inherits Global.System.Data.DataRow
        
        Private tableSHOPDETAILS As SHOPDETAILSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSHOPDETAILS = CType(Me.Table,SHOPDETAILSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_ID() As Short
            Get
                Return CType(Me(Me.tableSHOPDETAILS.SD_IDColumn),Short)
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_NAME' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_SERVERNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_SERVERNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_SERVERNAME' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_SERVERNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_SERVERIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_SERVERIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_SERVERIP' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_SERVERIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_EMAILADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_EMAILADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_EMAILADDRESS' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_EMAILADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_BRANCHNUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_BRANCHNUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_BRANCHNUMBER' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_BRANCHNUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_ACTIVE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_ACTIVEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_ACTIVE' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_ACTIVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SD_MANAGER() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHOPDETAILS.SD_MANAGERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SD_MANAGER' in table 'SHOPDETAILS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHOPDETAILS.SD_MANAGERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_NAMENull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_NAMENull()
            Me(Me.tableSHOPDETAILS.SD_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_SERVERNAMENull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_SERVERNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_SERVERNAMENull()
            Me(Me.tableSHOPDETAILS.SD_SERVERNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_SERVERIPNull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_SERVERIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_SERVERIPNull()
            Me(Me.tableSHOPDETAILS.SD_SERVERIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_EMAILADDRESSNull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_EMAILADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_EMAILADDRESSNull()
            Me(Me.tableSHOPDETAILS.SD_EMAILADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_BRANCHNUMBERNull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_BRANCHNUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_BRANCHNUMBERNull()
            Me(Me.tableSHOPDETAILS.SD_BRANCHNUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_ACTIVENull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_ACTIVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_ACTIVENull()
            Me(Me.tableSHOPDETAILS.SD_ACTIVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSD_MANAGERNull() As Boolean
            Return Me.IsNull(Me.tableSHOPDETAILS.SD_MANAGERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSD_MANAGERNull()
            Me(Me.tableSHOPDETAILS.SD_MANAGERColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SOH_AFTERRow
        Inherits Global.System.Data.DataRow
        
        Private tableSOH_AFTER As SOH_AFTERDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOH_AFTER = CType(Me.Table,SOH_AFTERDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_PRODUCTCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PM_PRODUCTCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_PRODUCTCODE' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PM_PRODUCTCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PM_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_DESCRIPTION' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_CURRENTCOSTPRICE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PM_CURRENTCOSTPRICEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_CURRENTCOSTPRICE' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PM_CURRENTCOSTPRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PXC_COLOUR_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PXC_COLOUR_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PXC_COLOUR_DESCRIPTION' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PXC_COLOUR_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PXS_SIZE_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PXS_SIZE_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PXS_SIZE_DESCRIPTION' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PXS_SIZE_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PA_ALIASCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PA_ALIASCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA_ALIASCODE' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PA_ALIASCODEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
