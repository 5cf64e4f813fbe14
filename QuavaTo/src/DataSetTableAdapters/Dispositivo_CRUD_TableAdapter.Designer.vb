Option Strict Off
Option Explicit On

Namespace DataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Dispositivo_CRUD_TableAdapter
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
            tableMapping.DataSetTable = "Dispositivo_CRUD"
            tableMapping.ColumnMappings.Add("IdDispositivo", "IdDispositivo")
            tableMapping.ColumnMappings.Add("IdModello", "IdModello")
            tableMapping.ColumnMappings.Add("IdCanale", "IdCanale")
            tableMapping.ColumnMappings.Add("Stato", "Stato")
            tableMapping.ColumnMappings.Add("Descrizione", "Descrizione")
            tableMapping.ColumnMappings.Add("IndirizzoNodo", "IndirizzoNodo")
            tableMapping.ColumnMappings.Add("V_Max", "V_Max")
            tableMapping.ColumnMappings.Add("V_NV", "V_NV")
            tableMapping.ColumnMappings.Add("A_Max", "A_Max")
            tableMapping.ColumnMappings.Add("A_NV", "A_NV")
            tableMapping.ColumnMappings.Add("W_Max", "W_Max")
            tableMapping.ColumnMappings.Add("W_NV", "W_NV")
            tableMapping.ColumnMappings.Add("KVA_Max", "KVA_Max")
            tableMapping.ColumnMappings.Add("KVA_NV", "KVA_NV")
            tableMapping.ColumnMappings.Add("KVAR_Max", "KVAR_Max")
            tableMapping.ColumnMappings.Add("KVAR_NV", "KVAR_NV")
            tableMapping.ColumnMappings.Add("IdModelloReale", "IdModelloReale")
            tableMapping.ColumnMappings.Add("ContatoriEventi", "ContatoriEventi")
            tableMapping.ColumnMappings.Add("Allarme", "Allarme")
            tableMapping.ColumnMappings.Add("NumeroEventi", "NumeroEventi")
            tableMapping.ColumnMappings.Add("NumeroEventiDaScaricare", "NumeroEventiDaScaricare")
            tableMapping.ColumnMappings.Add("Log", "Log")
            tableMapping.ColumnMappings.Add("FormeOnda", "FormeOnda")
            tableMapping.ColumnMappings.Add("DatalogIntegrato", "DatalogIntegrato")
            tableMapping.ColumnMappings.Add("NumeroRevisione", "NumeroRevisione")
            tableMapping.ColumnMappings.Add("DescrizioneModello", "DescrizioneModello")
            tableMapping.ColumnMappings.Add("DescrizioneModelloReale", "DescrizioneModelloReale")
            tableMapping.ColumnMappings.Add("DescrizioneCanale", "DescrizioneCanale")
            tableMapping.ColumnMappings.Add("FunzioneLettura", "FunzioneLettura")
            tableMapping.ColumnMappings.Add("PuntatoreEventi", "PuntatoreEventi")
            tableMapping.ColumnMappings.Add("ModelloContatoriEventi", "ModelloContatoriEventi")
            tableMapping.ColumnMappings.Add("ComandoReboot", "ComandoReboot")
            tableMapping.ColumnMappings.Add("ValoreReboot", "ValoreReboot")
            tableMapping.ColumnMappings.Add("EventiLength", "EventiLength")
            tableMapping.ColumnMappings.Add("EventiMax", "EventiMax")
            tableMapping.ColumnMappings.Add("IdComandoResetEventi", "IdComandoResetEventi")
            tableMapping.ColumnMappings.Add("Codice", "Codice")
            tableMapping.ColumnMappings.Add("CodiceModello", "CodiceModello")
            tableMapping.ColumnMappings.Add("FwUpdateParametri", "FwUpdateParametri")
            tableMapping.ColumnMappings.Add("IndirizzoMemoriaConfigurazione", "IndirizzoMemoriaConfigurazione")
            tableMapping.ColumnMappings.Add("PswEn", "PswEn")
            tableMapping.ColumnMappings.Add("PswUser", "PswUser")
            tableMapping.ColumnMappings.Add("PswAdv", "PswAdv")
            tableMapping.ColumnMappings.Add("CCPosPayload", "CCPosPayload")
            tableMapping.ColumnMappings.Add("FCPosPayload", "FCPosPayload")
            tableMapping.ColumnMappings.Add("CustomerCode", "CustomerCode")
            tableMapping.ColumnMappings.Add("CodiceFamiglia", "CodiceFamiglia")
            tableMapping.ColumnMappings.Add("NumeroSeriale", "NumeroSeriale")
            tableMapping.ColumnMappings.Add("IdModelloMisuraParAuth", "IdModelloMisuraParAuth")
            Me._adapter.TableMappings.Add(tableMapping)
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
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(12) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY D.IdDispositivo DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "DELETE FROM [main].[sqlite_default_schema].[Dispositivo] WHERE [IdDispositivo] = "& _ 
                "@Original_IdDispositivo"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Original_IdDispositivo"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.Size = 8
            param.SourceColumn = "IdDispositivo"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(1).Parameters.Add(param)
            Me._commandCollection(2) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (M1.ContatoriEventi IS NOT NULL) AND (M1.ContatoriEventi <> '')"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY D.Descrizione"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (D.Log = 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY D.Descrizione"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (D.Log = 1) OR (D.DatalogIntegrato = 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY D.Descrizione"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (D.DatalogIntegrato = 1)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "ORDER BY D.Descrizione"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT        D.IdDispositivo, D.IdModello, D.IdCanale, D.Stato, D.Descrizione, D.IndirizzoNodo, D.V_Max, D.V_NV, D.A_Max, D.A_NV, D.W_Max, D.W_NV, D.KVA_Max, D.KVA_NV,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                          D.KVAR_Max, D.KVAR_NV, D.IdModelloReale, D.ContatoriEventi, D.Allarme, D.NumeroEventi, D.NumeroEventiDaScaricare, D.Log, D.FormeOnda, D.DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         D.NumeroRevisione, D.NumeroSeriale, M1.it AS DescrizioneModello, IFNULL(M2.it, '') AS DescrizioneModelloReale, C.Descrizione AS DescrizioneCanale, M1.FunzioneLettura, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.PuntatoreEventi, M1.ContatoriEventi AS ModelloContatoriEventi, M1.ComandoReboot, M1.ValoreReboot, M1.EventiLength, M1.EventiMax, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.IdComandoResetEventi, M1.Codice, M1.CodiceModello, M1.FwUpdateParametri, M1.IndirizzoMemoriaConfigurazione, M1.PswEn, M1.PswUser, M1.PswAdv, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         M1.CCPosPayload, M1.FCPosPayload, M1.CustomerCode, M1.CodiceFamiglia, M1.IdModelloMisuraParAuth"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "FROM            Dispositivo D INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M1 ON D.IdModello = M1.IdModello LEFT OUTER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Modello M2 ON D.IdModelloReale = M2.IdModello INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Canale C ON D.IdCanale = C.IdCanale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (D.IdDispositivo = @IdDispositivo)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Dim param1 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param1.ParameterName = "@IdDispositivo"
            param1.DbType = Global.System.Data.DbType.Int64
            param1.DbType = Global.System.Data.DbType.Int64
            param1.Size = 8
            param1.SourceColumn = "IdDispositivo"
            Me._commandCollection(6).Parameters.Add(param1)
            Me._commandCollection(7) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT IFNULL(MAX(IdDispositivo), 0) FROM Dispositivo"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "INSERT INTO Dispositivo"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         (IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, V_Max, V_NV, A_Max, A_NV, W_Max, W_NV, KVA_Max, KVA_NV, KVAR_Max, KVAR_NV, IdModelloReale, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         ContatoriEventi, Allarme, NumeroEventi, NumeroEventiDaScaricare, Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "VALUES        (@IdModello, @IdCanale, @Stato, @Descrizione, @IndirizzoNodo, @V_Max, @V_NV, @A_Max, @A_NV, @W_Max, @W_NV, @KVA_Max, @KVA_NV, @KVAR_Max, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         @KVAR_NV, @IdModelloReale, @ContatoriEventi, @Allarme, @NumeroEventi, @NumeroEventiDaScaricare, @Log, @FormeOnda, @DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         @NumeroRevisione, @NumeroSeriale)"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Dim param2 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param2.ParameterName = "@IdModello"
            param2.DbType = Global.System.Data.DbType.Int64
            param2.DbType = Global.System.Data.DbType.Int64
            param2.Size = 8
            param2.SourceColumn = "IdModello"
            Me._commandCollection(8).Parameters.Add(param2)
            Dim param3 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param3.ParameterName = "@IdCanale"
            param3.DbType = Global.System.Data.DbType.Int64
            param3.DbType = Global.System.Data.DbType.Int64
            param3.Size = 8
            param3.SourceColumn = "IdCanale"
            Me._commandCollection(8).Parameters.Add(param3)
            Dim param4 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param4.ParameterName = "@Stato"
            param4.DbType = Global.System.Data.DbType.Int64
            param4.DbType = Global.System.Data.DbType.Int64
            param4.Size = 8
            param4.SourceColumn = "Stato"
            Me._commandCollection(8).Parameters.Add(param4)
            Dim param5 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param5.ParameterName = "@Descrizione"
            param5.DbType = Global.System.Data.DbType.[String]
            param5.Size = 2147483647
            param5.SourceColumn = "Descrizione"
            Me._commandCollection(8).Parameters.Add(param5)
            Dim param6 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param6.ParameterName = "@IndirizzoNodo"
            param6.DbType = Global.System.Data.DbType.Int64
            param6.DbType = Global.System.Data.DbType.Int64
            param6.Size = 8
            param6.SourceColumn = "IndirizzoNodo"
            Me._commandCollection(8).Parameters.Add(param6)
            Dim param7 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param7.ParameterName = "@V_Max"
            param7.DbType = Global.System.Data.DbType.Int64
            param7.DbType = Global.System.Data.DbType.Int64
            param7.Size = 8
            param7.SourceColumn = "V_Max"
            Me._commandCollection(8).Parameters.Add(param7)
            Dim param8 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param8.ParameterName = "@V_NV"
            param8.DbType = Global.System.Data.DbType.Int64
            param8.DbType = Global.System.Data.DbType.Int64
            param8.Size = 8
            param8.SourceColumn = "V_NV"
            Me._commandCollection(8).Parameters.Add(param8)
            Dim param9 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param9.ParameterName = "@A_Max"
            param9.DbType = Global.System.Data.DbType.Int64
            param9.DbType = Global.System.Data.DbType.Int64
            param9.Size = 8
            param9.SourceColumn = "A_Max"
            Me._commandCollection(8).Parameters.Add(param9)
            Dim param10 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param10.ParameterName = "@A_NV"
            param10.DbType = Global.System.Data.DbType.Int64
            param10.DbType = Global.System.Data.DbType.Int64
            param10.Size = 8
            param10.SourceColumn = "A_NV"
            Me._commandCollection(8).Parameters.Add(param10)
            Dim param11 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param11.ParameterName = "@W_Max"
            param11.DbType = Global.System.Data.DbType.Int64
            param11.DbType = Global.System.Data.DbType.Int64
            param11.Size = 8
            param11.SourceColumn = "W_Max"
            Me._commandCollection(8).Parameters.Add(param11)
            Dim param12 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param12.ParameterName = "@W_NV"
            param12.DbType = Global.System.Data.DbType.Int64
            param12.DbType = Global.System.Data.DbType.Int64
            param12.Size = 8
            param12.SourceColumn = "W_NV"
            Me._commandCollection(8).Parameters.Add(param12)
            Dim param13 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param13.ParameterName = "@KVA_Max"
            param13.DbType = Global.System.Data.DbType.Int64
            param13.DbType = Global.System.Data.DbType.Int64
            param13.Size = 8
            param13.SourceColumn = "KVA_Max"
            Me._commandCollection(8).Parameters.Add(param13)
            Dim param14 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param14.ParameterName = "@KVA_NV"
            param14.DbType = Global.System.Data.DbType.Int64
            param14.DbType = Global.System.Data.DbType.Int64
            param14.Size = 8
            param14.SourceColumn = "KVA_NV"
            Me._commandCollection(8).Parameters.Add(param14)
            Dim param15 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param15.ParameterName = "@KVAR_Max"
            param15.DbType = Global.System.Data.DbType.Int64
            param15.DbType = Global.System.Data.DbType.Int64
            param15.Size = 8
            param15.SourceColumn = "KVAR_Max"
            Me._commandCollection(8).Parameters.Add(param15)
            Dim param16 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param16.ParameterName = "@KVAR_NV"
            param16.DbType = Global.System.Data.DbType.Int64
            param16.DbType = Global.System.Data.DbType.Int64
            param16.Size = 8
            param16.SourceColumn = "KVAR_NV"
            Me._commandCollection(8).Parameters.Add(param16)
            Dim param17 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param17.ParameterName = "@IdModelloReale"
            param17.DbType = Global.System.Data.DbType.Int64
            param17.DbType = Global.System.Data.DbType.Int64
            param17.Size = 8
            param17.SourceColumn = "IdModelloReale"
            Me._commandCollection(8).Parameters.Add(param17)
            Dim param18 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param18.ParameterName = "@ContatoriEventi"
            param18.DbType = Global.System.Data.DbType.Int64
            param18.DbType = Global.System.Data.DbType.Int64
            param18.Size = 8
            param18.SourceColumn = "ContatoriEventi"
            Me._commandCollection(8).Parameters.Add(param18)
            Dim param19 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param19.ParameterName = "@Allarme"
            param19.DbType = Global.System.Data.DbType.Int64
            param19.DbType = Global.System.Data.DbType.Int64
            param19.Size = 8
            param19.SourceColumn = "Allarme"
            Me._commandCollection(8).Parameters.Add(param19)
            Dim param20 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param20.ParameterName = "@NumeroEventi"
            param20.DbType = Global.System.Data.DbType.Int64
            param20.DbType = Global.System.Data.DbType.Int64
            param20.Size = 8
            param20.SourceColumn = "NumeroEventi"
            Me._commandCollection(8).Parameters.Add(param20)
            Dim param21 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param21.ParameterName = "@NumeroEventiDaScaricare"
            param21.DbType = Global.System.Data.DbType.Int64
            param21.DbType = Global.System.Data.DbType.Int64
            param21.Size = 8
            param21.SourceColumn = "NumeroEventiDaScaricare"
            Me._commandCollection(8).Parameters.Add(param21)
            Dim param22 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param22.ParameterName = "@Log"
            param22.DbType = Global.System.Data.DbType.Int64
            param22.DbType = Global.System.Data.DbType.Int64
            param22.Size = 8
            param22.SourceColumn = "Log"
            Me._commandCollection(8).Parameters.Add(param22)
            Dim param23 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param23.ParameterName = "@FormeOnda"
            param23.DbType = Global.System.Data.DbType.Int64
            param23.DbType = Global.System.Data.DbType.Int64
            param23.Size = 8
            param23.SourceColumn = "FormeOnda"
            Me._commandCollection(8).Parameters.Add(param23)
            Dim param24 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param24.ParameterName = "@DatalogIntegrato"
            param24.DbType = Global.System.Data.DbType.Int64
            param24.DbType = Global.System.Data.DbType.Int64
            param24.Size = 8
            param24.SourceColumn = "DatalogIntegrato"
            Me._commandCollection(8).Parameters.Add(param24)
            Dim param25 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param25.ParameterName = "@NumeroRevisione"
            param25.DbType = Global.System.Data.DbType.Int64
            param25.DbType = Global.System.Data.DbType.Int64
            param25.Size = 8
            param25.SourceColumn = "NumeroRevisione"
            Me._commandCollection(8).Parameters.Add(param25)
            Dim param26 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param26.ParameterName = "@NumeroSeriale"
            param26.DbType = Global.System.Data.DbType.Int64
            param26.DbType = Global.System.Data.DbType.Int64
            param26.Size = 8
            param26.SourceColumn = "NumeroSeriale"
            Me._commandCollection(8).Parameters.Add(param26)
            Me._commandCollection(9) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "INSERT INTO Dispositivo"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         (IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, V_Max, V_NV, A_Max, A_NV, W_Max, W_NV, KVA_Max, KVA_NV, KVAR_Max, KVAR_NV, IdModelloReale, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "VALUES        (@IdModello, @IdCanale, @Stato, @Descrizione, @IndirizzoNodo, @V_Max, @V_NV, @A_Max, @A_NV, @W_Max, @W_NV, @KVA_Max, @KVA_NV, @KVAR_Max, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         @KVAR_NV, @IdModello, @Log, @FormeOnda, @DatalogIntegrato, @NumeroRevisione, @NumeroSeriale)"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            param2 = New Global.System.Data.SQLite.SQLiteParameter()
            param2.ParameterName = "@IdModello"
            param2.DbType = Global.System.Data.DbType.Int64
            param2.DbType = Global.System.Data.DbType.Int64
            param2.Size = 8
            param2.SourceColumn = "IdModelloReale"
            Me._commandCollection(9).Parameters.Add(param2)
            param3 = New Global.System.Data.SQLite.SQLiteParameter()
            param3.ParameterName = "@IdCanale"
            param3.DbType = Global.System.Data.DbType.Int64
            param3.DbType = Global.System.Data.DbType.Int64
            param3.Size = 8
            param3.SourceColumn = "IdCanale"
            Me._commandCollection(9).Parameters.Add(param3)
            param4 = New Global.System.Data.SQLite.SQLiteParameter()
            param4.ParameterName = "@Stato"
            param4.DbType = Global.System.Data.DbType.Int64
            param4.DbType = Global.System.Data.DbType.Int64
            param4.Size = 8
            param4.SourceColumn = "Stato"
            Me._commandCollection(9).Parameters.Add(param4)
            param5 = New Global.System.Data.SQLite.SQLiteParameter()
            param5.ParameterName = "@Descrizione"
            param5.DbType = Global.System.Data.DbType.[String]
            param5.Size = 2147483647
            param5.SourceColumn = "Descrizione"
            Me._commandCollection(9).Parameters.Add(param5)
            param6 = New Global.System.Data.SQLite.SQLiteParameter()
            param6.ParameterName = "@IndirizzoNodo"
            param6.DbType = Global.System.Data.DbType.Int64
            param6.DbType = Global.System.Data.DbType.Int64
            param6.Size = 8
            param6.SourceColumn = "IndirizzoNodo"
            Me._commandCollection(9).Parameters.Add(param6)
            param7 = New Global.System.Data.SQLite.SQLiteParameter()
            param7.ParameterName = "@V_Max"
            param7.DbType = Global.System.Data.DbType.Int64
            param7.DbType = Global.System.Data.DbType.Int64
            param7.Size = 8
            param7.SourceColumn = "V_Max"
            Me._commandCollection(9).Parameters.Add(param7)
            param8 = New Global.System.Data.SQLite.SQLiteParameter()
            param8.ParameterName = "@V_NV"
            param8.DbType = Global.System.Data.DbType.Int64
            param8.DbType = Global.System.Data.DbType.Int64
            param8.Size = 8
            param8.SourceColumn = "V_NV"
            Me._commandCollection(9).Parameters.Add(param8)
            param9 = New Global.System.Data.SQLite.SQLiteParameter()
            param9.ParameterName = "@A_Max"
            param9.DbType = Global.System.Data.DbType.Int64
            param9.DbType = Global.System.Data.DbType.Int64
            param9.Size = 8
            param9.SourceColumn = "A_Max"
            Me._commandCollection(9).Parameters.Add(param9)
            param10 = New Global.System.Data.SQLite.SQLiteParameter()
            param10.ParameterName = "@A_NV"
            param10.DbType = Global.System.Data.DbType.Int64
            param10.DbType = Global.System.Data.DbType.Int64
            param10.Size = 8
            param10.SourceColumn = "A_NV"
            Me._commandCollection(9).Parameters.Add(param10)
            param11 = New Global.System.Data.SQLite.SQLiteParameter()
            param11.ParameterName = "@W_Max"
            param11.DbType = Global.System.Data.DbType.Int64
            param11.DbType = Global.System.Data.DbType.Int64
            param11.Size = 8
            param11.SourceColumn = "W_Max"
            Me._commandCollection(9).Parameters.Add(param11)
            param12 = New Global.System.Data.SQLite.SQLiteParameter()
            param12.ParameterName = "@W_NV"
            param12.DbType = Global.System.Data.DbType.Int64
            param12.DbType = Global.System.Data.DbType.Int64
            param12.Size = 8
            param12.SourceColumn = "W_NV"
            Me._commandCollection(9).Parameters.Add(param12)
            param13 = New Global.System.Data.SQLite.SQLiteParameter()
            param13.ParameterName = "@KVA_Max"
            param13.DbType = Global.System.Data.DbType.Int64
            param13.DbType = Global.System.Data.DbType.Int64
            param13.Size = 8
            param13.SourceColumn = "KVA_Max"
            Me._commandCollection(9).Parameters.Add(param13)
            param14 = New Global.System.Data.SQLite.SQLiteParameter()
            param14.ParameterName = "@KVA_NV"
            param14.DbType = Global.System.Data.DbType.Int64
            param14.DbType = Global.System.Data.DbType.Int64
            param14.Size = 8
            param14.SourceColumn = "KVA_NV"
            Me._commandCollection(9).Parameters.Add(param14)
            param15 = New Global.System.Data.SQLite.SQLiteParameter()
            param15.ParameterName = "@KVAR_Max"
            param15.DbType = Global.System.Data.DbType.Int64
            param15.DbType = Global.System.Data.DbType.Int64
            param15.Size = 8
            param15.SourceColumn = "KVAR_Max"
            Me._commandCollection(9).Parameters.Add(param15)
            param16 = New Global.System.Data.SQLite.SQLiteParameter()
            param16.ParameterName = "@KVAR_NV"
            param16.DbType = Global.System.Data.DbType.Int64
            param16.DbType = Global.System.Data.DbType.Int64
            param16.Size = 8
            param16.SourceColumn = "KVAR_NV"
            Me._commandCollection(9).Parameters.Add(param16)
            param22 = New Global.System.Data.SQLite.SQLiteParameter()
            param22.ParameterName = "@Log"
            param22.DbType = Global.System.Data.DbType.Int64
            param22.DbType = Global.System.Data.DbType.Int64
            param22.Size = 8
            param22.SourceColumn = "Log"
            Me._commandCollection(9).Parameters.Add(param22)
            param23 = New Global.System.Data.SQLite.SQLiteParameter()
            param23.ParameterName = "@FormeOnda"
            param23.DbType = Global.System.Data.DbType.Int64
            param23.DbType = Global.System.Data.DbType.Int64
            param23.Size = 8
            param23.SourceColumn = "FormeOnda"
            Me._commandCollection(9).Parameters.Add(param23)
            param24 = New Global.System.Data.SQLite.SQLiteParameter()
            param24.ParameterName = "@DatalogIntegrato"
            param24.DbType = Global.System.Data.DbType.Int64
            param24.DbType = Global.System.Data.DbType.Int64
            param24.Size = 8
            param24.SourceColumn = "DatalogIntegrato"
            Me._commandCollection(9).Parameters.Add(param24)
            param25 = New Global.System.Data.SQLite.SQLiteParameter()
            param25.ParameterName = "@NumeroRevisione"
            param25.DbType = Global.System.Data.DbType.Int64
            param25.DbType = Global.System.Data.DbType.Int64
            param25.Size = 8
            param25.SourceColumn = "NumeroRevisione"
            Me._commandCollection(9).Parameters.Add(param25)
            param26 = New Global.System.Data.SQLite.SQLiteParameter()
            param26.ParameterName = "@NumeroSeriale"
            param26.DbType = Global.System.Data.DbType.Int64
            param26.DbType = Global.System.Data.DbType.Int64
            param26.Size = 8
            param26.SourceColumn = "NumeroSeriale"
            Me._commandCollection(9).Parameters.Add(param26)
            Me._commandCollection(10) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "UPDATE       Dispositivo"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SET                IdModello = @IdModello, IdCanale = @IdCanale, Stato = @Stato, Descrizione = @Descrizione, IndirizzoNodo = @IndirizzoNodo, V_Max = @V_Max, V_NV = @V_NV, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         A_Max = @A_Max, A_NV = @A_NV, W_Max = @W_Max, W_NV = @W_NV, KVA_Max = @KVA_Max, KVA_NV = @KVA_NV, KVAR_Max = @KVAR_Max, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         KVAR_NV = @KVAR_NV, IdModelloReale = @IdModelloReale, ContatoriEventi = @ContatoriEventi, Allarme = @Allarme, NumeroEventi = @NumeroEventi, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         NumeroEventiDaScaricare = @NumeroEventiDaScaricare, Log = @Log, FormeOnda = @FormeOnda, DatalogIntegrato = @DatalogIntegrato, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         NumeroRevisione = @NumeroRevisione,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         NumeroSeriale = @NumeroSeriale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (IdDispositivo = @IdDispositivo)"
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            param2 = New Global.System.Data.SQLite.SQLiteParameter()
            param2.ParameterName = "@IdModello"
            param2.DbType = Global.System.Data.DbType.Int64
            param2.DbType = Global.System.Data.DbType.Int64
            param2.Size = 8
            param2.SourceColumn = "IdModello"
            Me._commandCollection(10).Parameters.Add(param2)
            param3 = New Global.System.Data.SQLite.SQLiteParameter()
            param3.ParameterName = "@IdCanale"
            param3.DbType = Global.System.Data.DbType.Int64
            param3.DbType = Global.System.Data.DbType.Int64
            param3.Size = 8
            param3.SourceColumn = "IdCanale"
            Me._commandCollection(10).Parameters.Add(param3)
            param4 = New Global.System.Data.SQLite.SQLiteParameter()
            param4.ParameterName = "@Stato"
            param4.DbType = Global.System.Data.DbType.Int64
            param4.DbType = Global.System.Data.DbType.Int64
            param4.Size = 8
            param4.SourceColumn = "Stato"
            Me._commandCollection(10).Parameters.Add(param4)
            param5 = New Global.System.Data.SQLite.SQLiteParameter()
            param5.ParameterName = "@Descrizione"
            param5.DbType = Global.System.Data.DbType.[String]
            param5.Size = 2147483647
            param5.SourceColumn = "Descrizione"
            Me._commandCollection(10).Parameters.Add(param5)
            param6 = New Global.System.Data.SQLite.SQLiteParameter()
            param6.ParameterName = "@IndirizzoNodo"
            param6.DbType = Global.System.Data.DbType.Int64
            param6.DbType = Global.System.Data.DbType.Int64
            param6.Size = 8
            param6.SourceColumn = "IndirizzoNodo"
            Me._commandCollection(10).Parameters.Add(param6)
            param7 = New Global.System.Data.SQLite.SQLiteParameter()
            param7.ParameterName = "@V_Max"
            param7.DbType = Global.System.Data.DbType.Int64
            param7.DbType = Global.System.Data.DbType.Int64
            param7.Size = 8
            param7.SourceColumn = "V_Max"
            Me._commandCollection(10).Parameters.Add(param7)
            param8 = New Global.System.Data.SQLite.SQLiteParameter()
            param8.ParameterName = "@V_NV"
            param8.DbType = Global.System.Data.DbType.Int64
            param8.DbType = Global.System.Data.DbType.Int64
            param8.Size = 8
            param8.SourceColumn = "V_NV"
            Me._commandCollection(10).Parameters.Add(param8)
            param9 = New Global.System.Data.SQLite.SQLiteParameter()
            param9.ParameterName = "@A_Max"
            param9.DbType = Global.System.Data.DbType.Int64
            param9.DbType = Global.System.Data.DbType.Int64
            param9.Size = 8
            param9.SourceColumn = "A_Max"
            Me._commandCollection(10).Parameters.Add(param9)
            param10 = New Global.System.Data.SQLite.SQLiteParameter()
            param10.ParameterName = "@A_NV"
            param10.DbType = Global.System.Data.DbType.Int64
            param10.DbType = Global.System.Data.DbType.Int64
            param10.Size = 8
            param10.SourceColumn = "A_NV"
            Me._commandCollection(10).Parameters.Add(param10)
            param11 = New Global.System.Data.SQLite.SQLiteParameter()
            param11.ParameterName = "@W_Max"
            param11.DbType = Global.System.Data.DbType.Int64
            param11.DbType = Global.System.Data.DbType.Int64
            param11.Size = 8
            param11.SourceColumn = "W_Max"
            Me._commandCollection(10).Parameters.Add(param11)
            param12 = New Global.System.Data.SQLite.SQLiteParameter()
            param12.ParameterName = "@W_NV"
            param12.DbType = Global.System.Data.DbType.Int64
            param12.DbType = Global.System.Data.DbType.Int64
            param12.Size = 8
            param12.SourceColumn = "W_NV"
            Me._commandCollection(10).Parameters.Add(param12)
            param13 = New Global.System.Data.SQLite.SQLiteParameter()
            param13.ParameterName = "@KVA_Max"
            param13.DbType = Global.System.Data.DbType.Int64
            param13.DbType = Global.System.Data.DbType.Int64
            param13.Size = 8
            param13.SourceColumn = "KVA_Max"
            Me._commandCollection(10).Parameters.Add(param13)
            param14 = New Global.System.Data.SQLite.SQLiteParameter()
            param14.ParameterName = "@KVA_NV"
            param14.DbType = Global.System.Data.DbType.Int64
            param14.DbType = Global.System.Data.DbType.Int64
            param14.Size = 8
            param14.SourceColumn = "KVA_NV"
            Me._commandCollection(10).Parameters.Add(param14)
            param15 = New Global.System.Data.SQLite.SQLiteParameter()
            param15.ParameterName = "@KVAR_Max"
            param15.DbType = Global.System.Data.DbType.Int64
            param15.DbType = Global.System.Data.DbType.Int64
            param15.Size = 8
            param15.SourceColumn = "KVAR_Max"
            Me._commandCollection(10).Parameters.Add(param15)
            param16 = New Global.System.Data.SQLite.SQLiteParameter()
            param16.ParameterName = "@KVAR_NV"
            param16.DbType = Global.System.Data.DbType.Int64
            param16.DbType = Global.System.Data.DbType.Int64
            param16.Size = 8
            param16.SourceColumn = "KVAR_NV"
            Me._commandCollection(10).Parameters.Add(param16)
            param17 = New Global.System.Data.SQLite.SQLiteParameter()
            param17.ParameterName = "@IdModelloReale"
            param17.DbType = Global.System.Data.DbType.Int64
            param17.DbType = Global.System.Data.DbType.Int64
            param17.Size = 8
            param17.SourceColumn = "IdModelloReale"
            Me._commandCollection(10).Parameters.Add(param17)
            param18 = New Global.System.Data.SQLite.SQLiteParameter()
            param18.ParameterName = "@ContatoriEventi"
            param18.DbType = Global.System.Data.DbType.Int64
            param18.DbType = Global.System.Data.DbType.Int64
            param18.Size = 8
            param18.SourceColumn = "ContatoriEventi"
            Me._commandCollection(10).Parameters.Add(param18)
            param19 = New Global.System.Data.SQLite.SQLiteParameter()
            param19.ParameterName = "@Allarme"
            param19.DbType = Global.System.Data.DbType.Int64
            param19.DbType = Global.System.Data.DbType.Int64
            param19.Size = 8
            param19.SourceColumn = "Allarme"
            Me._commandCollection(10).Parameters.Add(param19)
            param20 = New Global.System.Data.SQLite.SQLiteParameter()
            param20.ParameterName = "@NumeroEventi"
            param20.DbType = Global.System.Data.DbType.Int64
            param20.DbType = Global.System.Data.DbType.Int64
            param20.Size = 8
            param20.SourceColumn = "NumeroEventi"
            Me._commandCollection(10).Parameters.Add(param20)
            param21 = New Global.System.Data.SQLite.SQLiteParameter()
            param21.ParameterName = "@NumeroEventiDaScaricare"
            param21.DbType = Global.System.Data.DbType.Int64
            param21.DbType = Global.System.Data.DbType.Int64
            param21.Size = 8
            param21.SourceColumn = "NumeroEventiDaScaricare"
            Me._commandCollection(10).Parameters.Add(param21)
            param22 = New Global.System.Data.SQLite.SQLiteParameter()
            param22.ParameterName = "@Log"
            param22.DbType = Global.System.Data.DbType.Int64
            param22.DbType = Global.System.Data.DbType.Int64
            param22.Size = 8
            param22.SourceColumn = "Log"
            Me._commandCollection(10).Parameters.Add(param22)
            param23 = New Global.System.Data.SQLite.SQLiteParameter()
            param23.ParameterName = "@FormeOnda"
            param23.DbType = Global.System.Data.DbType.Int64
            param23.DbType = Global.System.Data.DbType.Int64
            param23.Size = 8
            param23.SourceColumn = "FormeOnda"
            Me._commandCollection(10).Parameters.Add(param23)
            param24 = New Global.System.Data.SQLite.SQLiteParameter()
            param24.ParameterName = "@DatalogIntegrato"
            param24.DbType = Global.System.Data.DbType.Int64
            param24.DbType = Global.System.Data.DbType.Int64
            param24.Size = 8
            param24.SourceColumn = "DatalogIntegrato"
            Me._commandCollection(10).Parameters.Add(param24)
            param25 = New Global.System.Data.SQLite.SQLiteParameter()
            param25.ParameterName = "@NumeroRevisione"
            param25.DbType = Global.System.Data.DbType.Int64
            param25.DbType = Global.System.Data.DbType.Int64
            param25.Size = 8
            param25.SourceColumn = "NumeroRevisione"
            Me._commandCollection(10).Parameters.Add(param25)
            param26 = New Global.System.Data.SQLite.SQLiteParameter()
            param26.ParameterName = "@NumeroSeriale"
            param26.DbType = Global.System.Data.DbType.Int64
            param26.DbType = Global.System.Data.DbType.Int64
            param26.Size = 8
            param26.SourceColumn = "NumeroSeriale"
            Me._commandCollection(10).Parameters.Add(param26)
            Dim param27 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param27.ParameterName = "@IdDispositivo"
            param27.DbType = Global.System.Data.DbType.Int64
            param27.DbType = Global.System.Data.DbType.Int64
            param27.Size = 8
            param27.SourceColumn = "IdDispositivo"
            param27.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(10).Parameters.Add(param27)
            Me._commandCollection(11) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "UPDATE       Dispositivo"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "SET                IdModello = @IdModello, IdCanale = @IdCanale, Stato = @Stato, Descrizione = @Descrizione, IndirizzoNodo = @IndirizzoNodo, V_Max = @V_Max, V_NV = @V_NV, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         A_Max = @A_Max, A_NV = @A_NV, W_Max = @W_Max, W_NV = @W_NV, KVA_Max = @KVA_Max, KVA_NV = @KVA_NV, KVAR_Max = @KVAR_Max, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "                         KVAR_NV = @KVAR_NV, Log = @Log, FormeOnda = @FormeOnda, DatalogIntegrato = @DatalogIntegrato, NumeroRevisione = @NumeroRevisione, NumeroSeriale = @NumeroSeriale"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
                "WHERE        (IdDispositivo = @IdDispositivo)"
            Me._commandCollection(11).CommandType = Global.System.Data.CommandType.Text
            param2 = New Global.System.Data.SQLite.SQLiteParameter()
            param2.ParameterName = "@IdModello"
            param2.DbType = Global.System.Data.DbType.Int64
            param2.DbType = Global.System.Data.DbType.Int64
            param2.Size = 8
            param2.SourceColumn = "IdModello"
            Me._commandCollection(11).Parameters.Add(param2)
            param3 = New Global.System.Data.SQLite.SQLiteParameter()
            param3.ParameterName = "@IdCanale"
            param3.DbType = Global.System.Data.DbType.Int64
            param3.DbType = Global.System.Data.DbType.Int64
            param3.Size = 8
            param3.SourceColumn = "IdCanale"
            Me._commandCollection(11).Parameters.Add(param3)
            param4 = New Global.System.Data.SQLite.SQLiteParameter()
            param4.ParameterName = "@Stato"
            param4.DbType = Global.System.Data.DbType.Int64
            param4.DbType = Global.System.Data.DbType.Int64
            param4.Size = 8
            param4.SourceColumn = "Stato"
            Me._commandCollection(11).Parameters.Add(param4)
            param5 = New Global.System.Data.SQLite.SQLiteParameter()
            param5.ParameterName = "@Descrizione"
            param5.DbType = Global.System.Data.DbType.[String]
            param5.Size = 2147483647
            param5.SourceColumn = "Descrizione"
            Me._commandCollection(11).Parameters.Add(param5)
            param6 = New Global.System.Data.SQLite.SQLiteParameter()
            param6.ParameterName = "@IndirizzoNodo"
            param6.DbType = Global.System.Data.DbType.Int64
            param6.DbType = Global.System.Data.DbType.Int64
            param6.Size = 8
            param6.SourceColumn = "IndirizzoNodo"
            Me._commandCollection(11).Parameters.Add(param6)
            param7 = New Global.System.Data.SQLite.SQLiteParameter()
            param7.ParameterName = "@V_Max"
            param7.DbType = Global.System.Data.DbType.Int64
            param7.DbType = Global.System.Data.DbType.Int64
            param7.Size = 8
            param7.SourceColumn = "V_Max"
            Me._commandCollection(11).Parameters.Add(param7)
            param8 = New Global.System.Data.SQLite.SQLiteParameter()
            param8.ParameterName = "@V_NV"
            param8.DbType = Global.System.Data.DbType.Int64
            param8.DbType = Global.System.Data.DbType.Int64
            param8.Size = 8
            param8.SourceColumn = "V_NV"
            Me._commandCollection(11).Parameters.Add(param8)
            param9 = New Global.System.Data.SQLite.SQLiteParameter()
            param9.ParameterName = "@A_Max"
            param9.DbType = Global.System.Data.DbType.Int64
            param9.DbType = Global.System.Data.DbType.Int64
            param9.Size = 8
            param9.SourceColumn = "A_Max"
            Me._commandCollection(11).Parameters.Add(param9)
            param10 = New Global.System.Data.SQLite.SQLiteParameter()
            param10.ParameterName = "@A_NV"
            param10.DbType = Global.System.Data.DbType.Int64
            param10.DbType = Global.System.Data.DbType.Int64
            param10.Size = 8
            param10.SourceColumn = "A_NV"
            Me._commandCollection(11).Parameters.Add(param10)
            param11 = New Global.System.Data.SQLite.SQLiteParameter()
            param11.ParameterName = "@W_Max"
            param11.DbType = Global.System.Data.DbType.Int64
            param11.DbType = Global.System.Data.DbType.Int64
            param11.Size = 8
            param11.SourceColumn = "W_Max"
            Me._commandCollection(11).Parameters.Add(param11)
            param12 = New Global.System.Data.SQLite.SQLiteParameter()
            param12.ParameterName = "@W_NV"
            param12.DbType = Global.System.Data.DbType.Int64
            param12.DbType = Global.System.Data.DbType.Int64
            param12.Size = 8
            param12.SourceColumn = "W_NV"
            Me._commandCollection(11).Parameters.Add(param12)
            param13 = New Global.System.Data.SQLite.SQLiteParameter()
            param13.ParameterName = "@KVA_Max"
            param13.DbType = Global.System.Data.DbType.Int64
            param13.DbType = Global.System.Data.DbType.Int64
            param13.Size = 8
            param13.SourceColumn = "KVA_Max"
            Me._commandCollection(11).Parameters.Add(param13)
            param14 = New Global.System.Data.SQLite.SQLiteParameter()
            param14.ParameterName = "@KVA_NV"
            param14.DbType = Global.System.Data.DbType.Int64
            param14.DbType = Global.System.Data.DbType.Int64
            param14.Size = 8
            param14.SourceColumn = "KVA_NV"
            Me._commandCollection(11).Parameters.Add(param14)
            param15 = New Global.System.Data.SQLite.SQLiteParameter()
            param15.ParameterName = "@KVAR_Max"
            param15.DbType = Global.System.Data.DbType.Int64
            param15.DbType = Global.System.Data.DbType.Int64
            param15.Size = 8
            param15.SourceColumn = "KVAR_Max"
            Me._commandCollection(11).Parameters.Add(param15)
            param16 = New Global.System.Data.SQLite.SQLiteParameter()
            param16.ParameterName = "@KVAR_NV"
            param16.DbType = Global.System.Data.DbType.Int64
            param16.DbType = Global.System.Data.DbType.Int64
            param16.Size = 8
            param16.SourceColumn = "KVAR_NV"
            Me._commandCollection(11).Parameters.Add(param16)
            param22 = New Global.System.Data.SQLite.SQLiteParameter()
            param22.ParameterName = "@Log"
            param22.DbType = Global.System.Data.DbType.Int64
            param22.DbType = Global.System.Data.DbType.Int64
            param22.Size = 8
            param22.SourceColumn = "Log"
            Me._commandCollection(11).Parameters.Add(param22)
            param23 = New Global.System.Data.SQLite.SQLiteParameter()
            param23.ParameterName = "@FormeOnda"
            param23.DbType = Global.System.Data.DbType.Int64
            param23.DbType = Global.System.Data.DbType.Int64
            param23.Size = 8
            param23.SourceColumn = "FormeOnda"
            Me._commandCollection(11).Parameters.Add(param23)
            param24 = New Global.System.Data.SQLite.SQLiteParameter()
            param24.ParameterName = "@DatalogIntegrato"
            param24.DbType = Global.System.Data.DbType.Int64
            param24.DbType = Global.System.Data.DbType.Int64
            param24.Size = 8
            param24.SourceColumn = "DatalogIntegrato"
            Me._commandCollection(11).Parameters.Add(param24)
            param25 = New Global.System.Data.SQLite.SQLiteParameter()
            param25.ParameterName = "@NumeroRevisione"
            param25.DbType = Global.System.Data.DbType.Int64
            param25.DbType = Global.System.Data.DbType.Int64
            param25.Size = 8
            param25.SourceColumn = "NumeroRevisione"
            Me._commandCollection(11).Parameters.Add(param25)
            param26 = New Global.System.Data.SQLite.SQLiteParameter()
            param26.ParameterName = "@NumeroSeriale"
            param26.DbType = Global.System.Data.DbType.Int64
            param26.DbType = Global.System.Data.DbType.Int64
            param26.Size = 8
            param26.SourceColumn = "NumeroSeriale"
            Me._commandCollection(11).Parameters.Add(param26)
            param27 = New Global.System.Data.SQLite.SQLiteParameter()
            param27.ParameterName = "@IdDispositivo"
            param27.DbType = Global.System.Data.DbType.Int64
            param27.DbType = Global.System.Data.DbType.Int64
            param27.Size = 8
            param27.SourceColumn = "IdDispositivo"
            param27.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(11).Parameters.Add(param27)
            Me._commandCollection(12) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "UPDATE Dispositivo SET IdModelloReale=@IdModelloReale WHERE IdDispositivo=@IdDispo"& _ 
                "sitivo"
            Me._commandCollection(12).CommandType = Global.System.Data.CommandType.Text
            param17 = New Global.System.Data.SQLite.SQLiteParameter()
            param17.ParameterName = "@IdModelloReale"
            param17.DbType = Global.System.Data.DbType.Int64
            param17.DbType = Global.System.Data.DbType.Int64
            param17.Size = 8
            param17.SourceColumn = "IdModelloReale"
            Me._commandCollection(12).Parameters.Add(param17)
            Dim param28 As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param28.ParameterName = "@IdDispositivo"
            param28.DbType = Global.System.Data.DbType.Int64
            param28.DbType = Global.System.Data.DbType.Int64
            param28.Size = 8
            param28.SourceColumn = "IdDispositivo"
            param28.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._commandCollection(12).Parameters.Add(param28)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByConEventi(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByConEventi() As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByConLog(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByConLog() As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByConLogEMemInt(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByConLogEMemInt() As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByConMemInt(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByConMemInt() As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByIdDispositivo(ByVal dataTable As DataSet.Dispositivo_CRUDDataTable, ByVal IdDispositivo As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(IdDispositivo,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByIdDispositivo(ByVal IdDispositivo As Long) As DataSet.Dispositivo_CRUDDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(IdDispositivo,Long)
            Dim dataTable As DataSet.Dispositivo_CRUDDataTable = New DataSet.Dispositivo_CRUDDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function Delete1(ByVal Original_IdDispositivo As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
            command.Parameters(0).Value = CType(Original_IdDispositivo,Long)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function GetMaxIDDispositivo() As Object
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(7)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overloads Overridable Function Insert1( _
                    ByVal IdModello As Long,  _
                    ByVal IdCanale As Long,  _
                    ByVal Stato As Long,  _
                    ByVal Descrizione As String,  _
                    ByVal IndirizzoNodo As Long,  _
                    ByVal V_Max As Global.System.Nullable(Of Long),  _
                    ByVal V_NV As Global.System.Nullable(Of Long),  _
                    ByVal A_Max As Global.System.Nullable(Of Long),  _
                    ByVal A_NV As Global.System.Nullable(Of Long),  _
                    ByVal W_Max As Global.System.Nullable(Of Long),  _
                    ByVal W_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVA_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVA_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_NV As Global.System.Nullable(Of Long),  _
                    ByVal IdModelloReale As Global.System.Nullable(Of Long),  _
                    ByVal ContatoriEventi As Global.System.Nullable(Of Long),  _
                    ByVal Allarme As Global.System.Nullable(Of Long),  _
                    ByVal NumeroEventi As Global.System.Nullable(Of Long),  _
                    ByVal NumeroEventiDaScaricare As Global.System.Nullable(Of Long),  _
                    ByVal Log As Long,  _
                    ByVal FormeOnda As Long,  _
                    ByVal DatalogIntegrato As Long,  _
                    ByVal NumeroRevisione As Long,  _
                    ByVal NumeroSeriale As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(8)
            command.Parameters(0).Value = CType(IdModello,Long)
            command.Parameters(1).Value = CType(IdCanale,Long)
            command.Parameters(2).Value = CType(Stato,Long)
            If (Descrizione Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Descrizione")
            Else
                command.Parameters(3).Value = CType(Descrizione,String)
            End If
            command.Parameters(4).Value = CType(IndirizzoNodo,Long)
            If (V_Max.HasValue = true) Then
                command.Parameters(5).Value = CType(V_Max.Value,Long)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (V_NV.HasValue = true) Then
                command.Parameters(6).Value = CType(V_NV.Value,Long)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (A_Max.HasValue = true) Then
                command.Parameters(7).Value = CType(A_Max.Value,Long)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (A_NV.HasValue = true) Then
                command.Parameters(8).Value = CType(A_NV.Value,Long)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (W_Max.HasValue = true) Then
                command.Parameters(9).Value = CType(W_Max.Value,Long)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (W_NV.HasValue = true) Then
                command.Parameters(10).Value = CType(W_NV.Value,Long)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (KVA_Max.HasValue = true) Then
                command.Parameters(11).Value = CType(KVA_Max.Value,Long)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (KVA_NV.HasValue = true) Then
                command.Parameters(12).Value = CType(KVA_NV.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (KVAR_Max.HasValue = true) Then
                command.Parameters(13).Value = CType(KVAR_Max.Value,Long)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (KVAR_NV.HasValue = true) Then
                command.Parameters(14).Value = CType(KVAR_NV.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (IdModelloReale.HasValue = true) Then
                command.Parameters(15).Value = CType(IdModelloReale.Value,Long)
            Else
                command.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ContatoriEventi.HasValue = true) Then
                command.Parameters(16).Value = CType(ContatoriEventi.Value,Long)
            Else
                command.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Allarme.HasValue = true) Then
                command.Parameters(17).Value = CType(Allarme.Value,Long)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (NumeroEventi.HasValue = true) Then
                command.Parameters(18).Value = CType(NumeroEventi.Value,Long)
            Else
                command.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (NumeroEventiDaScaricare.HasValue = true) Then
                command.Parameters(19).Value = CType(NumeroEventiDaScaricare.Value,Long)
            Else
                command.Parameters(19).Value = Global.System.DBNull.Value
            End If
            command.Parameters(20).Value = CType(Log,Long)
            command.Parameters(21).Value = CType(FormeOnda,Long)
            command.Parameters(22).Value = CType(DatalogIntegrato,Long)
            command.Parameters(23).Value = CType(NumeroRevisione,Long)
            command.Parameters(24).Value = CType(NumeroSeriale,Long)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overloads Overridable Function Insert2( _
                    ByVal IdModello As Global.System.Nullable(Of Long),  _
                    ByVal IdCanale As Long,  _
                    ByVal Stato As Long,  _
                    ByVal Descrizione As String,  _
                    ByVal IndirizzoNodo As Long,  _
                    ByVal V_Max As Global.System.Nullable(Of Long),  _
                    ByVal V_NV As Global.System.Nullable(Of Long),  _
                    ByVal A_Max As Global.System.Nullable(Of Long),  _
                    ByVal A_NV As Global.System.Nullable(Of Long),  _
                    ByVal W_Max As Global.System.Nullable(Of Long),  _
                    ByVal W_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVA_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVA_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_NV As Global.System.Nullable(Of Long),  _
                    ByVal Log As Long,  _
                    ByVal FormeOnda As Long,  _
                    ByVal DatalogIntegrato As Long,  _
                    ByVal NumeroRevisione As Long,  _
                    ByVal NumeroSeriale As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(9)
            If (IdModello.HasValue = true) Then
                command.Parameters(0).Value = CType(IdModello.Value,Long)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            command.Parameters(1).Value = CType(IdCanale,Long)
            command.Parameters(2).Value = CType(Stato,Long)
            If (Descrizione Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Descrizione")
            Else
                command.Parameters(3).Value = CType(Descrizione,String)
            End If
            command.Parameters(4).Value = CType(IndirizzoNodo,Long)
            If (V_Max.HasValue = true) Then
                command.Parameters(5).Value = CType(V_Max.Value,Long)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (V_NV.HasValue = true) Then
                command.Parameters(6).Value = CType(V_NV.Value,Long)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (A_Max.HasValue = true) Then
                command.Parameters(7).Value = CType(A_Max.Value,Long)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (A_NV.HasValue = true) Then
                command.Parameters(8).Value = CType(A_NV.Value,Long)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (W_Max.HasValue = true) Then
                command.Parameters(9).Value = CType(W_Max.Value,Long)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (W_NV.HasValue = true) Then
                command.Parameters(10).Value = CType(W_NV.Value,Long)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (KVA_Max.HasValue = true) Then
                command.Parameters(11).Value = CType(KVA_Max.Value,Long)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (KVA_NV.HasValue = true) Then
                command.Parameters(12).Value = CType(KVA_NV.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (KVAR_Max.HasValue = true) Then
                command.Parameters(13).Value = CType(KVAR_Max.Value,Long)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (KVAR_NV.HasValue = true) Then
                command.Parameters(14).Value = CType(KVAR_NV.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            command.Parameters(15).Value = CType(Log,Long)
            command.Parameters(16).Value = CType(FormeOnda,Long)
            command.Parameters(17).Value = CType(DatalogIntegrato,Long)
            command.Parameters(18).Value = CType(NumeroRevisione,Long)
            command.Parameters(19).Value = CType(NumeroSeriale,Long)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function Update1( _
                    ByVal IdModello As Long,  _
                    ByVal IdCanale As Long,  _
                    ByVal Stato As Long,  _
                    ByVal Descrizione As String,  _
                    ByVal IndirizzoNodo As Long,  _
                    ByVal V_Max As Global.System.Nullable(Of Long),  _
                    ByVal V_NV As Global.System.Nullable(Of Long),  _
                    ByVal A_Max As Global.System.Nullable(Of Long),  _
                    ByVal A_NV As Global.System.Nullable(Of Long),  _
                    ByVal W_Max As Global.System.Nullable(Of Long),  _
                    ByVal W_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVA_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVA_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_NV As Global.System.Nullable(Of Long),  _
                    ByVal IdModelloReale As Global.System.Nullable(Of Long),  _
                    ByVal ContatoriEventi As Global.System.Nullable(Of Long),  _
                    ByVal Allarme As Global.System.Nullable(Of Long),  _
                    ByVal NumeroEventi As Global.System.Nullable(Of Long),  _
                    ByVal NumeroEventiDaScaricare As Global.System.Nullable(Of Long),  _
                    ByVal Log As Long,  _
                    ByVal FormeOnda As Long,  _
                    ByVal DatalogIntegrato As Long,  _
                    ByVal NumeroRevisione As Long,  _
                    ByVal NumeroSeriale As Long,  _
                    ByVal IdDispositivo As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(10)
            command.Parameters(0).Value = CType(IdModello,Long)
            command.Parameters(1).Value = CType(IdCanale,Long)
            command.Parameters(2).Value = CType(Stato,Long)
            If (Descrizione Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Descrizione")
            Else
                command.Parameters(3).Value = CType(Descrizione,String)
            End If
            command.Parameters(4).Value = CType(IndirizzoNodo,Long)
            If (V_Max.HasValue = true) Then
                command.Parameters(5).Value = CType(V_Max.Value,Long)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (V_NV.HasValue = true) Then
                command.Parameters(6).Value = CType(V_NV.Value,Long)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (A_Max.HasValue = true) Then
                command.Parameters(7).Value = CType(A_Max.Value,Long)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (A_NV.HasValue = true) Then
                command.Parameters(8).Value = CType(A_NV.Value,Long)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (W_Max.HasValue = true) Then
                command.Parameters(9).Value = CType(W_Max.Value,Long)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (W_NV.HasValue = true) Then
                command.Parameters(10).Value = CType(W_NV.Value,Long)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (KVA_Max.HasValue = true) Then
                command.Parameters(11).Value = CType(KVA_Max.Value,Long)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (KVA_NV.HasValue = true) Then
                command.Parameters(12).Value = CType(KVA_NV.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (KVAR_Max.HasValue = true) Then
                command.Parameters(13).Value = CType(KVAR_Max.Value,Long)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (KVAR_NV.HasValue = true) Then
                command.Parameters(14).Value = CType(KVAR_NV.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (IdModelloReale.HasValue = true) Then
                command.Parameters(15).Value = CType(IdModelloReale.Value,Long)
            Else
                command.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (ContatoriEventi.HasValue = true) Then
                command.Parameters(16).Value = CType(ContatoriEventi.Value,Long)
            Else
                command.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Allarme.HasValue = true) Then
                command.Parameters(17).Value = CType(Allarme.Value,Long)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (NumeroEventi.HasValue = true) Then
                command.Parameters(18).Value = CType(NumeroEventi.Value,Long)
            Else
                command.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (NumeroEventiDaScaricare.HasValue = true) Then
                command.Parameters(19).Value = CType(NumeroEventiDaScaricare.Value,Long)
            Else
                command.Parameters(19).Value = Global.System.DBNull.Value
            End If
            command.Parameters(20).Value = CType(Log,Long)
            command.Parameters(21).Value = CType(FormeOnda,Long)
            command.Parameters(22).Value = CType(DatalogIntegrato,Long)
            command.Parameters(23).Value = CType(NumeroRevisione,Long)
            command.Parameters(24).Value = CType(NumeroSeriale,Long)
            command.Parameters(25).Value = CType(IdDispositivo,Long)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function Update2( _
                    ByVal IdModello As Long,  _
                    ByVal IdCanale As Long,  _
                    ByVal Stato As Long,  _
                    ByVal Descrizione As String,  _
                    ByVal IndirizzoNodo As Long,  _
                    ByVal V_Max As Global.System.Nullable(Of Long),  _
                    ByVal V_NV As Global.System.Nullable(Of Long),  _
                    ByVal A_Max As Global.System.Nullable(Of Long),  _
                    ByVal A_NV As Global.System.Nullable(Of Long),  _
                    ByVal W_Max As Global.System.Nullable(Of Long),  _
                    ByVal W_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVA_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVA_NV As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_Max As Global.System.Nullable(Of Long),  _
                    ByVal KVAR_NV As Global.System.Nullable(Of Long),  _
                    ByVal Log As Long,  _
                    ByVal FormeOnda As Long,  _
                    ByVal DatalogIntegrato As Long,  _
                    ByVal NumeroRevisione As Long,  _
                    ByVal NumeroSeriale As Long,  _
                    ByVal IdDispositivo As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(11)
            command.Parameters(0).Value = CType(IdModello,Long)
            command.Parameters(1).Value = CType(IdCanale,Long)
            command.Parameters(2).Value = CType(Stato,Long)
            If (Descrizione Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Descrizione")
            Else
                command.Parameters(3).Value = CType(Descrizione,String)
            End If
            command.Parameters(4).Value = CType(IndirizzoNodo,Long)
            If (V_Max.HasValue = true) Then
                command.Parameters(5).Value = CType(V_Max.Value,Long)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (V_NV.HasValue = true) Then
                command.Parameters(6).Value = CType(V_NV.Value,Long)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (A_Max.HasValue = true) Then
                command.Parameters(7).Value = CType(A_Max.Value,Long)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (A_NV.HasValue = true) Then
                command.Parameters(8).Value = CType(A_NV.Value,Long)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (W_Max.HasValue = true) Then
                command.Parameters(9).Value = CType(W_Max.Value,Long)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (W_NV.HasValue = true) Then
                command.Parameters(10).Value = CType(W_NV.Value,Long)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (KVA_Max.HasValue = true) Then
                command.Parameters(11).Value = CType(KVA_Max.Value,Long)
            Else
                command.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (KVA_NV.HasValue = true) Then
                command.Parameters(12).Value = CType(KVA_NV.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (KVAR_Max.HasValue = true) Then
                command.Parameters(13).Value = CType(KVAR_Max.Value,Long)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (KVAR_NV.HasValue = true) Then
                command.Parameters(14).Value = CType(KVAR_NV.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            command.Parameters(15).Value = CType(Log,Long)
            command.Parameters(16).Value = CType(FormeOnda,Long)
            command.Parameters(17).Value = CType(DatalogIntegrato,Long)
            command.Parameters(18).Value = CType(NumeroRevisione,Long)
            command.Parameters(19).Value = CType(NumeroSeriale,Long)
            command.Parameters(20).Value = CType(IdDispositivo,Long)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overloads Overridable Function UpdateIdModelloReale(ByVal IdModelloReale As Global.System.Nullable(Of Long), ByVal IdDispositivo As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(12)
            If (IdModelloReale.HasValue = true) Then
                command.Parameters(0).Value = CType(IdModelloReale.Value,Long)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            command.Parameters(1).Value = CType(IdDispositivo,Long)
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
