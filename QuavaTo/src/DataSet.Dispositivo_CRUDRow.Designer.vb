Option Strict Off
Option Explicit On

Partial Public Class DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Dispositivo_CRUDRow
        Inherits Global.System.Data.DataRow
        
        Private tableDispositivo_CRUD As Dispositivo_CRUDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FormeOnda() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.FormeOndaColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.FormeOndaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DatalogIntegrato() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.DatalogIntegratoColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.DatalogIntegratoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroRevisione() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.NumeroRevisioneColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.NumeroRevisioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroSeriale() As Long
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.NumeroSerialeColumn),Long)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.NumeroSerialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DescrizioneModello() As String
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.DescrizioneModelloColumn),String)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.DescrizioneModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DescrizioneModelloReale() As Object
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.DescrizioneModelloRealeColumn),Object)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescrizioneModelloReale' nella tabella 'Dispositivo_CRUD' è " &  _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.DescrizioneModelloRealeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DescrizioneCanale() As String
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.DescrizioneCanaleColumn),String)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.DescrizioneCanaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FunzioneLettura() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.FunzioneLetturaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FunzioneLettura' nella tabella 'Dispositivo_CRUD' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.FunzioneLetturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PuntatoreEventi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.PuntatoreEventiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PuntatoreEventi' nella tabella 'Dispositivo_CRUD' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.PuntatoreEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModelloContatoriEventi() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.ModelloContatoriEventiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ModelloContatoriEventi' nella tabella 'Dispositivo_CRUD' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.ModelloContatoriEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComandoReboot() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.ComandoRebootColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ComandoReboot' nella tabella 'Dispositivo_CRUD' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.ComandoRebootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValoreReboot() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.ValoreRebootColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ValoreReboot' nella tabella 'Dispositivo_CRUD' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.ValoreRebootColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EventiLength() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.EventiLengthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EventiLength' nella tabella 'Dispositivo_CRUD' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.EventiLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EventiMax() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.EventiMaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EventiMax' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.EventiMaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdComandoResetEventi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.IdComandoResetEventiColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdComandoResetEventi' nella tabella 'Dispositivo_CRUD' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdComandoResetEventiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codice() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.CodiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Codice' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.CodiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodiceModello() As String
            Get
                Return CType(Me(Me.tableDispositivo_CRUD.CodiceModelloColumn),String)
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.CodiceModelloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FwUpdateParametri() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.FwUpdateParametriColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FwUpdateParametri' nella tabella 'Dispositivo_CRUD' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.FwUpdateParametriColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndirizzoMemoriaConfigurazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.IndirizzoMemoriaConfigurazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IndirizzoMemoriaConfigurazione' nella tabella 'Dispositivo"& _ 
                            "_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IndirizzoMemoriaConfigurazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PswEn() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.PswEnColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PswEn' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.PswEnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PswUser() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.PswUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PswUser' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.PswUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PswAdv() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.PswAdvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PswAdv' nella tabella 'Dispositivo_CRUD' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.PswAdvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CCPosPayload() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.CCPosPayloadColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CCPosPayload' nella tabella 'Dispositivo_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.CCPosPayloadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FCPosPayload() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.FCPosPayloadColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FCPosPayload' nella tabella 'Dispositivo_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.FCPosPayloadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomerCode() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.CustomerCodeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CustomerCode' nella tabella 'Dispositivo_CRUD' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.CustomerCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodiceFamiglia() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.CodiceFamigliaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceFamiglia' nella tabella 'Dispositivo_CRUD' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.CodiceFamigliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdModelloMisuraParAuth() As String
            Get
                Try 
                    Return CType(Me(Me.tableDispositivo_CRUD.IdModelloMisuraParAuthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IdModelloMisuraParAuth' nella tabella 'Dispositivo_CRUD' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDispositivo_CRUD.IdModelloMisuraParAuthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsV_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.V_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetV_MaxNull()
            Me(Me.tableDispositivo_CRUD.V_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsV_NVNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.V_NVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetV_NVNull()
            Me(Me.tableDispositivo_CRUD.V_NVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.A_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA_MaxNull()
            Me(Me.tableDispositivo_CRUD.A_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsA_NVNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.A_NVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetA_NVNull()
            Me(Me.tableDispositivo_CRUD.A_NVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsW_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.W_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetW_MaxNull()
            Me(Me.tableDispositivo_CRUD.W_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsW_NVNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.W_NVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetW_NVNull()
            Me(Me.tableDispositivo_CRUD.W_NVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKVA_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.KVA_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKVA_MaxNull()
            Me(Me.tableDispositivo_CRUD.KVA_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKVA_NVNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.KVA_NVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKVA_NVNull()
            Me(Me.tableDispositivo_CRUD.KVA_NVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKVAR_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.KVAR_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKVAR_MaxNull()
            Me(Me.tableDispositivo_CRUD.KVAR_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKVAR_NVNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.KVAR_NVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKVAR_NVNull()
            Me(Me.tableDispositivo_CRUD.KVAR_NVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIdModelloRealeNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.IdModelloRealeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIdModelloRealeNull()
            Me(Me.tableDispositivo_CRUD.IdModelloRealeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsContatoriEventiNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.ContatoriEventiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetContatoriEventiNull()
            Me(Me.tableDispositivo_CRUD.ContatoriEventiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAllarmeNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.AllarmeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAllarmeNull()
            Me(Me.tableDispositivo_CRUD.AllarmeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumeroEventiNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.NumeroEventiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumeroEventiNull()
            Me(Me.tableDispositivo_CRUD.NumeroEventiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumeroEventiDaScaricareNull() As Boolean
            Return Me.IsNull(Me.tableDispositivo_CRUD.NumeroEventiDaScaricareColumn)
        End Function
        
    End Class
    
End Class
