Namespace DataSetTableAdapters
    
    Partial Public Class PaginaIndicatore_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal NomeFamiglia As String, ByVal CodiceModello As String, ByVal IdModello As Global.System.Nullable(Of Long), ByVal it As String, ByVal en As String, ByVal fr As String, ByVal pl As String, ByVal es As String, ByVal ru As String, ByVal vi As String, ByVal cs As String, ByVal de As String, ByVal zh As String, ByVal tr As String, ByVal ro As String, ByVal pt As String, ByVal hu As String, ByVal el As String, ByVal ind As String, ByVal th As String, ByVal DescrizionePagina As String, ByVal TipoIndicatore As String, ByVal IdPagina As Global.System.Nullable(Of Long), ByVal IdMisura As Global.System.Nullable(Of Long), ByVal IdDispositivo As Global.System.Nullable(Of Long), ByVal X As Global.System.Nullable(Of Long), ByVal Y As Global.System.Nullable(Of Long), ByVal MostraUDM As Global.System.Nullable(Of Long), ByVal MostraDescrizione As Global.System.Nullable(Of Long), ByVal MostraHiLow As Global.System.Nullable(Of Long), ByVal CustomDescrizione As String, ByVal CustomMax As Global.System.Nullable(Of Long), ByVal CustomMin As Global.System.Nullable(Of Long), ByVal Comando As String, ByVal Parametro As String, ByVal CustomUM As String, ByVal ColoreBackground As String, ByVal UrlImmagine As String, ByVal Larghezza As String, ByVal Altezza As String, ByVal ColoreForeground As String, ByVal DimensioneFont As Global.System.Nullable(Of Long), ByVal SpessoreBordo As Global.System.Nullable(Of Long), ByVal CustomValoreNominale As Global.System.Nullable(Of Long), ByVal Zorder As Long, ByVal IdLog As Global.System.Nullable(Of Long), ByVal IdCampoCalcolato As Global.System.Nullable(Of Long), ByVal IdGrafico As Global.System.Nullable(Of Long), ByVal GraficoIntervallo As Global.System.Nullable(Of Long), ByVal TipoArmoniche As String, ByVal Dimensione As Global.System.Nullable(Of Long), ByVal Trasparenza As Global.System.Nullable(Of Double), ByVal Url As String, ByVal Latitudine As Global.System.Nullable(Of Double), ByVal Longitudine As Global.System.Nullable(Of Double), ByVal Zoom As Global.System.Nullable(Of Long), ByVal IsDelta As Global.System.Nullable(Of Long), ByVal IdFont As Global.System.Nullable(Of Long), ByVal GraficoUM As Global.System.Nullable(Of Long), ByVal Passo As Global.System.Nullable(Of Double), ByVal Original_Id As Long, ByVal Original_IdScenario As Long, ByVal Original_NomeFamiglia As String, ByVal Original_CodiceModello As String, ByVal Original_IdModello As Global.System.Nullable(Of Long), ByVal Original_it As String, ByVal Original_en As String, ByVal Original_fr As String, ByVal Original_pl As String, ByVal Original_es As String, ByVal Original_ru As String, ByVal Original_vi As String, ByVal Original_cs As String, ByVal Original_de As String, ByVal Original_zh As String, ByVal Original_tr As String, ByVal Original_ro As String, ByVal Original_pt As String, ByVal Original_hu As String, ByVal Original_el As String, ByVal Original_ind As String, ByVal Original_th As String, ByVal Original_DescrizionePagina As String, ByVal Original_TipoIndicatore As String, ByVal Original_IdPagina As Global.System.Nullable(Of Long), ByVal Original_IdMisura As Global.System.Nullable(Of Long), ByVal Original_IdDispositivo As Global.System.Nullable(Of Long), ByVal Original_X As Global.System.Nullable(Of Long), ByVal Original_Y As Global.System.Nullable(Of Long), ByVal Original_MostraUDM As Global.System.Nullable(Of Long), ByVal Original_MostraDescrizione As Global.System.Nullable(Of Long), ByVal Original_MostraHiLow As Global.System.Nullable(Of Long), ByVal Original_CustomDescrizione As String, ByVal Original_CustomMax As Global.System.Nullable(Of Long), ByVal Original_CustomMin As Global.System.Nullable(Of Long), ByVal Original_Comando As String, ByVal Original_Parametro As String, ByVal Original_CustomUM As String, ByVal Original_ColoreBackground As String, ByVal Original_UrlImmagine As String, ByVal Original_Larghezza As String, ByVal Original_Altezza As String, ByVal Original_ColoreForeground As String, ByVal Original_DimensioneFont As Global.System.Nullable(Of Long), ByVal Original_SpessoreBordo As Global.System.Nullable(Of Long), ByVal Original_CustomValoreNominale As Global.System.Nullable(Of Long), ByVal Original_Zorder As Long, ByVal Original_IdLog As Global.System.Nullable(Of Long), ByVal Original_IdCampoCalcolato As Global.System.Nullable(Of Long), ByVal Original_IdGrafico As Global.System.Nullable(Of Long), ByVal Original_GraficoIntervallo As Global.System.Nullable(Of Long), ByVal Original_TipoArmoniche As String, ByVal Original_Dimensione As Global.System.Nullable(Of Long), ByVal Original_Trasparenza As Global.System.Nullable(Of Double), ByVal Original_Url As String, ByVal Original_Latitudine As Global.System.Nullable(Of Double), ByVal Original_Longitudine As Global.System.Nullable(Of Double), ByVal Original_Zoom As Global.System.Nullable(Of Long), ByVal Original_IsDelta As Global.System.Nullable(Of Long), ByVal Original_IdFont As Global.System.Nullable(Of Long), ByVal Original_GraficoUM As Global.System.Nullable(Of Long), ByVal Original_Passo As Global.System.Nullable(Of Double)) As Integer
            Return Me.Update(Original_Id, Original_IdScenario, NomeFamiglia, CodiceModello, IdModello, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, DescrizionePagina, TipoIndicatore, IdPagina, IdMisura, IdDispositivo, X, Y, MostraUDM, MostraDescrizione, MostraHiLow, CustomDescrizione, CustomMax, CustomMin, Comando, Parametro, CustomUM, ColoreBackground, UrlImmagine, Larghezza, Altezza, ColoreForeground, DimensioneFont, SpessoreBordo, CustomValoreNominale, Zorder, IdLog, IdCampoCalcolato, IdGrafico, GraficoIntervallo, TipoArmoniche, Dimensione, Trasparenza, Url, Latitudine, Longitudine, Zoom, IsDelta, IdFont, GraficoUM, Passo, Original_Id, Original_IdScenario, Original_NomeFamiglia, Original_CodiceModello, Original_IdModello, Original_it, Original_en, Original_fr, Original_pl, Original_es, Original_ru, Original_vi, Original_cs, Original_de, Original_zh, Original_tr, Original_ro, Original_pt, Original_hu, Original_el, Original_ind, Original_th, Original_DescrizionePagina, Original_TipoIndicatore, Original_IdPagina, Original_IdMisura, Original_IdDispositivo, Original_X, Original_Y, Original_MostraUDM, Original_MostraDescrizione, Original_MostraHiLow, Original_CustomDescrizione, Original_CustomMax, Original_CustomMin, Original_Comando, Original_Parametro, Original_CustomUM, Original_ColoreBackground, Original_UrlImmagine, Original_Larghezza, Original_Altezza, Original_ColoreForeground, Original_DimensioneFont, Original_SpessoreBordo, Original_CustomValoreNominale, Original_Zorder, Original_IdLog, Original_IdCampoCalcolato, Original_IdGrafico, Original_GraficoIntervallo, Original_TipoArmoniche, Original_Dimensione, Original_Trasparenza, Original_Url, Original_Latitudine, Original_Longitudine, Original_Zoom, Original_IsDelta, Original_IdFont, Original_GraficoUM, Original_Passo)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteAll() As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class EnumeratoreImmagine_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SQLite.SQLiteDataAdapter
        
        Private _connection As Global.System.Data.SQLite.SQLiteConnection
        
        Private _transaction As Global.System.Data.SQLite.SQLiteTransaction
        
        Private _commandCollection() As Global.System.Data.SQLite.SQLiteCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SQLite.SQLiteDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SQLite.SQLiteConnection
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
                        CType(Me.CommandCollection(i),Global.System.Data.SQLite.SQLiteCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SQLite.SQLiteTransaction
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SQLite.SQLiteCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SQLite.SQLiteDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "EnumeratoreImmagine"
            tableMapping.ColumnMappings.Add("IdIndicatore", "IdIndicatore")
            tableMapping.ColumnMappings.Add("Value", "Value")
            tableMapping.ColumnMappings.Add("ImageUrl", "ImageUrl")
            tableMapping.ColumnMappings.Add("DescrizioneCustom", "DescrizioneCustom")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [main].[sqlite_default_schema].[EnumeratoreImmagine] ([IdIndicatore], "& _ 
                "[Value], [ImageUrl], [DescrizioneCustom]) VALUES (@IdIndicatore, @Value, @Image"& _ 
                "Url, @DescrizioneCustom)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdIndicatore"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdIndicatore"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Value"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "Value"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ImageUrl"
            param.DbType = Global.System.Data.DbType.AnsiString
            param.DbType = Global.System.Data.DbType.AnsiString
            param.SourceColumn = "ImageUrl"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DescrizioneCustom"
            param.DbType = Global.System.Data.DbType.AnsiString
            param.DbType = Global.System.Data.DbType.AnsiString
            param.SourceColumn = "DescrizioneCustom"
            Me._adapter.InsertCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            Me._connection.ConnectionString = Global.QuavaTo.My.MySettings.Default.QuavaToConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        IdIndicatore, Value, ImageUrl, DescrizioneCustom"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            En"& _ 
                "umeratoreImmagine"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM [main].[sqlite_default_schema].[EnumeratoreImmagine]"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet.EnumeratoreImmagineDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet.EnumeratoreImmagineDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet.EnumeratoreImmagineDataTable = New DataSet.EnumeratoreImmagineDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSet.EnumeratoreImmagineDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSet) As Integer
            Return Me.Adapter.Update(dataSet, "EnumeratoreImmagine")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IdIndicatore As Long, ByVal Value As Long, ByVal ImageUrl As String, ByVal DescrizioneCustom As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(IdIndicatore,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(Value,Long)
            If (ImageUrl Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ImageUrl")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ImageUrl,String)
            End If
            If (DescrizioneCustom Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(DescrizioneCustom,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.InsertCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteAll() As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
