Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EnumeratoreImmagineDataTable
        Inherits Global.System.Data.TypedTableBase(Of EnumeratoreImmagineRow)
        
        Private columnIdIndicatore As Global.System.Data.DataColumn
        
        Private columnValue As Global.System.Data.DataColumn
        
        Private columnImageUrl As Global.System.Data.DataColumn
        
        Private columnDescrizioneCustom As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EnumeratoreImmagineRowDeleted As EnumeratoreImmagineRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEnumeratoreImmagineRow(ByVal row As EnumeratoreImmagineRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEnumeratoreImmagineRow(ByVal IdIndicatore As Long, ByVal Value As Long, ByVal ImageUrl As String, ByVal DescrizioneCustom As String) As EnumeratoreImmagineRow
            Dim rowEnumeratoreImmagineRow As EnumeratoreImmagineRow = CType(Me.NewRow,EnumeratoreImmagineRow)
            Dim columnValuesArray() As Object = New Object() {IdIndicatore, Value, ImageUrl, DescrizioneCustom}
            rowEnumeratoreImmagineRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEnumeratoreImmagineRow)
            Return rowEnumeratoreImmagineRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdIndicatoreValue(ByVal IdIndicatore As Long, ByVal Value As Long) As EnumeratoreImmagineRow
            Return CType(Me.Rows.Find(New Object() {IdIndicatore, Value}),EnumeratoreImmagineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EnumeratoreImmagineDataTable = CType(MyBase.Clone,EnumeratoreImmagineDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EnumeratoreImmagineDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdIndicatore = MyBase.Columns("IdIndicatore")
            Me.columnValue = MyBase.Columns("Value")
            Me.columnImageUrl = MyBase.Columns("ImageUrl")
            Me.columnDescrizioneCustom = MyBase.Columns("DescrizioneCustom")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdIndicatore = New Global.System.Data.DataColumn("IdIndicatore", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdIndicatore)
            Me.columnValue = New Global.System.Data.DataColumn("Value", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue)
            Me.columnImageUrl = New Global.System.Data.DataColumn("ImageUrl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageUrl)
            Me.columnDescrizioneCustom = New Global.System.Data.DataColumn("DescrizioneCustom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneCustom)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdIndicatore, Me.columnValue}, true))
            Me.columnIdIndicatore.AllowDBNull = false
            Me.columnValue.AllowDBNull = false
            Me.columnImageUrl.AllowDBNull = false
            Me.columnImageUrl.MaxLength = 256
            Me.columnDescrizioneCustom.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEnumeratoreImmagineRow() As EnumeratoreImmagineRow
            Return CType(Me.NewRow,EnumeratoreImmagineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EnumeratoreImmagineRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EnumeratoreImmagineRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EnumeratoreImmagineRowChangedEvent) Is Nothing) Then
                RaiseEvent EnumeratoreImmagineRowChanged(Me, New EnumeratoreImmagineRowChangeEvent(CType(e.Row,EnumeratoreImmagineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EnumeratoreImmagineRowChangingEvent) Is Nothing) Then
                RaiseEvent EnumeratoreImmagineRowChanging(Me, New EnumeratoreImmagineRowChangeEvent(CType(e.Row,EnumeratoreImmagineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EnumeratoreImmagineRowDeletedEvent) Is Nothing) Then
                RaiseEvent EnumeratoreImmagineRowDeleted(Me, New EnumeratoreImmagineRowChangeEvent(CType(e.Row,EnumeratoreImmagineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EnumeratoreImmagineRowDeletingEvent) Is Nothing) Then
                RaiseEvent EnumeratoreImmagineRowDeleting(Me, New EnumeratoreImmagineRowChangeEvent(CType(e.Row,EnumeratoreImmagineRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveEnumeratoreImmagineRow(ByVal row As EnumeratoreImmagineRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet = New DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "EnumeratoreImmagineDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Canale_CRUDRow
        Inherits Global.System.Data.DataRow
        
        Private tableCanale_CRUD As Canale_CRUDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCanale_CRUD = CType(Me.Table,Canale_CRUDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdCanale() As Long
            Get
                Return CType(Me(Me.tableCanale_CRUD.IdCanaleColumn),Long)
            End Get
            Set
                Me(Me.tableCanale_CRUD.IdCanaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stato() As Long
            Get
                Return CType(Me(Me.tableCanale_CRUD.StatoColumn),Long)
            End Get
            Set
                Me(Me.tableCanale_CRUD.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Return CType(Me(Me.tableCanale_CRUD.DescrizioneColumn),String)
            End Get
            Set
                Me(Me.tableCanale_CRUD.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Porta() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.PortaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Porta' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.PortaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Velocita() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.VelocitaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Velocita' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.VelocitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Formato() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.FormatoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Formato' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.FormatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Parita() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.ParitaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Parita' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.ParitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StopBit() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.StopBitColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StopBit' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.StopBitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProtocolloModbus() As Long
            Get
                Return CType(Me(Me.tableCanale_CRUD.ProtocolloModbusColumn),Long)
            End Get
            Set
                Me(Me.tableCanale_CRUD.ProtocolloModbusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StringaInitModem() As String
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.StringaInitModemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StringaInitModem' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.StringaInitModemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroTelefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.NumeroTelefonoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumeroTelefono' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.NumeroTelefonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UltimoIndirizzoIpIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.UltimoIndirizzoIpInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UltimoIndirizzoIpIn' nella tabella 'Canale_CRUD' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.UltimoIndirizzoIpInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KeepAlive() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.KeepAliveColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KeepAlive' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.KeepAliveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatoDescrizione() As String
            Get
                Return CType(Me(Me.tableCanale_CRUD.StatoDescrizioneColumn),String)
            End Get
            Set
                Me(Me.tableCanale_CRUD.StatoDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoIP() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.IndirizzoIPColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoIP' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.IndirizzoIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Seriale() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.SerialeColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Seriale' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.SerialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VelocitaDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.VelocitaDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'VelocitaDescrizione' nella tabella 'Canale_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.VelocitaDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormatoDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.FormatoDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FormatoDescrizione' nella tabella 'Canale_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.FormatoDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ParitaDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.ParitaDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ParitaDescrizione' nella tabella 'Canale_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.ParitaDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StopBitDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.StopBitDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StopBitDescrizione' nella tabella 'Canale_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.StopBitDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProtocolloModbusDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.ProtocolloModbusDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProtocolloModbusDescrizione' nella tabella 'Canale_CRUD' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.ProtocolloModbusDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KeepAliveDescrizione() As Object
            Get
                Try 
                    Return CType(Me(Me.tableCanale_CRUD.KeepAliveDescrizioneColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KeepAliveDescrizione' nella tabella 'Canale_CRUD' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableCanale_CRUD.KeepAliveDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPortaNull() As Boolean
            Return Me.IsNull(Me.tableCanale_CRUD.PortaColumn)
        End Function
        
    End Class
    
End Class
