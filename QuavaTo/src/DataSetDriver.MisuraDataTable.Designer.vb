Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRVEXPR_MisuraDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRVEXPR_MisuraRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AccessoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccesso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ScalaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScala
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdMisuraEnumeratoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdMisuraEnumeratore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecisioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecisione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MaskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMask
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
        Public ReadOnly Property ClasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClasse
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
        Public ReadOnly Property IDDizionarioBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDDizionarioBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ClasseBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClasseBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property itBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnitBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property frBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfrBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property esBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ruBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnruBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property viBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnviBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property csBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncsBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property deBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndeBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property zhBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnzhBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property trBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntrBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property roBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnroBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ptBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnptBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property huBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhuBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property elBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnelBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property indBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindBreve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property thBreveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnthBreve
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DRVEXPR_MisuraRow
            Get
                Return CType(Me.Rows(index),DRVEXPR_MisuraRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_MisuraRowChanging As DRVEXPR_MisuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_MisuraRowChanged As DRVEXPR_MisuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_MisuraRowDeleting As DRVEXPR_MisuraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_MisuraRowDeleted As DRVEXPR_MisuraRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDRVEXPR_MisuraRow(ByVal row As DRVEXPR_MisuraRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDRVEXPR_MisuraRow( _
                    ByVal IdModelloMisura As Long,  _
                    ByVal IdFamiglia As Long,  _
                    ByVal CodiceModello As String,  _
                    ByVal IdModello As Long,  _
                    ByVal IdMenuMisura As Short,  _
                    ByVal IndicatoreDefault As String,  _
                    ByVal FSIndicatore As Long,  _
                    ByVal IdMisura As Long,  _
                    ByVal UM As String,  _
                    ByVal Log As Boolean,  _
                    ByVal Tipo As String,  _
                    ByVal Indicatori As String,  _
                    ByVal Scalabile As Boolean,  _
                    ByVal TipoArmonica As String,  _
                    ByVal IndiceArmonica As Short,  _
                    ByVal FaseArmonica As Short,  _
                    ByVal IdIndirizzo As Long,  _
                    ByVal IdMisuraMin As Long,  _
                    ByVal IdMisuraMax As Long,  _
                    ByVal IdMisuraAvg As Long,  _
                    ByVal IndirizzoModbus As String,  _
                    ByVal Lunghezza As Short,  _
                    ByVal Formato As String,  _
                    ByVal Accesso As String,  _
                    ByVal Scala As Long,  _
                    ByVal IdMisuraEnumeratore As Long,  _
                    ByVal Precisione As Short,  _
                    ByVal Mask As String,  _
                    ByVal IdDizionario As String,  _
                    ByVal Classe As String,  _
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
                    ByVal IDDizionarioBreve As String,  _
                    ByVal ClasseBreve As String,  _
                    ByVal itBreve As String,  _
                    ByVal enBreve As String,  _
                    ByVal frBreve As String,  _
                    ByVal plBreve As String,  _
                    ByVal esBreve As String,  _
                    ByVal ruBreve As String,  _
                    ByVal viBreve As String,  _
                    ByVal csBreve As String,  _
                    ByVal deBreve As String,  _
                    ByVal zhBreve As String,  _
                    ByVal trBreve As String,  _
                    ByVal roBreve As String,  _
                    ByVal ptBreve As String,  _
                    ByVal huBreve As String,  _
                    ByVal elBreve As String,  _
                    ByVal indBreve As String,  _
                    ByVal thBreve As String) As DRVEXPR_MisuraRow
            Dim rowDRVEXPR_MisuraRow As DRVEXPR_MisuraRow = CType(Me.NewRow,DRVEXPR_MisuraRow)
            Dim columnValuesArray() As Object = New Object() {IdModelloMisura, IdFamiglia, CodiceModello, IdModello, IdMenuMisura, IndicatoreDefault, FSIndicatore, IdMisura, UM, Log, Tipo, Indicatori, Scalabile, TipoArmonica, IndiceArmonica, FaseArmonica, IdIndirizzo, IdMisuraMin, IdMisuraMax, IdMisuraAvg, IndirizzoModbus, Lunghezza, Formato, Accesso, Scala, IdMisuraEnumeratore, Precisione, Mask, IdDizionario, Classe, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, IDDizionarioBreve, ClasseBreve, itBreve, enBreve, frBreve, plBreve, esBreve, ruBreve, viBreve, csBreve, deBreve, zhBreve, trBreve, roBreve, ptBreve, huBreve, elBreve, indBreve, thBreve}
            rowDRVEXPR_MisuraRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDRVEXPR_MisuraRow)
            Return rowDRVEXPR_MisuraRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DRVEXPR_MisuraDataTable = CType(MyBase.Clone,DRVEXPR_MisuraDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DRVEXPR_MisuraDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdModelloMisura = MyBase.Columns("IdModelloMisura")
            Me.columnIdFamiglia = MyBase.Columns("IdFamiglia")
            Me.columnCodiceModello = MyBase.Columns("CodiceModello")
            Me.columnIdModello = MyBase.Columns("IdModello")
            Me.columnIdMenuMisura = MyBase.Columns("IdMenuMisura")
            Me.columnIndicatoreDefault = MyBase.Columns("IndicatoreDefault")
            Me.columnFSIndicatore = MyBase.Columns("FSIndicatore")
            Me.columnIdMisura = MyBase.Columns("IdMisura")
            Me.columnUM = MyBase.Columns("UM")
            Me.columnLog = MyBase.Columns("Log")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnIndicatori = MyBase.Columns("Indicatori")
            Me.columnScalabile = MyBase.Columns("Scalabile")
            Me.columnTipoArmonica = MyBase.Columns("TipoArmonica")
            Me.columnIndiceArmonica = MyBase.Columns("IndiceArmonica")
            Me.columnFaseArmonica = MyBase.Columns("FaseArmonica")
            Me.columnIdIndirizzo = MyBase.Columns("IdIndirizzo")
            Me.columnIdMisuraMin = MyBase.Columns("IdMisuraMin")
            Me.columnIdMisuraMax = MyBase.Columns("IdMisuraMax")
            Me.columnIdMisuraAvg = MyBase.Columns("IdMisuraAvg")
            Me.columnIndirizzoModbus = MyBase.Columns("IndirizzoModbus")
            Me.columnLunghezza = MyBase.Columns("Lunghezza")
            Me.columnFormato = MyBase.Columns("Formato")
            Me.columnAccesso = MyBase.Columns("Accesso")
            Me.columnScala = MyBase.Columns("Scala")
            Me.columnIdMisuraEnumeratore = MyBase.Columns("IdMisuraEnumeratore")
            Me.columnPrecisione = MyBase.Columns("Precisione")
            Me.columnMask = MyBase.Columns("Mask")
            Me.columnIdDizionario = MyBase.Columns("IdDizionario")
            Me.columnClasse = MyBase.Columns("Classe")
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
            Me.columnIDDizionarioBreve = MyBase.Columns("IDDizionarioBreve")
            Me.columnClasseBreve = MyBase.Columns("ClasseBreve")
            Me.columnitBreve = MyBase.Columns("itBreve")
            Me.columnenBreve = MyBase.Columns("enBreve")
            Me.columnfrBreve = MyBase.Columns("frBreve")
            Me.columnplBreve = MyBase.Columns("plBreve")
            Me.columnesBreve = MyBase.Columns("esBreve")
            Me.columnruBreve = MyBase.Columns("ruBreve")
            Me.columnviBreve = MyBase.Columns("viBreve")
            Me.columncsBreve = MyBase.Columns("csBreve")
            Me.columndeBreve = MyBase.Columns("deBreve")
            Me.columnzhBreve = MyBase.Columns("zhBreve")
            Me.columntrBreve = MyBase.Columns("trBreve")
            Me.columnroBreve = MyBase.Columns("roBreve")
            Me.columnptBreve = MyBase.Columns("ptBreve")
            Me.columnhuBreve = MyBase.Columns("huBreve")
            Me.columnelBreve = MyBase.Columns("elBreve")
            Me.columnindBreve = MyBase.Columns("indBreve")
            Me.columnthBreve = MyBase.Columns("thBreve")
        End Sub
        
    End Class
    
End Class
