Namespace DataSetDriverTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class DRVEXPR_Modello_TableAdapter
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
            tableMapping.DataSetTable = "DRVEXPR_Modello"
            tableMapping.ColumnMappings.Add("IdModello", "IdModello")
            tableMapping.ColumnMappings.Add("CodiceModello", "CodiceModello")
            tableMapping.ColumnMappings.Add("RevisioneDa", "RevisioneDa")
            tableMapping.ColumnMappings.Add("RevisioneA", "RevisioneA")
            tableMapping.ColumnMappings.Add("IdFamiglia", "IdFamiglia")
            tableMapping.ColumnMappings.Add("NomeFamiglia", "NomeFamiglia")
            tableMapping.ColumnMappings.Add("IdDizionario", "IdDizionario")
            tableMapping.ColumnMappings.Add("PuntatoreEventi", "PuntatoreEventi")
            tableMapping.ColumnMappings.Add("ContatoriEventi", "ContatoriEventi")
            tableMapping.ColumnMappings.Add("ComandoReboot", "ComandoReboot")
            tableMapping.ColumnMappings.Add("ValoreReboot", "ValoreReboot")
            tableMapping.ColumnMappings.Add("DownloadEventi", "DownloadEventi")
            tableMapping.ColumnMappings.Add("IndirizzoModbusParametro", "IndirizzoModbusParametro")
            tableMapping.ColumnMappings.Add("Codice", "Codice")
            tableMapping.ColumnMappings.Add("FunzioneLettura", "FunzioneLettura")
            tableMapping.ColumnMappings.Add("EventiMax", "EventiMax")
            tableMapping.ColumnMappings.Add("EventiLength", "EventiLength")
            tableMapping.ColumnMappings.Add("IRPort", "IRPort")
            tableMapping.ColumnMappings.Add("IdComandoResetEventi", "IdComandoResetEventi")
            tableMapping.ColumnMappings.Add("IndirizzoAbilitazioneAreaMemoriaModem", "IndirizzoAbilitazioneAreaMemoriaModem")
            tableMapping.ColumnMappings.Add("ValoreAbilitazioneAreaMemoriaModem", "ValoreAbilitazioneAreaMemoriaModem")
            tableMapping.ColumnMappings.Add("IndirizzoSelezioneAreaMemoriaModem", "IndirizzoSelezioneAreaMemoriaModem")
            tableMapping.ColumnMappings.Add("ValoreSelezioneAreaMemoriaModem", "ValoreSelezioneAreaMemoriaModem")
            tableMapping.ColumnMappings.Add("FwUpdateParametri", "FwUpdateParametri")
            tableMapping.ColumnMappings.Add("IdTabellaConfigurazione", "IdTabellaConfigurazione")
            tableMapping.ColumnMappings.Add("IndirizzoMemoriaConfigurazione", "IndirizzoMemoriaConfigurazione")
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
            tableMapping.ColumnMappings.Add("PswEn", "PswEn")
            tableMapping.ColumnMappings.Add("PswUser", "PswUser")
            tableMapping.ColumnMappings.Add("PswAdv", "PswAdv")
            tableMapping.ColumnMappings.Add("CCPosPayload", "CCPosPayload")
            tableMapping.ColumnMappings.Add("FCPosPayload", "FCPosPayload")
            tableMapping.ColumnMappings.Add("CustomerCode", "CustomerCode")
            tableMapping.ColumnMappings.Add("CodiceFamiglia", "CodiceFamiglia")
            tableMapping.ColumnMappings.Add("IdModelloMisuraSerialNumber", "IdModelloMisuraSerialNumber")
            tableMapping.ColumnMappings.Add("IdModelloParametroNodo", "IdModelloParametroNodo")
            tableMapping.ColumnMappings.Add("IdModelloParametroIp", "IdModelloParametroIp")
            tableMapping.ColumnMappings.Add("IdModelloParametroPorta", "IdModelloParametroPorta")
            tableMapping.ColumnMappings.Add("IdModelloMisuraParAuth", "IdModelloMisuraParAuth")
            tableMapping.ColumnMappings.Add("FPosPayLoad", "FPosPayLoad")
            tableMapping.ColumnMappings.Add("Font", "Font")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [main].[sqlite_default_schema].[DRVEXPR_Modello] ([IdModello], [Codic"& _ 
                "eModello], [RevisioneDa], [RevisioneA], [IdFamiglia], [NomeFamiglia], [IdDizionar"& _ 
                "io], [PuntatoreEventi], [ContatoriEventi], [ComandoReboot], [ValoreReboot], [Dow"& _ 
                "nloadEventi], [IndirizzoModbusParametro], [Codice], [FunzioneLettura], [EventiMa"& _ 
                "x], [EventiLength], [IRPort], [IdComandoResetEventi], [IndirizzoAbilitazioneAreaM"& _ 
                "emoriaModem], [ValoreAbilitazioneAreaMemoriaModem], [IndirizzoSelezioneAreaMemori"& _ 
                "aModem], [ValoreSelezioneAreaMemoriaModem], [FwUpdateParametri], [IdTabellaConfig"& _ 
                "urazione], [IndirizzoMemoriaConfigurazione], [it], [en], [fr], [pl], [es], [ru], "& _ 
                "[vi], [cs], [de], [zh], [tr], [ro], [pt], [hu], [el], [ind], [th], [PswEn], [Psw"& _ 
                "User], [PswAdv], [CCPosPayload], [FCPosPayload], [CustomerCode], [CodiceFamiglia]"& _ 
                ", [IdModelloMisuraSerialNumber], [IdModelloParametroNodo], [IdModelloParametroIp]"& _ 
                ", [IdModelloParametroPorta], [IdModelloMisuraParAuth], [FPosPayLoad], [Font]) VAL"& _ 
                "UES (@IdModello, @CodiceModello, @RevisioneDa, @RevisioneA, @IdFamiglia, @NomeFam"& _ 
                "iglia, @IdDizionario, @PuntatoreEventi, @ContatoriEventi, @ComandoReboot, @Valore"& _ 
                "Reboot, @DownloadEventi, @IndirizzoModbusParametro, @Codice, @FunzioneLettura, @E"& _ 
                "ventiMax, @EventiLength, @IRPort, @IdComandoResetEventi, @IndirizzoAbilitazioneAr"& _ 
                "eaMemoriaModem, @ValoreAbilitazioneAreaMemoriaModem, @IndirizzoSelezioneAreaMemor"& _ 
                "iaModem, @ValoreSelezioneAreaMemoriaModem, @FwUpdateParametri, @IdTabellaConfigur"& _ 
                "azione, @IndirizzoMemoriaConfigurazione, @it, @en, @fr, @pl, @es, @ru, @vi, @cs, "& _ 
                "@de, @zh, @tr, @ro, @pt, @hu, @el, @ind, @th, @PswEn, @PswUser, @PswAdv, @CCPosPa"& _ 
                "yload, @FCPosPayload, @CustomerCode, @CodiceFamiglia, @IdModelloMisuraSerialNumbe"& _ 
                "r, @IdModelloParametroNodo, @IdModelloParametroIp, @IdModelloParametroPorta, @IdM"& _ 
                "odelloMisuraParAuth, @FPosPayLoad, @Font)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModello"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModello"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@CodiceModello"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "CodiceModello"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@RevisioneDa"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "RevisioneDa"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@RevisioneA"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "RevisioneA"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdFamiglia"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdFamiglia"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@NomeFamiglia"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "NomeFamiglia"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdDizionario"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IdDizionario"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PuntatoreEventi"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "PuntatoreEventi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ContatoriEventi"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "ContatoriEventi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ComandoReboot"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "ComandoReboot"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ValoreReboot"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "ValoreReboot"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@DownloadEventi"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "DownloadEventi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndirizzoModbusParametro"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IndirizzoModbusParametro"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Codice"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Codice"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FunzioneLettura"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "FunzioneLettura"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@EventiMax"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "EventiMax"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@EventiLength"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "EventiLength"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IRPort"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "IRPort"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdComandoResetEventi"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdComandoResetEventi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndirizzoAbilitazioneAreaMemoriaModem"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IndirizzoAbilitazioneAreaMemoriaModem"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ValoreAbilitazioneAreaMemoriaModem"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "ValoreAbilitazioneAreaMemoriaModem"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndirizzoSelezioneAreaMemoriaModem"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IndirizzoSelezioneAreaMemoriaModem"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ValoreSelezioneAreaMemoriaModem"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "ValoreSelezioneAreaMemoriaModem"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FwUpdateParametri"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "FwUpdateParametri"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdTabellaConfigurazione"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdTabellaConfigurazione"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndirizzoMemoriaConfigurazione"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IndirizzoMemoriaConfigurazione"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@it"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "it"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@en"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "en"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@fr"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "fr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pl"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "pl"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@es"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "es"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ru"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "ru"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@vi"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "vi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@cs"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "cs"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@de"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "de"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@zh"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "zh"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@tr"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "tr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ro"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "ro"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pt"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "pt"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@hu"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "hu"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@el"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "el"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ind"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "ind"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@th"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "th"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PswEn"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "PswEn"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PswUser"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "PswUser"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@PswAdv"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "PswAdv"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@CCPosPayload"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "CCPosPayload"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FCPosPayload"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FCPosPayload"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@CustomerCode"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "CustomerCode"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@CodiceFamiglia"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "CodiceFamiglia"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloMisuraSerialNumber"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModelloMisuraSerialNumber"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloParametroNodo"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModelloParametroNodo"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloParametroIp"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModelloParametroIp"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloParametroPorta"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModelloParametroPorta"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloMisuraParAuth"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "IdModelloMisuraParAuth"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FPosPayLoad"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FPosPayLoad"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Font"
            param.DbType = Global.System.Data.DbType.String
            param.SourceColumn = "Font"
            Me._adapter.InsertCommand.Parameters.Add(param)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SQLite.SQLiteConnection()
            Me._connection.ConnectionString = Global.QuavaTo.My.MySettings.Default.QuavaToDriverConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SQLite.SQLiteCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SQLite.SQLiteCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, NomeFamigli"& _ 
                "a, IdDizionario, PuntatoreEventi, ContatoriEventi, ComandoReboot, ValoreReboot, D"& _ 
                "ownloadEventi, IndirizzoModbusParametro, Codice, FunzioneLettura, EventiMax, Even"& _ 
                "tiLength, IRPort, IdComandoResetEventi, IndirizzoAbilitazioneAreaMemoriaModem, Va"& _ 
                "loreAbilitazioneAreaMemoriaModem, IndirizzoSelezioneAreaMemoriaModem, ValoreSelez"& _ 
                "ioneAreaMemoriaModem, FwUpdateParametri, IdTabellaConfigurazione, IndirizzoMemori"& _ 
                "aConfigurazione, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind,"& _ 
                " th, PswEn, PswUser, PswAdv, CCPosPayload, FCPosPayload, CustomerCode, CodiceFami"& _ 
                "glia, IdModelloMisuraSerialNumber, IdModelloParametroNodo, IdModelloParametroIp, "& _ 
                "IdModelloParametroPorta, IdModelloMisuraParAuth, FPosPayLoad, Font FROM DRVEXPR_M"& _ 
                "odello"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSetDriver.DRVEXPR_ModelloDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSetDriver.DRVEXPR_ModelloDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSetDriver.DRVEXPR_ModelloDataTable = New DataSetDriver.DRVEXPR_ModelloDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSetDriver.DRVEXPR_ModelloDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSetDriver) As Integer
            Return Me.Adapter.Update(dataSet, "DRVEXPR_Modello")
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
    End Class
    
End Namespace
