Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRVEXPR_PaginaIndicatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of DRVEXPR_PaginaIndicatoreRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PassoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPasso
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DRVEXPR_PaginaIndicatoreRow
            Get
                Return CType(Me.Rows(index),DRVEXPR_PaginaIndicatoreRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_PaginaIndicatoreRowChanging As DRVEXPR_PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_PaginaIndicatoreRowChanged As DRVEXPR_PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_PaginaIndicatoreRowDeleting As DRVEXPR_PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DRVEXPR_PaginaIndicatoreRowDeleted As DRVEXPR_PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDRVEXPR_PaginaIndicatoreRow(ByVal row As DRVEXPR_PaginaIndicatoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDRVEXPR_PaginaIndicatoreRow( _
                    ByVal Id As Long,  _
                    ByVal IdScenario As Long,  _
                    ByVal NomeFamiglia As String,  _
                    ByVal CodiceModello As String,  _
                    ByVal IdModello As Long,  _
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
                    ByVal DescrizionePagina As String,  _
                    ByVal TipoIndicatore As String,  _
                    ByVal IdPagina As Long,  _
                    ByVal IdMisura As Long,  _
                    ByVal IdDispositivo As Long,  _
                    ByVal X As Long,  _
                    ByVal Y As Long,  _
                    ByVal MostraUDM As Short,  _
                    ByVal MostraDescrizione As Short,  _
                    ByVal MostraHiLow As Short,  _
                    ByVal CustomDescrizione As String,  _
                    ByVal CustomMax As Long,  _
                    ByVal CustomMin As Long,  _
                    ByVal Comando As String,  _
                    ByVal Parametro As String,  _
                    ByVal CustomUM As String,  _
                    ByVal ColoreBackground As String,  _
                    ByVal UrlImmagine As String,  _
                    ByVal Larghezza As Long,  _
                    ByVal Altezza As Long,  _
                    ByVal ColoreForeground As String,  _
                    ByVal DimensioneFont As Long,  _
                    ByVal SpessoreBordo As Long,  _
                    ByVal CustomValoreNominale As Long,  _
                    ByVal _Z_order As Short,  _
                    ByVal IdLog As Long,  _
                    ByVal IdCampoCalcolato As Long,  _
                    ByVal IdGrafico As Long,  _
                    ByVal GraficoIntervallo As Short,  _
                    ByVal TipoArmoniche As String,  _
                    ByVal Dimensione As Short,  _
                    ByVal Trasparenza As Double,  _
                    ByVal Url As String,  _
                    ByVal Latitudine As Double,  _
                    ByVal Longitudine As Double,  _
                    ByVal Zoom As Short,  _
                    ByVal IsDelta As Short,  _
                    ByVal IdFont As Long,  _
                    ByVal GraficoUM As Long,  _
                    ByVal Passo As Double) As DRVEXPR_PaginaIndicatoreRow
            Dim rowDRVEXPR_PaginaIndicatoreRow As DRVEXPR_PaginaIndicatoreRow = CType(Me.NewRow,DRVEXPR_PaginaIndicatoreRow)
            Dim columnValuesArray() As Object = New Object() {Id, IdScenario, NomeFamiglia, CodiceModello, IdModello, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, DescrizionePagina, TipoIndicatore, IdPagina, IdMisura, IdDispositivo, X, Y, MostraUDM, MostraDescrizione, MostraHiLow, CustomDescrizione, CustomMax, CustomMin, Comando, Parametro, CustomUM, ColoreBackground, UrlImmagine, Larghezza, Altezza, ColoreForeground, DimensioneFont, SpessoreBordo, CustomValoreNominale, _Z_order, IdLog, IdCampoCalcolato, IdGrafico, GraficoIntervallo, TipoArmoniche, Dimensione, Trasparenza, Url, Latitudine, Longitudine, Zoom, IsDelta, IdFont, GraficoUM, Passo}
            rowDRVEXPR_PaginaIndicatoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDRVEXPR_PaginaIndicatoreRow)
            Return rowDRVEXPR_PaginaIndicatoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DRVEXPR_PaginaIndicatoreDataTable = CType(MyBase.Clone,DRVEXPR_PaginaIndicatoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DRVEXPR_PaginaIndicatoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnIdScenario = MyBase.Columns("IdScenario")
            Me.columnNomeFamiglia = MyBase.Columns("NomeFamiglia")
            Me.columnCodiceModello = MyBase.Columns("CodiceModello")
            Me.columnIdModello = MyBase.Columns("IdModello")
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
            Me.columnDescrizionePagina = MyBase.Columns("DescrizionePagina")
            Me.columnTipoIndicatore = MyBase.Columns("TipoIndicatore")
            Me.columnIdPagina = MyBase.Columns("IdPagina")
            Me.columnIdMisura = MyBase.Columns("IdMisura")
            Me.columnIdDispositivo = MyBase.Columns("IdDispositivo")
            Me.columnX = MyBase.Columns("X")
            Me.columnY = MyBase.Columns("Y")
            Me.columnMostraUDM = MyBase.Columns("MostraUDM")
            Me.columnMostraDescrizione = MyBase.Columns("MostraDescrizione")
            Me.columnMostraHiLow = MyBase.Columns("MostraHiLow")
            Me.columnCustomDescrizione = MyBase.Columns("CustomDescrizione")
            Me.columnCustomMax = MyBase.Columns("CustomMax")
            Me.columnCustomMin = MyBase.Columns("CustomMin")
            Me.columnComando = MyBase.Columns("Comando")
            Me.columnParametro = MyBase.Columns("Parametro")
            Me.columnCustomUM = MyBase.Columns("CustomUM")
            Me.columnColoreBackground = MyBase.Columns("ColoreBackground")
            Me.columnUrlImmagine = MyBase.Columns("UrlImmagine")
            Me.columnLarghezza = MyBase.Columns("Larghezza")
            Me.columnAltezza = MyBase.Columns("Altezza")
            Me.columnColoreForeground = MyBase.Columns("ColoreForeground")
            Me.columnDimensioneFont = MyBase.Columns("DimensioneFont")
            Me.columnSpessoreBordo = MyBase.Columns("SpessoreBordo")
            Me.columnCustomValoreNominale = MyBase.Columns("CustomValoreNominale")
            Me._columnZ_order = MyBase.Columns("Z-order")
            Me.columnIdLog = MyBase.Columns("IdLog")
            Me.columnIdCampoCalcolato = MyBase.Columns("IdCampoCalcolato")
            Me.columnIdGrafico = MyBase.Columns("IdGrafico")
            Me.columnGraficoIntervallo = MyBase.Columns("GraficoIntervallo")
            Me.columnTipoArmoniche = MyBase.Columns("TipoArmoniche")
            Me.columnDimensione = MyBase.Columns("Dimensione")
            Me.columnTrasparenza = MyBase.Columns("Trasparenza")
            Me.columnUrl = MyBase.Columns("Url")
            Me.columnLatitudine = MyBase.Columns("Latitudine")
            Me.columnLongitudine = MyBase.Columns("Longitudine")
            Me.columnZoom = MyBase.Columns("Zoom")
            Me.columnIsDelta = MyBase.Columns("IsDelta")
            Me.columnIdFont = MyBase.Columns("IdFont")
            Me.columnGraficoUM = MyBase.Columns("GraficoUM")
            Me.columnPasso = MyBase.Columns("Passo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnIdScenario = New Global.System.Data.DataColumn("IdScenario", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdScenario)
            Me.columnNomeFamiglia = New Global.System.Data.DataColumn("NomeFamiglia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomeFamiglia)
            Me.columnCodiceModello = New Global.System.Data.DataColumn("CodiceModello", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceModello)
            Me.columnIdModello = New Global.System.Data.DataColumn("IdModello", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdModello)
            Me.columnit = New Global.System.Data.DataColumn("it", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnit)
            Me.columnen = New Global.System.Data.DataColumn("en", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnen)
            Me.columnfr = New Global.System.Data.DataColumn("fr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfr)
            Me.columnpl = New Global.System.Data.DataColumn("pl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpl)
            Me.columnes = New Global.System.Data.DataColumn("es", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnes)
            Me.columnru = New Global.System.Data.DataColumn("ru", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnru)
            Me.columnvi = New Global.System.Data.DataColumn("vi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvi)
            Me.columncs = New Global.System.Data.DataColumn("cs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncs)
            Me.columnde = New Global.System.Data.DataColumn("de", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnde)
            Me.columnzh = New Global.System.Data.DataColumn("zh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzh)
            Me.columntr = New Global.System.Data.DataColumn("tr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntr)
            Me.columnro = New Global.System.Data.DataColumn("ro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnro)
            Me.columnpt = New Global.System.Data.DataColumn("pt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpt)
            Me.columnhu = New Global.System.Data.DataColumn("hu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhu)
            Me.columnel = New Global.System.Data.DataColumn("el", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnel)
            Me.columnind = New Global.System.Data.DataColumn("ind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnind)
            Me.columnth = New Global.System.Data.DataColumn("th", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnth)
            Me.columnDescrizionePagina = New Global.System.Data.DataColumn("DescrizionePagina", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizionePagina)
            Me.columnTipoIndicatore = New Global.System.Data.DataColumn("TipoIndicatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoIndicatore)
            Me.columnIdPagina = New Global.System.Data.DataColumn("IdPagina", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdPagina)
            Me.columnIdMisura = New Global.System.Data.DataColumn("IdMisura", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdMisura)
            Me.columnIdDispositivo = New Global.System.Data.DataColumn("IdDispositivo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDispositivo)
            Me.columnX = New Global.System.Data.DataColumn("X", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX)
            Me.columnY = New Global.System.Data.DataColumn("Y", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY)
            Me.columnMostraUDM = New Global.System.Data.DataColumn("MostraUDM", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostraUDM)
            Me.columnMostraDescrizione = New Global.System.Data.DataColumn("MostraDescrizione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostraDescrizione)
            Me.columnMostraHiLow = New Global.System.Data.DataColumn("MostraHiLow", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostraHiLow)
            Me.columnCustomDescrizione = New Global.System.Data.DataColumn("CustomDescrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomDescrizione)
            Me.columnCustomMax = New Global.System.Data.DataColumn("CustomMax", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomMax)
            Me.columnCustomMin = New Global.System.Data.DataColumn("CustomMin", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomMin)
            Me.columnComando = New Global.System.Data.DataColumn("Comando", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComando)
            Me.columnParametro = New Global.System.Data.DataColumn("Parametro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParametro)
            Me.columnCustomUM = New Global.System.Data.DataColumn("CustomUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomUM)
            Me.columnColoreBackground = New Global.System.Data.DataColumn("ColoreBackground", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreBackground)
            Me.columnUrlImmagine = New Global.System.Data.DataColumn("UrlImmagine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUrlImmagine)
            Me.columnLarghezza = New Global.System.Data.DataColumn("Larghezza", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLarghezza)
            Me.columnAltezza = New Global.System.Data.DataColumn("Altezza", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltezza)
            Me.columnColoreForeground = New Global.System.Data.DataColumn("ColoreForeground", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColoreForeground)
            Me.columnDimensioneFont = New Global.System.Data.DataColumn("DimensioneFont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensioneFont)
            Me.columnSpessoreBordo = New Global.System.Data.DataColumn("SpessoreBordo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpessoreBordo)
            Me.columnCustomValoreNominale = New Global.System.Data.DataColumn("CustomValoreNominale", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomValoreNominale)
            Me._columnZ_order = New Global.System.Data.DataColumn("Z-order", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me._columnZ_order.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnZ_order")
            Me._columnZ_order.ExtendedProperties.Add("Generator_UserColumnName", "Z-order")
            MyBase.Columns.Add(Me._columnZ_order)
            Me.columnIdLog = New Global.System.Data.DataColumn("IdLog", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLog)
            Me.columnIdCampoCalcolato = New Global.System.Data.DataColumn("IdCampoCalcolato", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCampoCalcolato)
            Me.columnIdGrafico = New Global.System.Data.DataColumn("IdGrafico", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdGrafico)
            Me.columnGraficoIntervallo = New Global.System.Data.DataColumn("GraficoIntervallo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraficoIntervallo)
            Me.columnTipoArmoniche = New Global.System.Data.DataColumn("TipoArmoniche", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoArmoniche)
            Me.columnDimensione = New Global.System.Data.DataColumn("Dimensione", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensione)
            Me.columnTrasparenza = New Global.System.Data.DataColumn("Trasparenza", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrasparenza)
            Me.columnUrl = New Global.System.Data.DataColumn("Url", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUrl)
            Me.columnLatitudine = New Global.System.Data.DataColumn("Latitudine", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLatitudine)
            Me.columnLongitudine = New Global.System.Data.DataColumn("Longitudine", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLongitudine)
            Me.columnZoom = New Global.System.Data.DataColumn("Zoom", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZoom)
            Me.columnIsDelta = New Global.System.Data.DataColumn("IsDelta", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsDelta)
            Me.columnIdFont = New Global.System.Data.DataColumn("IdFont", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdFont)
            Me.columnGraficoUM = New Global.System.Data.DataColumn("GraficoUM", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraficoUM)
            Me.columnPasso = New Global.System.Data.DataColumn("Passo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPasso)
            Me.columnId.AllowDBNull = false
            Me.columnIdScenario.AllowDBNull = false
            Me.columnNomeFamiglia.MaxLength = 10
            Me.columnCodiceModello.MaxLength = 50
            Me.columnit.MaxLength = 256
            Me.columnen.MaxLength = 256
            Me.columnfr.MaxLength = 256
            Me.columnpl.MaxLength = 256
            Me.columnes.MaxLength = 256
            Me.columnru.MaxLength = 256
            Me.columnvi.MaxLength = 256
            Me.columncs.MaxLength = 256
            Me.columnde.MaxLength = 256
            Me.columnzh.MaxLength = 256
            Me.columntr.MaxLength = 256
            Me.columnro.MaxLength = 256
            Me.columnpt.MaxLength = 256
            Me.columnhu.MaxLength = 256
            Me.columnel.MaxLength = 256
            Me.columnind.MaxLength = 256
            Me.columnth.MaxLength = 256
            Me.columnDescrizionePagina.MaxLength = 256
            Me.columnTipoIndicatore.AllowDBNull = false
            Me.columnTipoIndicatore.MaxLength = 10
            Me.columnCustomDescrizione.MaxLength = 256
            Me.columnComando.MaxLength = 256
            Me.columnParametro.MaxLength = 512
            Me.columnCustomUM.MaxLength = 20
            Me.columnColoreBackground.MaxLength = 6
            Me.columnUrlImmagine.MaxLength = 256
            Me.columnColoreForeground.MaxLength = 6
            Me._columnZ_order.AllowDBNull = false
            Me.columnTipoArmoniche.MaxLength = 5
            Me.columnUrl.MaxLength = 128
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDRVEXPR_PaginaIndicatoreRow() As DRVEXPR_PaginaIndicatoreRow
            Return CType(Me.NewRow,DRVEXPR_PaginaIndicatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DRVEXPR_PaginaIndicatoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DRVEXPR_PaginaIndicatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DRVEXPR_PaginaIndicatoreRowChanged(Me, New DRVEXPR_PaginaIndicatoreRowChangeEvent(CType(e.Row,DRVEXPR_PaginaIndicatoreRow), e.Action))
        End Sub
        
    End Class
    
End Class
