Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Dispositivo_CRUDDataTable
        Inherits Global.System.Data.TypedTableBase(Of Dispositivo_CRUDRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndirizzoNodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndirizzoNodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property V_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnV_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property V_NVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnV_NV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property A_NVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA_NV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property W_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnW_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property W_NVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnW_NV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KVA_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKVA_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KVA_NVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKVA_NV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KVAR_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKVAR_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KVAR_NVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKVAR_NV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdModelloRealeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelloReale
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
        Public ReadOnly Property AllarmeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllarme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroEventiDaScaricareColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroEventiDaScaricare
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FormeOndaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormeOnda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DatalogIntegratoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatalogIntegrato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroRevisioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroRevisione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroSerialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroSeriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescrizioneModelloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizioneModello
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescrizioneModelloRealeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizioneModelloReale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescrizioneCanaleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizioneCanale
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
        Public ReadOnly Property PuntatoreEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuntatoreEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModelloContatoriEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModelloContatoriEventi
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
        Public ReadOnly Property EventiLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEventiLength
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
        Public ReadOnly Property IdComandoResetEventiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdComandoResetEventi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodice
            End Get
        End Property
        
    End Class
    
    Partial Public Class Dispositivo_CRUDRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDispositivo_CRUD = CType(Me.Table,Dispositivo_CRUDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdDispositivo() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.IdDispositivoColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdDispositivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModello() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.IdModelloColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdCanale() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.IdCanaleColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdCanaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Stato() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.StatoColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.DescrizioneColumn),String)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoNodo() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.IndirizzoNodoColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IndirizzoNodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property V_Max() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.V_MaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'V_Max' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.V_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property V_NV() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.V_NVColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'V_NV' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.V_NVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A_Max() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.A_MaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'A_Max' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.A_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property A_NV() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.A_NVColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'A_NV' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.A_NVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property W_Max() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.W_MaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'W_Max' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.W_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property W_NV() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.W_NVColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'W_NV' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.W_NVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KVA_Max() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.KVA_MaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KVA_Max' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.KVA_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KVA_NV() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.KVA_NVColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KVA_NV' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.KVA_NVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KVAR_Max() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.KVAR_MaxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KVAR_Max' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.KVAR_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property KVAR_NV() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.KVAR_NVColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'KVAR_NV' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.KVAR_NVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModelloReale() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.IdModelloRealeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdModelloReale' nella tabella 'Dispositivo_CRUD' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdModelloRealeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ContatoriEventi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.ContatoriEventiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ContatoriEventi' nella tabella 'Dispositivo_CRUD' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.ContatoriEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Allarme() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.AllarmeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Allarme' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.AllarmeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroEventi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.NumeroEventiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumeroEventi' nella tabella 'Dispositivo_CRUD' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.NumeroEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroEventiDaScaricare() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.NumeroEventiDaScaricareColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumeroEventiDaScaricare' nella tabella 'Dispositivo_CRUD"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.NumeroEventiDaScaricareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Log() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.LogColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.LogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumeroEventiDaScaricareNull()
            Me(Me.tableDispositivo_CRUD.NumeroEventiDaScaricareColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescrizioneModelloRealeNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.DescrizioneModelloRealeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescrizioneModelloRealeNull()
            Me(Me.tableDispositivo_CRUD.DescrizioneModelloRealeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFunzioneLetturaNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.FunzioneLetturaColumn)
        End Function
        
    End Class
    
End Class
