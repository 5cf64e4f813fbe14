Option Strict Off
Option Explicit On

Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDRVEXPR_Modello = CType(MyBase.Tables("DRVEXPR_Modello"),DRVEXPR_ModelloDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Modello) Is Nothing) Then
                Me.tableDRVEXPR_Modello.InitVars
            End If
        End If
        Me.tableDRVEXPR_Comando = CType(MyBase.Tables("DRVEXPR_Comando"),DRVEXPR_ComandoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Comando) Is Nothing) Then
                Me.tableDRVEXPR_Comando.InitVars
            End If
        End If
        Me.tableDRVEXPR_Dizionario2 = CType(MyBase.Tables("DRVEXPR_Dizionario2"),DRVEXPR_Dizionario2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Dizionario2) Is Nothing) Then
                Me.tableDRVEXPR_Dizionario2.InitVars
            End If
        End If
        Me.tableDRVEXPR_Elenco = CType(MyBase.Tables("DRVEXPR_Elenco"),DRVEXPR_ElencoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Elenco) Is Nothing) Then
                Me.tableDRVEXPR_Elenco.InitVars
            End If
        End If
        Me.tableDRVEXPR_MenuMisura = CType(MyBase.Tables("DRVEXPR_MenuMisura"),DRVEXPR_MenuMisuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_MenuMisura) Is Nothing) Then
                Me.tableDRVEXPR_MenuMisura.InitVars
            End If
        End If
        Me.tableDRVEXPR_MenuParametro = CType(MyBase.Tables("DRVEXPR_MenuParametro"),DRVEXPR_MenuParametroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_MenuParametro) Is Nothing) Then
                Me.tableDRVEXPR_MenuParametro.InitVars
            End If
        End If
        Me.tableDRVEXPR_MenuParametroCkb = CType(MyBase.Tables("DRVEXPR_MenuParametroCkb"),DRVEXPR_MenuParametroCkbDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_MenuParametroCkb) Is Nothing) Then
                Me.tableDRVEXPR_MenuParametroCkb.InitVars
            End If
        End If
        Me.tableDRVEXPR_MenuParametroSottomenu = CType(MyBase.Tables("DRVEXPR_MenuParametroSottomenu"),DRVEXPR_MenuParametroSottomenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_MenuParametroSottomenu) Is Nothing) Then
                Me.tableDRVEXPR_MenuParametroSottomenu.InitVars
            End If
        End If
        Me.tableDRVEXPR_Misura = CType(MyBase.Tables("DRVEXPR_Misura"),DRVEXPR_MisuraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Misura) Is Nothing) Then
                Me.tableDRVEXPR_Misura.InitVars
            End If
        End If
        Me.tableDRVEXPR_MisuraEnumeratore = CType(MyBase.Tables("DRVEXPR_MisuraEnumeratore"),DRVEXPR_MisuraEnumeratoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_MisuraEnumeratore) Is Nothing) Then
                Me.tableDRVEXPR_MisuraEnumeratore.InitVars
            End If
        End If
        Me.tableDRVEXPR_ModelloMisuraOffline = CType(MyBase.Tables("DRVEXPR_ModelloMisuraOffline"),DRVEXPR_ModelloMisuraOfflineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_ModelloMisuraOffline) Is Nothing) Then
                Me.tableDRVEXPR_ModelloMisuraOffline.InitVars
            End If
        End If
        Me.tableDRVEXPR_Parametro = CType(MyBase.Tables("DRVEXPR_Parametro"),DRVEXPR_ParametroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_Parametro) Is Nothing) Then
                Me.tableDRVEXPR_Parametro.InitVars
            End If
        End If
        Me.tableDRVEXPR_ParametroEnumeratore = CType(MyBase.Tables("DRVEXPR_ParametroEnumeratore"),DRVEXPR_ParametroEnumeratoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_ParametroEnumeratore) Is Nothing) Then
                Me.tableDRVEXPR_ParametroEnumeratore.InitVars
            End If
        End If
        Me.tableDRVEXPR_TabellaConfigurazione = CType(MyBase.Tables("DRVEXPR_TabellaConfigurazione"),DRVEXPR_TabellaConfigurazioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_TabellaConfigurazione) Is Nothing) Then
                Me.tableDRVEXPR_TabellaConfigurazione.InitVars
            End If
        End If
        Me.tableDRVEXPR_PaginaIndicatore = CType(MyBase.Tables("DRVEXPR_PaginaIndicatore"),DRVEXPR_PaginaIndicatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_PaginaIndicatore) Is Nothing) Then
                Me.tableDRVEXPR_PaginaIndicatore.InitVars
            End If
        End If
        Me.tableDRVEXPR_EnumeratoreImmagine = CType(MyBase.Tables("DRVEXPR_EnumeratoreImmagine"),DRVEXPR_EnumeratoreImmagineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDRVEXPR_EnumeratoreImmagine) Is Nothing) Then
                Me.tableDRVEXPR_EnumeratoreImmagine.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetDriver"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetDriver.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDRVEXPR_Modello = New DRVEXPR_ModelloDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Modello)
        Me.tableDRVEXPR_Comando = New DRVEXPR_ComandoDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Comando)
        Me.tableDRVEXPR_Dizionario2 = New DRVEXPR_Dizionario2DataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Dizionario2)
        Me.tableDRVEXPR_Elenco = New DRVEXPR_ElencoDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Elenco)
        Me.tableDRVEXPR_MenuMisura = New DRVEXPR_MenuMisuraDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_MenuMisura)
        Me.tableDRVEXPR_MenuParametro = New DRVEXPR_MenuParametroDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_MenuParametro)
        Me.tableDRVEXPR_MenuParametroCkb = New DRVEXPR_MenuParametroCkbDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_MenuParametroCkb)
        Me.tableDRVEXPR_MenuParametroSottomenu = New DRVEXPR_MenuParametroSottomenuDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_MenuParametroSottomenu)
        Me.tableDRVEXPR_Misura = New DRVEXPR_MisuraDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Misura)
        Me.tableDRVEXPR_MisuraEnumeratore = New DRVEXPR_MisuraEnumeratoreDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_MisuraEnumeratore)
        Me.tableDRVEXPR_ModelloMisuraOffline = New DRVEXPR_ModelloMisuraOfflineDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_ModelloMisuraOffline)
        Me.tableDRVEXPR_Parametro = New DRVEXPR_ParametroDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_Parametro)
        Me.tableDRVEXPR_ParametroEnumeratore = New DRVEXPR_ParametroEnumeratoreDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_ParametroEnumeratore)
        Me.tableDRVEXPR_TabellaConfigurazione = New DRVEXPR_TabellaConfigurazioneDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_TabellaConfigurazione)
        Me.tableDRVEXPR_PaginaIndicatore = New DRVEXPR_PaginaIndicatoreDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_PaginaIndicatore)
        Me.tableDRVEXPR_EnumeratoreImmagine = New DRVEXPR_EnumeratoreImmagineDataTable()
        MyBase.Tables.Add(Me.tableDRVEXPR_EnumeratoreImmagine)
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
        Dim ds As DataSetDriver = New DataSetDriver()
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
    Public Delegate Sub DRVEXPR_ModelloRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ModelloRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_ComandoRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ComandoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_Dizionario2RowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_Dizionario2RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_ElencoRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ElencoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MenuMisuraRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MenuMisuraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MenuParametroRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MenuParametroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MenuParametroCkbRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MenuParametroCkbRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MenuParametroSottomenuRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MenuParametroSottomenuRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MisuraRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MisuraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_MisuraEnumeratoreRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_MisuraEnumeratoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_ModelloMisuraOfflineRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ModelloMisuraOfflineRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_ParametroRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ParametroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_ParametroEnumeratoreRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_ParametroEnumeratoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_TabellaConfigurazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_TabellaConfigurazioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_PaginaIndicatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_PaginaIndicatoreRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub DRVEXPR_EnumeratoreImmagineRowChangeEventHandler(ByVal sender As Object, ByVal e As DRVEXPR_EnumeratoreImmagineRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DRVEXPR_ModelloDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRVEXPR_ModelloRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DRVEXPR_Modello"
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
        Public ReadOnly Property IdModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModello
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodiceModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceModello
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RevisioneDaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevisioneDa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RevisioneAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevisioneA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdFamigliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFamiglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NomeFamigliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeFamiglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdDizionarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDizionario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PuntatoreEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuntatoreEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ContatoriEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContatoriEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComandoRebootColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComandoReboot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoreRebootColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoreReboot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DownloadEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDownloadEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoModbusParametroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoModbusParametro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FunzioneLetturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFunzioneLettura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EventiMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventiMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EventiLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventiLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IRPortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRPort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdComandoResetEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdComandoResetEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoAbilitazioneAreaMemoriaModemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoAbilitazioneAreaMemoriaModem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoreAbilitazioneAreaMemoriaModemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoreAbilitazioneAreaMemoriaModem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoSelezioneAreaMemoriaModemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoSelezioneAreaMemoriaModem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValoreSelezioneAreaMemoriaModemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValoreSelezioneAreaMemoriaModem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FwUpdateParametriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFwUpdateParametri
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdTabellaConfigurazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTabellaConfigurazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoMemoriaConfigurazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoMemoriaConfigurazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property frColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpl
            End Get
        End Property
        
    End Class
    
    Partial Public Class DRVEXPR_ModelloRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndirizzoMemoriaConfigurazioneNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.IndirizzoMemoriaConfigurazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndirizzoMemoriaConfigurazioneNull()
            Me(Me.tableDRVEXPR_Modello.IndirizzoMemoriaConfigurazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfrNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.frColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfrNull()
            Me(Me.tableDRVEXPR_Modello.frColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsplNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.plColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetplNull()
            Me(Me.tableDRVEXPR_Modello.plColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsesNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.esColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetesNull()
            Me(Me.tableDRVEXPR_Modello.esColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsruNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.ruColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetruNull()
            Me(Me.tableDRVEXPR_Modello.ruColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsviNull() As Boolean
            Return Me.IsNull(Me.tableDRVEXPR_Modello.viColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetviNull()
            Me(Me.tableDRVEXPR_Modello.viColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
