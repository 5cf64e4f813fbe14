Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ModelloDataTable
        Inherits Global.System.Data.TypedTableBase(Of ModelloRow)
        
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
        Public ReadOnly Property NomeFamigliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomeFamiglia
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ModelloRow
            Get
                Return CType(Me.Rows(index),ModelloRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ModelloRowChanging As ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ModelloRowChanged As ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ModelloRowDeleting As ModelloRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ModelloRowDeleted As ModelloRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddModelloRow(ByVal row As ModelloRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddModelloRow( _
                    ByVal IdModello As Long,  _
                    ByVal CodiceModello As String,  _
                    ByVal RevisioneDa As Long,  _
                    ByVal RevisioneA As Long,  _
                    ByVal IdFamiglia As Long,  _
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
                    ByVal FwUpdateParametri As String,  _
                    ByVal IdTabellaConfigurazione As Long,  _
                    ByVal IndirizzoMemoriaConfigurazione As String,  _
                    ByVal PswEn As String,  _
                    ByVal PswUser As String,  _
                    ByVal PswAdv As String,  _
                    ByVal CCPosPayload As Long,  _
                    ByVal FCPosPayload As Long,  _
                    ByVal CustomerCode As Long,  _
                    ByVal CodiceFamiglia As Long,  _
                    ByVal NomeFamiglia As String,  _
                    ByVal IdModelloMisuraParAuth As String,  _
                    ByVal FPosPayLoad As Long,  _
                    ByVal Font As String) As ModelloRow
            Dim rowModelloRow As ModelloRow = CType(Me.NewRow,ModelloRow)
            Dim columnValuesArray() As Object = New Object() {IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, PuntatoreEventi, ContatoriEventi, ComandoReboot, ValoreReboot, DownloadEventi, IndirizzoModbusParametro, Codice, FunzioneLettura, EventiMax, EventiLength, IRPort, IdComandoResetEventi, IndirizzoAbilitazioneAreaMemoriaModem, ValoreAbilitazioneAreaMemoriaModem, IndirizzoSelezioneAreaMemoriaModem, ValoreSelezioneAreaMemoriaModem, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, FwUpdateParametri, IdTabellaConfigurazione, IndirizzoMemoriaConfigurazione, PswEn, PswUser, PswAdv, CCPosPayload, FCPosPayload, CustomerCode, CodiceFamiglia, NomeFamiglia, IdModelloMisuraParAuth, FPosPayLoad, Font}
            rowModelloRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowModelloRow)
            Return rowModelloRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdModello(ByVal IdModello As Long) As ModelloRow
            Return CType(Me.Rows.Find(New Object() {IdModello}),ModelloRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ModelloDataTable = CType(MyBase.Clone,ModelloDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ModelloDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdModello = MyBase.Columns("IdModello")
            Me.columnCodiceModello = MyBase.Columns("CodiceModello")
            Me.columnRevisioneDa = MyBase.Columns("RevisioneDa")
            Me.columnRevisioneA = MyBase.Columns("RevisioneA")
            Me.columnIdFamiglia = MyBase.Columns("IdFamiglia")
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
            Me.columnFwUpdateParametri = MyBase.Columns("FwUpdateParametri")
            Me.columnIdTabellaConfigurazione = MyBase.Columns("IdTabellaConfigurazione")
            Me.columnIndirizzoMemoriaConfigurazione = MyBase.Columns("IndirizzoMemoriaConfigurazione")
            Me.columnPswEn = MyBase.Columns("PswEn")
            Me.columnPswUser = MyBase.Columns("PswUser")
            Me.columnPswAdv = MyBase.Columns("PswAdv")
            Me.columnCCPosPayload = MyBase.Columns("CCPosPayload")
            Me.columnFCPosPayload = MyBase.Columns("FCPosPayload")
            Me.columnCustomerCode = MyBase.Columns("CustomerCode")
            Me.columnCodiceFamiglia = MyBase.Columns("CodiceFamiglia")
            Me.columnNomeFamiglia = MyBase.Columns("NomeFamiglia")
            Me.columnIdModelloMisuraParAuth = MyBase.Columns("IdModelloMisuraParAuth")
            Me.columnFPosPayLoad = MyBase.Columns("FPosPayLoad")
            Me.columnFont = MyBase.Columns("Font")
        End Sub
        
    End Class
    
    Partial Public Class ModelloRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableModello = CType(Me.Table,ModelloDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModello() As Long
            Get
                Return CType(Me(Me.tableModello.IdModelloColumn),Long)
            End Get
            Set
                Me(Me.tableModello.IdModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodiceModello() As String
            Get
                Return CType(Me(Me.tableModello.CodiceModelloColumn),String)
            End Get
            Set
                Me(Me.tableModello.CodiceModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RevisioneDa() As Long
            Get
                Return CType(Me(Me.tableModello.RevisioneDaColumn),Long)
            End Get
            Set
                Me(Me.tableModello.RevisioneDaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RevisioneA() As Long
            Get
                Return CType(Me(Me.tableModello.RevisioneAColumn),Long)
            End Get
            Set
                Me(Me.tableModello.RevisioneAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdFamiglia() As Long
            Get
                Return CType(Me(Me.tableModello.IdFamigliaColumn),Long)
            End Get
            Set
                Me(Me.tableModello.IdFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FCPosPayload() As Long
            Get
                Try 
                    Return CType(Me(Me.tableModello.FCPosPayloadColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FCPosPayload' nella tabella 'Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.FCPosPayloadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomerCode() As Long
            Get
                Try 
                    Return CType(Me(Me.tableModello.CustomerCodeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomerCode' nella tabella 'Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.CustomerCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodiceFamiglia() As Long
            Get
                Try 
                    Return CType(Me(Me.tableModello.CodiceFamigliaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceFamiglia' nella tabella 'Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.CodiceFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeFamiglia() As String
            Get
                Return CType(Me(Me.tableModello.NomeFamigliaColumn),String)
            End Get
            Set
                Me(Me.tableModello.NomeFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModelloMisuraParAuth() As String
            Get
                Try 
                    Return CType(Me(Me.tableModello.IdModelloMisuraParAuthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdModelloMisuraParAuth' nella tabella 'Modello' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.IdModelloMisuraParAuthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FPosPayLoad() As Long
            Get
                Try 
                    Return CType(Me(Me.tableModello.FPosPayLoadColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FPosPayLoad' nella tabella 'Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.FPosPayLoadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Font() As String
            Get
                Try 
                    Return CType(Me(Me.tableModello.FontColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Font' nella tabella 'Modello' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModello.FontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPuntatoreEventiNull() As Boolean
            Return Me.IsNull(Me.tableModello.PuntatoreEventiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPuntatoreEventiNull()
            Me(Me.tableModello.PuntatoreEventiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsContatoriEventiNull() As Boolean
            Return Me.IsNull(Me.tableModello.ContatoriEventiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetContatoriEventiNull()
            Me(Me.tableModello.ContatoriEventiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComandoRebootNull() As Boolean
            Return Me.IsNull(Me.tableModello.ComandoRebootColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComandoRebootNull()
            Me(Me.tableModello.ComandoRebootColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValoreRebootNull() As Boolean
            Return Me.IsNull(Me.tableModello.ValoreRebootColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValoreRebootNull()
            Me(Me.tableModello.ValoreRebootColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIndirizzoModbusParametroNull() As Boolean
            Return Me.IsNull(Me.tableModello.IndirizzoModbusParametroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIndirizzoModbusParametroNull()
            Me(Me.tableModello.IndirizzoModbusParametroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodiceNull() As Boolean
            Return Me.IsNull(Me.tableModello.CodiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodiceNull()
            Me(Me.tableModello.CodiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFunzioneLetturaNull() As Boolean
            Return Me.IsNull(Me.tableModello.FunzioneLetturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFunzioneLetturaNull()
            Me(Me.tableModello.FunzioneLetturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEventiMaxNull() As Boolean
            Return Me.IsNull(Me.tableModello.EventiMaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEventiMaxNull()
            Me(Me.tableModello.EventiMaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEventiLengthNull() As Boolean
            Return Me.IsNull(Me.tableModello.EventiLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEventiLengthNull()
            Me(Me.tableModello.EventiLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
