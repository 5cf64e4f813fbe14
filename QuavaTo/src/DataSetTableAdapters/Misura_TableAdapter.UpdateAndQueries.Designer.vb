Namespace DataSetTableAdapters
    
    Partial Public Class Misura_TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal IdFamiglia As Global.System.Nullable(Of Long),  _
                    ByVal CodiceModello As String,  _
                    ByVal IdModello As Global.System.Nullable(Of Long),  _
                    ByVal IdMenuMisura As Global.System.Nullable(Of Short),  _
                    ByVal IndicatoreDefault As String,  _
                    ByVal FSIndicatore As Global.System.Nullable(Of Long),  _
                    ByVal IdMisura As Long,  _
                    ByVal UM As String,  _
                    ByVal Log As Boolean,  _
                    ByVal Tipo As String,  _
                    ByVal Indicatori As String,  _
                    ByVal Scalabile As Boolean,  _
                    ByVal TipoArmonica As String,  _
                    ByVal IndiceArmonica As Short,  _
                    ByVal FaseArmonica As Global.System.Nullable(Of Short),  _
                    ByVal IdIndirizzo As Long,  _
                    ByVal IdMisuraMin As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraMax As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraAvg As Global.System.Nullable(Of Long),  _
                    ByVal IndirizzoModbus As String,  _
                    ByVal Lunghezza As Short,  _
                    ByVal Formato As String,  _
                    ByVal Accesso As String,  _
                    ByVal Scala As Long,  _
                    ByVal IdMisuraEnumeratore As Global.System.Nullable(Of Long),  _
                    ByVal Precisione As Global.System.Nullable(Of Short),  _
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
                    ByVal thBreve As String,  _
                    ByVal Original_IdModelloMisura As Long,  _
                    ByVal Original_IdFamiglia As Global.System.Nullable(Of Long),  _
                    ByVal Original_CodiceModello As String,  _
                    ByVal Original_IdModello As Global.System.Nullable(Of Long),  _
                    ByVal Original_IdMenuMisura As Global.System.Nullable(Of Short),  _
                    ByVal Original_IndicatoreDefault As String,  _
                    ByVal Original_FSIndicatore As Global.System.Nullable(Of Long),  _
                    ByVal Original_IdMisura As Long,  _
                    ByVal Original_UM As String,  _
                    ByVal Original_Log As Boolean,  _
                    ByVal Original_Tipo As String,  _
                    ByVal Original_Indicatori As String,  _
                    ByVal Original_Scalabile As Boolean,  _
                    ByVal Original_TipoArmonica As String,  _
                    ByVal Original_IndiceArmonica As Short,  _
                    ByVal Original_FaseArmonica As Global.System.Nullable(Of Short),  _
                    ByVal Original_IdIndirizzo As Long,  _
                    ByVal Original_IdMisuraMin As Global.System.Nullable(Of Long),  _
                    ByVal Original_IdMisuraMax As Global.System.Nullable(Of Long),  _
                    ByVal Original_IdMisuraAvg As Global.System.Nullable(Of Long),  _
                    ByVal Original_IndirizzoModbus As String,  _
                    ByVal Original_Lunghezza As Short,  _
                    ByVal Original_Formato As String,  _
                    ByVal Original_Accesso As String,  _
                    ByVal Original_Scala As Long,  _
                    ByVal Original_IdMisuraEnumeratore As Global.System.Nullable(Of Long),  _
                    ByVal Original_Precisione As Global.System.Nullable(Of Short),  _
                    ByVal Original_Mask As String,  _
                    ByVal Original_IdDizionario As String,  _
                    ByVal Original_Classe As String,  _
                    ByVal Original_it As String,  _
                    ByVal Original_en As String,  _
                    ByVal Original_fr As String,  _
                    ByVal Original_pl As String,  _
                    ByVal Original_es As String,  _
                    ByVal Original_ru As String,  _
                    ByVal Original_vi As String,  _
                    ByVal Original_cs As String,  _
                    ByVal Original_de As String,  _
                    ByVal Original_zh As String,  _
                    ByVal Original_tr As String,  _
                    ByVal Original_ro As String,  _
                    ByVal Original_pt As String,  _
                    ByVal Original_hu As String,  _
                    ByVal Original_el As String,  _
                    ByVal Original_ind As String,  _
                    ByVal Original_th As String,  _
                    ByVal Original_IDDizionarioBreve As String,  _
                    ByVal Original_ClasseBreve As String,  _
                    ByVal Original_itBreve As String,  _
                    ByVal Original_enBreve As String,  _
                    ByVal Original_frBreve As String,  _
                    ByVal Original_plBreve As String,  _
                    ByVal Original_esBreve As String,  _
                    ByVal Original_ruBreve As String,  _
                    ByVal Original_viBreve As String,  _
                    ByVal Original_csBreve As String,  _
                    ByVal Original_deBreve As String,  _
                    ByVal Original_zhBreve As String,  _
                    ByVal Original_trBreve As String,  _
                    ByVal Original_roBreve As String,  _
                    ByVal Original_ptBreve As String,  _
                    ByVal Original_huBreve As String,  _
                    ByVal Original_elBreve As String,  _
                    ByVal Original_indBreve As String,  _
                    ByVal Original_thBreve As String) As Integer
            Return Me.Update(Original_IdModelloMisura, IdFamiglia, CodiceModello, IdModello, IdMenuMisura, IndicatoreDefault, FSIndicatore, IdMisura, UM, Log, Tipo, Indicatori, Scalabile, TipoArmonica, IndiceArmonica, FaseArmonica, IdIndirizzo, IdMisuraMin, IdMisuraMax, IdMisuraAvg, IndirizzoModbus, Lunghezza, Formato, Accesso, Scala, IdMisuraEnumeratore, Precisione, Mask, IdDizionario, Classe, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th, IDDizionarioBreve, ClasseBreve, itBreve, enBreve, frBreve, plBreve, esBreve, ruBreve, viBreve, csBreve, deBreve, zhBreve, trBreve, roBreve, ptBreve, huBreve, elBreve, indBreve, thBreve, Original_IdModelloMisura, Original_IdFamiglia, Original_CodiceModello, Original_IdModello, Original_IdMenuMisura, Original_IndicatoreDefault, Original_FSIndicatore, Original_IdMisura, Original_UM, Original_Log, Original_Tipo, Original_Indicatori, Original_Scalabile, Original_TipoArmonica, Original_IndiceArmonica, Original_FaseArmonica, Original_IdIndirizzo, Original_IdMisuraMin, Original_IdMisuraMax, Original_IdMisuraAvg, Original_IndirizzoModbus, Original_Lunghezza, Original_Formato, Original_Accesso, Original_Scala, Original_IdMisuraEnumeratore, Original_Precisione, Original_Mask, Original_IdDizionario, Original_Classe, Original_it, Original_en, Original_fr, Original_pl, Original_es, Original_ru, Original_vi, Original_cs, Original_de, Original_zh, Original_tr, Original_ro, Original_pt, Original_hu, Original_el, Original_ind, Original_th, Original_IDDizionarioBreve, Original_ClasseBreve, Original_itBreve, Original_enBreve, Original_frBreve, Original_plBreve, Original_esBreve, Original_ruBreve, Original_viBreve, Original_csBreve, Original_deBreve, Original_zhBreve, Original_trBreve, Original_roBreve, Original_ptBreve, Original_huBreve, Original_elBreve, Original_indBreve, Original_thBreve)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, false)>  _
        Public Overloads Overridable Function DeleteAll() As Integer
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(1)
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
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Insert1( _
                    ByVal IdModelloMisura As Long,  _
                    ByVal IdFamiglia As Global.System.Nullable(Of Long),  _
                    ByVal CodiceModello As String,  _
                    ByVal IdModello As Global.System.Nullable(Of Long),  _
                    ByVal IdMenuMisura As Global.System.Nullable(Of Short),  _
                    ByVal IndicatoreDefault As String,  _
                    ByVal FSIndicatore As Global.System.Nullable(Of Long),  _
                    ByVal IdMisura As Long,  _
                    ByVal UM As String,  _
                    ByVal Log As Boolean,  _
                    ByVal Tipo As String,  _
                    ByVal Indicatori As String,  _
                    ByVal Scalabile As Boolean,  _
                    ByVal TipoArmonica As String,  _
                    ByVal IndiceArmonica As Short,  _
                    ByVal FaseArmonica As Global.System.Nullable(Of Short),  _
                    ByVal IdIndirizzo As Long,  _
                    ByVal IdMisuraMin As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraMax As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraAvg As Global.System.Nullable(Of Long),  _
                    ByVal IndirizzoModbus As String,  _
                    ByVal Lunghezza As Short,  _
                    ByVal Formato As String,  _
                    ByVal Accesso As String,  _
                    ByVal Scala As Long,  _
                    ByVal IdMisuraEnumeratore As Global.System.Nullable(Of Long),  _
                    ByVal Precisione As Global.System.Nullable(Of Short),  _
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
                    ByVal thBreve As String) As Object
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(2)
            command.Parameters(0).Value = CType(IdModelloMisura,Long)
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
            If (IdMenuMisura.HasValue = true) Then
                command.Parameters(4).Value = CType(IdMenuMisura.Value,Short)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (IndicatoreDefault Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(IndicatoreDefault,String)
            End If
            If (FSIndicatore.HasValue = true) Then
                command.Parameters(6).Value = CType(FSIndicatore.Value,Long)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            command.Parameters(7).Value = CType(IdMisura,Long)
            If (UM Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(UM,String)
            End If
            command.Parameters(9).Value = CType(Log,Boolean)
            If (Tipo Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(Tipo,String)
            End If
            If (Indicatori Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(Indicatori,String)
            End If
            command.Parameters(12).Value = CType(Scalabile,Boolean)
            If (TipoArmonica Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(TipoArmonica,String)
            End If
            command.Parameters(14).Value = CType(IndiceArmonica,Short)
            If (FaseArmonica.HasValue = true) Then
                command.Parameters(15).Value = CType(FaseArmonica.Value,Short)
            Else
                command.Parameters(15).Value = Global.System.DBNull.Value
            End If
            command.Parameters(16).Value = CType(IdIndirizzo,Long)
            If (IdMisuraMin.HasValue = true) Then
                command.Parameters(17).Value = CType(IdMisuraMin.Value,Long)
            Else
                command.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraMax.HasValue = true) Then
                command.Parameters(18).Value = CType(IdMisuraMax.Value,Long)
            Else
                command.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraAvg.HasValue = true) Then
                command.Parameters(19).Value = CType(IdMisuraAvg.Value,Long)
            Else
                command.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (IndirizzoModbus Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(IndirizzoModbus,String)
            End If
            command.Parameters(21).Value = CType(Lunghezza,Short)
            If (Formato Is Nothing) Then
                command.Parameters(22).Value = Global.System.DBNull.Value
            Else
                command.Parameters(22).Value = CType(Formato,String)
            End If
            If (Accesso Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(Accesso,String)
            End If
            command.Parameters(24).Value = CType(Scala,Long)
            If (IdMisuraEnumeratore.HasValue = true) Then
                command.Parameters(25).Value = CType(IdMisuraEnumeratore.Value,Long)
            Else
                command.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Precisione.HasValue = true) Then
                command.Parameters(26).Value = CType(Precisione.Value,Short)
            Else
                command.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Mask Is Nothing) Then
                command.Parameters(27).Value = Global.System.DBNull.Value
            Else
                command.Parameters(27).Value = CType(Mask,String)
            End If
            If (IdDizionario Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IdDizionario")
            Else
                command.Parameters(28).Value = CType(IdDizionario,String)
            End If
            If (Classe Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Classe")
            Else
                command.Parameters(29).Value = CType(Classe,String)
            End If
            If (it Is Nothing) Then
                Throw New Global.System.ArgumentNullException("it")
            Else
                command.Parameters(30).Value = CType(it,String)
            End If
            If (en Is Nothing) Then
                Throw New Global.System.ArgumentNullException("en")
            Else
                command.Parameters(31).Value = CType(en,String)
            End If
            If (fr Is Nothing) Then
                command.Parameters(32).Value = Global.System.DBNull.Value
            Else
                command.Parameters(32).Value = CType(fr,String)
            End If
            If (pl Is Nothing) Then
                command.Parameters(33).Value = Global.System.DBNull.Value
            Else
                command.Parameters(33).Value = CType(pl,String)
            End If
            If (es Is Nothing) Then
                command.Parameters(34).Value = Global.System.DBNull.Value
            Else
                command.Parameters(34).Value = CType(es,String)
            End If
            If (ru Is Nothing) Then
                command.Parameters(35).Value = Global.System.DBNull.Value
            Else
                command.Parameters(35).Value = CType(ru,String)
            End If
            If (vi Is Nothing) Then
                command.Parameters(36).Value = Global.System.DBNull.Value
            Else
                command.Parameters(36).Value = CType(vi,String)
            End If
            If (cs Is Nothing) Then
                command.Parameters(37).Value = Global.System.DBNull.Value
            Else
                command.Parameters(37).Value = CType(cs,String)
            End If
            If (de Is Nothing) Then
                command.Parameters(38).Value = Global.System.DBNull.Value
            Else
                command.Parameters(38).Value = CType(de,String)
            End If
            If (zh Is Nothing) Then
                command.Parameters(39).Value = Global.System.DBNull.Value
            Else
                command.Parameters(39).Value = CType(zh,String)
            End If
            If (tr Is Nothing) Then
                command.Parameters(40).Value = Global.System.DBNull.Value
            Else
                command.Parameters(40).Value = CType(tr,String)
            End If
            If (ro Is Nothing) Then
                command.Parameters(41).Value = Global.System.DBNull.Value
            Else
                command.Parameters(41).Value = CType(ro,String)
            End If
            If (pt Is Nothing) Then
                command.Parameters(42).Value = Global.System.DBNull.Value
            Else
                command.Parameters(42).Value = CType(pt,String)
            End If
            If (hu Is Nothing) Then
                command.Parameters(43).Value = Global.System.DBNull.Value
            Else
                command.Parameters(43).Value = CType(hu,String)
            End If
            If (el Is Nothing) Then
                command.Parameters(44).Value = Global.System.DBNull.Value
            Else
                command.Parameters(44).Value = CType(el,String)
            End If
            If (ind Is Nothing) Then
                command.Parameters(45).Value = Global.System.DBNull.Value
            Else
                command.Parameters(45).Value = CType(ind,String)
            End If
            If (th Is Nothing) Then
                command.Parameters(46).Value = Global.System.DBNull.Value
            Else
                command.Parameters(46).Value = CType(th,String)
            End If
            If (IDDizionarioBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IDDizionarioBreve")
            Else
                command.Parameters(47).Value = CType(IDDizionarioBreve,String)
            End If
            If (ClasseBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ClasseBreve")
            Else
                command.Parameters(48).Value = CType(ClasseBreve,String)
            End If
            If (itBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("itBreve")
            Else
                command.Parameters(49).Value = CType(itBreve,String)
            End If
            If (enBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("enBreve")
            Else
                command.Parameters(50).Value = CType(enBreve,String)
            End If
            If (frBreve Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(frBreve,String)
            End If
            If (plBreve Is Nothing) Then
                command.Parameters(52).Value = Global.System.DBNull.Value
            Else
                command.Parameters(52).Value = CType(plBreve,String)
            End If
            If (esBreve Is Nothing) Then
                command.Parameters(53).Value = Global.System.DBNull.Value
            Else
                command.Parameters(53).Value = CType(esBreve,String)
            End If
            If (ruBreve Is Nothing) Then
                command.Parameters(54).Value = Global.System.DBNull.Value
            Else
                command.Parameters(54).Value = CType(ruBreve,String)
            End If
            If (viBreve Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(viBreve,String)
            End If
            If (csBreve Is Nothing) Then
                command.Parameters(56).Value = Global.System.DBNull.Value
            Else
                command.Parameters(56).Value = CType(csBreve,String)
            End If
            If (deBreve Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(deBreve,String)
            End If
            If (zhBreve Is Nothing) Then
                command.Parameters(58).Value = Global.System.DBNull.Value
            Else
                command.Parameters(58).Value = CType(zhBreve,String)
            End If
            If (trBreve Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(trBreve,String)
            End If
            If (roBreve Is Nothing) Then
                command.Parameters(60).Value = Global.System.DBNull.Value
            Else
                command.Parameters(60).Value = CType(roBreve,String)
            End If
            If (ptBreve Is Nothing) Then
                command.Parameters(61).Value = Global.System.DBNull.Value
            Else
                command.Parameters(61).Value = CType(ptBreve,String)
            End If
            If (huBreve Is Nothing) Then
                command.Parameters(62).Value = Global.System.DBNull.Value
            Else
                command.Parameters(62).Value = CType(huBreve,String)
            End If
            If (elBreve Is Nothing) Then
                command.Parameters(63).Value = Global.System.DBNull.Value
            Else
                command.Parameters(63).Value = CType(elBreve,String)
            End If
            If (indBreve Is Nothing) Then
                command.Parameters(64).Value = Global.System.DBNull.Value
            Else
                command.Parameters(64).Value = CType(indBreve,String)
            End If
            If (thBreve Is Nothing) Then
                command.Parameters(65).Value = Global.System.DBNull.Value
            Else
                command.Parameters(65).Value = CType(thBreve,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update1( _
                    ByVal IdMenuMisura As Global.System.Nullable(Of Short),  _
                    ByVal IndicatoreDefault As String,  _
                    ByVal FSIndicatore As Global.System.Nullable(Of Long),  _
                    ByVal UM As String,  _
                    ByVal Log As Boolean,  _
                    ByVal Tipo As String,  _
                    ByVal Indicatori As String,  _
                    ByVal Scalabile As Boolean,  _
                    ByVal TipoArmonica As String,  _
                    ByVal IndiceArmonica As Short,  _
                    ByVal FaseArmonica As Global.System.Nullable(Of Short),  _
                    ByVal IdIndirizzo As Long,  _
                    ByVal IdMisuraMin As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraMax As Global.System.Nullable(Of Long),  _
                    ByVal IdMisuraAvg As Global.System.Nullable(Of Long),  _
                    ByVal IndirizzoModbus As String,  _
                    ByVal Lunghezza As Short,  _
                    ByVal Formato As String,  _
                    ByVal Accesso As String,  _
                    ByVal Scala As Long,  _
                    ByVal IdMisuraEnumeratore As Global.System.Nullable(Of Long),  _
                    ByVal Precisione As Global.System.Nullable(Of Short),  _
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
                    ByVal thBreve As String,  _
                    ByVal IdModelloMisura As Long) As Object
            Dim command As Global.System.Data.SQLite.SQLiteCommand = Me.CommandCollection(3)
            If (IdMenuMisura.HasValue = true) Then
                command.Parameters(0).Value = CType(IdMenuMisura.Value,Short)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (IndicatoreDefault Is Nothing) Then
                command.Parameters(1).Value = Global.System.DBNull.Value
            Else
                command.Parameters(1).Value = CType(IndicatoreDefault,String)
            End If
            If (FSIndicatore.HasValue = true) Then
                command.Parameters(2).Value = CType(FSIndicatore.Value,Long)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (UM Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(UM,String)
            End If
            command.Parameters(4).Value = CType(Log,Boolean)
            If (Tipo Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(Tipo,String)
            End If
            If (Indicatori Is Nothing) Then
                command.Parameters(6).Value = Global.System.DBNull.Value
            Else
                command.Parameters(6).Value = CType(Indicatori,String)
            End If
            command.Parameters(7).Value = CType(Scalabile,Boolean)
            If (TipoArmonica Is Nothing) Then
                command.Parameters(8).Value = Global.System.DBNull.Value
            Else
                command.Parameters(8).Value = CType(TipoArmonica,String)
            End If
            command.Parameters(9).Value = CType(IndiceArmonica,Short)
            If (FaseArmonica.HasValue = true) Then
                command.Parameters(10).Value = CType(FaseArmonica.Value,Short)
            Else
                command.Parameters(10).Value = Global.System.DBNull.Value
            End If
            command.Parameters(11).Value = CType(IdIndirizzo,Long)
            If (IdMisuraMin.HasValue = true) Then
                command.Parameters(12).Value = CType(IdMisuraMin.Value,Long)
            Else
                command.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraMax.HasValue = true) Then
                command.Parameters(13).Value = CType(IdMisuraMax.Value,Long)
            Else
                command.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (IdMisuraAvg.HasValue = true) Then
                command.Parameters(14).Value = CType(IdMisuraAvg.Value,Long)
            Else
                command.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (IndirizzoModbus Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(IndirizzoModbus,String)
            End If
            command.Parameters(16).Value = CType(Lunghezza,Short)
            If (Formato Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(Formato,String)
            End If
            If (Accesso Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(Accesso,String)
            End If
            command.Parameters(19).Value = CType(Scala,Long)
            If (IdMisuraEnumeratore.HasValue = true) Then
                command.Parameters(20).Value = CType(IdMisuraEnumeratore.Value,Long)
            Else
                command.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Precisione.HasValue = true) Then
                command.Parameters(21).Value = CType(Precisione.Value,Short)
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
            If (IDDizionarioBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IDDizionarioBreve")
            Else
                command.Parameters(42).Value = CType(IDDizionarioBreve,String)
            End If
            If (ClasseBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ClasseBreve")
            Else
                command.Parameters(43).Value = CType(ClasseBreve,String)
            End If
            If (itBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("itBreve")
            Else
                command.Parameters(44).Value = CType(itBreve,String)
            End If
            If (enBreve Is Nothing) Then
                Throw New Global.System.ArgumentNullException("enBreve")
            Else
                command.Parameters(45).Value = CType(enBreve,String)
            End If
            If (frBreve Is Nothing) Then
                command.Parameters(46).Value = Global.System.DBNull.Value
            Else
                command.Parameters(46).Value = CType(frBreve,String)
            End If
            If (plBreve Is Nothing) Then
                command.Parameters(47).Value = Global.System.DBNull.Value
            Else
                command.Parameters(47).Value = CType(plBreve,String)
            End If
            If (esBreve Is Nothing) Then
                command.Parameters(48).Value = Global.System.DBNull.Value
            Else
                command.Parameters(48).Value = CType(esBreve,String)
            End If
            If (ruBreve Is Nothing) Then
                command.Parameters(49).Value = Global.System.DBNull.Value
            Else
                command.Parameters(49).Value = CType(ruBreve,String)
            End If
            If (viBreve Is Nothing) Then
                command.Parameters(50).Value = Global.System.DBNull.Value
            Else
                command.Parameters(50).Value = CType(viBreve,String)
            End If
            If (csBreve Is Nothing) Then
                command.Parameters(51).Value = Global.System.DBNull.Value
            Else
                command.Parameters(51).Value = CType(csBreve,String)
            End If
            If (deBreve Is Nothing) Then
                command.Parameters(52).Value = Global.System.DBNull.Value
            Else
                command.Parameters(52).Value = CType(deBreve,String)
            End If
            If (zhBreve Is Nothing) Then
                command.Parameters(53).Value = Global.System.DBNull.Value
            Else
                command.Parameters(53).Value = CType(zhBreve,String)
            End If
            If (trBreve Is Nothing) Then
                command.Parameters(54).Value = Global.System.DBNull.Value
            Else
                command.Parameters(54).Value = CType(trBreve,String)
            End If
            If (roBreve Is Nothing) Then
                command.Parameters(55).Value = Global.System.DBNull.Value
            Else
                command.Parameters(55).Value = CType(roBreve,String)
            End If
            If (ptBreve Is Nothing) Then
                command.Parameters(56).Value = Global.System.DBNull.Value
            Else
                command.Parameters(56).Value = CType(ptBreve,String)
            End If
            If (huBreve Is Nothing) Then
                command.Parameters(57).Value = Global.System.DBNull.Value
            Else
                command.Parameters(57).Value = CType(huBreve,String)
            End If
            If (elBreve Is Nothing) Then
                command.Parameters(58).Value = Global.System.DBNull.Value
            Else
                command.Parameters(58).Value = CType(elBreve,String)
            End If
            If (indBreve Is Nothing) Then
                command.Parameters(59).Value = Global.System.DBNull.Value
            Else
                command.Parameters(59).Value = CType(indBreve,String)
            End If
            If (thBreve Is Nothing) Then
                command.Parameters(60).Value = Global.System.DBNull.Value
            Else
                command.Parameters(60).Value = CType(thBreve,String)
            End If
            command.Parameters(61).Value = CType(IdModelloMisura,Long)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return Nothing
            Else
                Return CType(returnValue,Object)
            End If
        End Function
    End Class
    
End Namespace
