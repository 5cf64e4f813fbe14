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
    Public Class DRVEXPR_Misura_TableAdapter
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
            tableMapping.DataSetTable = "DRVEXPR_Misura"
            tableMapping.ColumnMappings.Add("IdModelloMisura", "IdModelloMisura")
            tableMapping.ColumnMappings.Add("IdFamiglia", "IdFamiglia")
            tableMapping.ColumnMappings.Add("CodiceModello", "CodiceModello")
            tableMapping.ColumnMappings.Add("IdModello", "IdModello")
            tableMapping.ColumnMappings.Add("IdMenuMisura", "IdMenuMisura")
            tableMapping.ColumnMappings.Add("IndicatoreDefault", "IndicatoreDefault")
            tableMapping.ColumnMappings.Add("FSIndicatore", "FSIndicatore")
            tableMapping.ColumnMappings.Add("IdMisura", "IdMisura")
            tableMapping.ColumnMappings.Add("UM", "UM")
            tableMapping.ColumnMappings.Add("Log", "Log")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("Indicatori", "Indicatori")
            tableMapping.ColumnMappings.Add("Scalabile", "Scalabile")
            tableMapping.ColumnMappings.Add("TipoArmonica", "TipoArmonica")
            tableMapping.ColumnMappings.Add("IndiceArmonica", "IndiceArmonica")
            tableMapping.ColumnMappings.Add("FaseArmonica", "FaseArmonica")
            tableMapping.ColumnMappings.Add("IdIndirizzo", "IdIndirizzo")
            tableMapping.ColumnMappings.Add("IdMisuraMin", "IdMisuraMin")
            tableMapping.ColumnMappings.Add("IdMisuraMax", "IdMisuraMax")
            tableMapping.ColumnMappings.Add("IdMisuraAvg", "IdMisuraAvg")
            tableMapping.ColumnMappings.Add("IndirizzoModbus", "IndirizzoModbus")
            tableMapping.ColumnMappings.Add("Lunghezza", "Lunghezza")
            tableMapping.ColumnMappings.Add("Formato", "Formato")
            tableMapping.ColumnMappings.Add("Accesso", "Accesso")
            tableMapping.ColumnMappings.Add("Scala", "Scala")
            tableMapping.ColumnMappings.Add("IdMisuraEnumeratore", "IdMisuraEnumeratore")
            tableMapping.ColumnMappings.Add("Precisione", "Precisione")
            tableMapping.ColumnMappings.Add("Mask", "Mask")
            tableMapping.ColumnMappings.Add("IdDizionario", "IdDizionario")
            tableMapping.ColumnMappings.Add("Classe", "Classe")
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
            tableMapping.ColumnMappings.Add("IDDizionarioBreve", "IDDizionarioBreve")
            tableMapping.ColumnMappings.Add("ClasseBreve", "ClasseBreve")
            tableMapping.ColumnMappings.Add("itBreve", "itBreve")
            tableMapping.ColumnMappings.Add("enBreve", "enBreve")
            tableMapping.ColumnMappings.Add("frBreve", "frBreve")
            tableMapping.ColumnMappings.Add("plBreve", "plBreve")
            tableMapping.ColumnMappings.Add("esBreve", "esBreve")
            tableMapping.ColumnMappings.Add("ruBreve", "ruBreve")
            tableMapping.ColumnMappings.Add("viBreve", "viBreve")
            tableMapping.ColumnMappings.Add("csBreve", "csBreve")
            tableMapping.ColumnMappings.Add("deBreve", "deBreve")
            tableMapping.ColumnMappings.Add("zhBreve", "zhBreve")
            tableMapping.ColumnMappings.Add("trBreve", "trBreve")
            tableMapping.ColumnMappings.Add("roBreve", "roBreve")
            tableMapping.ColumnMappings.Add("ptBreve", "ptBreve")
            tableMapping.ColumnMappings.Add("huBreve", "huBreve")
            tableMapping.ColumnMappings.Add("elBreve", "elBreve")
            tableMapping.ColumnMappings.Add("indBreve", "indBreve")
            tableMapping.ColumnMappings.Add("thBreve", "thBreve")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.InsertCommand = New Global.System.Data.SQLite.SQLiteCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [main].[sqlite_default_schema].[DRVEXPR_Misura] ([IdModelloMisura], ["& _ 
                "IdFamiglia], [CodiceModello], [IdModello], [IdMenuMisura], [IndicatoreDefault], "& _ 
                "[FSIndicatore], [IdMisura], [UM], [Log], [Tipo], [Indicatori], [Scalabile], [Tip"& _ 
                "oArmonica], [IndiceArmonica], [FaseArmonica], [IdIndirizzo], [IdMisuraMin], [IdM"& _ 
                "isuraMax], [IdMisuraAvg], [IndirizzoModbus], [Lunghezza], [Formato], [Accesso], "& _ 
                "[Scala], [IdMisuraEnumeratore], [Precisione], [Mask], [IdDizionario], [Classe], "& _ 
                "[it], [en], [fr], [pl], [es], [ru], [vi], [cs], [de], [zh], [tr], [ro], [pt], [h"& _ 
                "u], [el], [ind], [th], [IDDizionarioBreve], [ClasseBreve], [itBreve], [enBreve],"& _ 
                " [frBreve], [plBreve], [esBreve], [ruBreve], [viBreve], [csBreve], [deBreve], [z"& _ 
                "hBreve], [trBreve], [roBreve], [ptBreve], [huBreve], [elBreve], [indBreve], [thB"& _ 
                "reve]) VALUES (@IdModelloMisura, @IdFamiglia, @CodiceModello, @IdModello, @IdMen"& _ 
                "uMisura, @IndicatoreDefault, @FSIndicatore, @IdMisura, @UM, @Log, @Tipo, @Indica"& _ 
                "tori, @Scalabile, @TipoArmonica, @IndiceArmonica, @FaseArmonica, @IdIndirizzo, @"& _ 
                "IdMisuraMin, @IdMisuraMax, @IdMisuraAvg, @IndirizzoModbus, @Lunghezza, @Formato,"& _ 
                " @Accesso, @Scala, @IdMisuraEnumeratore, @Precisione, @Mask, @IdDizionario, @Cla"& _ 
                "sse, @it, @en, @fr, @pl, @es, @ru, @vi, @cs, @de, @zh, @tr, @ro, @pt, @hu, @el, "& _ 
                "@ind, @th, @IDDizionarioBreve, @ClasseBreve, @itBreve, @enBreve, @frBreve, @plBr"& _ 
                "eve, @esBreve, @ruBreve, @viBreve, @csBreve, @deBreve, @zhBreve, @trBreve, @roBre"& _ 
                "ve, @ptBreve, @huBreve, @elBreve, @indBreve, @thBreve)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.System.Data.SQLite.SQLiteParameter = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModelloMisura"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModelloMisura"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdFamiglia"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdFamiglia"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@CodiceModello"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "CodiceModello"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdModello"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdModello"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMenuMisura"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "IdMenuMisura"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndicatoreDefault"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "IndicatoreDefault"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FSIndicatore"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "FSIndicatore"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMisura"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdMisura"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@UM"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "UM"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Log"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "Log"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Tipo"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Tipo"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Indicatori"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Indicatori"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Scalabile"
            param.DbType = Global.System.Data.DbType.Boolean
            param.DbType = Global.System.Data.DbType.Boolean
            param.SourceColumn = "Scalabile"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@TipoArmonica"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "TipoArmonica"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndiceArmonica"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "IndiceArmonica"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@FaseArmonica"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "FaseArmonica"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdIndirizzo"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdIndirizzo"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMisuraMin"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdMisuraMin"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMisuraMax"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdMisuraMax"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMisuraAvg"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdMisuraAvg"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IndirizzoModbus"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "IndirizzoModbus"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Lunghezza"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "Lunghezza"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Formato"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Formato"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Accesso"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Accesso"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Scala"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "Scala"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdMisuraEnumeratore"
            param.DbType = Global.System.Data.DbType.Int64
            param.DbType = Global.System.Data.DbType.Int64
            param.SourceColumn = "IdMisuraEnumeratore"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Precisione"
            param.DbType = Global.System.Data.DbType.Int16
            param.DbType = Global.System.Data.DbType.Int16
            param.SourceColumn = "Precisione"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Mask"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Mask"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IdDizionario"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "IdDizionario"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@Classe"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "Classe"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@it"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "it"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@en"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "en"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@fr"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "fr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pl"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "pl"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@es"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "es"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ru"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ru"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@vi"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "vi"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@cs"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "cs"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@de"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "de"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@zh"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "zh"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@tr"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "tr"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ro"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ro"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@pt"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "pt"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@hu"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "hu"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@el"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "el"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ind"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ind"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@th"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "th"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@IDDizionarioBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "IDDizionarioBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ClasseBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ClasseBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@itBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "itBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@enBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "enBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@frBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "frBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@plBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "plBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@esBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "esBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ruBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ruBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@viBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "viBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@csBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "csBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@deBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "deBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@zhBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "zhBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@trBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "trBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@roBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "roBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@ptBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "ptBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@huBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "huBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@elBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "elBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@indBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "indBreve"
            Me._adapter.InsertCommand.Parameters.Add(param)
            param = New Global.System.Data.SQLite.SQLiteParameter()
            param.ParameterName = "@thBreve"
            param.DbType = Global.System.Data.DbType.[String]
            param.SourceColumn = "thBreve"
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
            Me._commandCollection(0).CommandText = "SELECT IdModelloMisura, IdFamiglia, CodiceModello, IdModello, IdMenuMisura, Indic"& _ 
                "atoreDefault, FSIndicatore, IdMisura, UM, Log, Tipo, Indicatori, Scalabile, TipoA"& _ 
                "rmonica, IndiceArmonica, FaseArmonica, IdIndirizzo, IdMisuraMin, IdMisuraMax, Id"& _ 
                "MisuraAvg, IndirizzoModbus, Lunghezza, Formato, Accesso, Scala, IdMisuraEnumerat"& _ 
                "ore, Precisione, Mask, IdDizionario, Classe, it, en, fr, pl, es, ru, vi, cs, de,"& _ 
                " zh, tr, ro, pt, hu, el, ind, th, IDDizionarioBreve, ClasseBreve, itBreve, enBreve"& _ 
                ", frBreve, plBreve, esBreve, ruBreve, viBreve, csBreve, deBreve, zhBreve, trBreve"& _ 
                ", roBreve, ptBreve, huBreve, elBreve, indBreve, thBreve FROM DRVEXPR_Misura"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSetDriver.DRVEXPR_MisuraDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As DataSetDriver.DRVEXPR_MisuraDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSetDriver.DRVEXPR_MisuraDataTable = New DataSetDriver.DRVEXPR_MisuraDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DataSetDriver.DRVEXPR_MisuraDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DataSetDriver) As Integer
            Return Me.Adapter.Update(dataSet, "DRVEXPR_Misura")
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
