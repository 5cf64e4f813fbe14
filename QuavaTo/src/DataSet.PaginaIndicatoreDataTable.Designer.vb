Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PaginaIndicatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of PaginaIndicatoreRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnIdScenario As Global.System.Data.DataColumn
        
        Private columnNomeFamiglia As Global.System.Data.DataColumn
        
        Private columnCodiceModello As Global.System.Data.DataColumn
        
        Private columnIdModello As Global.System.Data.DataColumn
        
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
        
        Private columnDescrizionePagina As Global.System.Data.DataColumn
        
        Private columnTipoIndicatore As Global.System.Data.DataColumn
        
        Private columnIdPagina As Global.System.Data.DataColumn
        
        Private columnIdMisura As Global.System.Data.DataColumn
        
        Private columnIdDispositivo As Global.System.Data.DataColumn
        
        Private columnX As Global.System.Data.DataColumn
        
        Private columnY As Global.System.Data.DataColumn
        
        Private columnMostraUDM As Global.System.Data.DataColumn
        
        Private columnMostraDescrizione As Global.System.Data.DataColumn
        
        Private columnMostraHiLow As Global.System.Data.DataColumn
        
        Private columnCustomDescrizione As Global.System.Data.DataColumn
        
        Private columnCustomMax As Global.System.Data.DataColumn
        
        Private columnCustomMin As Global.System.Data.DataColumn
        
        Private columnComando As Global.System.Data.DataColumn
        
        Private columnParametro As Global.System.Data.DataColumn
        
        Private columnCustomUM As Global.System.Data.DataColumn
        
        Private columnColoreBackground As Global.System.Data.DataColumn
        
        Private columnUrlImmagine As Global.System.Data.DataColumn
        
        Private columnLarghezza As Global.System.Data.DataColumn
        
        Private columnAltezza As Global.System.Data.DataColumn
        
        Private columnColoreForeground As Global.System.Data.DataColumn
        
        Private columnDimensioneFont As Global.System.Data.DataColumn
        
        Private columnSpessoreBordo As Global.System.Data.DataColumn
        
        Private columnCustomValoreNominale As Global.System.Data.DataColumn
        
        Private columnZorder As Global.System.Data.DataColumn
        
        Private columnIdLog As Global.System.Data.DataColumn
        
        Private columnIdCampoCalcolato As Global.System.Data.DataColumn
        
        Private columnIdGrafico As Global.System.Data.DataColumn
        
        Private columnGraficoIntervallo As Global.System.Data.DataColumn
        
        Private columnTipoArmoniche As Global.System.Data.DataColumn
        
        Private columnDimensione As Global.System.Data.DataColumn
        
        Private columnTrasparenza As Global.System.Data.DataColumn
        
        Private columnUrl As Global.System.Data.DataColumn
        
        Private columnLatitudine As Global.System.Data.DataColumn
        
        Private columnLongitudine As Global.System.Data.DataColumn
        
        Private columnZoom As Global.System.Data.DataColumn
        
        Private columnIsDelta As Global.System.Data.DataColumn
        
        Private columnIdFont As Global.System.Data.DataColumn
        
        Private columnGraficoUM As Global.System.Data.DataColumn
        
        Private columnPasso As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdPaginaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdPagina
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdMisuraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdMisura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdDispositivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDispositivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostraUDMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostraUDM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostraDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostraDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostraHiLowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostraHiLow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomDescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomMax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomMin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComandoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComando
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ParametroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParametro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColoreBackgroundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColoreBackground
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UrlImmagineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUrlImmagine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LarghezzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLarghezza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AltezzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltezza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColoreForegroundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColoreForeground
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DimensioneFontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDimensioneFont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SpessoreBordoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpessoreBordo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomValoreNominaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomValoreNominale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZorderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZorder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdLogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdCampoCalcolatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCampoCalcolato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdGraficoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdGrafico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GraficoIntervalloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraficoIntervallo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipoArmonicheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoArmoniche
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DimensioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDimensione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TrasparenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrasparenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UrlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUrl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LatitudineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLatitudine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LongitudineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLongitudine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZoomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZoom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsDeltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsDelta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdFontColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GraficoUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraficoUM
            End Get
        End Property
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PaginaIndicatoreRow
            Get
                Return CType(Me.Rows(index),PaginaIndicatoreRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PaginaIndicatoreRowChanging As PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PaginaIndicatoreRowChanged As PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PaginaIndicatoreRowDeleting As PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event PaginaIndicatoreRowDeleted As PaginaIndicatoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddPaginaIndicatoreRow(ByVal row As PaginaIndicatoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddPaginaIndicatoreRow( _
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
                    ByVal MostraUDM As Long,  _
                    ByVal MostraDescrizione As Long,  _
                    ByVal MostraHiLow As Long,  _
                    ByVal CustomDescrizione As String,  _
                    ByVal CustomMax As Long,  _
                    ByVal CustomMin As Long,  _
                    ByVal Comando As String,  _
                    ByVal Parametro As String,  _
                    ByVal CustomUM As String,  _
                    ByVal ColoreBackground As String,  _
                    ByVal UrlImmagine As String,  _
                    ByVal Larghezza As String,  _
                    ByVal Altezza As String,  _
                    ByVal ColoreForeground As String,  _
                    ByVal DimensioneFont As Long,  _
                    ByVal SpessoreBordo As Long,  _
                    ByVal CustomValoreNominale As Long,  _
                    ByVal Zorder As Long,  _
                    ByVal IdLog As Long,  _
                    ByVal IdCampoCalcolato As Long,  _
                    ByVal IdGrafico As Long,  _
                    ByVal GraficoIntervallo As Long,  _
                    ByVal TipoArmoniche As String,  _
                    ByVal Dimensione As Long,  _
                    ByVal Trasparenza As Double,  _
                    ByVal Url As String,  _
                    ByVal Latitudine As Double,  _
                    ByVal Longitudine As Double,  _
                    ByVal Zoom As Long,  _
                    ByVal IsDelta As Long,  _
                    ByVal IdFont As Long,  _
                    ByVal GraficoUM As Long,  _
                    ByVal Passo As Double) As PaginaIndicatoreRow
            Dim rowPaginaIndicatoreRow As PaginaIndicatoreRow = CType(Me.NewRow,PaginaIndicatoreRow)
            Dim columnValuesArray() As Object = New Object() {Id, IdScenario, NomeFamiglia, CodiceModello, IdModello, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, DescrizionePagina, TipoIndicatore, IdPagina, IdMisura, IdDispositivo, X, Y, MostraUDM, MostraDescrizione, MostraHiLow, CustomDescrizione, CustomMax, CustomMin, Comando, Parametro, CustomUM, ColoreBackground, UrlImmagine, Larghezza, Altezza, ColoreForeground, DimensioneFont, SpessoreBordo, CustomValoreNominale, Zorder, IdLog, IdCampoCalcolato, IdGrafico, GraficoIntervallo, TipoArmoniche, Dimensione, Trasparenza, Url, Latitudine, Longitudine, Zoom, IsDelta, IdFont, GraficoUM, Passo}
            rowPaginaIndicatoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPaginaIndicatoreRow)
            Return rowPaginaIndicatoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdIdScenario(ByVal Id As Long, ByVal IdScenario As Long) As PaginaIndicatoreRow
            Return CType(Me.Rows.Find(New Object() {Id, IdScenario}),PaginaIndicatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PaginaIndicatoreDataTable = CType(MyBase.Clone,PaginaIndicatoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PaginaIndicatoreDataTable()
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
            Me.columnZorder = MyBase.Columns("Zorder")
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
        
    End Class
    
End Class
