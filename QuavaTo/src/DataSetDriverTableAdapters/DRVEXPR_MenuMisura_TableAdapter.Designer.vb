Namespace DataSetDriverTableAdapters

    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
                ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class DRVEXPR_MenuMisura_TableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As System.Data.SQLite.SQLiteDataAdapter

        Private _connection As System.Data.SQLite.SQLiteConnection

        Private _transaction As System.Data.SQLite.SQLiteTransaction

        Private _commandCollection() As System.Data.SQLite.SQLiteCommand

        Private _clearBeforeFill As Boolean

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As System.Data.SQLite.SQLiteConnection)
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
                        CType(Me.CommandCollection(i), System.Data.SQLite.SQLiteCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Property Transaction() As Global.System.Data.SQLite.SQLiteTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As Global.System.Data.SQLite.SQLiteTransaction)
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "DRVEXPR_MenuMisura"
            tableMapping.ColumnMappings.Add("IdMenuMisura", "IdMenuMisura")
            tableMapping.ColumnMappings.Add("it", "it")
            tableMapping.ColumnMappings.Add("en", "en")
            tableMapping.ColumnMappings.Add("fr", "fr")
            tableMapping.ColumnMappings.Add("pl", "pl")
            tableMapping.ColumnMappings.Add("es", "es")
            tableMapping.ColumnMappings.Add("ru", "ru")
            tableMapping.ColumnMappings.Add("vi", "vi")
            tableMapping.ColumnMappings.Add("cs", "cs")
            tableMapping.ColumnMappings.Add("de", "de")
            tableMapping.ColumnMappings.Add("zh", "zh")
            tableMapping.ColumnMappings.Add("tr", "tr")
            tableMapping.ColumnMappings.Add("ro", "ro")
            tableMapping.ColumnMappings.Add("pt", "pt")
            tableMapping.ColumnMappings.Add("hu", "hu")
            tableMapping.ColumnMappings.Add("el", "el")
            tableMapping.ColumnMappings.Add("ind", "ind")
            tableMapping.ColumnMappings.Add("th", "th")
            tableMapping.ColumnMappings.Add("Psw", "Psw")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [main].[sqlite_default_schema].[DRVEXPR_MenuMisura] ([IdMenuMisura], [" &
                "it], [en], [fr], [pl], [es], [ru], [vi], [cs], [de], [zh], [tr], [ro], [pt], [hu]" &
                ", [el], [ind], [th], [Psw]) VALUES (@IdMenuMisura, @it, @en, @fr, @pl, @es, @ru, " &
                "@vi, @cs, @de, @zh, @tr, @ro, @pt, @hu, @el, @ind, @th, @Psw)"
            Me._adapter.InsertCommand.CommandType = System.Data.CommandType.Text
            Dim param As System.Data.SQLite.SQLiteParameter = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMenuMisura"
            param.DbType = System.Data.DbType.Int16
            param.DbType = System.Data.DbType.Int16
            param.SourceColumn = "IdMenuMisura"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@it"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "it"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@en"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "en"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@fr"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "fr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pl"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "pl"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@es"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "es"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ru"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "ru"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@vi"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "vi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@cs"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "cs"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@de"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "de"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@zh"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "zh"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@tr"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "tr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ro"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "ro"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pt"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "pt"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@hu"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "hu"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@el"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "el"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ind"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "ind"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@th"
            param.DbType = System.Data.DbType.String
            param.SourceColumn = "th"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Psw"
            param.DbType = System.Data.DbType.Int64
            param.DbType = System.Data.DbType.Int64
            param.SourceColumn = "Psw"
            Me._adapter.InsertCommand.Parameters.Add(param)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New System.Data.SQLite.SQLiteConnection()
            Me._connection.ConnectionString = Global.QuavaTo.My.MySettings.Default.QuavaToDriverConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New System.Data.SQLite.SQLiteCommand(0) {}
            Me._commandCollection(0) = New System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT IdMenuMisura, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, in" &
                "d, th, Psw FROM DRVEXPR_MenuMisura"
            Me._commandCollection(0).CommandType = System.Data.CommandType.Text
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSetDriver.DRVEXPR_MenuMisuraDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As DataSetDriver.DRVEXPR_MenuMisuraDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSetDriver.DRVEXPR_MenuMisuraDataTable = New DataSetDriver.DRVEXPR_MenuMisuraDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSetDriver.DRVEXPR_MenuMisuraDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSetDriver) As Integer
            Return Me.Adapter.Update(dataSet, "DRVEXPR_MenuMisura")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, True)> _
        Public Overloads Overridable Function Insert(ByVal IdMenuMisura As Global.System.Nullable(Of Short), ByVal it As String, ByVal en As String, ByVal fr As String, ByVal pl As String, ByVal es As String, ByVal ru As String, ByVal vi As String, ByVal cs As String, ByVal de As String, ByVal zh As String, ByVal tr As String, ByVal ro As String, ByVal pt As String, ByVal hu As String, ByVal el As String, ByVal ind As String, ByVal th As String, ByVal Psw As Global.System.Nullable(Of Long)) As Integer
            If (IdMenuMisura.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(IdMenuMisura.Value, Short)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (it Is Nothing) Then
                Throw New Global.System.ArgumentNullException("it")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(it, String)
            End If
            If (en Is Nothing) Then
                Throw New Global.System.ArgumentNullException("en")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(en, String)
            End If
            If (fr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(fr, String)
            End If
            If (pl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(pl, String)
            End If
            If (es Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(es, String)
            End If
            If (ru Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(ru, String)
            End If
            If (vi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(vi, String)
            End If
            If (cs Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(cs, String)
            End If
            If (de Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(de, String)
            End If
            If (zh Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(zh, String)
            End If
            If (tr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(tr, String)
            End If
            If (ro Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(ro, String)
            End If
            If (pt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(pt, String)
            End If
            If (hu Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(hu, String)
            End If
            If (el Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(el, String)
            End If
            If (ind Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(ind, String)
            End If
            If (th Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(th, String)
            End If
            If (Psw.HasValue = True) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Psw.Value, Long)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open) _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open()
            End If
            Try
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close()
                End If
            End Try
        End Function
    End Class

End Namespace
