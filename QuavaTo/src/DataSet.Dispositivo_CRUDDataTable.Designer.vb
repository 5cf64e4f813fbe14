Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Dispositivo_CRUDDataTable
        Inherits Global.System.Data.TypedTableBase(Of Dispositivo_CRUDRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodiceModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceModello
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
        Public ReadOnly Property IndirizzoMemoriaConfigurazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoMemoriaConfigurazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PswEnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPswEn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PswUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPswUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PswAdvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPswAdv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCPosPayloadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCPosPayload
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FCPosPayloadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCPosPayload
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomerCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodiceFamigliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceFamiglia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdModelloMisuraParAuthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloMisuraParAuth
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Dispositivo_CRUDRow
            Get
                Return CType(Me.Rows(index),Dispositivo_CRUDRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Dispositivo_CRUDRowChanging As Dispositivo_CRUDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Dispositivo_CRUDRowChanged As Dispositivo_CRUDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Dispositivo_CRUDRowDeleting As Dispositivo_CRUDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event Dispositivo_CRUDRowDeleted As Dispositivo_CRUDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDispositivo_CRUDRow(ByVal row As Dispositivo_CRUDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDispositivo_CRUDRow( _
                    ByVal IdDispositivo As Long,  _
                    ByVal IdModello As Long,  _
                    ByVal IdCanale As Long,  _
                    ByVal Stato As Long,  _
                    ByVal Descrizione As String,  _
                    ByVal IndirizzoNodo As Long,  _
                    ByVal V_Max As Long,  _
                    ByVal V_NV As Long,  _
                    ByVal A_Max As Long,  _
                    ByVal A_NV As Long,  _
                    ByVal W_Max As Long,  _
                    ByVal W_NV As Long,  _
                    ByVal KVA_Max As Long,  _
                    ByVal KVA_NV As Long,  _
                    ByVal KVAR_Max As Long,  _
                    ByVal KVAR_NV As Long,  _
                    ByVal IdModelloReale As Long,  _
                    ByVal ContatoriEventi As Long,  _
                    ByVal Allarme As Long,  _
                    ByVal NumeroEventi As Long,  _
                    ByVal NumeroEventiDaScaricare As Long,  _
                    ByVal Log As Long,  _
                    ByVal FormeOnda As Long,  _
                    ByVal DatalogIntegrato As Long,  _
                    ByVal NumeroRevisione As Long,  _
                    ByVal NumeroSeriale As Long,  _
                    ByVal DescrizioneModello As String,  _
                    ByVal DescrizioneModelloReale As Object,  _
                    ByVal DescrizioneCanale As String,  _
                    ByVal FunzioneLettura As Short,  _
                    ByVal PuntatoreEventi As String,  _
                    ByVal ModelloContatoriEventi As String,  _
                    ByVal ComandoReboot As String,  _
                    ByVal ValoreReboot As Long,  _
                    ByVal EventiLength As String,  _
                    ByVal EventiMax As String,  _
                    ByVal IdComandoResetEventi As Long,  _
                    ByVal Codice As String,  _
                    ByVal CodiceModello As String,  _
                    ByVal FwUpdateParametri As String,  _
                    ByVal IndirizzoMemoriaConfigurazione As String,  _
                    ByVal PswEn As String,  _
                    ByVal PswUser As String,  _
                    ByVal PswAdv As String,  _
                    ByVal CCPosPayload As Long,  _
                    ByVal FCPosPayload As Long,  _
                    ByVal CustomerCode As Long,  _
                    ByVal CodiceFamiglia As Long,  _
                    ByVal IdModelloMisuraParAuth As String) As Dispositivo_CRUDRow
            Dim rowDispositivo_CRUDRow As Dispositivo_CRUDRow = CType(Me.NewRow,Dispositivo_CRUDRow)
            Dim columnValuesArray() As Object = New Object() {IdDispositivo, IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, V_Max, V_NV, A_Max, A_NV, W_Max, W_NV, KVA_Max, KVA_NV, KVAR_Max, KVAR_NV, IdModelloReale, ContatoriEventi, Allarme, NumeroEventi, NumeroEventiDaScaricare, Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale, DescrizioneModello, DescrizioneModelloReale, DescrizioneCanale, FunzioneLettura, PuntatoreEventi, ModelloContatoriEventi, ComandoReboot, ValoreReboot, EventiLength, EventiMax, IdComandoResetEventi, Codice, CodiceModello, FwUpdateParametri, IndirizzoMemoriaConfigurazione, PswEn, PswUser, PswAdv, CCPosPayload, FCPosPayload, CustomerCode, CodiceFamiglia, IdModelloMisuraParAuth}
            rowDispositivo_CRUDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDispositivo_CRUDRow)
            Return rowDispositivo_CRUDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdDispositivo(ByVal IdDispositivo As Long) As Dispositivo_CRUDRow
            Return CType(Me.Rows.Find(New Object() {IdDispositivo}),Dispositivo_CRUDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Dispositivo_CRUDDataTable = CType(MyBase.Clone,Dispositivo_CRUDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Dispositivo_CRUDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdDispositivo = MyBase.Columns("IdDispositivo")
            Me.columnIdModello = MyBase.Columns("IdModello")
            Me.columnIdCanale = MyBase.Columns("IdCanale")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnIndirizzoNodo = MyBase.Columns("IndirizzoNodo")
            Me.columnV_Max = MyBase.Columns("V_Max")
            Me.columnV_NV = MyBase.Columns("V_NV")
            Me.columnA_Max = MyBase.Columns("A_Max")
            Me.columnA_NV = MyBase.Columns("A_NV")
            Me.columnW_Max = MyBase.Columns("W_Max")
            Me.columnW_NV = MyBase.Columns("W_NV")
            Me.columnKVA_Max = MyBase.Columns("KVA_Max")
            Me.columnKVA_NV = MyBase.Columns("KVA_NV")
            Me.columnKVAR_Max = MyBase.Columns("KVAR_Max")
            Me.columnKVAR_NV = MyBase.Columns("KVAR_NV")
            Me.columnIdModelloReale = MyBase.Columns("IdModelloReale")
            Me.columnContatoriEventi = MyBase.Columns("ContatoriEventi")
            Me.columnAllarme = MyBase.Columns("Allarme")
            Me.columnNumeroEventi = MyBase.Columns("NumeroEventi")
            Me.columnNumeroEventiDaScaricare = MyBase.Columns("NumeroEventiDaScaricare")
            Me.columnLog = MyBase.Columns("Log")
            Me.columnFormeOnda = MyBase.Columns("FormeOnda")
            Me.columnDatalogIntegrato = MyBase.Columns("DatalogIntegrato")
            Me.columnNumeroRevisione = MyBase.Columns("NumeroRevisione")
            Me.columnNumeroSeriale = MyBase.Columns("NumeroSeriale")
            Me.columnDescrizioneModello = MyBase.Columns("DescrizioneModello")
            Me.columnDescrizioneModelloReale = MyBase.Columns("DescrizioneModelloReale")
            Me.columnDescrizioneCanale = MyBase.Columns("DescrizioneCanale")
            Me.columnFunzioneLettura = MyBase.Columns("FunzioneLettura")
            Me.columnPuntatoreEventi = MyBase.Columns("PuntatoreEventi")
            Me.columnModelloContatoriEventi = MyBase.Columns("ModelloContatoriEventi")
            Me.columnComandoReboot = MyBase.Columns("ComandoReboot")
            Me.columnValoreReboot = MyBase.Columns("ValoreReboot")
            Me.columnEventiLength = MyBase.Columns("EventiLength")
            Me.columnEventiMax = MyBase.Columns("EventiMax")
            Me.columnIdComandoResetEventi = MyBase.Columns("IdComandoResetEventi")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnCodiceModello = MyBase.Columns("CodiceModello")
            Me.columnFwUpdateParametri = MyBase.Columns("FwUpdateParametri")
            Me.columnIndirizzoMemoriaConfigurazione = MyBase.Columns("IndirizzoMemoriaConfigurazione")
            Me.columnPswEn = MyBase.Columns("PswEn")
            Me.columnPswUser = MyBase.Columns("PswUser")
            Me.columnPswAdv = MyBase.Columns("PswAdv")
            Me.columnCCPosPayload = MyBase.Columns("CCPosPayload")
            Me.columnFCPosPayload = MyBase.Columns("FCPosPayload")
            Me.columnCustomerCode = MyBase.Columns("CustomerCode")
            Me.columnCodiceFamiglia = MyBase.Columns("CodiceFamiglia")
            Me.columnIdModelloMisuraParAuth = MyBase.Columns("IdModelloMisuraParAuth")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdDispositivo = New Global.System.Data.DataColumn("IdDispositivo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDispositivo)
            Me.columnIdModello = New Global.System.Data.DataColumn("IdModello", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdModello)
            Me.columnIdCanale = New Global.System.Data.DataColumn("IdCanale", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCanale)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnIndirizzoNodo = New Global.System.Data.DataColumn("IndirizzoNodo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndirizzoNodo)
            Me.columnV_Max = New Global.System.Data.DataColumn("V_Max", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV_Max)
            Me.columnV_NV = New Global.System.Data.DataColumn("V_NV", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnV_NV)
            Me.columnA_Max = New Global.System.Data.DataColumn("A_Max", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_Max)
            Me.columnA_NV = New Global.System.Data.DataColumn("A_NV", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA_NV)
            Me.columnW_Max = New Global.System.Data.DataColumn("W_Max", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW_Max)
            Me.columnW_NV = New Global.System.Data.DataColumn("W_NV", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnW_NV)
            Me.columnKVA_Max = New Global.System.Data.DataColumn("KVA_Max", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKVA_Max)
            Me.columnKVA_NV = New Global.System.Data.DataColumn("KVA_NV", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKVA_NV)
            Me.columnKVAR_Max = New Global.System.Data.DataColumn("KVAR_Max", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKVAR_Max)
            Me.columnKVAR_NV = New Global.System.Data.DataColumn("KVAR_NV", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKVAR_NV)
            Me.columnIdModelloReale = New Global.System.Data.DataColumn("IdModelloReale", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdModelloReale)
            Me.columnContatoriEventi = New Global.System.Data.DataColumn("ContatoriEventi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContatoriEventi)
            Me.columnAllarme = New Global.System.Data.DataColumn("Allarme", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllarme)
            Me.columnNumeroEventi = New Global.System.Data.DataColumn("NumeroEventi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroEventi)
            Me.columnNumeroEventiDaScaricare = New Global.System.Data.DataColumn("NumeroEventiDaScaricare", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroEventiDaScaricare)
            Me.columnLog = New Global.System.Data.DataColumn("Log", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLog)
            Me.columnFormeOnda = New Global.System.Data.DataColumn("FormeOnda", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormeOnda)
            Me.columnDatalogIntegrato = New Global.System.Data.DataColumn("DatalogIntegrato", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatalogIntegrato)
            Me.columnNumeroRevisione = New Global.System.Data.DataColumn("NumeroRevisione", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroRevisione)
            Me.columnNumeroSeriale = New Global.System.Data.DataColumn("NumeroSeriale", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroSeriale)
            Me.columnDescrizioneModello = New Global.System.Data.DataColumn("DescrizioneModello", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneModello)
            Me.columnDescrizioneModelloReale = New Global.System.Data.DataColumn("DescrizioneModelloReale", GetType(Object), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneModelloReale)
            Me.columnDescrizioneCanale = New Global.System.Data.DataColumn("DescrizioneCanale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizioneCanale)
            Me.columnFunzioneLettura = New Global.System.Data.DataColumn("FunzioneLettura", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFunzioneLettura)
            Me.columnPuntatoreEventi = New Global.System.Data.DataColumn("PuntatoreEventi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuntatoreEventi)
            Me.columnModelloContatoriEventi = New Global.System.Data.DataColumn("ModelloContatoriEventi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModelloContatoriEventi)
            Me.columnComandoReboot = New Global.System.Data.DataColumn("ComandoReboot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComandoReboot)
            Me.columnValoreReboot = New Global.System.Data.DataColumn("ValoreReboot", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValoreReboot)
            Me.columnEventiLength = New Global.System.Data.DataColumn("EventiLength", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventiLength)
            Me.columnEventiMax = New Global.System.Data.DataColumn("EventiMax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEventiMax)
            Me.columnIdComandoResetEventi = New Global.System.Data.DataColumn("IdComandoResetEventi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdComandoResetEventi)
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnCodiceModello = New Global.System.Data.DataColumn("CodiceModello", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceModello)
            Me.columnFwUpdateParametri = New Global.System.Data.DataColumn("FwUpdateParametri", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFwUpdateParametri)
            Me.columnIndirizzoMemoriaConfigurazione = New Global.System.Data.DataColumn("IndirizzoMemoriaConfigurazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndirizzoMemoriaConfigurazione)
            Me.columnPswEn = New Global.System.Data.DataColumn("PswEn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPswEn)
            Me.columnPswUser = New Global.System.Data.DataColumn("PswUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPswUser)
            Me.columnPswAdv = New Global.System.Data.DataColumn("PswAdv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPswAdv)
            Me.columnCCPosPayload = New Global.System.Data.DataColumn("CCPosPayload", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCPosPayload)
            Me.columnFCPosPayload = New Global.System.Data.DataColumn("FCPosPayload", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFCPosPayload)
            Me.columnCustomerCode = New Global.System.Data.DataColumn("CustomerCode", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerCode)
            Me.columnCodiceFamiglia = New Global.System.Data.DataColumn("CodiceFamiglia", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceFamiglia)
            Me.columnIdModelloMisuraParAuth = New Global.System.Data.DataColumn("IdModelloMisuraParAuth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdModelloMisuraParAuth)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdDispositivo}, true))
            Me.columnIdDispositivo.AllowDBNull = false
            Me.columnIdDispositivo.Unique = true
            Me.columnIdModello.AllowDBNull = false
            Me.columnIdCanale.AllowDBNull = false
            Me.columnStato.AllowDBNull = false
            Me.columnDescrizione.AllowDBNull = false
            Me.columnDescrizione.MaxLength = 2147483647
            Me.columnIndirizzoNodo.AllowDBNull = false
            Me.columnLog.AllowDBNull = false
            Me.columnFormeOnda.AllowDBNull = false
            Me.columnDatalogIntegrato.AllowDBNull = false
            Me.columnNumeroRevisione.AllowDBNull = false
            Me.columnNumeroSeriale.AllowDBNull = false
            Me.columnDescrizioneModello.AllowDBNull = false
            Me.columnDescrizioneModello.MaxLength = 256
            Me.columnDescrizioneCanale.AllowDBNull = false
            Me.columnDescrizioneCanale.MaxLength = 2147483647
            Me.columnPuntatoreEventi.MaxLength = 2147483647
            Me.columnModelloContatoriEventi.MaxLength = 2147483647
            Me.columnComandoReboot.MaxLength = 2147483647
            Me.columnEventiLength.MaxLength = 2147483647
            Me.columnEventiMax.MaxLength = 2147483647
            Me.columnCodice.MaxLength = 2147483647
            Me.columnCodiceModello.AllowDBNull = false
            Me.columnCodiceModello.MaxLength = 2147483647
            Me.columnFwUpdateParametri.MaxLength = 2147483647
            Me.columnIndirizzoMemoriaConfigurazione.MaxLength = 2147483647
            Me.columnPswEn.MaxLength = 2147483647
            Me.columnPswUser.MaxLength = 2147483647
            Me.columnPswAdv.MaxLength = 2147483647
            Me.columnIdModelloMisuraParAuth.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDispositivo_CRUDRow() As Dispositivo_CRUDRow
            Return CType(Me.NewRow,Dispositivo_CRUDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Dispositivo_CRUDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Dispositivo_CRUDRow)
        End Function
        
    End Class
    
End Class
