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
    Public Class SHOPDETAILSTableAdapter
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
            tableMapping.DataSetTable = "SHOPDETAILS"
            tableMapping.ColumnMappings.Add("SD_ID", "SD_ID")
            tableMapping.ColumnMappings.Add("SD_NAME", "SD_NAME")
            tableMapping.ColumnMappings.Add("SD_SERVERNAME", "SD_SERVERNAME")
            tableMapping.ColumnMappings.Add("SD_SERVERIP", "SD_SERVERIP")
            tableMapping.ColumnMappings.Add("SD_EMAILADDRESS", "SD_EMAILADDRESS")
            tableMapping.ColumnMappings.Add("SD_BRANCHNUMBER", "SD_BRANCHNUMBER")
            tableMapping.ColumnMappings.Add("SD_ACTIVE", "SD_ACTIVE")
            tableMapping.ColumnMappings.Add("SD_MANAGER", "SD_MANAGER")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM ""SHOPDETAILS"" WHERE ((""SD_ID"" = @Original_SD_ID) AND ((@IsNull_SD"& _ 
                "_NAME = 1 AND ""SD_NAME"" IS NULL) OR (""SD_NAME"" = @Original_SD_NAME)) AND ((@"& _ 
                "IsNull_SD_SERVERNAME = 1 AND ""SD_SERVERNAME"" IS NULL) OR (""SD_SERVERNAME"" = @"& _ 
                "Original_SD_SERVERNAME)) AND ((@IsNull_SD_SERVERIP = 1 AND ""SD_SERVERIP"" IS NULL"& _ 
                ") OR (""SD_SERVERIP"" = @Original_SD_SERVERIP)) AND ((@IsNull_SD_EMAILADDRESS = 1"& _ 
                " AND ""SD_EMAILADDRESS"" IS NULL) OR (""SD_EMAILADDRESS"" = @Original_SD_EMAIL"& _ 
                "ADDRESS)) AND ((@IsNull_SD_BRANCHNUMBER = 1 AND ""SD_BRANCHNUMBER"" IS NULL) OR ("& _ 
                """SD_BRANCHNUMBER"" = @Original_SD_BRANCHNUMBER)) AND ((@IsNull_SD_ACTIVE = 1 AND "& _ 
                """SD_ACTIVE"" IS NULL) OR (""SD_ACTIVE"" = @Original_SD_ACTIVE)) AND ((@IsNull_S"& _ 
                "D_MANAGER = 1 AND ""SD_MANAGER"" IS NULL) OR (""SD_MANAGER"" = @Original_SD_MAN"& _ 
                "AGER)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.FirebirdSql.Data.FirebirdClient.FbParameter = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_ID"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_NAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_NAME"
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_SERVERNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_SERVERNAME"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_SERVERIP"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_SERVERIP"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_EMAILADDRESS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_EMAILADDRESS"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_BRANCHNUMBER"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_BRANCHNUMBER"
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_MANAGER"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.DeleteCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_MANAGER"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Me._adapter.InsertCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO ""SHOPDETAILS"" (""SD_ID"", ""SD_NAME"", ""SD_SERVERNAME"", ""SD_SERVERIP"", "& _ 
                """SD_EMAILADDRESS"", ""SD_BRANCHNUMBER"", ""SD_ACTIVE"", ""SD_MANAGER"") VALUES (@SD_ID, @SD_NAME, @SD_SERV"& _ 
                "ERNAME, @SD_SERVERIP, @SD_EMAILADDRESS, @SD_BRANCHNUMBER, @SD_ACTIVE, @SD_MANAGER"& _ 
                ")"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_ID"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ID"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_NAME"
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_SERVERNAME"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_SERVERIP"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_EMAILADDRESS"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_BRANCHNUMBER"
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_MANAGER"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            Me._adapter.InsertCommand.Parameters.Add(param)
            Me._adapter.UpdateCommand = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE ""SHOPDETAILS"" SET ""SD_ID"" = @SD_ID, ""SD_NAME"" = @SD_NAME, ""SD_SE"& _ 
                "RVERNAME"" = @SD_SERVERNAME, ""SD_SERVERIP"" = @SD_SERVERIP, ""SD_EMAILADDRESS"""& _ 
                " = @SD_EMAILADDRESS, ""SD_BRANCHNUMBER"" = @SD_BRANCHNUMBER, ""SD_ACTIVE"""& _ 
                " = @SD_ACTIVE, ""SD_MANAGER"" = @SD_MANAGER WHERE ((""SD_ID"" = @Original_SD_ID)"& _ 
                " AND ((@IsNull_SD_NAME = 1 AND ""SD_NAME"" IS NULL) OR (""SD_NAME"" = @Origina"& _ 
                "l_SD_NAME)) AND ((@IsNull_SD_SERVERNAME = 1 AND ""SD_SERVERNAME"" IS NULL) OR ("""& _ 
                "SD_SERVERNAME"" = @Original_SD_SERVERNAME)) AND ((@IsNull_SD_SERVERIP = 1 AND ""SD_"& _ 
                "SERVERIP"" IS NULL) OR (""SD_SERVERIP"" = @Original_SD_SERVERIP)) AND ((@IsNull_S"& _ 
                "D_EMAILADDRESS = 1 AND ""SD_EMAILADDRESS"" IS NULL) OR (""SD_EMAILADDRESS"" = @"& _ 
                "Original_SD_EMAILADDRESS)) AND ((@IsNull_SD_BRANCHNUMBER = 1 AND ""SD_BRANCHNUMBER"& _ 
                """ IS NULL) OR (""SD_BRANCHNUMBER"" = @Original_SD_BRANCHNUMBER)) AND ((@IsNu"& _ 
                "ll_SD_ACTIVE = 1 AND ""SD_ACTIVE"" IS NULL) OR (""SD_ACTIVE"" = @Original_SD_A"& _ 
                "CTIVE)) AND ((@IsNull_SD_MANAGER = 1 AND ""SD_MANAGER"" IS NULL) OR (""SD_MANAGE"& _ 
                "R"" = @Original_SD_MANAGER)))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_ID"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ID"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_NAME"
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_SERVERNAME"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_SERVERIP"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_EMAILADDRESS"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_BRANCHNUMBER"
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@SD_MANAGER"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_ID"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ID"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_NAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_NAME"
            param.Size = 50
            param.IsNullable = true
            param.SourceColumn = "SD_NAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_SERVERNAME"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_SERVERNAME"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERNAME"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_SERVERIP"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_SERVERIP"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_SERVERIP"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_EMAILADDRESS"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_EMAILADDRESS"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_EMAILADDRESS"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_BRANCHNUMBER"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_BRANCHNUMBER"
            param.Size = 6
            param.IsNullable = true
            param.SourceColumn = "SD_BRANCHNUMBER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_ACTIVE"
            param.DbType = Global.System.Data.DbType.Int16
            param.Size = 2
            param.IsNullable = true
            param.SourceColumn = "SD_ACTIVE"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@IsNull_SD_MANAGER"
            param.DbType = Global.System.Data.DbType.Int32
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            param.SourceColumnNullMapping = true
            Me._adapter.UpdateCommand.Parameters.Add(param)
            param = New Global.FirebirdSql.Data.FirebirdClient.FbParameter()
            param.ParameterName = "@Original_SD_MANAGER"
            param.Size = 40
            param.IsNullable = true
            param.SourceColumn = "SD_MANAGER"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.FirebirdSql.Data.FirebirdClient.FbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.CSObdeRa
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.FirebirdSql.Data.FirebirdClient.FbCommand(0) {}
            Me._commandCollection(0) = New Global.FirebirdSql.Data.FirebirdClient.FbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ""SD_ID"", ""SD_NAME"", ""SD_SERVERNAME"", ""SD_SERVERIP"", ""SD_EMAILADDRES"& _ 
                "S"", ""SD_BRANCHNUMBER"", ""SD_ACTIVE"", ""SD_MANAGER"" FROM ""SHOPDETAILS"""
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DSObdeRa.SHOPDETAILSDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DSObdeRa.SHOPDETAILSDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DSObdeRa.SHOPDETAILSDataTable = New DSObdeRa.SHOPDETAILSDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DSObdeRa.SHOPDETAILSDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DSObdeRa) As Integer
            Return Me.Adapter.Update(dataSet, "SHOPDETAILS")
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
        Public Overloads Overridable Function Delete(ByVal Original_SD_ID As Short, ByVal Original_SD_NAME As String, ByVal Original_SD_SERVERNAME As String, ByVal Original_SD_SERVERIP As String, ByVal Original_SD_EMAILADDRESS As String, ByVal Original_SD_BRANCHNUMBER As String, ByVal Original_SD_ACTIVE As Global.System.Nullable(Of Short), ByVal Original_SD_MANAGER As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_SD_ID,Short)
            If (Original_SD_NAME Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_SD_NAME,String)
            End If
            If (Original_SD_SERVERNAME Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_SD_SERVERNAME,String)
            End If
            If (Original_SD_SERVERIP Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_SD_SERVERIP,String)
            End If
            If (Original_SD_EMAILADDRESS Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_SD_EMAILADDRESS,String)
            End If
            If (Original_SD_BRANCHNUMBER Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_SD_BRANCHNUMBER,String)
            End If
            If (Original_SD_ACTIVE.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_SD_ACTIVE.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_SD_MANAGER Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_SD_MANAGER,String)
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
        Public Overloads Overridable Function Insert(ByVal SD_ID As Short, ByVal SD_NAME As String, ByVal SD_SERVERNAME As String, ByVal SD_SERVERIP As String, ByVal SD_EMAILADDRESS As String, ByVal SD_BRANCHNUMBER As String, ByVal SD_ACTIVE As Global.System.Nullable(Of Short), ByVal SD_MANAGER As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(SD_ID,Short)
            If (SD_NAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(SD_NAME,String)
            End If
            If (SD_SERVERNAME Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(SD_SERVERNAME,String)
            End If
            If (SD_SERVERIP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(SD_SERVERIP,String)
            End If
            If (SD_EMAILADDRESS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(SD_EMAILADDRESS,String)
            End If
            If (SD_BRANCHNUMBER Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(SD_BRANCHNUMBER,String)
            End If
            If (SD_ACTIVE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(SD_ACTIVE.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (SD_MANAGER Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(SD_MANAGER,String)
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
        Public Overloads Overridable Function Update(ByVal SD_ID As Short, ByVal SD_NAME As String, ByVal SD_SERVERNAME As String, ByVal SD_SERVERIP As String, ByVal SD_EMAILADDRESS As String, ByVal SD_BRANCHNUMBER As String, ByVal SD_ACTIVE As Global.System.Nullable(Of Short), ByVal SD_MANAGER As String, ByVal Original_SD_ID As Short, ByVal Original_SD_NAME As String, ByVal Original_SD_SERVERNAME As String, ByVal Original_SD_SERVERIP As String, ByVal Original_SD_EMAILADDRESS As String, ByVal Original_SD_BRANCHNUMBER As String, ByVal Original_SD_ACTIVE As Global.System.Nullable(Of Short), ByVal Original_SD_MANAGER As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(SD_ID,Short)
            If (SD_NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(SD_NAME,String)
            End If
            If (SD_SERVERNAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(SD_SERVERNAME,String)
            End If
            If (SD_SERVERIP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(SD_SERVERIP,String)
            End If
            If (SD_EMAILADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(SD_EMAILADDRESS,String)
            End If
            If (SD_BRANCHNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(SD_BRANCHNUMBER,String)
            End If
            If (SD_ACTIVE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(SD_ACTIVE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (SD_MANAGER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(SD_MANAGER,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Original_SD_ID,Short)
            If (Original_SD_NAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Original_SD_NAME,String)
            End If
            If (Original_SD_SERVERNAME Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_SD_SERVERNAME,String)
            End If
            If (Original_SD_SERVERIP Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_SD_SERVERIP,String)
            End If
            If (Original_SD_EMAILADDRESS Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_SD_EMAILADDRESS,String)
            End If
            If (Original_SD_BRANCHNUMBER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_SD_BRANCHNUMBER,String)
            End If
            If (Original_SD_ACTIVE.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_SD_ACTIVE.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_SD_MANAGER Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_SD_MANAGER,String)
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
        Public Overloads Overridable Function Update(ByVal SD_NAME As String, ByVal SD_SERVERNAME As String, ByVal SD_SERVERIP As String, ByVal SD_EMAILADDRESS As String, ByVal SD_BRANCHNUMBER As String, ByVal SD_ACTIVE As Global.System.Nullable(Of Short), ByVal SD_MANAGER As String, ByVal Original_SD_ID As Short, ByVal Original_SD_NAME As String, ByVal Original_SD_SERVERNAME As String, ByVal Original_SD_SERVERIP As String, ByVal Original_SD_EMAILADDRESS As String, ByVal Original_SD_BRANCHNUMBER As String, ByVal Original_SD_ACTIVE As Global.System.Nullable(Of Short), ByVal Original_SD_MANAGER As String) As Integer
            Return Me.Update(Original_SD_ID, SD_NAME, SD_SERVERNAME, SD_SERVERIP, SD_EMAILADDRESS, SD_BRANCHNUMBER, SD_ACTIVE, SD_MANAGER, Original_SD_ID, Original_SD_NAME, Original_SD_SERVERNAME, Original_SD_SERVERIP, Original_SD_EMAILADDRESS, Original_SD_BRANCHNUMBER, Original_SD_ACTIVE, Original_SD_MANAGER)
        End Function
    End Class
    
End Namespace
