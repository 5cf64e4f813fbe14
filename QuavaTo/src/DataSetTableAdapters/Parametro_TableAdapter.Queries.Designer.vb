Namespace DataSetTableAdapters
    
    Partial Public Class Parametro_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, false)>  _
        Public Overridable Overloads Function Insert1(ByVal IdModelloParametro As Long, ByVal IdFamiglia As Global.System.Nullable(Of Long), ByVal CodiceModello As String, ByVal IdModello As Global.System.Nullable(Of Long), ByVal IdMenuParametro As Global.System.Nullable(Of Long), ByVal IdMenuParametroCkb As Global.System.Nullable(Of Long), ByVal IdParametro As Long, ByVal UM As String, ByVal Tipo As String, ByVal IdIndirizzoParametro As Long, ByVal CodiceParametro As String, ByVal IndirizzoModbus As String, ByVal Lunghezza As Short, ByVal Formato As String, ByVal IdParametroEnumeratore As Global.System.Nullable(Of Long), ByVal Scala As Global.System.Nullable(Of Long), ByVal ValoreMin As Long, ByVal ValoreMax As Global.System.Nullable(Of Long), ByVal ValoreDefault As String, ByVal LivelloAccesso As String, ByVal Indirizzo As String, ByVal FunzioneScrittura As Global.System.Nullable(Of Short), ByVal Mask As String, ByVal IdDizionario As String, ByVal Classe As String, ByVal it As String, ByVal en As String, ByVal fr As String, ByVal pl As String, ByVal es As String, ByVal ru As String, ByVal vi As String, ByVal cs As String, ByVal de As String, ByVal zh As String, ByVal tr As String, ByVal ro As String, ByVal pt As String, ByVal hu As String, ByVal el As String, ByVal ind As String, ByVal th As String, ByVal Psw As Global.System.Nullable(Of Long)) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(IdModelloParametro, Long)
            If (IdFamiglia.HasValue = true) Then
                command.Parameters(1).Value = CType(IdFamiglia.Value,Long)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodiceModello Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(CodiceModello,String)
            End If
            If (IdModello.HasValue = true) Then
                command.Parameters(3).Value = CType(IdModello.Value,Long)
            Else
                command.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (IdMenuParametro.HasValue = true) Then
                command.Parameters(4).Value = CType(IdMenuParametro.Value,Long)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (IdMenuParametroCkb.HasValue = true) Then
                command.Parameters(5).Value = CType(IdMenuParametroCkb.Value,Long)
            Else
                command.Parameters(5).Value = Global.System.DBNull.Value
            End If
            command.Parameters(6).Value = CType(IdParametro, Long)
            If (UM Is Nothing) Then
                command.Parameters(7).Value = Global.System.DBNull.Value
            Else
                command.Parameters(7).Value = CType(UM,String)
            End If
            If (Tipo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Tipo")
            Else
                command.Parameters(8).Value = CType(Tipo,String)
            End If
            command.Parameters(9).Value = CType(IdIndirizzoParametro, Long)
            If (CodiceParametro Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodiceParametro")
            Else
                command.Parameters(10).Value = CType(CodiceParametro,String)
            End If
            If (IndirizzoModbus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IndirizzoModbus")
            Else
                command.Parameters(11).Value = CType(IndirizzoModbus,String)
            End If
            command.Parameters(12).Value = CType(Lunghezza, Short)
            If (Formato Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Formato")
            Else
                command.Parameters(13).Value = CType(Formato,String)
            End If
            If (IdParametroEnumeratore.HasValue = true) Then
                command.Parameters(14).Value = CType(IdParametroEnumeratore.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Scala.HasValue = true) Then
                command.Parameters(15).Value = CType(Scala.Value,Long)
            Else
                command.Parameters(15).Value = Global.System.DBNull.Value
            End If
            command.Parameters(16).Value = CType(ValoreMin, Long)
            If (ValoreMax.HasValue = true) Then
                command.Parameters(17).Value = CType(ValoreMax.Value,Long)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (ValoreDefault Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ValoreDefault")
            Else
                command.Parameters(18).Value = CType(ValoreDefault,String)
            End If
            If (LivelloAccesso Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LivelloAccesso")
            Else
                command.Parameters(19).Value = CType(LivelloAccesso,String)
            End If
            If (Indirizzo Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(Indirizzo,String)
            End If
            If (FunzioneScrittura.HasValue = true) Then
                command.Parameters(21).Value = CType(FunzioneScrittura.Value,Short)
            Else
                command.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Mask Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(Mask,String)
            End If
            If (IdDizionario Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IdDizionario")
            Else
                command.Parameters(23).Value = CType(IdDizionario,String)
            End If
            If (Classe Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Classe")
            Else
                command.Parameters(24).Value = CType(Classe,String)
            End If
            If (it Is Nothing) Then
                Throw New Global.System.ArgumentNullException("it")
            Else
                command.Parameters(25).Value = CType(it,String)
            End If
            If (en Is Nothing) Then
                Throw New Global.System.ArgumentNullException("en")
            Else
                command.Parameters(26).Value = CType(en,String)
            End If
            If (fr Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(fr,String)
            End If
            If (pl Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(pl,String)
            End If
            If (es Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(es,String)
            End If
            If (ru Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(ru,String)
            End If
            If (vi Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(vi,String)
            End If
            If (cs Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(cs,String)
            End If
            If (de Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(de,String)
            End If
            If (zh Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(zh,String)
            End If
            If (tr Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(tr,String)
            End If
            If (ro Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(ro,String)
            End If
            If (pt Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(pt,String)
            End If
            If (hu Is Nothing) Then
                command.Parameters(38).Value = Global.System.DBNull.Value
            Else
                command.Parameters(38).Value = CType(hu,String)
            End If
            If (el Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(el,String)
            End If
            If (ind Is Nothing) Then
                command.Parameters(40).Value = Global.System.DBNull.Value
            Else
                command.Parameters(40).Value = CType(ind,String)
            End If
            If (th Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(th,String)
            End If
            If (Psw.HasValue = true) Then
                command.Parameters(42).Value = CType(Psw.Value,Long)
            Else
                command.Parameters(42).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false)>  _
        Public Overridable Overloads Function Update1(ByVal IdMenuParametro As Global.System.Nullable(Of Long), ByVal IdMenuParametroCkb As Global.System.Nullable(Of Long), ByVal UM As String, ByVal Tipo As String, ByVal IdIndirizzoParametro As Long, ByVal CodiceParametro As String, ByVal IndirizzoModbus As String, ByVal Lunghezza As Short, ByVal Formato As String, ByVal IdParametroEnumeratore As Global.System.Nullable(Of Long), ByVal Scala As Global.System.Nullable(Of Long), ByVal ValoreMin As Long, ByVal ValoreMax As Global.System.Nullable(Of Long), ByVal ValoreDefault As String, ByVal LivelloAccesso As String, ByVal Indirizzo As String, ByVal FunzioneScrittura As Global.System.Nullable(Of Short), ByVal Mask As String, ByVal IdDizionario As String, ByVal Classe As String, ByVal it As String, ByVal en As String, ByVal fr As String, ByVal pl As String, ByVal es As String, ByVal ru As String, ByVal vi As String, ByVal cs As String, ByVal de As String, ByVal zh As String, ByVal tr As String, ByVal ro As String, ByVal pt As String, ByVal hu As String, ByVal el As String, ByVal ind As String, ByVal th As String, ByVal Psw As Global.System.Nullable(Of Long), ByVal IdModelloParametro As Long) As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(3)
            If (IdMenuParametro.HasValue = true) Then
                command.Parameters(0).Value = CType(IdMenuParametro.Value,Long)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (IdMenuParametroCkb.HasValue = true) Then
                command.Parameters(1).Value = CType(IdMenuParametroCkb.Value,Long)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (UM Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(UM,String)
            End If
            If (Tipo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Tipo")
            Else
                command.Parameters(3).Value = CType(Tipo,String)
            End If
            command.Parameters(4).Value = CType(IdIndirizzoParametro, Long)
            If (CodiceParametro Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CodiceParametro")
            Else
                command.Parameters(5).Value = CType(CodiceParametro,String)
            End If
            If (IndirizzoModbus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IndirizzoModbus")
            Else
                command.Parameters(6).Value = CType(IndirizzoModbus,String)
            End If
            command.Parameters(7).Value = CType(Lunghezza, Short)
            If (Formato Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Formato")
            Else
                command.Parameters(8).Value = CType(Formato,String)
            End If
            If (IdParametroEnumeratore.HasValue = true) Then
                command.Parameters(9).Value = CType(IdParametroEnumeratore.Value,Long)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Scala.HasValue = true) Then
                command.Parameters(10).Value = CType(Scala.Value,Long)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            command.Parameters(11).Value = CType(ValoreMin, Long)
            If (ValoreMax.HasValue = true) Then
                command.Parameters(12).Value = CType(ValoreMax.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (ValoreDefault Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ValoreDefault")
            Else
                command.Parameters(13).Value = CType(ValoreDefault,String)
            End If
            If (LivelloAccesso Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LivelloAccesso")
            Else
                command.Parameters(14).Value = CType(LivelloAccesso,String)
            End If
            If (Indirizzo Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(Indirizzo,String)
            End If
            If (FunzioneScrittura.HasValue = true) Then
                command.Parameters(16).Value = CType(FunzioneScrittura.Value,Short)
            Else
                command.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Mask Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(Mask,String)
            End If
            If (IdDizionario Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IdDizionario")
            Else
                command.Parameters(18).Value = CType(IdDizionario,String)
            End If
            If (Classe Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Classe")
            Else
                command.Parameters(19).Value = CType(Classe,String)
            End If
            If (it Is Nothing) Then
                Throw New Global.System.ArgumentNullException("it")
            Else
                command.Parameters(20).Value = CType(it,String)
            End If
            If (en Is Nothing) Then
                Throw New Global.System.ArgumentNullException("en")
            Else
                command.Parameters(21).Value = CType(en,String)
            End If
            If (fr Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(fr,String)
            End If
            If (pl Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(pl,String)
            End If
            If (es Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(es,String)
            End If
            If (ru Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(ru,String)
            End If
            If (vi Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(vi,String)
            End If
            If (cs Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(cs,String)
            End If
            If (de Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(de,String)
            End If
            If (zh Is Nothing) Then
                command.Parameters(29).Value = Global.System.DBNull.Value
            Else
                command.Parameters(29).Value = CType(zh,String)
            End If
            If (tr Is Nothing) Then
                command.Parameters(30).Value = Global.System.DBNull.Value
            Else
                command.Parameters(30).Value = CType(tr,String)
            End If
            If (ro Is Nothing) Then
                command.Parameters(31).Value = Global.System.DBNull.Value
            Else
                command.Parameters(31).Value = CType(ro,String)
            End If
            If (pt Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(pt,String)
            End If
            If (hu Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(hu,String)
            End If
            If (el Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(el,String)
            End If
            If (ind Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(ind,String)
            End If
            If (th Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(th,String)
            End If
            If (Psw.HasValue = true) Then
                command.Parameters(37).Value = CType(Psw.Value,Long)
            Else
                command.Parameters(37).Value = Global.System.DBNull.Value
            End If
            command.Parameters(38).Value = CType(IdModelloParametro, Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
