Option Strict Off
Option Explicit On

Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRVEXPR_EnumeratoreImmagineDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRVEXPR_EnumeratoreImmagineRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSetDriver = New DataSetDriver
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DRVEXPR_EnumeratoreImmagineDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class DRVEXPR_ModelloRow
        Inherits Global.System.Data.DataRow
        
        Private tableDRVEXPR_Modello As DRVEXPR_ModelloDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDRVEXPR_Modello = CType(Me.Table,DRVEXPR_ModelloDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModello() As Long
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.IdModelloColumn),Long)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IdModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodiceModello() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.CodiceModelloColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.CodiceModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RevisioneDa() As Long
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.RevisioneDaColumn),Long)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.RevisioneDaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RevisioneA() As Long
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.RevisioneAColumn),Long)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.RevisioneAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdFamiglia() As Long
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.IdFamigliaColumn),Long)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IdFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeFamiglia() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.NomeFamigliaColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.NomeFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdDizionario() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.IdDizionarioColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IdDizionarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PuntatoreEventi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.PuntatoreEventiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PuntatoreEventi' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.PuntatoreEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ContatoriEventi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ContatoriEventiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ContatoriEventi' nella tabella 'DRVEXPR_Modello' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ContatoriEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComandoReboot() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ComandoRebootColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ComandoReboot' nella tabella 'DRVEXPR_Modello' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ComandoRebootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreReboot() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ValoreRebootColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreReboot' nella tabella 'DRVEXPR_Modello' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ValoreRebootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DownloadEventi() As Short
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.DownloadEventiColumn),Short)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.DownloadEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoModbusParametro() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IndirizzoModbusParametroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoModbusParametro' nella tabella 'DRVEXPR_Modell"& _ 
                            "o' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IndirizzoModbusParametroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codice() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.CodiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Codice' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.CodiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FunzioneLettura() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.FunzioneLetturaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FunzioneLettura' nella tabella 'DRVEXPR_Modello' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.FunzioneLetturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EventiMax() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.EventiMaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EventiMax' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.EventiMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EventiLength() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.EventiLengthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EventiLength' nella tabella 'DRVEXPR_Modello' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.EventiLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IRPort() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IRPortColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IRPort' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IRPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdComandoResetEventi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IdComandoResetEventiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdComandoResetEventi' nella tabella 'DRVEXPR_Modello' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IdComandoResetEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoAbilitazioneAreaMemoriaModem() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IndirizzoAbilitazioneAreaMemoriaModemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoAbilitazioneAreaMemoriaModem' nella tabella 'DR"& _ 
                            "VEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IndirizzoAbilitazioneAreaMemoriaModemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreAbilitazioneAreaMemoriaModem() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ValoreAbilitazioneAreaMemoriaModemColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreAbilitazioneAreaMemoriaModem' nella tabella 'DRVEXP"& _ 
                            "R_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ValoreAbilitazioneAreaMemoriaModemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoSelezioneAreaMemoriaModem() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IndirizzoSelezioneAreaMemoriaModemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoSelezioneAreaMemoriaModem' nella tabella 'DRVEXPR"& _ 
                            "_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IndirizzoSelezioneAreaMemoriaModemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreSelezioneAreaMemoriaModem() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ValoreSelezioneAreaMemoriaModemColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreSelezioneAreaMemoriaModem' nella tabella 'DRVEXPR_M"& _ 
                            "odello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ValoreSelezioneAreaMemoriaModemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FwUpdateParametri() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.FwUpdateParametriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FwUpdateParametri' nella tabella 'DRVEXPR_Modello' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.FwUpdateParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdTabellaConfigurazione() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IdTabellaConfigurazioneColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdTabellaConfigurazione' nella tabella 'DRVEXPR_Modello'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IdTabellaConfigurazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoMemoriaConfigurazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.IndirizzoMemoriaConfigurazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoMemoriaConfigurazione' nella tabella 'DRVEXPR_Mo"& _ 
                            "dello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.IndirizzoMemoriaConfigurazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property it() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.itColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.itColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property en() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_Modello.enColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.enColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.frColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'fr' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.frColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pl() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.plColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pl' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.plColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property es() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.esColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'es' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.esColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ru() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.ruColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ru' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.ruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.viColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'vi' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.viColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.csColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cs' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.csColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property de() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_Modello.deColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'de' nella tabella 'DRVEXPR_Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_Modello.deColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
