Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRVEXPR_ModelloDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRVEXPR_ModelloRow)
        
        Private columnIdModello As Global.System.Data.DataColumn
        
        Private columnCodiceModello As Global.System.Data.DataColumn
        
        Private columnRevisioneDa As Global.System.Data.DataColumn
        
        Private columnRevisioneA As Global.System.Data.DataColumn
        
        Private columnIdFamiglia As Global.System.Data.DataColumn
        
        Private columnNomeFamiglia As Global.System.Data.DataColumn
        
        Private columnIdDizionario As Global.System.Data.DataColumn
        
        Private columnPuntatoreEventi As Global.System.Data.DataColumn
        
        Private columnContatoriEventi As Global.System.Data.DataColumn
        
        Private columnComandoReboot As Global.System.Data.DataColumn
        
        Private columnValoreReboot As Global.System.Data.DataColumn
        
        Private columnDownloadEventi As Global.System.Data.DataColumn
        
        Private columnIndirizzoModbusParametro As Global.System.Data.DataColumn
        
        Private columnCodice As Global.System.Data.DataColumn
        
        Private columnFunzioneLettura As Global.System.Data.DataColumn
        
        Private columnEventiMax As Global.System.Data.DataColumn
        
        Private columnEventiLength As Global.System.Data.DataColumn
        
        Private columnIRPort As Global.System.Data.DataColumn
        
        Private columnIdComandoResetEventi As Global.System.Data.DataColumn
        
        Private columnIndirizzoAbilitazioneAreaMemoriaModem As Global.System.Data.DataColumn
        
        Private columnValoreAbilitazioneAreaMemoriaModem As Global.System.Data.DataColumn
        
        Private columnIndirizzoSelezioneAreaMemoriaModem As Global.System.Data.DataColumn
        
        Private columnValoreSelezioneAreaMemoriaModem As Global.System.Data.DataColumn
        
        Private columnFwUpdateParametri As Global.System.Data.DataColumn
        
        Private columnIdTabellaConfigurazione As Global.System.Data.DataColumn
        
        Private columnIndirizzoMemoriaConfigurazione As Global.System.Data.DataColumn
        
        Private columnit As Global.System.Data.DataColumn
        
        Private columnen As Global.System.Data.DataColumn
        
        Private columnfr As Global.System.Data.DataColumn
        
        Private columnpl As Global.System.Data.DataColumn
        
        Private columnes As Global.System.Data.DataColumn
        
        Private columnru As Global.System.Data.DataColumn
        
        Private columnvi As Global.System.Data.DataColumn
        
        Private columncs As Global.System.Data.DataColumn
        
        Private columnde As Global.System.Data.DataColumn
        
        Private columnzh As Global.System.Data.DataColumn
        
        Private columntr As Global.System.Data.DataColumn
        
        Private columnro As Global.System.Data.DataColumn
        
        Private columnpt As Global.System.Data.DataColumn
        
        Private columnhu As Global.System.Data.DataColumn
        
        Private columnel As Global.System.Data.DataColumn
        
        Private columnind As Global.System.Data.DataColumn
        
        Private columnth As Global.System.Data.DataColumn
        
        Private columnPswEn As Global.System.Data.DataColumn
        
        Private columnPswUser As Global.System.Data.DataColumn
        
        Private columnPswAdv As Global.System.Data.DataColumn
        
        Private columnCCPosPayload As Global.System.Data.DataColumn
        
        Private columnFCPosPayload As Global.System.Data.DataColumn
        
        Private columnCustomerCode As Global.System.Data.DataColumn
        
        Private columnCodiceFamiglia As Global.System.Data.DataColumn
        
        Private columnIdModelloMisuraSerialNumber As Global.System.Data.DataColumn
        
        Private columnIdModelloParametroNodo As Global.System.Data.DataColumn
        
        Private columnIdModelloParametroIp As Global.System.Data.DataColumn
        
        Private columnIdModelloParametroPorta As Global.System.Data.DataColumn
        
        Private columnIdModelloMisuraParAuth As Global.System.Data.DataColumn
        
        Private columnFPosPayLoad As Global.System.Data.DataColumn
        
        Private columnFont As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_ModelloRowChanging As DRVEXPR_ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_ModelloRowChanged As DRVEXPR_ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_ModelloRowDeleting As DRVEXPR_ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_ModelloRowDeleted As DRVEXPR_ModelloRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property esColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ruColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnru
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property viColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property csColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property deColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property zhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnzh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property roColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property huColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property elColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnind
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnth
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
        Public ReadOnly Property IdModelloMisuraSerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloMisuraSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdModelloParametroNodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloParametroNodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdModelloParametroIpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloParametroIp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdModelloParametroPortaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloParametroPorta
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FPosPayLoadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFPosPayLoad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFont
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DRVEXPR_ModelloRow
            Get
                Return CType(Me.Rows(index),DRVEXPR_ModelloRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDRVEXPR_ModelloRow(ByVal row As DRVEXPR_ModelloRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDRVEXPR_ModelloRow( _
                    ByVal IdModello As Long,  _
                    ByVal CodiceModello As String,  _
                    ByVal RevisioneDa As Long,  _
                    ByVal RevisioneA As Long,  _
                    ByVal IdFamiglia As Long,  _
                    ByVal NomeFamiglia As String,  _
                    ByVal IdDizionario As String,  _
                    ByVal PuntatoreEventi As String,  _
                    ByVal ContatoriEventi As String,  _
                    ByVal ComandoReboot As String,  _
                    ByVal ValoreReboot As Long,  _
                    ByVal DownloadEventi As Short,  _
                    ByVal IndirizzoModbusParametro As String,  _
                    ByVal Codice As String,  _
                    ByVal FunzioneLettura As Short,  _
                    ByVal EventiMax As String,  _
                    ByVal EventiLength As String,  _
                    ByVal IRPort As Short,  _
                    ByVal IdComandoResetEventi As Long,  _
                    ByVal IndirizzoAbilitazioneAreaMemoriaModem As String,  _
                    ByVal ValoreAbilitazioneAreaMemoriaModem As Long,  _
                    ByVal IndirizzoSelezioneAreaMemoriaModem As String,  _
                    ByVal ValoreSelezioneAreaMemoriaModem As Long,  _
                    ByVal FwUpdateParametri As String,  _
                    ByVal IdTabellaConfigurazione As Long,  _
                    ByVal IndirizzoMemoriaConfigurazione As String,  _
                    ByVal it As String,  _
                    ByVal en As String,  _
                    ByVal fr As String,  _
                    ByVal pl As String,  _
                    ByVal es As String,  _
                    ByVal ru As String,  _
                    ByVal vi As String,  _
                    ByVal cs As String,  _
                    ByVal de As String,  _
                    ByVal zh As String,  _
                    ByVal tr As String,  _
                    ByVal ro As String,  _
                    ByVal pt As String,  _
                    ByVal hu As String,  _
                    ByVal el As String,  _
                    ByVal ind As String,  _
                    ByVal th As String,  _
                    ByVal PswEn As String,  _
                    ByVal PswUser As String,  _
                    ByVal PswAdv As String,  _
                    ByVal CCPosPayload As Long,  _
                    ByVal FCPosPayload As Long,  _
                    ByVal CustomerCode As Long,  _
                    ByVal CodiceFamiglia As Long,  _
                    ByVal IdModelloMisuraSerialNumber As Long,  _
                    ByVal IdModelloParametroNodo As Long,  _
                    ByVal IdModelloParametroIp As Long,  _
                    ByVal IdModelloParametroPorta As Long,  _
                    ByVal IdModelloMisuraParAuth As String,  _
                    ByVal FPosPayLoad As Long,  _
                    ByVal Font As String) As DRVEXPR_ModelloRow
            Dim rowDRVEXPR_ModelloRow As DRVEXPR_ModelloRow = CType(Me.NewRow,DRVEXPR_ModelloRow)
            Dim columnValuesArray() As Object = New Object() {IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, NomeFamiglia, IdDizionario, PuntatoreEventi, ContatoriEventi, ComandoReboot, ValoreReboot, DownloadEventi, IndirizzoModbusParametro, Codice, FunzioneLettura, EventiMax, EventiLength, IRPort, IdComandoResetEventi, IndirizzoAbilitazioneAreaMemoriaModem, ValoreAbilitazioneAreaMemoriaModem, IndirizzoSelezioneAreaMemoriaModem, ValoreSelezioneAreaMemoriaModem, FwUpdateParametri, IdTabellaConfigurazione, IndirizzoMemoriaConfigurazione, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, PswEn, PswUser, PswAdv, CCPosPayload, FCPosPayload, CustomerCode, CodiceFamiglia, IdModelloMisuraSerialNumber, IdModelloParametroNodo, IdModelloParametroIp, IdModelloParametroPorta, IdModelloMisuraParAuth, FPosPayLoad, Font}
            rowDRVEXPR_ModelloRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDRVEXPR_ModelloRow)
            Return rowDRVEXPR_ModelloRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DRVEXPR_ModelloDataTable = CType(MyBase.Clone,DRVEXPR_ModelloDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DRVEXPR_ModelloDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdModello = MyBase.Columns("IdModello")
            Me.columnCodiceModello = MyBase.Columns("CodiceModello")
            Me.columnRevisioneDa = MyBase.Columns("RevisioneDa")
            Me.columnRevisioneA = MyBase.Columns("RevisioneA")
            Me.columnIdFamiglia = MyBase.Columns("IdFamiglia")
            Me.columnNomeFamiglia = MyBase.Columns("NomeFamiglia")
            Me.columnIdDizionario = MyBase.Columns("IdDizionario")
            Me.columnPuntatoreEventi = MyBase.Columns("PuntatoreEventi")
            Me.columnContatoriEventi = MyBase.Columns("ContatoriEventi")
            Me.columnComandoReboot = MyBase.Columns("ComandoReboot")
            Me.columnValoreReboot = MyBase.Columns("ValoreReboot")
            Me.columnDownloadEventi = MyBase.Columns("DownloadEventi")
            Me.columnIndirizzoModbusParametro = MyBase.Columns("IndirizzoModbusParametro")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnFunzioneLettura = MyBase.Columns("FunzioneLettura")
            Me.columnEventiMax = MyBase.Columns("EventiMax")
            Me.columnEventiLength = MyBase.Columns("EventiLength")
            Me.columnIRPort = MyBase.Columns("IRPort")
            Me.columnIdComandoResetEventi = MyBase.Columns("IdComandoResetEventi")
            Me.columnIndirizzoAbilitazioneAreaMemoriaModem = MyBase.Columns("IndirizzoAbilitazioneAreaMemoriaModem")
            Me.columnValoreAbilitazioneAreaMemoriaModem = MyBase.Columns("ValoreAbilitazioneAreaMemoriaModem")
            Me.columnIndirizzoSelezioneAreaMemoriaModem = MyBase.Columns("IndirizzoSelezioneAreaMemoriaModem")
            Me.columnValoreSelezioneAreaMemoriaModem = MyBase.Columns("ValoreSelezioneAreaMemoriaModem")
            Me.columnFwUpdateParametri = MyBase.Columns("FwUpdateParametri")
            Me.columnIdTabellaConfigurazione = MyBase.Columns("IdTabellaConfigurazione")
            Me.columnIndirizzoMemoriaConfigurazione = MyBase.Columns("IndirizzoMemoriaConfigurazione")
            Me.columnit = MyBase.Columns("it")
            Me.columnen = MyBase.Columns("en")
            Me.columnfr = MyBase.Columns("fr")
            Me.columnpl = MyBase.Columns("pl")
            Me.columnes = MyBase.Columns("es")
            Me.columnru = MyBase.Columns("ru")
            Me.columnvi = MyBase.Columns("vi")
            Me.columncs = MyBase.Columns("cs")
            Me.columnde = MyBase.Columns("de")
            Me.columnzh = MyBase.Columns("zh")
            Me.columntr = MyBase.Columns("tr")
            Me.columnro = MyBase.Columns("ro")
            Me.columnpt = MyBase.Columns("pt")
            Me.columnhu = MyBase.Columns("hu")
            Me.columnel = MyBase.Columns("el")
            Me.columnind = MyBase.Columns("ind")
            Me.columnth = MyBase.Columns("th")
            Me.columnPswEn = MyBase.Columns("PswEn")
            Me.columnPswUser = MyBase.Columns("PswUser")
            Me.columnPswAdv = MyBase.Columns("PswAdv")
            Me.columnCCPosPayload = MyBase.Columns("CCPosPayload")
            Me.columnFCPosPayload = MyBase.Columns("FCPosPayload")
            Me.columnCustomerCode = MyBase.Columns("CustomerCode")
            Me.columnCodiceFamiglia = MyBase.Columns("CodiceFamiglia")
            Me.columnIdModelloMisuraSerialNumber = MyBase.Columns("IdModelloMisuraSerialNumber")
            Me.columnIdModelloParametroNodo = MyBase.Columns("IdModelloParametroNodo")
            Me.columnIdModelloParametroIp = MyBase.Columns("IdModelloParametroIp")
            Me.columnIdModelloParametroPorta = MyBase.Columns("IdModelloParametroPorta")
            Me.columnIdModelloMisuraParAuth = MyBase.Columns("IdModelloMisuraParAuth")
            Me.columnFPosPayLoad = MyBase.Columns("FPosPayLoad")
            Me.columnFont = MyBase.Columns("Font")
        End Sub
        
    End Class
    
End Class
