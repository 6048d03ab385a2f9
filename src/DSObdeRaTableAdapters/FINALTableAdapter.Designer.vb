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
    Public Class FINALTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
        
        Private _connection As Global.FirebirdSql.Data.FirebirdClient.FbConnection
        
        Private _transaction As Global.FirebirdSql.Data.FirebirdClient.FbTransaction
        
        Private _commandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.FirebirdSql.Data.FirebirdClient.FbConnection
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
                        CType(Me.CommandCollection(i),Global.FirebirdSql.Data.FirebirdClient.FbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.FirebirdSql.Data.FirebirdClient.FbTransaction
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
        Protected ReadOnly Property CommandCollection() As Global.FirebirdSql.Data.FirebirdClient.FbCommand()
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
            Me._adapter = New Global.FirebirdSql.Data.FirebirdClient.FbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "FINAL"
            tableMapping.ColumnMappings.Add("FN_ID", "FN_ID")
            tableMapping.ColumnMappings.Add("FN_ZONECODE", "FN_ZONECODE")
            tableMapping.ColumnMappings.Add("FN_BINCODE", "FN_BINCODE")
            tableMapping.ColumnMappings.Add("FN_BINQTY", "FN_BINQTY")
            tableMapping.ColumnMappings.Add("FN_PRODUCTCODE", "FN_PRODUCTCODE")
            tableMapping.ColumnMappings.Add("FN_PRODUCTQTY", "FN_PRODUCTQTY")
            tableMapping.ColumnMappings.Add("FN_STATUS", "FN_STATUS")
            tableMapping.ColumnMappings.Add("FN_DONE", "FN_DONE")
            tableMapping.ColumnMappings.Add("FN_ALIEN", "FN_ALIEN")
            tableMapping.ColumnMappings.Add("FN_QTYSTATE", "FN_QTYSTATE")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""FINAL"" WHERE ((""FN_ID"" = @Original_FN_ID) AND ((@IsNull_FN_ZONECODE "& _ 
                "= 1 AND ""FN_ZONECODE"" IS NULL) OR (""FN_ZONECODE"" = @Original_FN_ZONECODE)) AND ((@Is"& _ 
                "Null_FN_BINCODE = 1 AND ""FN_BINCODE"" IS NULL) OR (""FN_BINCODE"" = @Original_FN_BINC"& _ 
                "ODE)) AND ((@IsNull_FN_BINQTY = 1 AND ""FN_BINQTY"" IS NULL) OR (""FN_BINQTY"" = @Or"& _ 
                "iginal_FN_BINQTY)) AND ((@IsNull_FN_PRODUCTCODE = 1 AND ""FN_PRODUCTCODE"" IS NULL)"& _ 
                " OR (""FN_PRODUCTCODE"" = @Original_FN_PRODUCTCODE)) AND ((@IsNull_FN_PRODUCTQTY = "& _ 
                "1 AND ""FN_PRODUCTQTY"" IS NULL) OR (""FN_PRODUCTQTY"" = @Original_FN_PRODUCTQTY)) AN"& _ 
                "D ((@IsNull_FN_STATUS = 1 AND ""FN_STATUS"" IS NULL) OR (""FN_STATUS"" = @Original_FN_"& _ 
                "STATUS)) AND ((@IsNull_FN_DONE = 1 AND ""FN_DONE"" IS NULL) OR (""FN_DONE"" = @Origin"& _ 
                "al_FN_DONE)) AND ((@IsNull_FN_ALIEN = 1 AND ""FN_ALIEN"" IS NULL) OR (""FN_ALIEN"" ="& _ 
                " @Original_FN_ALIEN)) AND ((@IsNull_FN_QTYSTATE = 1 AND ""FN_QTYSTATE"" IS NULL) OR"& _ 
                " (""FN_QTYSTATE"" = @Original_FN_QTYSTATE)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "FN_ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_ZONECODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ZONECODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_BINCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_BINCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_BINQTY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_BINQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_PRODUCTCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_PRODUCTQTY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_PRODUCTQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_DONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_DONE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ""FINAL"" (""FN_ID"", ""FN_ZONECODE"", ""FN_BINCODE"", ""FN_BINQTY"", ""FN_PR"& _ 
                "ODUCTCODE"", ""FN_PRODUCTQTY"", ""FN_STATUS"", ""FN_DONE"", ""FN_ALIEN"", ""FN_QTYSTATE"") V"& _ 
                "ALUES (@FN_ID, @FN_ZONECODE, @FN_BINCODE, @FN_BINQTY, @FN_PRODUCTCODE, @FN_PRODUCTQ"& _ 
                "TY, @FN_STATUS, @FN_DONE, @FN_ALIEN, @FN_QTYSTATE)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "FN_ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ZONECODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_BINCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_BINQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_PRODUCTQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_DONE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""FINAL"" SET ""FN_ID"" = @FN_ID, ""FN_ZONECODE"" = @FN_ZONECODE, ""FN_BINCODE"" "& _ 
                "= @FN_BINCODE, ""FN_BINQTY"" = @FN_BINQTY, ""FN_PRODUCTCODE"" = @FN_PRODUCTCODE, ""FN_P"& _ 
                "RODUCTQTY"" = @FN_PRODUCTQTY, ""FN_STATUS"" = @FN_STATUS, ""FN_DONE"" = @FN_DONE, ""FN_A"& _ 
                "LIEN"" = @FN_ALIEN, ""FN_QTYSTATE"" = @FN_QTYSTATE WHERE ((""FN_ID"" = @Original_FN_ID"& _ 
                ") AND ((@IsNull_FN_ZONECODE = 1 AND ""FN_ZONECODE"" IS NULL) OR (""FN_ZONECODE"" = @O"& _ 
                "riginal_FN_ZONECODE)) AND ((@IsNull_FN_BINCODE = 1 AND ""FN_BINCODE"" IS NULL) OR ("& _ 
                """FN_BINCODE"" = @Original_FN_BINCODE)) AND ((@IsNull_FN_BINQTY = 1 AND ""FN_BINQT"& _ 
                "Y"" IS NULL) OR (""FN_BINQTY"" = @Original_FN_BINQTY)) AND ((@IsNull_FN_PRODUCTCODE "& _ 
                "= 1 AND ""FN_PRODUCTCODE"" IS NULL) OR (""FN_PRODUCTCODE"" = @Original_FN_PRODUCTCOD"& _ 
                "E)) AND ((@IsNull_FN_PRODUCTQTY = 1 AND ""FN_PRODUCTQTY"" IS NULL) OR (""FN_PRODUCT"& _ 
                "QTY"" = @Original_FN_PRODUCTQTY)) AND ((@IsNull_FN_STATUS = 1 AND ""FN_STATUS"" IS N"& _ 
                "ULL) OR (""FN_STATUS"" = @Original_FN_STATUS)) AND ((@IsNull_FN_DONE = 1 AND ""FN_DO"& _ 
                "NE"" IS NULL) OR (""FN_DONE"" = @Original_FN_DONE)) AND ((@IsNull_FN_ALIEN = 1 AND "& _ 
                """FN_ALIEN"" IS NULL) OR (""FN_ALIEN"" = @Original_FN_ALIEN)) AND ((@IsNull_FN_QTYSTA"& _ 
                "TE = 1 AND ""FN_QTYSTATE"" IS NULL) OR (""FN_QTYSTATE"" = @Original_FN_QTYSTATE)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "FN_ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ZONECODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_BINCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_BINQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_PRODUCTQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_DONE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ID"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 4
            param.IsNullable = true
            param.SourceColumn = "FN_ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_ZONECODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ZONECODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_ZONECODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_BINCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_BINCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_BINCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_BINQTY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_BINQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_BINQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_PRODUCTCODE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_PRODUCTCODE"
            param.Size = 25
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTCODE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_PRODUCTQTY"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_PRODUCTQTY"
            param.Size = 10
            param.IsNullable = true
            param.SourceColumn = "FN_PRODUCTQTY"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_STATUS"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_STATUS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_DONE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_DONE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_DONE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_ALIEN"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_ALIEN"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_FN_QTYSTATE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "FN_QTYSTATE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = Global.ObdeRa.My.MySettings.Default.CSObdeRa
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ""FN_ID"", ""FN_ZONECODE"", ""FN_BINCODE"", ""FN_BINQTY"", ""FN_PRODUCTCODE"", ""F"& _ 
                "N_PRODUCTQTY"", ""FN_STATUS"", ""FN_DONE"", ""FN_ALIEN"", ""FN_QTYSTATE"" FROM ""FINAL"""
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSObdeRa.FINALDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DSObdeRa.FINALDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSObdeRa.FINALDataTable = New DSObdeRa.FINALDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DSObdeRa.FINALDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DSObdeRa) As Integer
            Return Me.Adapter.Update(dataSet, "FINAL")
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
        Public Overloads Overridable Function Delete( _
                    ByVal Original_FN_ID As Integer,  _
                    ByVal Original_FN_ZONECODE As String,  _
                    ByVal Original_FN_BINCODE As String,  _
                    ByVal Original_FN_BINQTY As String,  _
                    ByVal Original_FN_PRODUCTCODE As String,  _
                    ByVal Original_FN_PRODUCTQTY As String,  _
                    ByVal Original_FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_QTYSTATE As Global.System.Nullable(Of Short)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_FN_ID,Integer)
            If (Original_FN_ZONECODE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_FN_ZONECODE,String)
            End If
            If (Original_FN_BINCODE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_FN_BINCODE,String)
            End If
            If (Original_FN_BINQTY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_FN_BINQTY,String)
            End If
            If (Original_FN_PRODUCTCODE Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_FN_PRODUCTCODE,String)
            End If
            If (Original_FN_PRODUCTQTY Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_FN_PRODUCTQTY,String)
            End If
            If (Original_FN_STATUS.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_FN_STATUS.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_DONE.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_FN_DONE.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_ALIEN.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_FN_ALIEN.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_QTYSTATE.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_FN_QTYSTATE.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert( _
                    ByVal FN_ID As Integer,  _
                    ByVal FN_ZONECODE As String,  _
                    ByVal FN_BINCODE As String,  _
                    ByVal FN_BINQTY As String,  _
                    ByVal FN_PRODUCTCODE As String,  _
                    ByVal FN_PRODUCTQTY As String,  _
                    ByVal FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal FN_QTYSTATE As Global.System.Nullable(Of Short)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(FN_ID,Integer)
            If (FN_ZONECODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(FN_ZONECODE,String)
            End If
            If (FN_BINCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(FN_BINCODE,String)
            End If
            If (FN_BINQTY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(FN_BINQTY,String)
            End If
            If (FN_PRODUCTCODE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(FN_PRODUCTCODE,String)
            End If
            If (FN_PRODUCTQTY Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(FN_PRODUCTQTY,String)
            End If
            If (FN_STATUS.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(FN_STATUS.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (FN_DONE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(FN_DONE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (FN_ALIEN.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(FN_ALIEN.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (FN_QTYSTATE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(FN_QTYSTATE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update( _
                    ByVal FN_ID As Integer,  _
                    ByVal FN_ZONECODE As String,  _
                    ByVal FN_BINCODE As String,  _
                    ByVal FN_BINQTY As String,  _
                    ByVal FN_PRODUCTCODE As String,  _
                    ByVal FN_PRODUCTQTY As String,  _
                    ByVal FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal FN_QTYSTATE As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_ID As Integer,  _
                    ByVal Original_FN_ZONECODE As String,  _
                    ByVal Original_FN_BINCODE As String,  _
                    ByVal Original_FN_BINQTY As String,  _
                    ByVal Original_FN_PRODUCTCODE As String,  _
                    ByVal Original_FN_PRODUCTQTY As String,  _
                    ByVal Original_FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_QTYSTATE As Global.System.Nullable(Of Short)) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(FN_ID,Integer)
            If (FN_ZONECODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(FN_ZONECODE,String)
            End If
            If (FN_BINCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(FN_BINCODE,String)
            End If
            If (FN_BINQTY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(FN_BINQTY,String)
            End If
            If (FN_PRODUCTCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(FN_PRODUCTCODE,String)
            End If
            If (FN_PRODUCTQTY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(FN_PRODUCTQTY,String)
            End If
            If (FN_STATUS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(FN_STATUS.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (FN_DONE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(FN_DONE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (FN_ALIEN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(FN_ALIEN.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (FN_QTYSTATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(FN_QTYSTATE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_FN_ID,Integer)
            If (Original_FN_ZONECODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_FN_ZONECODE,String)
            End If
            If (Original_FN_BINCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_FN_BINCODE,String)
            End If
            If (Original_FN_BINQTY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_FN_BINQTY,String)
            End If
            If (Original_FN_PRODUCTCODE Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_FN_PRODUCTCODE,String)
            End If
            If (Original_FN_PRODUCTQTY Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_FN_PRODUCTQTY,String)
            End If
            If (Original_FN_STATUS.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_FN_STATUS.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_DONE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_FN_DONE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_ALIEN.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_FN_ALIEN.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Original_FN_QTYSTATE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_FN_QTYSTATE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update( _
                    ByVal FN_ZONECODE As String,  _
                    ByVal FN_BINCODE As String,  _
                    ByVal FN_BINQTY As String,  _
                    ByVal FN_PRODUCTCODE As String,  _
                    ByVal FN_PRODUCTQTY As String,  _
                    ByVal FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal FN_QTYSTATE As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_ID As Integer,  _
                    ByVal Original_FN_ZONECODE As String,  _
                    ByVal Original_FN_BINCODE As String,  _
                    ByVal Original_FN_BINQTY As String,  _
                    ByVal Original_FN_PRODUCTCODE As String,  _
                    ByVal Original_FN_PRODUCTQTY As String,  _
                    ByVal Original_FN_STATUS As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_DONE As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_ALIEN As Global.System.Nullable(Of Short),  _
                    ByVal Original_FN_QTYSTATE As Global.System.Nullable(Of Short)) As Integer
            Return Me.Update(Original_FN_ID, FN_ZONECODE, FN_BINCODE, FN_BINQTY, FN_PRODUCTCODE, FN_PRODUCTQTY, FN_STATUS, FN_DONE, FN_ALIEN, FN_QTYSTATE, Original_FN_ID, Original_FN_ZONECODE, Original_FN_BINCODE, Original_FN_BINQTY, Original_FN_PRODUCTCODE, Original_FN_PRODUCTQTY, Original_FN_STATUS, Original_FN_DONE, Original_FN_ALIEN, Original_FN_QTYSTATE)
        End Function
    End Class
    
End Namespace
