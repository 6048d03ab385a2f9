Option Strict Off
Option Explicit On

Namespace DSObdeRaTableAdapters
    
    '''<summary>
    '''TableAdapterManager is used to coordinate TableAdapters in the dataset to enable Hierarchical Update scenarios
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerDesigner, Microsoft.VSD"& _ 
        "esigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapterManager")>  _
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _updateOrder As UpdateOrderOption
        
        Private _bINSTableAdapter As BINSTableAdapter
        
        Private _dOWNLOADSTableAdapter As DOWNLOADSTableAdapter
        
        Private _fINALTableAdapter As FINALTableAdapter
        
        Private _rEPORT_APPTableAdapter As REPORT_APPTableAdapter
        
        Private _sALESTableAdapter As SALESTableAdapter
        
        Private _sAVESTATETableAdapter As SAVESTATETableAdapter
        
        Private _sHOPDETAILSTableAdapter As SHOPDETAILSTableAdapter
        
        Private _sOH_AFTERTableAdapter As SOH_AFTERTableAdapter
        
        Private _sOH_BEFORETableAdapter As SOH_BEFORETableAdapter
        
        Private _sTAFFTIMETableAdapter As STAFFTIMETableAdapter
        
        Private _sTCODETableAdapter As STCODETableAdapter
        
        Private _vARIANCETableAdapter As VARIANCETableAdapter
        
        Private _zONESTableAdapter As ZONESTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UpdateOrder() As UpdateOrderOption
            Get
                Return Me._updateOrder
            End Get
            Set
                Me._updateOrder = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property BINSTableAdapter() As BINSTableAdapter
            Get
                Return Me._bINSTableAdapter
            End Get
            Set
                Me._bINSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property DOWNLOADSTableAdapter() As DOWNLOADSTableAdapter
            Get
                Return Me._dOWNLOADSTableAdapter
            End Get
            Set
                Me._dOWNLOADSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property FINALTableAdapter() As FINALTableAdapter
            Get
                Return Me._fINALTableAdapter
            End Get
            Set
                Me._fINALTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property REPORT_APPTableAdapter() As REPORT_APPTableAdapter
            Get
                Return Me._rEPORT_APPTableAdapter
            End Get
            Set
                Me._rEPORT_APPTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SALESTableAdapter() As SALESTableAdapter
            Get
                Return Me._sALESTableAdapter
            End Get
            Set
                Me._sALESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SAVESTATETableAdapter() As SAVESTATETableAdapter
            Get
                Return Me._sAVESTATETableAdapter
            End Get
            Set
                Me._sAVESTATETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SHOPDETAILSTableAdapter() As SHOPDETAILSTableAdapter
            Get
                Return Me._sHOPDETAILSTableAdapter
            End Get
            Set
                Me._sHOPDETAILSTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SOH_AFTERTableAdapter() As SOH_AFTERTableAdapter
            Get
                Return Me._sOH_AFTERTableAdapter
            End Get
            Set
                Me._sOH_AFTERTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property SOH_BEFORETableAdapter() As SOH_BEFORETableAdapter
            Get
                Return Me._sOH_BEFORETableAdapter
            End Get
            Set
                Me._sOH_BEFORETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property STAFFTIMETableAdapter() As STAFFTIMETableAdapter
            Get
                Return Me._sTAFFTIMETableAdapter
            End Get
            Set
                Me._sTAFFTIMETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property STCODETableAdapter() As STCODETableAdapter
            Get
                Return Me._sTCODETableAdapter
            End Get
            Set
                Me._sTCODETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property VARIANCETableAdapter() As VARIANCETableAdapter
            Get
                Return Me._vARIANCETableAdapter
            End Get
            Set
                Me._vARIANCETableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Microso"& _ 
            "ft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"& _ 
            "", "System.Drawing.Design.UITypeEditor")>  _
        Public Property ZONESTableAdapter() As ZONESTableAdapter
            Get
                Return Me._zONESTableAdapter
            End Get
            Set
                Me._zONESTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Connection() As Global.System.Data.IDbConnection
            Get
                If ((Not (Me._bINSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bINSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bINSTableAdapter.Connection
                End If
                If ((Not (Me._dOWNLOADSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._dOWNLOADSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._dOWNLOADSTableAdapter.Connection
                End If
                If ((Not (Me._fINALTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._fINALTableAdapter.Connection) Is Nothing)) Then
                    Return Me._fINALTableAdapter.Connection
                End If
                If ((Not (Me._rEPORT_APPTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._rEPORT_APPTableAdapter.Connection) Is Nothing)) Then
                    Return Me._rEPORT_APPTableAdapter.Connection
                End If
                If ((Not (Me._sALESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sALESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sALESTableAdapter.Connection
                End If
                If ((Not (Me._sAVESTATETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sAVESTATETableAdapter.Connection) Is Nothing)) Then
                    Return Me._sAVESTATETableAdapter.Connection
                End If
                If ((Not (Me._sHOPDETAILSTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sHOPDETAILSTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sHOPDETAILSTableAdapter.Connection
                End If
                If ((Not (Me._sOH_AFTERTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sOH_AFTERTableAdapter.Connection) Is Nothing)) Then
                    Return Me._sOH_AFTERTableAdapter.Connection
                End If
                If ((Not (Me._sOH_BEFORETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sOH_BEFORETableAdapter.Connection) Is Nothing)) Then
                    Return Me._sOH_BEFORETableAdapter.Connection
                End If
                If ((Not (Me._sTAFFTIMETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sTAFFTIMETableAdapter.Connection) Is Nothing)) Then
                    Return Me._sTAFFTIMETableAdapter.Connection
                End If
                If ((Not (Me._sTCODETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._sTCODETableAdapter.Connection) Is Nothing)) Then
                    Return Me._sTCODETableAdapter.Connection
                End If
                If ((Not (Me._vARIANCETableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._vARIANCETableAdapter.Connection) Is Nothing)) Then
                    Return Me._vARIANCETableAdapter.Connection
                End If
                If ((Not (Me._zONESTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._zONESTableAdapter.Connection) Is Nothing)) Then
                    Return Me._zONESTableAdapter.Connection
                End If
                Return Nothing
            End Get
        End Property
        
        '''<summary>
        '''Update rows in top-down order.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateUpdatedRows(ByVal dataSet As DSObdeRa, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow), ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._bINSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.BINS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._bINSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._dOWNLOADSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.DOWNLOADS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._dOWNLOADSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._fINALTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.FINAL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._fINALTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._rEPORT_APPTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.REPORT_APP.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._rEPORT_APPTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sALESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SALES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sALESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sAVESTATETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SAVESTATE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sAVESTATETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sHOPDETAILSTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SHOPDETAILS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sHOPDETAILSTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sOH_AFTERTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SOH_AFTER.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sOH_AFTERTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sOH_BEFORETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.SOH_BEFORE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sOH_BEFORETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sTAFFTIMETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.STAFFTIME.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sTAFFTIMETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._sTCODETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.STCODE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._sTCODETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._vARIANCETableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.VARIANCE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._vARIANCETableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            If (Not (Me._zONESTableAdapter) Is Nothing) Then
                Dim updatedRows() As Global.System.Data.DataRow = dataSet.ZONES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.ModifiedCurrent)
                updatedRows = Me.GetRealUpdatedRows(updatedRows, allAddedRows)
                If ((Not (updatedRows) Is Nothing)  _
                            AndAlso (0 < updatedRows.Length)) Then
                    result = (result + Me._zONESTableAdapter.Update(updatedRows))
                    allChangedRows.AddRange(updatedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Insert rows in top-down order.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateInsertedRows(ByVal dataSet As DSObdeRa, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._bINSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.BINS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._bINSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._dOWNLOADSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.DOWNLOADS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._dOWNLOADSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._fINALTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.FINAL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._fINALTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._rEPORT_APPTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.REPORT_APP.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._rEPORT_APPTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sALESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SALES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sALESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sAVESTATETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SAVESTATE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sAVESTATETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sHOPDETAILSTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SHOPDETAILS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sHOPDETAILSTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sOH_AFTERTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SOH_AFTER.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sOH_AFTERTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sOH_BEFORETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.SOH_BEFORE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sOH_BEFORETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sTAFFTIMETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.STAFFTIME.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sTAFFTIMETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._sTCODETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.STCODE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._sTCODETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._vARIANCETableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.VARIANCE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._vARIANCETableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            If (Not (Me._zONESTableAdapter) Is Nothing) Then
                Dim addedRows() As Global.System.Data.DataRow = dataSet.ZONES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Added)
                If ((Not (addedRows) Is Nothing)  _
                            AndAlso (0 < addedRows.Length)) Then
                    result = (result + Me._zONESTableAdapter.Update(addedRows))
                    allAddedRows.AddRange(addedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Delete rows in bottom-up order.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function UpdateDeletedRows(ByVal dataSet As DSObdeRa, ByVal allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Integer
            Dim result As Integer = 0
            If (Not (Me._zONESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.ZONES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._zONESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._vARIANCETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.VARIANCE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._vARIANCETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sTCODETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.STCODE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sTCODETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sTAFFTIMETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.STAFFTIME.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sTAFFTIMETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sOH_BEFORETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SOH_BEFORE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sOH_BEFORETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sOH_AFTERTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SOH_AFTER.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sOH_AFTERTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sHOPDETAILSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SHOPDETAILS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sHOPDETAILSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sAVESTATETableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SAVESTATE.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sAVESTATETableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._sALESTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.SALES.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._sALESTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._rEPORT_APPTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.REPORT_APP.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._rEPORT_APPTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._fINALTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.FINAL.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._fINALTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._dOWNLOADSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.DOWNLOADS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._dOWNLOADSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            If (Not (Me._bINSTableAdapter) Is Nothing) Then
                Dim deletedRows() As Global.System.Data.DataRow = dataSet.BINS.[Select](Nothing, Nothing, Global.System.Data.DataViewRowState.Deleted)
                If ((Not (deletedRows) Is Nothing)  _
                            AndAlso (0 < deletedRows.Length)) Then
                    result = (result + Me._bINSTableAdapter.Update(deletedRows))
                    allChangedRows.AddRange(deletedRows)
                End If
            End If
            Return result
        End Function
        
        '''<summary>
        '''Remove inserted rows that become updated rows after calling TableAdapter.Update(inserted rows) first
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Function GetRealUpdatedRows(ByVal updatedRows() As Global.System.Data.DataRow, ByVal allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)) As Global.System.Data.DataRow()
            If ((updatedRows Is Nothing)  _
                        OrElse (updatedRows.Length < 1)) Then
                Return updatedRows
            End If
            If ((allAddedRows Is Nothing)  _
                        OrElse (allAddedRows.Count < 1)) Then
                Return updatedRows
            End If
            Dim realUpdatedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim i As Integer = 0
            Do While (i < updatedRows.Length)
                Dim row As Global.System.Data.DataRow = updatedRows(i)
                If (allAddedRows.Contains(row) = false) Then
                    realUpdatedRows.Add(row)
                End If
                i = (i + 1)
            Loop
            Return realUpdatedRows.ToArray
        End Function
        
        '''<summary>
        '''Update all changes to the dataset.
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As DSObdeRa) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterMana"& _ 
                        "ger TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken)  _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transa"& _ 
                        "ctions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)()
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)()
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)()
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet()
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                '
                If (Not (Me._bINSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bINSTableAdapter, Me._bINSTableAdapter.Connection)
                    Me._bINSTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._bINSTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._bINSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bINSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bINSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._dOWNLOADSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._dOWNLOADSTableAdapter, Me._dOWNLOADSTableAdapter.Connection)
                    Me._dOWNLOADSTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._dOWNLOADSTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._dOWNLOADSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._dOWNLOADSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._dOWNLOADSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fINALTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fINALTableAdapter, Me._fINALTableAdapter.Connection)
                    Me._fINALTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._fINALTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._fINALTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fINALTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fINALTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._rEPORT_APPTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._rEPORT_APPTableAdapter, Me._rEPORT_APPTableAdapter.Connection)
                    Me._rEPORT_APPTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._rEPORT_APPTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._rEPORT_APPTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._rEPORT_APPTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._rEPORT_APPTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sALESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sALESTableAdapter, Me._sALESTableAdapter.Connection)
                    Me._sALESTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sALESTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sALESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sALESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sALESTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sAVESTATETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sAVESTATETableAdapter, Me._sAVESTATETableAdapter.Connection)
                    Me._sAVESTATETableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sAVESTATETableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sAVESTATETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sAVESTATETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sAVESTATETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sHOPDETAILSTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sHOPDETAILSTableAdapter, Me._sHOPDETAILSTableAdapter.Connection)
                    Me._sHOPDETAILSTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sHOPDETAILSTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sHOPDETAILSTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sHOPDETAILSTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sHOPDETAILSTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sOH_AFTERTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sOH_AFTERTableAdapter, Me._sOH_AFTERTableAdapter.Connection)
                    Me._sOH_AFTERTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sOH_AFTERTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sOH_AFTERTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sOH_AFTERTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sOH_AFTERTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sOH_BEFORETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sOH_BEFORETableAdapter, Me._sOH_BEFORETableAdapter.Connection)
                    Me._sOH_BEFORETableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sOH_BEFORETableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sOH_BEFORETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sOH_BEFORETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sOH_BEFORETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sTAFFTIMETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sTAFFTIMETableAdapter, Me._sTAFFTIMETableAdapter.Connection)
                    Me._sTAFFTIMETableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sTAFFTIMETableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sTAFFTIMETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sTAFFTIMETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sTAFFTIMETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._sTCODETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._sTCODETableAdapter, Me._sTCODETableAdapter.Connection)
                    Me._sTCODETableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sTCODETableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._sTCODETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._sTCODETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._sTCODETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._vARIANCETableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._vARIANCETableAdapter, Me._vARIANCETableAdapter.Connection)
                    Me._vARIANCETableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._vARIANCETableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._vARIANCETableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._vARIANCETableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._vARIANCETableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._zONESTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._zONESTableAdapter, Me._zONESTableAdapter.Connection)
                    Me._zONESTableAdapter.Connection = CType(workConnection,Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._zONESTableAdapter.Transaction = CType(workTransaction,Global.FirebirdSql.Data.FirebirdClient.FbTransaction)
                    If Me._zONESTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._zONESTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._zONESTableAdapter.Adapter)
                    End If
                End If
                '
                '---- Perform updates -----------
                '
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '
                '---- Commit updates -----------
                '
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._bINSTableAdapter) Is Nothing) Then
                    Me._bINSTableAdapter.Connection = CType(revertConnections(Me._bINSTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._bINSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._dOWNLOADSTableAdapter) Is Nothing) Then
                    Me._dOWNLOADSTableAdapter.Connection = CType(revertConnections(Me._dOWNLOADSTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._dOWNLOADSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fINALTableAdapter) Is Nothing) Then
                    Me._fINALTableAdapter.Connection = CType(revertConnections(Me._fINALTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._fINALTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._rEPORT_APPTableAdapter) Is Nothing) Then
                    Me._rEPORT_APPTableAdapter.Connection = CType(revertConnections(Me._rEPORT_APPTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._rEPORT_APPTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sALESTableAdapter) Is Nothing) Then
                    Me._sALESTableAdapter.Connection = CType(revertConnections(Me._sALESTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sALESTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sAVESTATETableAdapter) Is Nothing) Then
                    Me._sAVESTATETableAdapter.Connection = CType(revertConnections(Me._sAVESTATETableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sAVESTATETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sHOPDETAILSTableAdapter) Is Nothing) Then
                    Me._sHOPDETAILSTableAdapter.Connection = CType(revertConnections(Me._sHOPDETAILSTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sHOPDETAILSTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sOH_AFTERTableAdapter) Is Nothing) Then
                    Me._sOH_AFTERTableAdapter.Connection = CType(revertConnections(Me._sOH_AFTERTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sOH_AFTERTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sOH_BEFORETableAdapter) Is Nothing) Then
                    Me._sOH_BEFORETableAdapter.Connection = CType(revertConnections(Me._sOH_BEFORETableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sOH_BEFORETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sTAFFTIMETableAdapter) Is Nothing) Then
                    Me._sTAFFTIMETableAdapter.Connection = CType(revertConnections(Me._sTAFFTIMETableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sTAFFTIMETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._sTCODETableAdapter) Is Nothing) Then
                    Me._sTCODETableAdapter.Connection = CType(revertConnections(Me._sTCODETableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._sTCODETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._vARIANCETableAdapter) Is Nothing) Then
                    Me._vARIANCETableAdapter.Connection = CType(revertConnections(Me._vARIANCETableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._vARIANCETableAdapter.Transaction = Nothing
                End If
                If (Not (Me._zONESTableAdapter) Is Nothing) Then
                    Me._zONESTableAdapter.Connection = CType(revertConnections(Me._zONESTableAdapter),Global.FirebirdSql.Data.FirebirdClient.FbConnection)
                    Me._zONESTableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
        
        '''<summary>
        '''Update Order Option
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Enum UpdateOrderOption
            
            InsertUpdateDelete = 0
            
            UpdateInsertDelete = 1
        End Enum
    End Class
End Namespace
