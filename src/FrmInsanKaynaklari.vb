Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports PelviVia.Library

''' <summary>
''' Personnel card: one TIK_PERSONEL row with its work group, and the screens that need a saved
''' person (documents, wage history, garnishments, entry/exit records). FrmPersonelList and
''' userPersonelList open it with EskiPersonel; FrmArac's fine page opens it with YeniPersonel.
''' </summary>
Public Class FrmInsanKaynaklari

    ''' <summary>
    ''' AKTDURUM of TIK_PERIZINAKT: the status a leave request's latest movement leaves it in.
    ''' </summary>
    Public Enum IzinTalepDurum
        Bekliyor = 0
        ''' <summary>
        ''' KalanYillikIzin passes this value as an integer and counts a leave request as used only
        ''' when its newest movement, the one with the highest AKTID, carries it.
        ''' </summary>
        Onaylandi = 1
        Reddedildi = 2
    End Enum

    ''' <summary>
    ''' AKTISLEM of TIK_PERIZINAKT. Devir marks movements carried over from records older than the
    ''' movement table.
    ''' </summary>
    Public Enum IzinHareketTuru
        Olusturma = 0
        Degistirme = 1
        Onay = 2
        Red = 3
        Devir = 4
    End Enum

    ''' <summary>
    ''' The person's TIK_DOKUMAN rows. FrmDokuman filters this same table by DOKDOSKOD, so
    ''' OzlukListele refills it in place rather than replacing it.
    ''' </summary>
    Public ReadOnly DtOzlukPer As New DataTable
    ''' <summary>
    ''' Document types of TIK_TANOZLUK with an added ADET column holding how many of the person's
    ''' documents have each type; OzlukListele refills it in place, and grdOzluk is bound to it
    ''' once.
    ''' </summary>
    Private ReadOnly DtOzlukTur As New DataTable
    ''' <summary>
    ''' Wage history, shared with FrmTanimUcret, which refills it.
    ''' </summary>
    Private ReadOnly DtUcret As New DataTable
    ''' <summary>
    ''' One connection serves the whole form. Each method opens it and closes it around its own work
    ''' instead of nesting, because Tablo closes it when it returns and would cut off any caller
    ''' that still needed it open.
    ''' </summary>
    Private ReadOnly Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Private ReadOnly Msg As New Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' Button handlers call Yetki.Personel with True and exit when it returns False;
    ''' YetkileriUygula calls it with False only to enable or disable buttons.
    ''' </summary>
    Private ReadOnly Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    ''' <summary>
    ''' Unsaved-changes flag, set by any editor of the personnel page.
    ''' </summary>
    Private Bekle As Boolean
    ''' <summary>
    ''' True while code fills the editors, so the EditValueChanged handlers added by
    ''' DegisiklikleriIzle leave Bekle alone; YeniPersonel and EskiPersonel set it back to False in
    ''' their Finally blocks.
    ''' </summary>
    Private Yukleniyor As Boolean
    ''' <summary>
    ''' The PK number as saved; entry/exit rows are linked by it, not by the editor's text.
    ''' </summary>
    Private KayitliPkNo As String = ""
    ''' <summary>
    ''' The work group assignment as read, handed to PersonelCalismaGrubuIslemleri.Kaydet for its
    ''' concurrency check.
    ''' </summary>
    Private EskiGrupId As Integer
    ''' <summary>
    ''' Row version bytes read from PCGSURUM. Nothing when the person has no assignment, or has more
    ''' than one.
    ''' </summary>
    Private EskiGrupSurum As Byte()

    ''' <summary>
    ''' InitializeComponent must run before Param so the editors exist. The change handlers are
    ''' added before YeniPersonel fills the card, and YeniPersonel sets Yukleniyor, so that first
    ''' fill does not mark the card as changed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Param()
        DegisiklikleriIzle(GroupControl1)
        YeniPersonel()
    End Sub

    ''' <summary>
    ''' Wraps the HR database name in brackets and doubles any closing bracket so it can be placed
    ''' in three-part table names; for example, a]b becomes [a]]b]. Throws when no database is
    ''' chosen.
    ''' </summary>
    Private Shared Function Db() As String
        If String.IsNullOrWhiteSpace(IKName) Then Throw New InvalidOperationException("İnsan kaynakları veritabanı seçilmemiş.")
        Return "[" & IKName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' The saved person's id, 0 while the card is new.
    ''' </summary>
    Private ReadOnly Property PerId As Integer
        Get
            ' TryParse leaves Id at 0 when the text is empty or not a number, so an empty file
            ' number means a new card.
            Dim Id As Integer
            Integer.TryParse(txtDosyaNumarasi.Text.Trim, Id)
            Return Id
        End Get
    End Property

    ''' <summary>
    ''' Runs a query on Baglan and returns the result as a table. Parameters come as alternating
    ''' name and value pairs. An open connection is closed first, and the Finally block closes it
    ''' again even when the query fails.
    ''' </summary>
    Private Function Tablo(sql As String, ParamArray parametreler As Object()) As DataTable
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Try
            Using Cmd As New SqlCommand(sql, Baglan)
                ' Stepping to Length - 2 only reaches complete pairs. With ("@pPERID", 5), only i
                ' = 0 runs; with three items, the third has no value and is skipped.
                For i = 0 To parametreler.Length - 2 Step 2
                    Cmd.Parameters.AddWithValue(CStr(parametreler(i)), parametreler(i + 1))
                Next
                Dim Dt As New DataTable
                Using Da As New SqlDataAdapter(Cmd)
                    Da.Fill(Dt)
                End Using
                Return Dt
            End Using
        Finally
            Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills the lookup editors. The workplaces follow the chosen firm (FirmaDegisti).
    ''' </summary>
    Private Sub Param()
        Try
            Dim Repo As New Repository
            Repo.LookFirma(Baglan, IKName, txtFirma, DurumTip.Aktif)
            ' Filled here without a firm; FirmaDegisti reloads it with the chosen firm.
            Repo.LookSicil(Baglan, IKName, txtIsYeri, Nothing, DurumTip.Tumu)
            Repo.LookDepartman(Baglan, IKName, txtDepartman)
            Repo.LookMeslek(Baglan, IKName, txtGorev)
            Dim Guzergah As New Repository.GuzergahGrid(Baglan, IKName)
            ' Both route editors share the one data source read from GuzergahGrid.
            For Each Editor In {txtServis1, txtServis2}
                Editor.Properties.DataSource = Guzergah.DataSource
                Editor.Properties.ValueMember = "ID"
                Editor.Properties.DisplayMember = "ADI"
            Next
            txtGorev2.Properties.Items.Clear()
            ' Tablo opens and closes the connection itself.
            For Each Rw As DataRow In Tablo("SELECT GOREVAD FROM " & Db() & "..TIK_TANGOREV2 ORDER BY GOREVAD").Rows
                txtGorev2.Properties.Items.Add(Rw("GOREVAD").ToString.Trim)
            Next
            ' GruplariOku is handed Baglan and is given it open; the Finally block closes it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            txtCalismaGrubu.Properties.DataSource = PersonelCalismaGrubuIslemleri.GruplariOku(Baglan)
            txtCalismaGrubu.Properties.ValueMember = "CGRID"
            txtCalismaGrubu.Properties.DisplayMember = "ADI"
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the whole control tree under alan, so editors inside nested groups and pages are
    ''' hooked too. Each editor's handler sets Bekle only when no load is in progress.
    ''' </summary>
    Private Sub DegisiklikleriIzle(alan As Control)
        For Each Kontrol As Control In alan.Controls
            Dim Duzenlenen = TryCast(Kontrol, BaseEdit)
            ' The file number is set by loading and saving only, so it never marks a change.
            If Duzenlenen IsNot Nothing AndAlso Duzenlenen IsNot txtDosyaNumarasi Then
                AddHandler Duzenlenen.EditValueChanged, Sub()
                                                            If Not Yukleniyor Then Bekle = True
                                                        End Sub
            End If
            ' Recurses into every control, editors included, to reach controls at any depth.
            DegisiklikleriIzle(Kontrol)
        Next
    End Sub

