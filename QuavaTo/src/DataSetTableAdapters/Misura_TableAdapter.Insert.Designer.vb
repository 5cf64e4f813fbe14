Option Strict Off
Option Explicit On

Namespace DataSetTableAdapters
    
    Partial Public Class Misura_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal IdModelloMisura As Long, ByVal IdFamiglia As Global.System.Nullable(Of Long), ByVal CodiceModello As String, ByVal IdModello As Global.System.Nullable(Of Long), ByVal IdMenuMisura As Global.System.Nullable(Of Short), ByVal IndicatoreDefault As String, ByVal FSIndicatore As Global.System.Nullable(Of Long), ByVal IdMisura As Long, ByVal UM As String, ByVal Log As Boolean, ByVal Tipo As String, ByVal Indicatori As String, ByVal Scalabile As Boolean, ByVal TipoArmonica As String, ByVal IndiceArmonica As Short, ByVal FaseArmonica As Global.System.Nullable(Of Short), ByVal IdIndirizzo As Long, ByVal IdMisuraMin As Global.System.Nullable(Of Long), ByVal IdMisuraMax As Global.System.Nullable(Of Long), ByVal IdMisuraAvg As Global.System.Nullable(Of Long), ByVal IndirizzoModbus As String, ByVal Lunghezza As Short, ByVal Formato As String, ByVal Accesso As String, ByVal Scala As Long, ByVal IdMisuraEnumeratore As Global.System.Nullable(Of Long), ByVal Precisione As Global.System.Nullable(Of Short), ByVal Mask As String, ByVal IdDizionario As String, ByVal Classe As String, ByVal it As String, ByVal en As String, ByVal fr As String, ByVal pl As String, ByVal es As String, ByVal ru As String, ByVal vi As String, ByVal cs As String, ByVal de As String, ByVal zh As String, ByVal tr As String, ByVal ro As String, ByVal pt As String, ByVal hu As String, ByVal el As String, ByVal ind As String, ByVal th As String, ByVal IDDizionarioBreve As String, ByVal ClasseBreve As String, ByVal itBreve As String, ByVal enBreve As String, ByVal frBreve As String, ByVal plBreve As String, ByVal esBreve As String, ByVal ruBreve As String, ByVal viBreve As String, ByVal csBreve As String, ByVal deBreve As String, ByVal zhBreve As String, ByVal trBreve As String, ByVal roBreve As String, ByVal ptBreve As String, ByVal huBreve As String, ByVal elBreve As String, ByVal indBreve As String, ByVal thBreve As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(IdModelloMisura,Long)
            If (IdFamiglia.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(IdFamiglia.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (CodiceModello Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodiceModello,String)
            End If
            If (IdModello.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(IdModello.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (IdMenuMisura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(IdMenuMisura.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (IndicatoreDefault Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(IndicatoreDefault,String)
            End If
            If (FSIndicatore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(FSIndicatore.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(IdMisura,Long)
            If (UM Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(UM,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(Log,Boolean)
            If (Tipo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Tipo,String)
            End If
            If (Indicatori Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Indicatori,String)
            End If
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(Scalabile,Boolean)
            If (TipoArmonica Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(TipoArmonica,String)
            End If
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(IndiceArmonica,Short)
            If (FaseArmonica.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(FaseArmonica.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(IdIndirizzo,Long)
            If (IdMisuraMin.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(IdMisuraMin.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraMax.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(IdMisuraMax.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraAvg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(IdMisuraAvg.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (IndirizzoModbus Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(IndirizzoModbus,String)
            End If
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(Lunghezza,Short)
            If (Formato Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Formato,String)
            End If
            If (Accesso Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Accesso,String)
            End If
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(Scala,Long)
            If (IdMisuraEnumeratore.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(IdMisuraEnumeratore.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Precisione.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Precisione.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Mask Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Mask,String)
            End If
            If (IdDizionario Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IdDizionario")
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(IdDizionario,String)
            End If
            If (Classe Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Classe")
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Classe,String)
            End If
            If (it Is Nothing) Then
                Throw New Global.System.ArgumentNullException("it")
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(it,String)
            End If
            If (en Is Nothing) Then
                Throw New Global.System.ArgumentNullException("en")
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(en,String)
            End If
            If (fr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(fr,String)
            End If
            If (pl Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(pl,String)
            End If
            If (es Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(es,String)
            End If
            If (ru Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ru,String)
            End If
            If (vi Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(vi,String)
            End If
            If (cs Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(cs,String)
            End If
            If (de Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(de,String)
            End If
            If (zh Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(zh,String)
            End If
            If (tr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(tr,String)
            End If
            If (ro Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(ro,String)
            End If
            If (pt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(pt,String)
            End If
            If (hu Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(hu,String)
            End If
            If (el Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(el,String)
            End If
            If (ind Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(ind,String)
            End If
            If (th Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(th,String)
            End If
            If (IDDizionarioBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IDDizionarioBreve")
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(IDDizionarioBreve,String)
            End If
            If (ClasseBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ClasseBreve")
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(ClasseBreve,String)
            End If
            If (itBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("itBreve")
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(itBreve,String)
            End If
            If (enBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("enBreve")
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(enBreve,String)
            End If
            If (frBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(frBreve,String)
            End If
            If (plBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(plBreve,String)
            End If
            If (esBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(esBreve,String)
            End If
            If (ruBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(ruBreve,String)
            End If
            If (viBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(viBreve,String)
            End If
            If (csBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(csBreve,String)
            End If
            If (deBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(deBreve,String)
            End If
            If (zhBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(zhBreve,String)
            End If
            If (trBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(trBreve,String)
            End If
            If (roBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(roBreve,String)
            End If
            If (ptBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(ptBreve,String)
            End If
            If (huBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(huBreve,String)
            End If
            If (elBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(elBreve,String)
            End If
            If (indBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(indBreve,String)
            End If
            If (thBreve Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(thBreve,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
