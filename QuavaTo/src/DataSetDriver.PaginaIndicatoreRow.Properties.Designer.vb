Option Strict Off
Option Explicit On

Partial Public Class DataSetDriver
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DRVEXPR_PaginaIndicatoreRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ru() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ruColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ru' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ruColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.viColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'vi' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.viColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cs() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.csColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'cs' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.csColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property de() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.deColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'de' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.deColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property zh() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.zhColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'zh' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.zhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tr() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.trColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'tr' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.trColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ro() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.roColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ro' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.roColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pt() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'pt' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property hu() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.huColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'hu' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.huColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property el() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.elColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'el' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.elColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ind() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.indColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ind' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.indColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property th() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.thColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'th' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.thColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DescrizionePagina() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.DescrizionePaginaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizionePagina' nella tabella 'DRVEXPR_PaginaIndicatore"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.DescrizionePaginaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoIndicatore() As String
            Get
                Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.TipoIndicatoreColumn),String)
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.TipoIndicatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdPagina() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.IdPaginaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdPagina' nella tabella 'DRVEXPR_PaginaIndicatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.IdPaginaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdMisura() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.IdMisuraColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdMisura' nella tabella 'DRVEXPR_PaginaIndicatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.IdMisuraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdDispositivo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.IdDispositivoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdDispositivo' nella tabella 'DRVEXPR_PaginaIndicatore"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.IdDispositivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property X() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.XColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'X' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.XColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Y() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.YColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Y' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.YColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostraUDM() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.MostraUDMColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MostraUDM' nella tabella 'DRVEXPR_PaginaIndicatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.MostraUDMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostraDescrizione() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.MostraDescrizioneColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MostraDescrizione' nella tabella 'DRVEXPR_PaginaIndicator"& _ 
                            "e' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.MostraDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostraHiLow() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.MostraHiLowColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MostraHiLow' nella tabella 'DRVEXPR_PaginaIndicatore' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.MostraHiLowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomDescrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.CustomDescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomDescrizione' nella tabella 'DRVEXPR_PaginaIndicator"& _ 
                            "e' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.CustomDescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomMax() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.CustomMaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomMax' nella tabella 'DRVEXPR_PaginaIndicatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.CustomMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomMin() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.CustomMinColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomMin' nella tabella 'DRVEXPR_PaginaIndicatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.CustomMinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comando() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ComandoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Comando' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ComandoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Parametro() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ParametroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Parametro' nella tabella 'DRVEXPR_PaginaIndicatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ParametroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomUM() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.CustomUMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomUM' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.CustomUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ColoreBackground() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ColoreBackgroundColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColoreBackground' nella tabella 'DRVEXPR_PaginaIndicatore"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ColoreBackgroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UrlImmagine() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.UrlImmagineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UrlImmagine' nella tabella 'DRVEXPR_PaginaIndicatore' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.UrlImmagineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Larghezza() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.LarghezzaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Larghezza' nella tabella 'DRVEXPR_PaginaIndicatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.LarghezzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Altezza() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.AltezzaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Altezza' nella tabella 'DRVEXPR_PaginaIndicatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.AltezzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ColoreForeground() As String
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.ColoreForegroundColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ColoreForeground' nella tabella 'DRVEXPR_PaginaIndicatore"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.ColoreForegroundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DimensioneFont() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.DimensioneFontColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DimensioneFont' nella tabella 'DRVEXPR_PaginaIndicatore' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.DimensioneFontColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpessoreBordo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDRVEXPR_PaginaIndicatore.SpessoreBordoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SpessoreBordo' nella tabella 'DRVEXPR_PaginaIndicatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDRVEXPR_PaginaIndicatore.SpessoreBordoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