#Region "Yeni / Eski"
    ''' <summary>
    ''' Clears the card for a new person; firm, workplace, department and job come from the
    ''' defaults of FrmTanimOnDeger.
    ''' </summary>
    Public Sub YeniPersonel()
        ' Yukleniyor is set first so that the assignments below do not mark the card as changed.
        Try
            Yukleniyor = True
            ' Clearing the file number makes PerId 0, so AltListeler, BilgiDoldur and
            ' YetkileriUygula all treat the card as new.
            txtDosyaNumarasi.Text = ""
            txtPkNo.Text = ""
            txtAdi.Text = ""
            txtSoyadi.Text = ""
            txtDogumTar.EditValue = Nothing
            ' The firm is set before the workplace because FirmaDegisti, which does not check
            ' Yukleniyor, reloads the workplace list when the firm changes; setting the workplace
            ' first could leave a value the new list lacks.
            txtFirma.EditValue = ITanim.Firma
            txtIsYeri.EditValue = ITanim.IsYeri
            txtDepartman.EditValue = ITanim.Departman
            txtGorev.EditValue = ITanim.Gorev
            txtGorev2.Text = ""
            txtTelefon.Text = ""
            txtAdres.Text = ""
            txtServis1.EditValue = Nothing
            txtServis2.EditValue = Nothing
            txtIseGiris.EditValue = Date.Today
            txtIlkIseGiris.EditValue = Nothing
            txtIstenCikis.EditValue = Nothing
            txtCalismaGrubu.EditValue = Nothing
            txtNetMaas.EditValue = Nothing
            txtDigerMaas.EditValue = Nothing
            ' With no saved PK number, GirisCikisListele leaves the entry/exit grid empty.
            KayitliPkNo = ""
            ' The next save passes no previous assignment to PersonelCalismaGrubuIslemleri.Kaydet.
            EskiGrupId = 0
            EskiGrupSurum = Nothing
            ' With PerId at 0, the wage, garnishment and entry/exit pages come back empty, and the
            ' documents query runs with id 0.
            AltListeler()
            ' With the hire date set to today and no other dates, time worked is 0 Yıl 0 Ay 0 Gün,
            ' notice is 2 Hafta, severance is 0, and annual leave shows a dash because PerId is 0.
            BilgiDoldur(Nothing)
            TabControl.SelectedTabPage = TabPersonel
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' These run even if clearing fails. Rights come last because they depend on PerId.
            Yukleniyor = False
            Bekle = False
            YetkileriUygula()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one person: it fills the editors from TIK_PERSONEL while Yukleniyor is set, then reads
    ''' the work group assignment and its version, then reloads the pages and the info panel. When
    ''' no row is found it exits early; the Finally block still runs, but the editors keep what they
    ''' showed before.
    ''' </summary>
    Public Sub EskiPersonel(id As Integer)
        Try
            Yukleniyor = True
            Dim Dt = Tablo("SELECT * FROM " & Db() & "..TIK_PERSONEL WHERE PERID=@pPERID", "@pPERID", id)
            If Dt.Rows.Count = 0 Then
                Msg.Mesaj("Personel Kaydı Bulunamadı ...", True)
                Exit Sub
            End If
            Dim Rw = Dt.Rows(0)
            ' Set first, because PerId reads this editor and everything below that loads pages
            ' depends on it.
            txtDosyaNumarasi.Text = Rw("PERID").ToString
            txtPkNo.Text = Rw("PERPKNO").ToString.Trim
            txtAdi.Text = Rw("PERADI").ToString.Trim
            txtSoyadi.Text = Rw("PERSOYAD").ToString.Trim
            txtDogumTar.EditValue = TarihOku(Rw("PERDOGTAR"))
            ' The firm goes before the workplace for the same reason as in YeniPersonel:
            ' FirmaDegisti reloads the workplace list.
            txtFirma.EditValue = DegerOku(Rw("PERFIRMA"))
            txtIsYeri.EditValue = DegerOku(Rw("PERCALISTIGISUBE"))
            txtDepartman.EditValue = DegerOku(Rw("PERDEPARTMAN"))
            txtGorev.EditValue = DegerOku(Rw("PERGOREV"))
            txtGorev2.Text = Rw("PERGOREV2").ToString.Trim
            txtTelefon.Text = Rw("PERTELNO").ToString.Trim
            txtAdres.Text = Rw("PERADRES").ToString.Trim
            txtServis1.EditValue = DegerOku(Rw("PERSERVISGUZERGAH"))
            txtServis2.EditValue = DegerOku(Rw("PERSERVISGUZERGAH2"))
            txtIseGiris.EditValue = TarihOku(Rw("PERISEGIRTAR"))
            txtIlkIseGiris.EditValue = TarihOku(Rw("PERILKISEGIRTAR"))
            txtIstenCikis.EditValue = TarihOku(Rw("PERISTENCIKTAR"))
            ' Pay columns are shown only to users who may see pay data.
            Dim UcretGorur = Dt.Columns.Contains("PERNETMAAS") AndAlso PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, False)
            ' Shown as text with two decimals in the current culture; BilgiDoldur parses it back
            ' with that same culture.
            txtNetMaas.EditValue = If(UcretGorur, Tutar(Rw("PERNETMAAS")).ToString("N2"), Nothing)
            txtDigerMaas.EditValue = If(UcretGorur, Tutar(Rw("PERDIGERMAAS")).ToString("N2"), Nothing)
            ' Taken from the loaded row, so editing txtPkNo without saving does not change which
            ' entry/exit rows are shown or written.
            KayitliPkNo = txtPkNo.Text

            ' AtamayiOku is handed an open connection and it is closed right after, before Tablo
            ' is used again.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Atama = PersonelCalismaGrubuIslemleri.AtamayiOku(Baglan, id)
            Baglan.Close()
            ' Only a single row counts as the current assignment. Zero rows or several leave the
            ' group empty and pass 0 and Nothing as the previous assignment on the next save.
            If Atama.Rows.Count = 1 Then
                EskiGrupId = CInt(Atama.Rows(0)("PCGCGRID"))
                EskiGrupSurum = DirectCast(Atama.Rows(0)("PCGSURUM"), Byte())
            Else
                EskiGrupId = 0
                EskiGrupSurum = Nothing
            End If
            ' CObj makes both branches Object, so a missing group gives an empty editor rather
            ' than 0.
            txtCalismaGrubu.EditValue = If(EskiGrupId > 0, CObj(EskiGrupId), Nothing)

            AltListeler()
            BilgiDoldur(Rw)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
            Yukleniyor = False
            Bekle = False
            YetkileriUygula()
        End Try
    End Sub

    ''' <summary>
    ''' NULL and the 1900-01-01 "no date" value both give an empty editor.
    ''' </summary>
    Private Shared Function TarihOku(deger As Object) As Object
        ' The Year <= 1900 test catches the 1900-01-01 value that PersonelKaydet writes for an
        ' empty leaving date, so reloading shows an empty editor again. Any time of day is
        ' dropped.
        If deger Is Nothing OrElse IsDBNull(deger) Then Return Nothing
        Dim Tarih = CDate(deger)
        If Tarih.Year <= 1900 Then Return Nothing
        Return Tarih.Date
    End Function

    ''' <summary>
    ''' Turns DBNull into Nothing so lookup editors show empty instead of holding DBNull.
    ''' </summary>
    Private Shared Function DegerOku(deger As Object) As Object
        If deger Is Nothing OrElse IsDBNull(deger) Then Return Nothing
        Return deger
    End Function

    Private Shared Function Tutar(deger As Object) As Decimal
        ' NULL, DBNull and blank text give 0. Any other value goes through CDec, which throws if
        ' it is not numeric.
        If deger Is Nothing OrElse IsDBNull(deger) OrElse deger.ToString.Trim = "" Then Return 0D
        Return CDec(deger)
    End Function

    Private Shared Function TarihDegeri(editor As DateEdit) As Date?
        ' The text is checked as well, so an editor whose text was cleared counts as empty even if
        ' EditValue still holds a date.
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then Return Nothing
        Return editor.DateTime.Date
    End Function

    ''' <summary>
    ''' The id a lookup editor holds, or DBNull when it is empty.
    ''' </summary>
    Private Shared Function IdDegeri(editor As LookUpEdit) As Object
        Dim Id As Integer
        ' For example, EditValue 12 gives 12, while 0, -3 or non-numeric text give DBNull, so the
        ' column is written as NULL.
        If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse Not Integer.TryParse(editor.EditValue.ToString, Id) OrElse Id <= 0 Then Return DBNull.Value
        Return Id
    End Function

    ''' <summary>
    ''' Runs on every firm change, including the ones made while loading, and reloads the workplaces
    ''' for the new firm.
    ''' </summary>
    Private Sub FirmaDegisti(sender As Object, e As EventArgs) Handles txtFirma.EditValueChanged
        Try
            Dim Repo As New Repository
            Repo.LookSicil(Baglan, IKName, txtIsYeri, txtFirma.EditValue, DurumTip.Tumu)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Kaydet / Sil"
    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        ' The add right is checked before asking whether to discard unsaved changes.
        If Not Yetki.Personel(Obredex.Yetki.Personel.Ekle, True) Then Exit Sub
        If Bekle AndAlso Msg.Sor(Msg.AskNew, True) <> DialogResult.OK Then Exit Sub
        YeniPersonel()
    End Sub

    ''' <summary>
    ''' Shared by Save and Save-and-New; the Edit right is needed for a saved person and the Add
    ''' right for a new one. An ArgumentException, raised by the PK uniqueness check, is shown as a
    ''' plain message; any other error goes to Msg.Hata.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        If Not Yetki.Personel(If(PerId > 0, Obredex.Yetki.Personel.Duzenle, Obredex.Yetki.Personel.Ekle), True) Then Exit Sub
        Try
            If txtAdi.Text.Trim = "" Then Msg.Mesaj("Lütfen Personel Adını Giriniz ...", True) : txtAdi.Focus() : Exit Sub
            If txtSoyadi.Text.Trim = "" Then Msg.Mesaj("Lütfen Personel Soyadını Giriniz ...", True) : txtSoyadi.Focus() : Exit Sub
            Dim IseGiris = TarihDegeri(txtIseGiris)
            Dim IstenCikis = TarihDegeri(txtIstenCikis)
            ' For example, hire date 2024-03-10 with leaving date 2024-03-01 is rejected. If
            ' either date is empty, nothing is compared.
            If IseGiris.HasValue AndAlso IstenCikis.HasValue AndAlso IstenCikis.Value < IseGiris.Value Then
                Msg.Mesaj("İşten Çıkış Tarihi İşe Giriş Tarihinden Önce Olamaz ...", True) : txtIstenCikis.Focus() : Exit Sub
            End If
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            Dim YeniId = PersonelKaydet()
            ' Reloading by the returned id refreshes PerId, KayitliPkNo, the group version and the
            ' pages after an insert. Save-and-New clears the card instead.
            If e.Item Is btnKaydetYeni Then YeniPersonel() Else EskiPersonel(YeniId)
            Msg.Mesaj(Msg.Saved, False)
        Catch ex2 As ArgumentException
            Msg.Mesaj(ex2.Message, True)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Closes the connection if PersonelKaydet threw after opening it.
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the person and the work group in one transaction and returns the person's id.
    ''' </summary>
    Private Function PersonelKaydet() As Integer
        ' Id 0 means insert. The PK check, the person row and the work group are written in one
        ' serializable transaction, so a failure at any step rolls back all of them.
        Dim Id = PerId
        Dim PkNo = txtPkNo.Text.Trim
        Dim GrupId As Integer = 0
        If txtCalismaGrubu.EditValue IsNot Nothing AndAlso Not IsDBNull(txtCalismaGrubu.EditValue) Then Integer.TryParse(txtCalismaGrubu.EditValue.ToString, GrupId)
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Using Tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
            Try
                Using Cmd As New SqlCommand With {.Connection = Baglan, .Transaction = Tran}
                    ' Entry/exit records are matched by the PK number, so it must be unique.
                    If PkNo <> "" Then
                        ' UPDLOCK with HOLDLOCK keeps the range locked until commit, so a save
                        ' running at the same time cannot add the same PK number between this
                        ' check and the write. Stored values are trimmed, so a stored value with
                        ' spaces around 123 still matches 123.
                        Cmd.CommandText = "SELECT COUNT(*) FROM " & Db() & "..TIK_PERSONEL WITH(UPDLOCK,HOLDLOCK) WHERE LTRIM(RTRIM(PERPKNO))=@pPKNO AND PERID<>@pPERID"
                        Cmd.Parameters.AddWithValue("@pPKNO", PkNo)
                        Cmd.Parameters.AddWithValue("@pPERID", Id)
                        ' Raised inside the transaction, so the Catch below rolls back before the
                        ' error reaches btnKaydet.
                        If CInt(Cmd.ExecuteScalar) > 0 Then Throw New ArgumentException("Bu PK Numarası Başka Bir Personelde Kayıtlı ...")
                    End If
                    ' The PK check's parameters are removed here; otherwise the UPDATE branch
                    ' would add @pPERID a second time and the command would fail.
                    Cmd.Parameters.Clear()
                    If Id = 0 Then
                        ' The INSERT and SCOPE_IDENTITY run in one batch, so ExecuteScalar returns
                        ' the new PERID. Neither statement writes PERNETMAAS or PERDIGERMAAS, so
                        ' pay shown in the editors is never saved from this card.
                        Cmd.CommandText = "INSERT INTO " & Db() & "..TIK_PERSONEL" & vbCrLf &
                            "(PERPKNO,PERADI,PERSOYAD,PERDOGTAR,PERFIRMA,PERCALISTIGISUBE,PERDEPARTMAN,PERGOREV,PERGOREV2,PERTELNO,PERADRES," & vbCrLf &
                            "PERSERVISGUZERGAH,PERSERVISGUZERGAH2,PERISEGIRTAR,PERILKISEGIRTAR,PERISTENCIKTAR)" & vbCrLf &
                            "VALUES(@pPERPKNO,@pPERADI,@pPERSOYAD,@pPERDOGTAR,@pPERFIRMA,@pPERCALISTIGISUBE,@pPERDEPARTMAN,@pPERGOREV,@pPERGOREV2,@pPERTELNO,@pPERADRES," & vbCrLf &
                            "@pPERSERVISGUZERGAH,@pPERSERVISGUZERGAH2,@pPERISEGIRTAR,@pPERILKISEGIRTAR,@pPERISTENCIKTAR);" & vbCrLf &
                            "SELECT CAST(SCOPE_IDENTITY() AS int)"
                    Else
                        Cmd.CommandText = "UPDATE " & Db() & "..TIK_PERSONEL SET" & vbCrLf &
                            "PERPKNO=@pPERPKNO,PERADI=@pPERADI,PERSOYAD=@pPERSOYAD,PERDOGTAR=@pPERDOGTAR,PERFIRMA=@pPERFIRMA,PERCALISTIGISUBE=@pPERCALISTIGISUBE," & vbCrLf &
                            "PERDEPARTMAN=@pPERDEPARTMAN,PERGOREV=@pPERGOREV,PERGOREV2=@pPERGOREV2,PERTELNO=@pPERTELNO,PERADRES=@pPERADRES," & vbCrLf &
                            "PERSERVISGUZERGAH=@pPERSERVISGUZERGAH,PERSERVISGUZERGAH2=@pPERSERVISGUZERGAH2," & vbCrLf &
                            "PERISEGIRTAR=@pPERISEGIRTAR,PERILKISEGIRTAR=@pPERILKISEGIRTAR,PERISTENCIKTAR=@pPERISTENCIKTAR" & vbCrLf &
                            "WHERE PERID=@pPERID"
                        Cmd.Parameters.AddWithValue("@pPERID", Id)
                    End If
                    Cmd.Parameters.AddWithValue("@pPERPKNO", PkNo)
                    Cmd.Parameters.AddWithValue("@pPERADI", txtAdi.Text.Trim)
                    Cmd.Parameters.AddWithValue("@pPERSOYAD", txtSoyadi.Text.Trim)
                    Cmd.Parameters.AddWithValue("@pPERDOGTAR", If(TarihDegeri(txtDogumTar), CObj(DBNull.Value)))
                    Cmd.Parameters.AddWithValue("@pPERFIRMA", IdDegeri(txtFirma))
                    Cmd.Parameters.AddWithValue("@pPERCALISTIGISUBE", IdDegeri(txtIsYeri))
                    Cmd.Parameters.AddWithValue("@pPERDEPARTMAN", IdDegeri(txtDepartman))
                    Cmd.Parameters.AddWithValue("@pPERGOREV", IdDegeri(txtGorev))
                    Cmd.Parameters.AddWithValue("@pPERGOREV2", txtGorev2.Text.Trim)
                    Cmd.Parameters.AddWithValue("@pPERTELNO", txtTelefon.Text.Trim)
                    Cmd.Parameters.AddWithValue("@pPERADRES", txtAdres.Text.Trim)
                    Cmd.Parameters.AddWithValue("@pPERSERVISGUZERGAH", IdDegeri(txtServis1))
                    Cmd.Parameters.AddWithValue("@pPERSERVISGUZERGAH2", IdDegeri(txtServis2))
                    Cmd.Parameters.AddWithValue("@pPERISEGIRTAR", If(TarihDegeri(txtIseGiris), CObj(DBNull.Value)))
                    Cmd.Parameters.AddWithValue("@pPERILKISEGIRTAR", If(TarihDegeri(txtIlkIseGiris), CObj(DBNull.Value)))
                    ' An empty leaving date is stored as 1900-01-01, which the lists read as still
                    ' working.
                    Cmd.Parameters.AddWithValue("@pPERISTENCIKTAR", If(TarihDegeri(txtIstenCikis), New Date(1900, 1, 1)))
                    If Id = 0 Then
                        ' A new id replaces 0 before the work group is written, so the assignment
                        ' is saved against the new person.
                        Id = CInt(Cmd.ExecuteScalar)
                    ElseIf Cmd.ExecuteNonQuery = 0 Then
                        Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")
                    End If
                End Using
                ' Runs in the same transaction and is given the assignment read when the person
                ' was loaded, for its concurrency check.
                PersonelCalismaGrubuIslemleri.Kaydet(Baglan, Tran, Id, GrupId, EskiGrupId, EskiGrupSurum)
                Tran.Commit()
            Catch
                ' Rolls back and rethrows, so the caller decides how the error is shown; the
                ' caller's Finally closes the connection.
                Tran.Rollback()
                Throw
            End Try
        End Using
        Baglan.Close()
        ' Cleared only after a successful commit.
        Bekle = False
        Return Id
    End Function

    ''' <summary>
    ''' Deletes the person with the records this card keeps for them (work group, documents, wage
    ''' history, garnishments and their payments). Leave, timesheet and entry/exit rows stay.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSil.ItemClick
        ' Checked before rights, because only a saved person can be deleted.
        If PerId <= 0 Then Msg.Mesaj("Lütfen Önce Personel Seçiniz ...", True) : Exit Sub
        If Not Yetki.Personel(Obredex.Yetki.Personel.Sil, True) Then Exit Sub
        Try
            If Msg.Sor(Msg.AskDelete, False) <> DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Try
                    ' Clears the group assignment by saving group 0 through the same routine
                    ' inside the transaction, so if its concurrency check fails, the delete is
                    ' aborted.
                    PersonelCalismaGrubuIslemleri.Kaydet(Baglan, Tran, PerId, 0, EskiGrupId, EskiGrupSurum)
                    Using Cmd As New SqlCommand With {.Connection = Baglan, .Transaction = Tran}
                        Cmd.Parameters.AddWithValue("@pPERID", PerId)
                        ' Dependent rows go first, garnishment payments before the garnishments
                        ' themselves, and TIK_PERSONEL last, so no remaining row still refers to
                        ' one being removed.
                        For Each Silme In {"DELETE FROM " & Db() & "..TIK_DOKUMAN WHERE DOKPERID=@pPERID",
                                         "DELETE FROM " & Db() & "..TIK_PERUCRET WHERE UCRPERID=@pPERID",
                                         "DELETE FROM " & Db() & "..TIK_ICRAODEME WHERE ODEPERID=@pPERID",
                                         "DELETE FROM " & Db() & "..TIK_ICRA WHERE ICRAPERID=@pPERID"}
                            Cmd.CommandText = Silme
                            Cmd.ExecuteNonQuery()
                        Next
                        Cmd.CommandText = "DELETE FROM " & Db() & "..TIK_PERSONEL WHERE PERID=@pPERID"
                        ' If the person row was already gone, the throw undoes the dependent
                        ' deletes too.
                        If Cmd.ExecuteNonQuery = 0 Then Throw New InvalidOperationException("Personel Kaydı Bulunamadı ...")
                    End Using
                    Tran.Commit()
                Catch
                    Tran.Rollback()
                    Throw
                End Try
            End Using
            Baglan.Close()
            ' Clears the card, which resets Bekle, sets PerId to 0 and hides the pages that need a
            ' saved person.
            YeniPersonel()
            Msg.Mesaj(Msg.Deleted, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Picks another person from the personnel list and opens them on this card.
    ''' </summary>
    Private Sub btnListe_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnListe.ItemClick
        Try
            Using Liste As New FrmPersonelList(True)
                ' Only the first chosen person is opened.
                If Liste.ShowDialog(Me) <> DialogResult.OK OrElse Liste.Result.Count = 0 Then Exit Sub
                ' The discard question comes after a person is picked, so cancelling the list
                ' leaves the card and its changes as they were.
                If Bekle AndAlso Msg.Sor(Msg.AskCloseSave, True) <> DialogResult.OK Then Exit Sub
                EskiPersonel(Liste.Result(0).Id)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub FrmInsanKaynaklari_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Errors from the question are swallowed so the form can still close.
            If Bekle AndAlso Msg.Sor(Msg.AskCloseSave, True) <> DialogResult.OK Then e.Cancel = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmInsanKaynaklari_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The shared connection lives as long as the form.
        Baglan.Dispose()
    End Sub

    Private Sub FrmInsanKaynaklari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Restores the user's saved layouts for the four grids; any failure is swallowed and
            ' the form opens with the default views.
            Dim Lay As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            For Each View In {viewOzluk, viewUcret, viewIcra, viewGirisCikis}
                Lay.EventObject(View, Name)
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A new card needs the add right, a saved one the edit right; the pages that need a saved
    ''' person stay hidden until there is one.
    ''' </summary>
    Private Sub YetkileriUygula()
        Dim Kayitli = PerId > 0
        Dim KayitYetkisi = Yetki.Personel(If(Kayitli, Obredex.Yetki.Personel.Duzenle, Obredex.Yetki.Personel.Ekle), False)
        btnKaydet.Enabled = KayitYetkisi
        btnKaydetYeni.Enabled = KayitYetkisi
        btnYeni.Enabled = Yetki.Personel(Obredex.Yetki.Personel.Ekle, False)
        ' Delete also needs a saved person.
        btnSil.Enabled = Kayitli AndAlso Yetki.Personel(Obredex.Yetki.Personel.Sil, False)
        For Each Sayfa In {TabDokuman, TabUcret, TabIcra, TabGirisCikis}
            Sayfa.PageVisible = Kayitli
        Next
    End Sub
#End Region

#Region "Alt Sayfalar"
    ''' <summary>
    ''' Reloads every page that belongs to the person.
    ''' </summary>
    Private Sub AltListeler()
        ' Each list reads PerId on its own and handles its own errors, so one failing page does
        ' not stop the rest.
        OzlukListele()
        UcretListele()
        IcraListele()
        GirisCikisListele()
    End Sub

    ''' <summary>
    ''' Reloads the person's documents into DtOzlukPer and the document types with their counts.
    ''' FrmDokuman calls it after each add or delete.
    ''' </summary>
    Public Sub OzlukListele()
        Try
            ' Clear and Merge keep the same DataTable object, which FrmDokuman also holds.
            ' MissingSchemaAction.Add builds the columns on the first fill.
            Dim Dokumanlar = Tablo("SELECT * FROM " & Db() & "..TIK_DOKUMAN WHERE DOKPERID=@pPERID ORDER BY DOKEKLEMETAR", "@pPERID", PerId)
            DtOzlukPer.Clear()
            DtOzlukPer.Merge(Dokumanlar, False, MissingSchemaAction.Add)
            Dim Turler = Tablo("SELECT DOSKOD,DOSACIKLAMA,DOSGECTAR,DOSZORUNLULUK FROM " & Db() & "..TIK_TANOZLUK ORDER BY DOSACIKLAMA")
            Turler.Columns.Add("ADET", GetType(Integer))
            For Each Tur As DataRow In Turler.Rows
                ' Counts the person's documents of each type. For example, types 3 and 5 with two
                ' documents whose DOKDOSKOD is 3 give ADET 2 and 0. CInt keeps the filter numeric.
                Tur("ADET") = Dokumanlar.Select("DOKDOSKOD=" & CInt(Tur("DOSKOD"))).Length
            Next
            DtOzlukTur.Clear()
            DtOzlukTur.Merge(Turler, False, MissingSchemaAction.Add)
            ' Bound only once; later refills change the same table in place.
            If grdOzluk.DataSource Is Nothing Then grdOzluk.DataSource = DtOzlukTur
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub grdOzluk_DoubleClick(sender As Object, e As EventArgs) Handles grdOzluk.DoubleClick
        Try
            Dim Tur = viewOzluk.GetDataRow(viewOzluk.FocusedRowHandle)
            If Tur Is Nothing Then Exit Sub
            ' A type with no DOSGECTAR is passed as 0.
            Dim Gecerlilik As Integer = If(IsDBNull(Tur("DOSGECTAR")), 0, CInt(Tur("DOSGECTAR")))
            ' The form passes itself along, so FrmDokuman can call OzlukListele on it.
            Using Dokuman As New FrmDokuman(Tur("DOSACIKLAMA").ToString, PerId, CInt(Tur("DOSKOD")), Gecerlilik, Me)
                Dokuman.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wage history; left empty for users who may not see pay data.
    ''' </summary>
    Private Sub UcretListele()
        Try
            ' Cleared first, so a new card or a user without the view right sees an empty grid
            ' rather than the previous person's rows.
            DtUcret.Clear()
            If PerId <= 0 OrElse Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, False) Then Exit Sub
            DtUcret.Merge(Tablo("SELECT * FROM " & Db() & "..TIK_PERUCRET WHERE UCRPERID=@pPERID ORDER BY UCRTARIH DESC", "@pPERID", PerId), False, MissingSchemaAction.Add)
            If grdUcret.DataSource Is Nothing Then grdUcret.DataSource = DtUcret
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' FrmTanimUcret writes the newest wage onto the person (PERNETMAAS, PERDIGERMAAS) and hands
    ''' it back; the card shows it and recomputes the severance.
    ''' </summary>
    Private Sub btnUcretTanim_Click(sender As Object, e As EventArgs) Handles btnUcretTanim.Click
        Try
            If PerId <= 0 Then Msg.Mesaj("Lütfen Önce Personel Kaydını Kaydediniz ...", True) : Exit Sub
            ' Bound before the dialog opens, so rows FrmTanimUcret adds to DtUcret show up in the
            ' grid.
            If grdUcret.DataSource Is Nothing Then grdUcret.DataSource = DtUcret
            Dim Ucret, DigerUcret As Decimal
            Using Frm As New FrmTanimUcret(DtUcret, PerId)
                Frm.ShowDialog(Me)
                Ucret = Frm.Ucret
                DigerUcret = Frm.DigerUcret
            End Using
            ' Without the view right, the pay editors and severance are left as they were.
            If Not PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, False) Then Exit Sub
            ' The pay is already saved by the dialog, so showing it must not mark the card as
            ' changed; the earlier flag is put back.
            Dim OncekiBekle = Bekle
            Yukleniyor = True
            txtNetMaas.EditValue = Ucret.ToString("N2")
            txtDigerMaas.EditValue = DigerUcret.ToString("N2")
            Yukleniyor = False
            Bekle = OncekiBekle
            ' Recomputes the severance with the new wage.
            BilgiDoldur(Nothing)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Yukleniyor = False
        End Try
    End Sub

    Private Sub IcraListele()
        Try
            ' A fresh table on each call. A new card gets no grid data, and the input fields are
            ' reset with today's date.
            grdIcra.DataSource = If(PerId > 0, Tablo("SELECT * FROM " & Db() & "..TIK_ICRA WHERE ICRAPERID=@pPERID ORDER BY ICRATAR,ICRAID", "@pPERID", PerId), Nothing)
            txtIcraDaire.Text = ""
            txtIcraDosyaNo.Text = ""
            txtIcraTutar.Text = ""
            txtIcraTar.EditValue = Date.Today
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnIcraEkle_Click(sender As Object, e As EventArgs) Handles btnIcraEkle.Click
        Try
            If PerId <= 0 Then Msg.Mesaj("Lütfen Önce Personel Kaydını Kaydediniz ...", True) : Exit Sub
            If Not Yetki.Personel(Obredex.Yetki.Personel.Duzenle, True) Then Exit Sub
            If txtIcraDaire.Text.Trim = "" Then Msg.Mesaj("Lütfen İcra Dairesini Giriniz ...", True) : txtIcraDaire.Focus() : Exit Sub
            If txtIcraDosyaNo.Text.Trim = "" Then Msg.Mesaj("Lütfen İcra Dosya Numarasını Giriniz ...", True) : txtIcraDosyaNo.Focus() : Exit Sub
            Dim Miktar As Decimal
            ' Parsed in the current culture and rejected if negative; 0 is allowed. Under a
            ' culture with a comma decimal and a dot thousands separator, 1.250,50 gives 1250.50.
            If Not Decimal.TryParse(txtIcraTutar.Text.Trim, NumberStyles.Number, CultureInfo.CurrentCulture, Miktar) OrElse Miktar < 0 Then
                Msg.Mesaj("Geçersiz Tutar Girişi...", True) : txtIcraTutar.Focus() : Exit Sub
            End If
            If TarihDegeri(txtIcraTar) Is Nothing Then Msg.Mesaj("Lütfen Tarih Giriniz ...", True) : txtIcraTar.Focus() : Exit Sub
            If Msg.Sor(Msg.AskSave, False) <> DialogResult.OK Then Exit Sub
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Using Cmd As New SqlCommand With {.Connection = Baglan}
                Cmd.CommandText = "INSERT INTO " & Db() & "..TIK_ICRA(ICRAPERID,ICRADAIRE,ICRADOSYANO,ICRATUTAR,ICRATAR) VALUES(@pPERID,@pDAIRE,@pDOSYANO,@pTUTAR,@pTAR)"
                Cmd.Parameters.AddWithValue("@pPERID", PerId)
                Cmd.Parameters.AddWithValue("@pDAIRE", txtIcraDaire.Text.Trim)
                Cmd.Parameters.AddWithValue("@pDOSYANO", txtIcraDosyaNo.Text.Trim)
                Cmd.Parameters.AddWithValue("@pTUTAR", Miktar)
                ' The date was checked above, so Value is present.
                Cmd.Parameters.AddWithValue("@pTAR", TarihDegeri(txtIcraTar).Value)
                Cmd.ExecuteNonQuery()
            End Using
            ' Closed before IcraListele, whose Tablo call manages the connection itself.
            Baglan.Close()
            IcraListele()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the payments of the chosen garnishment.
    ''' </summary>
    Private Sub btnIcraOdemeler_Click(sender As Object, e As EventArgs) Handles btnIcraOdemeler.Click, grdIcra.DoubleClick
        Try
            ' Also runs on a grid double-click; the focused row gives the ICRAID, which is passed
            ' as text.
            Dim Icra = viewIcra.GetDataRow(viewIcra.FocusedRowHandle)
            If Icra Is Nothing Then Msg.Mesaj("Lütfen Listeden Kayıt Seçiniz..", True) : Exit Sub
            Using Odemeler As New FrmIcraOdemeler(PerId, Icra("ICRAID").ToString)
                Odemeler.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The person's entry/exit rows, matched by the saved PK number with the columns
    ''' PersonelGirisCikisIslemleri compares before it updates a row.
    ''' </summary>
    Private Sub GirisCikisListele()
        Try
            ' Needs both a saved id and a saved PK number. Rows are matched on the trimmed PKNO,
            ' in the same way as the uniqueness check in PersonelKaydet, newest first.
            grdGirisCikis.DataSource = If(PerId > 0 AndAlso KayitliPkNo <> "",
                Tablo("SELECT GIRCIKID,PKNO,GTARIH,GSAAT,CTARIH,CSAAT,GUNCELLEMETARIHI FROM " & Db() & "..TIK_GIRISCIKIS WHERE LTRIM(RTRIM(PKNO))=@pPKNO ORDER BY GTARIH DESC,GSAAT DESC,GIRCIKID DESC", "@pPKNO", KayitliPkNo),
                Nothing)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnGirisCikis_Click(sender As Object, e As EventArgs) Handles btnGirisCikisYeni.Click, btnGirisCikisDuzenle.Click, grdGirisCikis.DoubleClick
        Try
            If PerId <= 0 OrElse KayitliPkNo = "" Then Msg.Mesaj("Giriş/çıkış kaydı için personelin PK numarası kayıtlı olmalıdır ...", True) : Exit Sub
            Dim Satir As DataRow = Nothing
            ' One handler serves new, edit and double-click. Only the new button opens the form
            ' with no row; the others need a focused row.
            If sender IsNot btnGirisCikisYeni Then
                Satir = viewGirisCikis.GetDataRow(viewGirisCikis.FocusedRowHandle)
                If Satir Is Nothing Then Msg.Mesaj("Lütfen Listeden Kayıt Seçiniz..", True) : Exit Sub
            End If
            Dim AdSoyad = (txtAdi.Text.Trim & " " & txtSoyadi.Text.Trim).Trim
            Using Frm As New FrmPersonelGirisCikis(PerId, KayitliPkNo, AdSoyad, Satir)
                ' The list is reloaded only when the dialog returns OK.
                If Frm.ShowDialog(Me) = DialogResult.OK Then GirisCikisListele()
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

#Region "Personel Bilgisi"
    ''' <summary>
    ''' Fills userPerInfo from the card: age and days to the birthday from the birth date; time
    ''' worked, notice period, severance and annual leave from the first hire date (or the hire
    ''' date) up to the leaving date or today.
    ''' </summary>
    Private Sub BilgiDoldur(rw As DataRow)
        Try
            Dim Bugun = Date.Today
            Dim Dogum = TarihDegeri(txtDogumTar)
            If Dogum.HasValue Then
                UserPerInfo1.lblYas.Text = TamYil(Dogum.Value, Bugun).ToString
                Dim DogumGunu = DogumGunuTarihi(Dogum.Value, Bugun.Year)
                ' Once this year's birthday has passed, next year's is used; on the birthday
                ' itself the result is 0 days. For example, someone born 2000-02-29 on 2025-03-01
                ' gets 2025-02-28, which is past, so 2026-02-28 and 364 days.
                If DogumGunu < Bugun Then DogumGunu = DogumGunuTarihi(Dogum.Value, Bugun.Year + 1)
                UserPerInfo1.lblDogumKalanSure.Text = (DogumGunu - Bugun).Days & " Gün"
            Else
                UserPerInfo1.lblYas.Text = "0"
                UserPerInfo1.lblDogumKalanSure.Text = "0"
            End If

            ' The first hire date comes before the hire date; with no leaving date, the period
            ' runs to today.
            Dim Baslangic = If(TarihDegeri(txtIlkIseGiris), TarihDegeri(txtIseGiris))
            Dim Bitis = If(TarihDegeri(txtIstenCikis), Bugun)
            ' A missing start, or a start after the end, gives zeros and a dash for leave.
            If Not Baslangic.HasValue OrElse Bitis < Baslangic.Value Then
                UserPerInfo1.lblCalismaSure.Text = "0"
                UserPerInfo1.lblIhbarSure.Text = "0"
                UserPerInfo1.lblKidemTazmin.Text = "0"
                UserPerInfo1.lblYillikIzinKalan.Text = "—"
                Exit Sub
            End If
            ' Years, then months after those years, then the remaining days. For example,
            ' 2020-01-15 to 2023-04-10 gives 3 years, 2 months (2023-04-15 is past the end) and 26
            ' days from 2023-03-15.
            Dim Yil = TamYil(Baslangic.Value, Bitis)
            Dim Ay = TamAy(Baslangic.Value.AddYears(Yil), Bitis)
            Dim Gun = (Bitis - Baslangic.Value.AddYears(Yil).AddMonths(Ay)).Days
            UserPerInfo1.lblCalismaSure.Text = Yil & " Yıl " & Ay & " Ay " & Gun & " Gün"

            ' Notice periods of the Labour Act by length of service.
            Dim ToplamAy = Yil * 12 + Ay
            ' Under 6 months gives 2 weeks, 6 to 17 gives 4, 18 to 35 gives 6, and 36 or more
            ' gives 8; the example above, 38 months, gives 8 weeks.
            Dim Hafta = If(ToplamAy < 6, 2, If(ToplamAy < 18, 4, If(ToplamAy < 36, 6, 8)))
            UserPerInfo1.lblIhbarSure.Text = Hafta & " Hafta"

            ' Severance: one month's wage per year of service, pro rata, from the first full year.
            If PersonelUcretGuvenligi.Yetkili(PersonelUcretGuvenligi.Erisim.Goruntule, False) Then
                Dim Maas As Decimal
                ' Reads back the N2 text written in the same culture; anything unparsable leaves
                ' Maas at 0.
                Decimal.TryParse(Convert.ToString(txtNetMaas.EditValue), NumberStyles.Number, CultureInfo.CurrentCulture, Maas)
                ' Once the first year is complete, every day counts, the first year included. For
                ' example, a wage of 30,000 over 730 days gives 30,000 × 730 / 365 = 60,000.00.
                Dim Kidem = If(Yil >= 1, Maas * CDec((Bitis - Baslangic.Value).Days) / 365D, 0D)
                UserPerInfo1.lblKidemTazmin.Text = Kidem.ToString("N2")
            Else
                UserPerInfo1.lblKidemTazmin.Text = "—"
            End If

            ' Shown only for a saved person, because the used days are queried by PerId.
            UserPerInfo1.lblYillikIzinKalan.Text = If(PerId > 0, KalanYillikIzin(Baslangic.Value, Bitis, Dogum).ToString("0.##") & " Gün", "—")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Shared Function TamYil(bas As Date, bit As Date) As Integer
        Dim Yil = bit.Year - bas.Year
        ' Counts only whole years. For example, 2000-03-10 to 2025-03-09 gives 25, but 2025-03-10
        ' is after the end, so the result is 24. An end before the start gives 0.
        If bas.AddYears(Yil) > bit Then Yil -= 1
        Return Math.Max(Yil, 0)
    End Function

    Private Shared Function TamAy(bas As Date, bit As Date) As Integer
        Dim Ay = (bit.Year - bas.Year) * 12 + bit.Month - bas.Month
        ' AddMonths falls back to the month's last day. For example, 2023-01-31 to 2023-02-28
        ' gives 1, because 2023-01-31 plus one month is 2023-02-28, which is not after the end.
        If bas.AddMonths(Ay) > bit Then Ay -= 1
        Return Math.Max(Ay, 0)
    End Function

    ''' <summary>
    ''' 29 February falls on 28 February in other years.
    ''' </summary>
    Private Shared Function DogumGunuTarihi(dogum As Date, yil As Integer) As Date
        ' For example, a birth date of 2000-02-29 with year 2025 gives 2025-02-28.
        Return New Date(yil, dogum.Month, Math.Min(dogum.Day, Date.DaysInMonth(yil, dogum.Month)))
    End Function

    ''' <summary>
    ''' Days earned for each completed year of service (TIK_YILLIKIZINPARAM, normal group; the
    ''' special group where it gives more to staff aged 18 or under or 50 and over) less the
    ''' approved annual leave days.
    ''' </summary>
    Private Function KalanYillikIzin(bas As Date, bit As Date, dogum As Date?) As Decimal
        ' The active parameter rows are read once and reused for every year of service.
        Dim Parametreler = Tablo("SELECT YIPGRUP,YIPBASYIL,YIPBITYIL,YIPGUN FROM " & Db() & "..TIK_YILLIKIZINPARAM WHERE YIPAKTIF=@pAKTIF", "@pAKTIF", True)
        Dim Hak As Decimal = 0
        ' For each completed year k, GrupGunu finds the rows of a group whose YIPBASYIL to
        ' YIPBITYIL range covers k and takes the largest YIPGUN, or 0 if none covers it.
        For Kidem = 1 To TamYil(bas, bit)
            Dim Yil = Kidem
            Dim GrupGunu = Function(grup As Integer) Parametreler.AsEnumerable().
                Where(Function(r) CInt(r("YIPGRUP")) = grup AndAlso CInt(r("YIPBASYIL")) <= Yil AndAlso CInt(r("YIPBITYIL")) >= Yil).
                Select(Function(r) CInt(r("YIPGUN"))).DefaultIfEmpty(0).Max()
            Dim Gun = GrupGunu(FrmTanimYillikIzinParametre.YillikIzinGrubu.Normal)
            If dogum.HasValue Then
                ' The age is taken on the anniversary that closes year k. For example, born
                ' 1975-06-01 with start 2020-01-01, year 5 ends 2025-01-01 at age 49, so only the
                ' normal group applies.
                Dim Yas = TamYil(dogum.Value, bas.AddYears(Kidem))
                ' Taking the maximum means the special group can only raise the days for that
                ' year, never lower them.
                If Yas <= 18 OrElse Yas >= 50 Then Gun = Math.Max(Gun, GrupGunu(FrmTanimYillikIzinParametre.YillikIzinGrubu.Ozel))
            End If
            Hak += Gun
        Next
        ' Used days are the sum of PERIZINTOPSUREGUN over annual leave types whose newest
        ' movement, by AKTID, is approved. CROSS APPLY drops requests that have no movement row,
        ' and COALESCE gives 0 when none match.
        Dim Kullanilan = Tablo("SELECT COALESCE(SUM(P.PERIZINTOPSUREGUN),0) AS GUN FROM " & Db() & "..TIK_PERIZIN P" & vbCrLf &
                               "INNER JOIN " & Db() & "..TIK_IZINTAN T ON T.IZINTANID=P.PERIZINTUR" & vbCrLf &
                               "CROSS APPLY (SELECT TOP (1) A.AKTDURUM FROM " & Db() & "..TIK_PERIZINAKT A WHERE A.AKTPERIZINID=P.PERIZINID ORDER BY A.AKTID DESC) S" & vbCrLf &
                               "WHERE P.PERIZINPERID=@pPERID AND T.IZINTANYILLIK=@pYILLIK AND S.AKTDURUM=@pONAYLANDI",
                               "@pPERID", PerId, "@pYILLIK", True, "@pONAYLANDI", CInt(IzinTalepDurum.Onaylandi))
        ' The result goes negative when more approved days were used than earned.
        Return Hak - Tutar(Kullanilan.Rows(0)("GUN"))
    End Function
#End Region

End Class
