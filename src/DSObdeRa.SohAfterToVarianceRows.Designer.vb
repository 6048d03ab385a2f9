Option Strict Off
Option Explicit On

Partial Public Class DSObdeRa
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SOH_AFTERRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PL_QTYONHAND() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSOH_AFTER.PL_QTYONHANDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PL_QTYONHAND' in table 'SOH_AFTER' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_AFTER.PL_QTYONHANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_PRODUCTCODENull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PM_PRODUCTCODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_PRODUCTCODENull()
            Me(Me.tableSOH_AFTER.PM_PRODUCTCODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PM_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_DESCRIPTIONNull()
            Me(Me.tableSOH_AFTER.PM_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_CURRENTCOSTPRICENull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PM_CURRENTCOSTPRICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_CURRENTCOSTPRICENull()
            Me(Me.tableSOH_AFTER.PM_CURRENTCOSTPRICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPXC_COLOUR_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PXC_COLOUR_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPXC_COLOUR_DESCRIPTIONNull()
            Me(Me.tableSOH_AFTER.PXC_COLOUR_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPXS_SIZE_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PXS_SIZE_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPXS_SIZE_DESCRIPTIONNull()
            Me(Me.tableSOH_AFTER.PXS_SIZE_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPA_ALIASCODENull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PA_ALIASCODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPA_ALIASCODENull()
            Me(Me.tableSOH_AFTER.PA_ALIASCODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPL_QTYONHANDNull() As Boolean
            Return Me.IsNull(Me.tableSOH_AFTER.PL_QTYONHANDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPL_QTYONHANDNull()
            Me(Me.tableSOH_AFTER.PL_QTYONHANDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SOH_BEFORERow
        Inherits Global.System.Data.DataRow
        
        Private tableSOH_BEFORE As SOH_BEFOREDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSOH_BEFORE = CType(Me.Table,SOH_BEFOREDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_PRODUCTCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PM_PRODUCTCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_PRODUCTCODE' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PM_PRODUCTCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PM_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_DESCRIPTION' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PM_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PM_CURRENTCOSTPRICE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PM_CURRENTCOSTPRICEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PM_CURRENTCOSTPRICE' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PM_CURRENTCOSTPRICEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PXC_COLOUR_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PXC_COLOUR_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PXC_COLOUR_DESCRIPTION' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PXC_COLOUR_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PXS_SIZE_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PXS_SIZE_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PXS_SIZE_DESCRIPTION' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PXS_SIZE_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PA_ALIASCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PA_ALIASCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PA_ALIASCODE' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PA_ALIASCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PL_QTYONHAND() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSOH_BEFORE.PL_QTYONHANDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PL_QTYONHAND' in table 'SOH_BEFORE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSOH_BEFORE.PL_QTYONHANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_PRODUCTCODENull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PM_PRODUCTCODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_PRODUCTCODENull()
            Me(Me.tableSOH_BEFORE.PM_PRODUCTCODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PM_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_DESCRIPTIONNull()
            Me(Me.tableSOH_BEFORE.PM_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPM_CURRENTCOSTPRICENull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PM_CURRENTCOSTPRICEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPM_CURRENTCOSTPRICENull()
            Me(Me.tableSOH_BEFORE.PM_CURRENTCOSTPRICEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPXC_COLOUR_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PXC_COLOUR_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPXC_COLOUR_DESCRIPTIONNull()
            Me(Me.tableSOH_BEFORE.PXC_COLOUR_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPXS_SIZE_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PXS_SIZE_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPXS_SIZE_DESCRIPTIONNull()
            Me(Me.tableSOH_BEFORE.PXS_SIZE_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPA_ALIASCODENull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PA_ALIASCODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPA_ALIASCODENull()
            Me(Me.tableSOH_BEFORE.PA_ALIASCODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPL_QTYONHANDNull() As Boolean
            Return Me.IsNull(Me.tableSOH_BEFORE.PL_QTYONHANDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPL_QTYONHANDNull()
            Me(Me.tableSOH_BEFORE.PL_QTYONHANDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class STAFFTIMERow
        Inherits Global.System.Data.DataRow
        
        Private tableSTAFFTIME As STAFFTIMEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSTAFFTIME = CType(Me.Table,STAFFTIMEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_STCODE() As String
            Get
                Return CType(Me(Me.tableSTAFFTIME.ST_STCODEColumn),String)
            End Get
            Set
                Me(Me.tableSTAFFTIME.ST_STCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_START() As String
            Get
                Try 
                    Return CType(Me(Me.tableSTAFFTIME.ST_STARTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ST_START' in table 'STAFFTIME' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTAFFTIME.ST_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_STOP() As String
            Get
                Try 
                    Return CType(Me(Me.tableSTAFFTIME.ST_STOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ST_STOP' in table 'STAFFTIME' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTAFFTIME.ST_STOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsST_STARTNull() As Boolean
            Return Me.IsNull(Me.tableSTAFFTIME.ST_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetST_STARTNull()
            Me(Me.tableSTAFFTIME.ST_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsST_STOPNull() As Boolean
            Return Me.IsNull(Me.tableSTAFFTIME.ST_STOPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetST_STOPNull()
            Me(Me.tableSTAFFTIME.ST_STOPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class STCODERow
        Inherits Global.System.Data.DataRow
        
        Private tableSTCODE As STCODEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSTCODE = CType(Me.Table,STCODEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_CODE() As String
            Get
                Return CType(Me(Me.tableSTCODE.ST_CODEColumn),String)
            End Get
            Set
                Me(Me.tableSTCODE.ST_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_SHOPNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableSTCODE.ST_SHOPNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ST_SHOPNAME' in table 'STCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTCODE.ST_SHOPNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ST_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableSTCODE.ST_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ST_DATE' in table 'STCODE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSTCODE.ST_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsST_SHOPNAMENull() As Boolean
            Return Me.IsNull(Me.tableSTCODE.ST_SHOPNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetST_SHOPNAMENull()
            Me(Me.tableSTCODE.ST_SHOPNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsST_DATENull() As Boolean
            Return Me.IsNull(Me.tableSTCODE.ST_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetST_DATENull()
            Me(Me.tableSTCODE.ST_DATEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VARIANCERow
        Inherits Global.System.Data.DataRow
        
        Private tableVARIANCE As VARIANCEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVARIANCE = CType(Me.Table,VARIANCEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VR_ID() As Integer
            Get
                Return CType(Me(Me.tableVARIANCE.VR_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableVARIANCE.VR_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VR_PRODUCTCODE() As String
            Get
                Try 
                    Return CType(Me(Me.tableVARIANCE.VR_PRODUCTCODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VR_PRODUCTCODE' in table 'VARIANCE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARIANCE.VR_PRODUCTCODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VR_PL_QTYONHAND() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVARIANCE.VR_PL_QTYONHANDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VR_PL_QTYONHAND' in table 'VARIANCE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARIANCE.VR_PL_QTYONHANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VR_FN_QTYONHAND() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVARIANCE.VR_FN_QTYONHANDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VR_FN_QTYONHAND' in table 'VARIANCE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARIANCE.VR_FN_QTYONHANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property VR_PM_CURRENTCOSTPRICE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVARIANCE.VR_PM_CURRENTCOSTPRICEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VR_PM_CURRENTCOSTPRICE' in table 'VARIANCE' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVARIANCE.VR_PM_CURRENTCOSTPRICEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
