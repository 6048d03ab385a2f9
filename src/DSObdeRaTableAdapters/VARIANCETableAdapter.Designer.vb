Namespace DSObdeRaTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class VARIANCETableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As FirebirdSql.Data.FirebirdClient.FbDataAdapter
        
        Private _connection As FirebirdSql.Data.FirebirdClient.FbConnection
        
        Private _transaction As FirebirdSql.Data.FirebirdClient.FbTransaction
        
        Private _commandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As FirebirdSql.Data.FirebirdClient.FbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As FirebirdSql.Data.FirebirdClient.FbTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As FirebirdSql.Data.FirebirdClient.FbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "VARIANCE"
            tableMapping.ColumnMappings.Add("VR_ID", "VR_ID")
            tableMapping.ColumnMappings.Add("VR_PRODUCTCODE", "VR_PRODUCTCODE")
            tableMapping.ColumnMappings.Add("VR_PL_QTYONHAND", "VR_PL_QTYONHAND")
            tableMapping.ColumnMappings.Add("VR_FN_QTYONHAND", "VR_FN_QTYONHAND")
            tableMapping.ColumnMappings.Add("VR_PM_CURRENTCOSTPRICE", "VR_PM_CURRENTCOSTPRICE")
            tableMapping.ColumnMappings.Add("VR_QTYVAR", "VR_QTYVAR")
            tableMapping.ColumnMappings.Add("VR_COSTVAR", "VR_COSTVAR")
            tableMapping.ColumnMappings.Add("VR_GROUP", "VR_GROUP")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""VARIANCE"" WHERE ((""VR_ID"" = @Original_VR_ID)" & _ 
                " AND ((@IsNull_VR_PRODUCTCODE = 1 AND ""VR_PRODUCTCODE"" IS NULL) OR (""VR_PRODUCTCODE"" = @Original_VR_PRODUCTCODE))" & _ 
                " AND ((@IsNull_VR_PL_QTYONHAND = 1 AND ""VR_PL_QTYONHAND"" IS NULL) OR (""VR_PL_QTYONHAND"" = @Original_VR_PL_QTYONHAND))" & _ 
                " AND ((@IsNull_VR_FN_QTYONHAND = 1 AND ""VR_FN_QTYONHAND"" IS NULL) OR (""VR_FN_QTYONHAND"" = @Original_VR_FN_QTYONHAND))" & _ 
                " AND ((@IsNull_VR_PM_CURRENTCOSTPRICE = 1 AND ""VR_PM_CURRENTCOSTPRICE"" IS NULL) OR (""VR_PM_CURRENTCOSTPRICE"" = @Original_VR_PM_CURRENTCOSTPRICE))" & _ 
                " AND ((@IsNull_VR_QTYVAR = 1 AND ""VR_QTYVAR"" IS NULL) OR (""VR_QTYVAR"" = @Original_VR_QTYVAR))" & _ 
                " AND ((@IsNull_VR_COSTVAR = 1 AND ""VR_COSTVAR"" IS NULL) OR (""VR_COSTVAR"" = @Original_VR_COSTVAR))" & _ 
                " AND ((@IsNull_VR_GROUP = 1 AND ""VR_GROUP"" IS NULL) OR (""VR_GROUP"" = @Original_VR_GROUP)))"
            Me._adapter.DeleteCommand.CommandType = System.Data.CommandType.Text
            Dim param As FirebirdSql.Data.FirebirdClient.FbParameter = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "VR_ID"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PRODUCTCODE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_QTYVAR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_QTYVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_COSTVAR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_COSTVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_GROUP"
            param.DbType = System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_GROUP"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ""VARIANCE"" (""VR_ID"", ""VR_PRODUCTCODE"", ""VR_PL_QTYONHAND"", ""VR_FN_QTYONHAND""," & _ 
                " ""VR_PM_CURRENTCOSTPRICE"", ""VR_QTYVAR"", ""VR_COSTVAR"", ""VR_GROUP"")" & _ 
                " VALUES (@VR_ID, @VR_PRODUCTCODE, @VR_PL_QTYONHAND, @VR_FN_QTYONHAND, @VR_PM_CURRENTCOSTPRICE," & _ 
                " @VR_QTYVAR, @VR_COSTVAR, @VR_GROUP)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "VR_ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_QTYVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_COSTVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_GROUP"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New FirebirdSql.Data.FirebirdClient.FbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""VARIANCE"" SET ""VR_ID"" = @VR_ID, ""VR_PRODUCTCODE"" = @VR_PRODUCTCODE," & _ 
                " ""VR_PL_QTYONHAND"" = @VR_PL_QTYONHAND, ""VR_FN_QTYONHAND"" = @VR_FN_QTYONHAND," & _ 
                " ""VR_PM_CURRENTCOSTPRICE"" = @VR_PM_CURRENTCOSTPRICE, ""VR_QTYVAR"" = @VR_QTYVAR," & _ 
                " ""VR_COSTVAR"" = @VR_COSTVAR, ""VR_GROUP"" = @VR_GROUP WHERE ((""VR_ID"" = @Original_VR_ID)" & _ 
                " AND ((@IsNull_VR_PRODUCTCODE = 1 AND ""VR_PRODUCTCODE"" IS NULL) OR (""VR_PRODUCTCODE"" = @Original_VR_PRODUCTCODE))" & _ 
                " AND ((@IsNull_VR_PL_QTYONHAND = 1 AND ""VR_PL_QTYONHAND"" IS NULL) OR (""VR_PL_QTYONHAND"" = @Original_VR_PL_QTYONHAND))" & _ 
                " AND ((@IsNull_VR_FN_QTYONHAND = 1 AND ""VR_FN_QTYONHAND"" IS NULL) OR (""VR_FN_QTYONHAND"" = @Original_VR_FN_QTYONHAND))" & _ 
                " AND ((@IsNull_VR_PM_CURRENTCOSTPRICE = 1 AND ""VR_PM_CURRENTCOSTPRICE"" IS NULL) OR (""VR_PM_CURRENTCOSTPRICE"" = @Original_VR_PM_CURRENTCOSTPRICE))" & _ 
                " AND ((@IsNull_VR_QTYVAR = 1 AND ""VR_QTYVAR"" IS NULL) OR (""VR_QTYVAR"" = @Original_VR_QTYVAR))" & _ 
                " AND ((@IsNull_VR_COSTVAR = 1 AND ""VR_COSTVAR"" IS NULL) OR (""VR_COSTVAR"" = @Original_VR_COSTVAR))" & _ 
                " AND ((@IsNull_VR_GROUP = 1 AND ""VR_GROUP"" IS NULL) OR (""VR_GROUP"" = @Original_VR_GROUP)))"
            Me._adapter.UpdateCommand.CommandType = System.Data.CommandType.Text
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "VR_ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_QTYVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_COSTVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@VR_GROUP"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_ID"
            param.DbType = System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "VR_ID"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PRODUCTCODE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_PRODUCTCODE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PL_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PL_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_FN_QTYONHAND"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_FN_QTYONHAND"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_PM_CURRENTCOSTPRICE"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_PM_CURRENTCOSTPRICE"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_QTYVAR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_QTYVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_QTYVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_COSTVAR"
            param.DbType = System.Data.DbType.Int32
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_COSTVAR"
            param.DbType = System.Data.DbType.Double
            param.Size = 8
            param.IsNullable = true
            param.SourceColumn = "VR_COSTVAR"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@IsNull_VR_GROUP"
            param.DbType = System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            param.SourceVersion = System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New FirebirdSql.Data.FirebirdClient.FbParameter
            param.ParameterName = "@Original_VR_GROUP"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "VR_GROUP"
            param.SourceVersion = System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New FirebirdSql.Data.FirebirdClient.FbConnection
            Me._connection.ConnectionString = Global.ObdeRa.My.MySettings.Default.CSObdeRa
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New FirebirdSql.Data.FirebirdClient.FbCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ""VR_ID"", ""VR_PRODUCTCODE"", ""VR_PL_QTYONHAND"", ""VR_FN_QTYONHAND""," & _ 
                " ""VR_PM_CURRENTCOSTPRICE"", ""VR_QTYVAR"", ""VR_COSTVAR"", ""VR_GROUP"" FROM ""VARIANCE"""
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSObdeRa.VARIANCEDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DSObdeRa.VARIANCEDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSObdeRa.VARIANCEDataTable = New DSObdeRa.VARIANCEDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DSObdeRa.VARIANCEDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DSObdeRa) As Integer
            Return Me.Adapter.Update(dataSet, "VARIANCE")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_VR_ID As Integer, ByVal Original_VR_PRODUCTCODE As String, ByVal Original_VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal Original_VR_QTYVAR As Global.System.Nullable(Of Double), ByVal Original_VR_COSTVAR As Global.System.Nullable(Of Double), ByVal Original_VR_GROUP As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_VR_ID,Integer)
            If (Original_VR_PRODUCTCODE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_VR_PRODUCTCODE,String)
            End If
            If (Original_VR_PL_QTYONHAND.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_VR_PL_QTYONHAND.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_FN_QTYONHAND.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_VR_FN_QTYONHAND.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_PM_CURRENTCOSTPRICE.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_VR_PM_CURRENTCOSTPRICE.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_QTYVAR.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_VR_QTYVAR.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_COSTVAR.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_VR_COSTVAR.Value,Double)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_GROUP Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_VR_GROUP,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal VR_ID As Integer, ByVal VR_PRODUCTCODE As String, ByVal VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal VR_QTYVAR As Global.System.Nullable(Of Double), ByVal VR_COSTVAR As Global.System.Nullable(Of Double), ByVal VR_GROUP As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(VR_ID,Integer)
            If (VR_PRODUCTCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(VR_PRODUCTCODE,String)
            End If
            If (VR_PL_QTYONHAND.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(VR_PL_QTYONHAND.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (VR_FN_QTYONHAND.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(VR_FN_QTYONHAND.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (VR_PM_CURRENTCOSTPRICE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(VR_PM_CURRENTCOSTPRICE.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (VR_QTYVAR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(VR_QTYVAR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (VR_COSTVAR.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(VR_COSTVAR.Value,Double)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VR_GROUP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(VR_GROUP,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal VR_ID As Integer, ByVal VR_PRODUCTCODE As String, ByVal VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal VR_QTYVAR As Global.System.Nullable(Of Double), ByVal VR_COSTVAR As Global.System.Nullable(Of Double), ByVal VR_GROUP As String, ByVal Original_VR_ID As Integer, ByVal Original_VR_PRODUCTCODE As String, ByVal Original_VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal Original_VR_QTYVAR As Global.System.Nullable(Of Double), ByVal Original_VR_COSTVAR As Global.System.Nullable(Of Double), ByVal Original_VR_GROUP As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(VR_ID,Integer)
            If (VR_PRODUCTCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(VR_PRODUCTCODE,String)
            End If
            If (VR_PL_QTYONHAND.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(VR_PL_QTYONHAND.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (VR_FN_QTYONHAND.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(VR_FN_QTYONHAND.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (VR_PM_CURRENTCOSTPRICE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(VR_PM_CURRENTCOSTPRICE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (VR_QTYVAR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(VR_QTYVAR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (VR_COSTVAR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(VR_COSTVAR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (VR_GROUP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(VR_GROUP,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_VR_ID,Integer)
            If (Original_VR_PRODUCTCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_VR_PRODUCTCODE,String)
            End If
            If (Original_VR_PL_QTYONHAND.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_VR_PL_QTYONHAND.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_FN_QTYONHAND.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_VR_FN_QTYONHAND.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_PM_CURRENTCOSTPRICE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_VR_PM_CURRENTCOSTPRICE.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_QTYVAR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_VR_QTYVAR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_COSTVAR.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_VR_COSTVAR.Value,Double)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_VR_GROUP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_VR_GROUP,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal VR_PRODUCTCODE As String, ByVal VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal VR_QTYVAR As Global.System.Nullable(Of Double), ByVal VR_COSTVAR As Global.System.Nullable(Of Double), ByVal VR_GROUP As String, ByVal Original_VR_ID As Integer, ByVal Original_VR_PRODUCTCODE As String, ByVal Original_VR_PL_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_FN_QTYONHAND As Global.System.Nullable(Of Double), ByVal Original_VR_PM_CURRENTCOSTPRICE As Global.System.Nullable(Of Double), ByVal Original_VR_QTYVAR As Global.System.Nullable(Of Double), ByVal Original_VR_COSTVAR As Global.System.Nullable(Of Double), ByVal Original_VR_GROUP As String) As Integer
            Return Me.Update(Original_VR_ID, VR_PRODUCTCODE, VR_PL_QTYONHAND, VR_FN_QTYONHAND, VR_PM_CURRENTCOSTPRICE, VR_QTYVAR, VR_COSTVAR, VR_GROUP, Original_VR_ID, Original_VR_PRODUCTCODE, Original_VR_PL_QTYONHAND, Original_VR_FN_QTYONHAND, Original_VR_PM_CURRENTCOSTPRICE, Original_VR_QTYVAR, Original_VR_COSTVAR, Original_VR_GROUP)
        End Function
    End Class
End Namespace
