' Drives the yearly work-plan form: the Save button and grid, calendar and button handlers edit
' the in-memory plan, work groups and personnel assignments, then persist them. Plan edits change
' rows of the Plan table in memory. They set PlanDegisti and refresh the calendar through
' TakvimiGuncelle, and nothing is written until Kaydet calls PlaniKaydet. Group saves and deletes
' run in their own serializable transactions and first compare the stored row version through
' SurumKontrol. The Yukleniyor flag is raised around every programmatic reload so that cell-change
' handlers do not mark the plan as edited, and Hazir gates every handler.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon
Imports ObredexForms
Imports PelviVia.Library
Imports PelviVia.DataModel

Partial Public Class FrmYillikCalismaPlani
    Inherits XtraForm

    Private Sub Kaydet(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick
        ' Save is shared by all tabs, so the selected tab decides the target: the groups and
        ' personnel tabs go to their own save handlers, and only the remaining tabs save the plan.
        If Not Hazir OrElse Not Yetki.Personel(Obredex.Yetki.Personel.PersonelTanim, True) Then Exit Sub
        If tablar.SelectedTabPage Is tabGruplar Then
            GrupKaydetTik(sender, e)
            Exit Sub
        ElseIf tablar.SelectedTabPage Is tabPersonel Then
            AtamaKaydetTik(sender, e)
            Exit Sub
        End If
        Try
            ' A plan reload after saving would overwrite the group and assignment editors, so
            ' pending edits there must be saved or cleared first.
            If GrupDegisti OrElse AtamaDegisti Then Throw New InvalidOperationException("Önce grup veya personel seçimini kendi sekmesinden kaydediniz ya da Temizle ile vazgeçiniz.")
            ' Committing the open cell editor and validating the focused row of both grids puts
            ' typed values into Plan; a row that fails validation stops the save.
            viewCalisma.CloseEditor()
            If Not viewCalisma.UpdateCurrentRow() Then Exit Sub
            viewTatil.CloseEditor()
            If Not viewTatil.UpdateCurrentRow() Then Exit Sub
            PlaniKaydet()
            PlanDegisti = False
            ' Raised before reloading so that PlanHucreDegisti ignores the cell changes the reload
            ' causes; Finally lowers it again on success or failure.
            Yukleniyor = True
            SecimiYukle()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
        End Try
    End Sub

    ''' <summary>
    ''' Both dates must be set, ordered, and inside PlanYili. For example, with PlanYili 2024, a
    ''' range from 2024-12-20 to 2025-01-05 is rejected.
    ''' </summary>
    Private Sub AraligiDogrula()
        If txtBas.EditValue Is Nothing OrElse txtBit.EditValue Is Nothing OrElse
           txtBas.DateTime.Date > txtBit.DateTime.Date OrElse
           txtBas.DateTime.Year <> PlanYili OrElse txtBit.DateTime.Year <> PlanYili Then
            Throw New ArgumentException("Seçili yıl içinde geçerli bir başlangıç ve bitiş tarihi giriniz.")
        End If
    End Sub

    ''' <summary>
    ''' Copies a weekday pattern onto every plan row in the date range. Each of the seven day
    ''' editors, Monday first, gives the definition id for that weekday; a weekday left empty keeps
    ''' its existing value.
    ''' </summary>
    Private Sub Aktar(tatil As Boolean)
        If Not Hazir OrElse GrupId = 0 Then Exit Sub
        YetkiDogrula()
        AraligiDogrula()
        Dim gunler = If(tatil,
            {txtTatPzt, txtTatSal, txtTatCar, txtTatPer, txtTatCum, txtTatCmt, txtTatPaz},
            {txtCalPzt, txtCalSal, txtCalCar, txtCalPer, txtCalCum, txtCalCmt, txtCalPaz})
        If gunler.All(Function(x) IdDegeri(x.EditValue) = 0) Then Throw New ArgumentException("En az bir gün için tanım seçiniz. Boş bırakılan günler değiştirilmez.")
        Dim plnkolon = If(tatil, "PLNTATID", "PLNCSTID")
        ' Holiday definitions whose TATALAN is 8 are collected into a set, so that
        ' HaftalikTatilKorunmali can test each row with one lookup.
        Dim resmiTatillerIda = Tatiller.AsEnumerable().
            Where(Function(t) CInt(t!TATALAN) = 8).
            Select(Function(t) CInt(t!ID))
        Dim resmiTatilIds As New HashSet(Of Integer)(resmiTatillerIda)
        Dim dokunulacakTatil = 0
        For Each r As DataRow In Plan.Rows
            Dim trh = CDate(r!PLNTARIH)
            ' Converts .NET DayOfWeek (Sunday = 0) to a Monday-based index into gunler: Monday 1
            ' becomes 0 and Sunday 0 becomes (0+6) Mod 7 = 6, the Pazar editor.
            Dim gun = (trh.DayOfWeek + 6) Mod 7
            If trh < txtBas.DateTime.Date OrElse trh > txtBit.DateTime.Date OrElse
               IdDegeri(gunler(gun).EditValue) = 0 Then Continue For
            ' Protected holiday rows are only counted and skipped, and the count is reported in
            ' lblPlanNot after the loop.
            If tatil AndAlso HaftalikTatilKorunmali(r, resmiTatilIds) Then
                dokunulacakTatil += 1
                Continue For
            End If
            r(plnkolon) = CInt(gunler(gun).EditValue)
            ' A weekly holiday applies to the whole day, so any start and end times left from an
            ' earlier entry are cleared.
            If tatil Then
                r!PLNTATBAS = DBNull.Value
                r!PLNTATBIT = DBNull.Value
            End If
        Next
        PlanDegisti = True
        TakvimiGuncelle()
        If dokunulacakTatil > 0 Then lblPlanNot.Text = dokunulacakTatil.ToString() & " resmî tatil günü/saat aralığı korundu. Değiştirmek için Özel Tatil veya plan satırını kullanınız. Kaydet (F2) ile planı kaydediniz."
    End Sub

    ''' <summary>
    ''' A row is protected when its holiday id is in resmiIdler, or when PLNTATBAS or PLNTATBIT
    ''' holds a value. For example, a row with a holiday id outside the set, no start and an end
    ''' time is still protected, because the OrElse operand on PLNTATBIT alone makes it true.
    ''' </summary>
    Friend Shared Function HaftalikTatilKorunmali(r As DataRow, resmiIdler As HashSet(Of Integer)) As Boolean
        Return Not (Not resmiIdler.Contains(IdDegeri(r!PLNTATID)) AndAlso IsDBNull(r!PLNTATBAS)) OrElse
            Not IsDBNull(r!PLNTATBIT)
    End Function

    Private Sub CalismaAktar(sender As Object, e As ItemClickEventArgs) Handles btnCalismaAktar.ItemClick
        Try : Aktar(False) : Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    Private Sub TatilAktar(sender As Object, e As ItemClickEventArgs) Handles btnTatilAktar.ItemClick
        Try : Aktar(True) : Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    ''' <summary>
    ''' Applies one holiday definition, with optional start and end times, to every plan row in the
    ''' range, overriding protected rows that Aktar would skip.
    ''' </summary>
    Private Sub OzelTatil(sender As Object, e As ItemClickEventArgs) Handles btnOzelTatil.ItemClick
        If Not Hazir OrElse GrupId = 0 Then Exit Sub
        Try
            YetkiDogrula()
            AraligiDogrula()
            If IdDegeri(txtOzelTatil.EditValue) = 0 Then Throw New ArgumentException("Tatil tanımı seçiniz.")
            ' The new row is only a carrier for validation through PlanSatiriniDogrula and is
            ' never added to Plan; its values are then copied onto the existing rows.
            Dim r = Plan.NewRow()
            r!PLNTARIH = txtBas.DateTime.Date
            r!PLNTATID = txtOzelTatil.EditValue
            r!PLNTATBAS = If(txtTatilBas.EditValue, DBNull.Value)
            r!PLNTATBIT = If(txtTatilBit.EditValue, DBNull.Value)
            PlanSatiriniDogrula(r)
            For Each p As DataRow In Plan.Rows
                Dim trh = CDate(p!PLNTARIH)
                If trh < txtBas.DateTime.Date OrElse trh > txtBit.DateTime.Date Then Continue For
                p!PLNTATID = txtOzelTatil.EditValue
                p!PLNTATBAS = r!PLNTATBAS
                p!PLNTATBIT = r!PLNTATBIT
            Next
            PlanDegisti = True
            TakvimiGuncelle()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub PlanHucreDegisti(sender As Object, e As CellValueChangedEventArgs) Handles viewCalisma.CellValueChanged, viewTatil.CellValueChanged
        If Yukleniyor OrElse Not Hazir Then Exit Sub
        PlanDegisti = True
        ' Clearing the holiday id also clears its time range, so that no row keeps times without a
        ' holiday.
        If e.Column.FieldName = "PLNTATID" AndAlso IdDegeri(e.Value) = 0 Then
            Dim r = viewTatil.GetDataRow(e.RowHandle)
            r!PLNTATBAS = DBNull.Value
            r!PLNTATBIT = DBNull.Value
        End If
        TakvimiGuncelle()
    End Sub

    Private Sub TakvimiGuncelle()
        ' The range is first widened and then narrowed, so that MonthCalendar never sees a MinDate
        ' later than the current MaxDate (or the reverse) when PlanYili moves forward or back.
        takvim.MinDate = New Date(1901, 1, 1)
        takvim.MaxDate = New Date(2099, 12, 31)
        takvim.MinDate = New Date(PlanYili, 1, 1)
        takvim.MaxDate = New Date(PlanYili, 12, 31)
        ' Bolded dates mark every day that has a holiday id greater than zero.
        takvim.BoldedDates = Plan.AsEnumerable().
            Where(Function(r) IdDegeri(r!PLNTATID) > 0).
            Select(Function(r) CDate(r!PLNTARIH)).ToArray
        takvim.UpdateBoldedDates()
    End Sub

    Private Sub TakvimSecildi(sender As Object, e As DateRangeEventArgs) Handles takvim.DateChanged
        If Plan Is Nothing Then Exit Sub
        ' Rows.Find looks the date up through the Plan table's primary key; days with no plan row
        ' leave the label and grids unchanged.
        Dim r = Plan.Rows.Find(e.Start.Date)
        If r Is Nothing Then Exit Sub
        ' A DBNull id is mapped to -1 so that the lookup finds no definition and the label shows
        ' "Tanımsız" or "Yok".
        Dim ca = Saatler.AsEnumerable().FirstOrDefault(Function(t) CInt(t!ID) = If(IsDBNull(r!PLNCSTID), -1, CInt(r!PLNCSTID)))
        Dim ta = Tatiller.AsEnumerable().FirstOrDefault(Function(t) CInt(t!ID) = If(IsDBNull(r!PLNTATID), -1, CInt(r!PLNTATID)))
        lblTakvim.Text = e.Start.ToString("dd.MM.yyyy dddd") & "  |  Çalışma: " & If(ca Is Nothing, "Tanımsız", ca!ADI.ToString()) & "  |  Tatil: " & If(ta Is Nothing, "Yok", ta!ADI.ToString())
        viewCalisma.FocusedRowHandle = viewCalisma.LocateByValue("PLNTARIH", e.Start.Date)
        viewTatil.FocusedRowHandle = viewTatil.LocateByValue("PLNTARIH", e.Start.Date)
    End Sub

    Private Sub Yenile(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        ' Vazgec must allow discarding pending edits before everything is reloaded from the
        ' database.
        If Not Hazir OrElse Not Vazgec() Then Exit Sub
        Try
            Yukleniyor = True
            TanimlariYukle()
            AltGruplariYukle(AnaGrup)
            SecimiYukle()
            GrupYeni()
        Catch ex As Exception
            ' A failed reload leaves Hazir False, so the handlers that test it stop acting on
            ' partly loaded data.
            Hazir = False
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            DurumuGuncelle()
        End Try
    End Sub

    Private Sub TanimAc(sender As Object, e As ItemClickEventArgs) Handles btnSaatTanim.ItemClick, btnTatilTanim.ItemClick
        If Not Yetki.Personel(Obredex.Yetki.Personel.PersonelTanim, True) Then Exit Sub
        ' The CType to Form gives both branches of If a common type, so that either definition
        ' dialog can be shown and disposed.
        Using f As Form = If(sender Is btnTatilTanim, New FrmTanimTatil(), CType(New FrmTanimCalismaSaatleri(), Form))
            f.ShowDialog(Me)
        End Using
        ' The definition lists are reloaded after the dialog closes because it may have changed
        ' holiday or working-hour definitions; the current group is selected again if one was
        ' chosen.
        Try
            Yukleniyor = True
            TanimlariYukle()
            AltGruplariYukle(AnaGrup)
            txtAlt.EditValue = If(GrupId = 0, Nothing, CType(GrupId, Object))
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
        End Try
    End Sub

    Private Shared Sub SurumKontrol(cmd As SqlCommand, tablo As String, idAlan As String,
                                    surumAlan As String, id As Integer, surum As Byte())
        cmd.Parameters.Clear()
        cmd.Parameters.Add("@id", SqlDbType.Int).Value = id
        cmd.CommandText = "SELECT " & surumAlan & " FROM " & Db() & ".." & tablo &
            " WITH(UPDLOCK,HOLDLOCK) WHERE " & idAlan & "=@id"
        Dim mevcut = TryCast(cmd.ExecuteScalar(), Byte())
        If mevcut Is Nothing OrElse surum Is Nothing OrElse Not mevcut.SequenceEqual(surum) Then
            Throw New DBConcurrencyException("Kayıt başka kullanıcı tarafından değiştirilmiş veya silinmiş. Yenileyip tekrar açınız.")
        End If
    End Sub

    Private Sub GrupYeni()
        ' The previous Yukleniyor value is restored rather than set to False, so a caller that is
        ' already reloading keeps its suppression.
        Dim eski = Yukleniyor
        Yukleniyor = True
        DuzenlenenGrupId = 0 : GrupSurum = Nothing
        txtGrupAna.Text = "" : txtGrupAlt.Text = "" : chkGrupAktif.Checked = True
        chkMesaiOdenir.Checked = True
        GrupDegisti = False
        Yukleniyor = eski
        DurumuGuncelle()
    End Sub

    ''' <summary>
    ''' Resets the assignment editor in the same way as GrupYeni.
    ''' </summary>
    Private Sub AtamaYeni()
        Dim eski = Yukleniyor
        Yukleniyor = True
        AtamaId = 0 : AtamaSurum = Nothing
        txtPersonel.EditValue = Nothing
        AtamaDegisti = False
        Yukleniyor = eski
        DurumuGuncelle()
    End Sub

    Private Sub GrupYeniTik(sender As Object, e As ItemClickEventArgs) Handles btnGrupYeni.ItemClick
        If Not GrupDegisti OrElse Msg.Sor("Grup değişiklikleri temizlensin mi?", True) = Windows.Forms.DialogResult.OK Then GrupYeni()
    End Sub

    Private Sub GrupAc(sender As Object, e As EventArgs) Handles grdGruplar.DoubleClick
        ' The hit test ignores double-clicks on headers or empty grid space.
        Dim h As GridHitInfo = viewGruplar.CalcHitInfo(grdGruplar.PointToClient(Control.MousePosition))
        If Not Hazir OrElse Not (h.InRow OrElse h.InRowCell) Then Exit Sub
        If GrupDegisti AndAlso Msg.Sor("Grup değişikliklerinden vazgeçilsin mi?", True) <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim r = viewGruplar.GetFocusedDataRow()
        If r Is Nothing Then Exit Sub
        Yukleniyor = True
        DuzenlenenGrupId = CInt(r!CGRID)
        GrupSurum = CType(r!CGRSURUM, Byte())
        txtGrupAna.Text = r!CGRANA.ToString()
        txtGrupAlt.Text = r!CGRALT.ToString()
        chkGrupAktif.Checked = CBool(r!CGRAKTIF)
        chkMesaiOdenir.Checked = CBool(r!CGRMESAIODE)
        GrupDegisti = False : Yukleniyor = False
        DurumuGuncelle()
    End Sub

    ''' <summary>
    ''' Inserts the group when id is 0 and updates it when id is positive; a negative id is
    ''' rejected. Returns the new or existing id. Names are trimmed and limited to 60 characters to
    ''' match the NVarChar(60) parameters.
    ''' </summary>
    Friend Function GrubuKaydet(id As Integer, ana As String, alt As String, aktif As Boolean,
                                surum As Byte(), Optional mesaiOdenir As Boolean = True) As Integer
        YetkiDogrula()
        ana = If(ana, "").Trim() : alt = If(alt, "").Trim()
        If id < 0 OrElse ana = "" OrElse alt = "" OrElse ana.Length > 60 OrElse alt.Length > 60 Then Throw New ArgumentException("Ana grup ve alt grup adını giriniz (en fazla 60 karakter).")
        Baglan.Open()
        Try
            Using t = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using cmd As New SqlCommand() With {.Connection = Baglan, .Transaction = t}
                    ' Only existing groups have a version to compare; a new insert has nothing to
                    ' check.
                    If id > 0 Then SurumKontrol(cmd, "TIK_CALISMAGRUP", "CGRID", "CGRSURUM", id, surum)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@id", SqlDbType.Int).Value = id
                    cmd.Parameters.Add("@ana", SqlDbType.NVarChar, 60).Value = ana
                    cmd.Parameters.Add("@alt", SqlDbType.NVarChar, 60).Value = alt
                    ' The duplicate test excludes the group itself and compares both sides in the
                    ' database default collation, so the column and parameter collations agree.
                    ' UPDLOCK,HOLDLOCK under Serializable keeps another session from inserting the
                    ' same name pair before commit.
                    cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_CALISMAGRUP WITH(UPDLOCK,HOLDLOCK) " &
                        "WHERE CGRID<>@id AND CGRANA COLLATE DATABASE_DEFAULT=@ana COLLATE DATABASE_DEFAULT AND CGRALT COLLATE DATABASE_DEFAULT=@alt COLLATE DATABASE_DEFAULT"
                    If CInt(cmd.ExecuteScalar()) > 0 Then Throw New ArgumentException("Bu ana/alt grup zaten tanımlı.")
                    cmd.Parameters.Add("@aktif", SqlDbType.Bit).Value = aktif
                    cmd.Parameters.Add("@mesai", SqlDbType.Bit).Value = mesaiOdenir
                    cmd.CommandText = If(id = 0,
                        "INSERT INTO " & Db() & "..TIK_CALISMAGRUP(CGRANA,CGRALT,CGRAKTIF,CGRMESAIODE) VALUES(@ana,@alt,@aktif,@mesai); SELECT CONVERT(int,SCOPE_IDENTITY());",
                        "UPDATE " & Db() & "..TIK_CALISMAGRUP SET CGRANA=@ana,CGRALT=@alt,CGRAKTIF=@aktif,CGRMESAIODE=@mesai WHERE CGRID=@id")
                    Dim sonId = id
                    ' An insert returns its identity through SCOPE_IDENTITY. An update must affect
                    ' exactly one row, or the transaction is left uncommitted and is rolled back
                    ' when it is disposed.
                    If id = 0 Then
                        sonId = CInt(cmd.ExecuteScalar())
                    ElseIf cmd.ExecuteNonQuery() <> 1 Then
                        Throw New DBConcurrencyException("Grup güncellenemedi.")
                    End If
                    t.Commit()
                    Return sonId
                End Using
            End Using
        Finally
            ' The connection is closed here whether the save commits or throws.
            Baglan.Close()
        End Try
    End Function

    Private Sub GrupKaydetTik(sender As Object, e As ItemClickEventArgs) Handles btnGrupKaydet.ItemClick
        If Not Hazir Then Exit Sub
        Try
            Dim yeniId = GrubuKaydet(DuzenlenenGrupId, txtGrupAna.Text, txtGrupAlt.Text, chkGrupAktif.Checked, GrupSurum, chkMesaiOdenir.Checked)
            GrupDegisti = False : Yukleniyor = True
            TanimlariYukle()
            viewGruplar.FocusedRowHandle = viewGruplar.LocateByValue("CGRID", yeniId)
            ' Switching the main selection to the saved group reloads the plan, which is allowed
            ' only when no plan or assignment edits are pending and the group is active. Otherwise
            ' the current selection is restored after the list reload.
            If Not PlanDegisti AndAlso Not AtamaDegisti Then
                ' Single throws if the saved id is missing from the reloaded Gruplar, and the
                ' Catch reports it.
                Dim r = Gruplar.AsEnumerable().Single(Function(t) CInt(t!CGRID) = yeniId)
                If CBool(r!CGRAKTIF) Then
                    txtAna.Text = r!CGRANA.ToString()
                    AltGruplariYukle(txtAna.Text)
                    txtAlt.EditValue = yeniId
                    SecimiYukle()
                End If
            Else
                txtAna.Text = AnaGrup : AltGruplariYukle(AnaGrup) : txtAlt.EditValue = GrupId
            End If
            GrupYeni()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
            DurumuGuncelle()
        End Try
    End Sub

    Private Sub GrupSilTik(sender As Object, e As ItemClickEventArgs) Handles btnGrupSil.ItemClick
        If Not Hazir OrElse DuzenlenenGrupId <= 0 Then Exit Sub
        Try
            YetkiDogrula()
            If Msg.Sor("Seçili ana/alt grup silinsin mi?", True) <> Windows.Forms.DialogResult.OK Then Exit Sub
            Baglan.Open()
            Dim silinenId As Integer
            Using t = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Using cmd As New SqlCommand() With {.Connection = Baglan, .Transaction = t}
                    ' Besides the version check, SurumKontrol leaves the @id parameter on cmd, and
                    ' the usage counts and the DELETE below rely on it.
                    SurumKontrol(cmd, "TIK_CALISMAGRUP", "CGRID", "CGRSURUM", DuzenlenenGrupId, GrupSurum)
                    ' A group referenced by the plan, by personnel assignments or by payroll
                    ' results must not be deleted; HOLDLOCK keeps new references from appearing
                    ' before the delete commits.
                    Dim kullanimlar As Tuple(Of String, String)() = {
                        Tuple.Create("TIK_YILLIKCALISMAPLAN", "PLNCGRID"),
                        Tuple.Create("TIK_PERCALISMAGRUP", "PCGCGRID"),
                        Tuple.Create("TIK_PERPUANTAJ", "PUICGRID")}
                    For Each kullanim In kullanimlar
                        cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & ".." & kullanim.Item1 &
                            " WITH(HOLDLOCK) WHERE " & kullanim.Item2 & "=@id"
                        If CInt(cmd.ExecuteScalar()) > 0 Then Throw New InvalidOperationException("Plan, personel veya hesap sonucunda kullanılan grup silinemez; pasif yapabilirsiniz.")
                    Next
                    cmd.CommandText = "DELETE FROM " & Db() & "..TIK_CALISMAGRUP WHERE CGRID=@id"
                    If cmd.ExecuteNonQuery() <> 1 Then Throw New DBConcurrencyException("Grup silinemedi.")
                End Using
                t.Commit()
            End Using
            ' The id is saved before GrupYeni resets DuzenlenenGrupId.
            silinenId = DuzenlenenGrupId
            Baglan.Close()
            GrupYeni()
            Yukleniyor = True
            TanimlariYukle()
            AltGruplariYukle(txtAna.Text)
            ' On a single-line If, both statements after Then run only when the deleted group was
            ' the one selected.
            If GrupId = silinenId Then txtAlt.EditValue = Nothing : SecimiYukle()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Close runs again here so that the connection is released when an exception skips the
            ' Close inside Try.
            Baglan.Close() : Yukleniyor = False : DurumuGuncelle()
        End Try
    End Sub

End Class
