Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCanale_CRUD = CType(MyBase.Tables("Canale_CRUD"),Canale_CRUDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCanale_CRUD) Is Nothing) Then
                Me.tableCanale_CRUD.InitVars
            End If
        End If
        Me.tableUtente_CRUD = CType(MyBase.Tables("Utente_CRUD"),Utente_CRUDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUtente_CRUD) Is Nothing) Then
                Me.tableUtente_CRUD.InitVars
            End If
        End If
        Me.tableDispositivo_CRUD = CType(MyBase.Tables("Dispositivo_CRUD"),Dispositivo_CRUDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDispositivo_CRUD) Is Nothing) Then
                Me.tableDispositivo_CRUD.InitVars
            End If
        End If
        Me.tableGrafico_CRUD = CType(MyBase.Tables("Grafico_CRUD"),Grafico_CRUDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrafico_CRUD) Is Nothing) Then
                Me.tableGrafico_CRUD.InitVars
            End If
        End If
        Me.tableGraficoMisura_CRUD = CType(MyBase.Tables("GraficoMisura_CRUD"),GraficoMisura_CRUDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGraficoMisura_CRUD) Is Nothing) Then
                Me.tableGraficoMisura_CRUD.InitVars
            End If
        End If
        Me.tableMenuParametro = CType(MyBase.Tables("MenuParametro"),MenuParametroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuParametro) Is Nothing) Then
                Me.tableMenuParametro.InitVars
            End If
        End If
        Me.tableModello = CType(MyBase.Tables("Modello"),ModelloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableModello) Is Nothing) Then
                Me.tableModello.InitVars
            End If
        End If
        Me.tableTabellaConfigurazione = CType(MyBase.Tables("TabellaConfigurazione"),TabellaConfigurazioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTabellaConfigurazione) Is Nothing) Then
                Me.tableTabellaConfigurazione.InitVars
            End If
        End If
        Me.tableComando = CType(MyBase.Tables("Comando"),ComandoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComando) Is Nothing) Then
                Me.tableComando.InitVars
            End If
        End If
        Me.tableDizionario2 = CType(MyBase.Tables("Dizionario2"),Dizionario2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDizionario2) Is Nothing) Then
                Me.tableDizionario2.InitVars
            End If
        End If
        Me.tableElenco = CType(MyBase.Tables("Elenco"),ElencoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElenco) Is Nothing) Then
                Me.tableElenco.InitVars
            End If
        End If
        Me.tableMenuMisura = CType(MyBase.Tables("MenuMisura"),MenuMisuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuMisura) Is Nothing) Then
                Me.tableMenuMisura.InitVars
            End If
        End If
        Me.tableMenuParametroCkb = CType(MyBase.Tables("MenuParametroCkb"),MenuParametroCkbDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuParametroCkb) Is Nothing) Then
                Me.tableMenuParametroCkb.InitVars
            End If
        End If
        Me.tableMenuParametroSottomenu = CType(MyBase.Tables("MenuParametroSottomenu"),MenuParametroSottomenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMenuParametroSottomenu) Is Nothing) Then
                Me.tableMenuParametroSottomenu.InitVars
            End If
        End If
        Me.tableMisura = CType(MyBase.Tables("Misura"),MisuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMisura) Is Nothing) Then
                Me.tableMisura.InitVars
            End If
        End If
        Me.tableMisuraEnumeratore = CType(MyBase.Tables("MisuraEnumeratore"),MisuraEnumeratoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMisuraEnumeratore) Is Nothing) Then
                Me.tableMisuraEnumeratore.InitVars
            End If
        End If
        Me.tableModelloMisuraOffline = CType(MyBase.Tables("ModelloMisuraOffline"),ModelloMisuraOfflineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableModelloMisuraOffline) Is Nothing) Then
                Me.tableModelloMisuraOffline.InitVars
            End If
        End If
        Me.tableParametro = CType(MyBase.Tables("Parametro"),ParametroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametro) Is Nothing) Then
                Me.tableParametro.InitVars
            End If
        End If
        Me.tableParametroEnumeratore = CType(MyBase.Tables("ParametroEnumeratore"),ParametroEnumeratoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableParametroEnumeratore) Is Nothing) Then
                Me.tableParametroEnumeratore.InitVars
            End If
        End If
        Me.tableImpostazioni = CType(MyBase.Tables("Impostazioni"),ImpostazioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpostazioni) Is Nothing) Then
                Me.tableImpostazioni.InitVars
            End If
        End If
        Me.tableDispositivoFileProgetti = CType(MyBase.Tables("DispositivoFileProgetti"),DispositivoFileProgettiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDispositivoFileProgetti) Is Nothing) Then
                Me.tableDispositivoFileProgetti.InitVars
            End If
        End If
        Me.tablePaginaIndicatore = CType(MyBase.Tables("PaginaIndicatore"),PaginaIndicatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaginaIndicatore) Is Nothing) Then
                Me.tablePaginaIndicatore.InitVars
            End If
        End If
        Me.tableEnumeratoreImmagine = CType(MyBase.Tables("EnumeratoreImmagine"),EnumeratoreImmagineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnumeratoreImmagine) Is Nothing) Then
                Me.tableEnumeratoreImmagine.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCanale_CRUD = New Canale_CRUDDataTable()
        MyBase.Tables.Add(Me.tableCanale_CRUD)
        Me.tableUtente_CRUD = New Utente_CRUDDataTable()
        MyBase.Tables.Add(Me.tableUtente_CRUD)
        Me.tableDispositivo_CRUD = New Dispositivo_CRUDDataTable()
        MyBase.Tables.Add(Me.tableDispositivo_CRUD)
        Me.tableGrafico_CRUD = New Grafico_CRUDDataTable()
        MyBase.Tables.Add(Me.tableGrafico_CRUD)
        Me.tableGraficoMisura_CRUD = New GraficoMisura_CRUDDataTable()
        MyBase.Tables.Add(Me.tableGraficoMisura_CRUD)
        Me.tableMenuParametro = New MenuParametroDataTable()
        MyBase.Tables.Add(Me.tableMenuParametro)
        Me.tableModello = New ModelloDataTable()
        MyBase.Tables.Add(Me.tableModello)
        Me.tableTabellaConfigurazione = New TabellaConfigurazioneDataTable()
        MyBase.Tables.Add(Me.tableTabellaConfigurazione)
        Me.tableComando = New ComandoDataTable()
        MyBase.Tables.Add(Me.tableComando)
        Me.tableDizionario2 = New Dizionario2DataTable()
        MyBase.Tables.Add(Me.tableDizionario2)
        Me.tableElenco = New ElencoDataTable()
        MyBase.Tables.Add(Me.tableElenco)
        Me.tableMenuMisura = New MenuMisuraDataTable()
        MyBase.Tables.Add(Me.tableMenuMisura)
        Me.tableMenuParametroCkb = New MenuParametroCkbDataTable()
        MyBase.Tables.Add(Me.tableMenuParametroCkb)
        Me.tableMenuParametroSottomenu = New MenuParametroSottomenuDataTable()
        MyBase.Tables.Add(Me.tableMenuParametroSottomenu)
        Me.tableMisura = New MisuraDataTable()
        MyBase.Tables.Add(Me.tableMisura)
        Me.tableMisuraEnumeratore = New MisuraEnumeratoreDataTable()
        MyBase.Tables.Add(Me.tableMisuraEnumeratore)
        Me.tableModelloMisuraOffline = New ModelloMisuraOfflineDataTable()
        MyBase.Tables.Add(Me.tableModelloMisuraOffline)
        Me.tableParametro = New ParametroDataTable()
        MyBase.Tables.Add(Me.tableParametro)
        Me.tableParametroEnumeratore = New ParametroEnumeratoreDataTable()
        MyBase.Tables.Add(Me.tableParametroEnumeratore)
        Me.tableImpostazioni = New ImpostazioniDataTable()
        MyBase.Tables.Add(Me.tableImpostazioni)
        Me.tableDispositivoFileProgetti = New DispositivoFileProgettiDataTable()
        MyBase.Tables.Add(Me.tableDispositivoFileProgetti)
        Me.tablePaginaIndicatore = New PaginaIndicatoreDataTable()
        MyBase.Tables.Add(Me.tablePaginaIndicatore)
        Me.tableEnumeratoreImmagine = New EnumeratoreImmagineDataTable()
        MyBase.Tables.Add(Me.tableEnumeratoreImmagine)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet = New DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Canale_CRUDRowChangeEventHandler(ByVal sender As Object, ByVal e As Canale_CRUDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Utente_CRUDRowChangeEventHandler(ByVal sender As Object, ByVal e As Utente_CRUDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Dispositivo_CRUDRowChangeEventHandler(ByVal sender As Object, ByVal e As Dispositivo_CRUDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Grafico_CRUDRowChangeEventHandler(ByVal sender As Object, ByVal e As Grafico_CRUDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub GraficoMisura_CRUDRowChangeEventHandler(ByVal sender As Object, ByVal e As GraficoMisura_CRUDRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MenuParametroRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuParametroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ModelloRowChangeEventHandler(ByVal sender As Object, ByVal e As ModelloRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub TabellaConfigurazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As TabellaConfigurazioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ComandoRowChangeEventHandler(ByVal sender As Object, ByVal e As ComandoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub Dizionario2RowChangeEventHandler(ByVal sender As Object, ByVal e As Dizionario2RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ElencoRowChangeEventHandler(ByVal sender As Object, ByVal e As ElencoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MenuMisuraRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuMisuraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MenuParametroCkbRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuParametroCkbRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MenuParametroSottomenuRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuParametroSottomenuRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MisuraRowChangeEventHandler(ByVal sender As Object, ByVal e As MisuraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub MisuraEnumeratoreRowChangeEventHandler(ByVal sender As Object, ByVal e As MisuraEnumeratoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ModelloMisuraOfflineRowChangeEventHandler(ByVal sender As Object, ByVal e As ModelloMisuraOfflineRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ParametroRowChangeEventHandler(ByVal sender As Object, ByVal e As ParametroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ParametroEnumeratoreRowChangeEventHandler(ByVal sender As Object, ByVal e As ParametroEnumeratoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ImpostazioniRowChangeEventHandler(ByVal sender As Object, ByVal e As ImpostazioniRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DispositivoFileProgettiRowChangeEventHandler(ByVal sender As Object, ByVal e As DispositivoFileProgettiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub PaginaIndicatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As PaginaIndicatoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub EnumeratoreImmagineRowChangeEventHandler(ByVal sender As Object, ByVal e As EnumeratoreImmagineRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Canale_CRUDDataTable
        Inherits Global.System.Data.TypedTableBase(Of Canale_CRUDRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Canale_CRUD"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdCanaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCanale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PortaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VelocitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StopBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStopBit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProtocolloModbusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtocolloModbus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StringaInitModemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStringaInitModem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroTelefonoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroTelefono
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UltimoIndirizzoIpInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUltimoIndirizzoIpIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KeepAliveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeepAlive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StatoDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatoDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SerialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VelocitaDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocitaDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormatoDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormatoDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParitaDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParitaDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StopBitDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStopBitDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ProtocolloModbusDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProtocolloModbusDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KeepAliveDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeepAliveDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Canale_CRUDRow
            Get
                Return CType(Me.Rows(index),Canale_CRUDRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Canale_CRUDRowChanging As Canale_CRUDRowChangeEventHandler
        
    End Class
    
    Partial Public Class Canale_CRUDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPortaNull()
            Me(Me.tableCanale_CRUD.PortaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVelocitaNull() As Boolean
            Return Me.IsNull(Me.tableCanale_CRUD.VelocitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVelocitaNull()
            Me(Me.tableCanale_CRUD.VelocitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFormatoNull() As Boolean
            Return Me.IsNull(Me.tableCanale_CRUD.FormatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFormatoNull()
            Me(Me.tableCanale_CRUD.FormatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsParitaNull() As Boolean
            Return Me.IsNull(Me.tableCanale_CRUD.ParitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetParitaNull()
            Me(Me.tableCanale_CRUD.ParitaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
