' Saves a vehicle card to SQL Server in one transaction and supports the card's lists, printing,
' export and permission handling. The save checks permission first, then validates the id and
' rejects a duplicate plate under a held lock. It then inserts or updates the row, carries a
' changed plate over to trip rows, writes a log row and saves photos before committing. It relies
' on the form's shared connection Baglan, the database prefix IKName and the photo flags, which
' are cleared only after a commit. SaltOkunurlariKaydet must record the design-time read-only
' editors before AlanlariYetkilendir runs, so those editors stay locked when editing is enabled.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declares "

    'YETKİLER BURADA ALINIYOR 

#End Region

#Region " Events "

    ''' <summary>
    ''' Returns the saved ARACID. A blank id or "0" is a new record and needs the definition
    ''' permission; any other id is an update and needs the change permission. For example, txtid
    ''' "15" checks AracDegisiklikleriKaydet, parses aracID as 15 and runs the UPDATE branch.
    ''' </summary>
    Private Function AracKartiniKaydet() As Integer
        Dim yetkiTuru = Obredex.Yetki.Arac.AracTanimKarti
        If txtid.Text.Trim() <> "" AndAlso txtid.Text.Trim() <> "0" Then
            yetkiTuru = Obredex.Yetki.Arac.AracDegisiklikleriKaydet
        End If
        ' Throws UnauthorizedAccessException before any field is read or the connection is opened,
        ' so a denied user leaves the database untouched.
        YetkiDogrula(yetkiTuru)
        'Formatında giden kısımları kontrol ediliyor
        Dim aracID As Integer
        If txtid.Text.Trim() <> "" Then
            ' Non-numeric or negative ids are rejected. "0" passes and, like a blank id, leaves
            ' aracID at 0, which selects insert mode below.
            If Int32.TryParse(txtid.Text, aracID) = False OrElse aracID < 0 Then
                Throw New ArgumentException("Geçersiz Kayıt Numarası ...")
            End If
        End If
        'BURADA ALANLARI ALIYORUM
        Dim parametreler As New Dictionary(Of String, Object) From {
            {"ARACCINSI", txtaraccinsi.Text.Trim()},
            {"DURUMU", txtdurum.Text.Trim()},
            {"PLAKA", txtplaka.Text.Trim().ToUpperInvariant()},
            {"MARKA", txtmarka.Text.Trim()},
            {"MODEL", txttip.Text.Trim()},
            {"YIL", Int32.Parse(txtmodel.Text.Trim())},
            {"YAKITTURU", txtyakitturu.Text.Trim()},
            {"HGSNO", txthgsno.Text.Trim()},
            {"DEMIRBASHESNO", txtdemirbasno.Text.Trim()},
            {"RUHVERILDIGITAR", TarihDegeri(txtruhveridigitar)},
            {"RUHVERILDIGIYER", txtruhverildigiyer.Text.Trim()},
            {"RUHTESCILNO", txtruhtescilno.Text.Trim()},
            {"RUHTESCILTAR", TarihDegeri(txtruhtesciltar)},
            {"RUHMOTORNO", txtruhmotorno.Text.Trim()},
            {"RUHARACTIPI", txtruharactipi.Text.Trim()},
            {"RUHILKMUAYENETAR", TarihDegeri(txtruhilkmuayenetar)},
            {"RUHURETIM", txtruhuretim.Text.Trim()},
            {"RUHKULLANIMTURU", txtruhkullanimturu.Text.Trim()},
            {"RUHKULLANIMARACI", txtruhkullanimamaci.Text.Trim()},
            {"RUHSERINO", txtruhserino.Text.Trim()},
            {"RUHDAIRE", txtruhdaire.Text.Trim()},
            {"RUHTRAFIGECIKISTAR", TarihDegeri(txtruhtrafikcikis)},
            {"RUHNETAGIRLIK", OndalikDeger(txtruhnetagirlik)},
            {"RUHAZAMIAGIRLIK", OndalikDeger(txtruhazamiyuk)},
            {"RUHROMORKAGIRLIK", OndalikDeger(txtruhromorkagirlik)},
            {"SATCARUNVAN", txtsatcarunvan.Text.Trim()},
            {"SATCARYETKILI", txtsatyetkili.Text.Trim()},
            {"SATCARCEPNO", txtsatcepno.Text.Trim()},
            {"SATCARADRES", txtsatadres.Text.Trim()},
            {"SATCARTEL", txtsattelefon.Text.Trim()},
            {"SATCARFAX", txtsatfax.Text.Trim()},
            {"SATALINMATAR", TarihDegeri(txtsatalinmatar)},
            {"SATEVRAKNO", txtsatevrakno.Text.Trim()},
            {"SATFIYAT", OndalikDeger(txtsatfiyat)},
            {"SATMASRAF", OndalikDeger(txtsatekmasraf)},
            {"SATGARANTIBAS", TarihDegeri(txtsatgarantibaslangic)},
            {"SATGARANTIBIT", TarihDegeri(txtsatgarantibitis)},
            {"SATKM", OndalikDeger(txtsatbaslangickm)},
            {"SATKMTAR", TarihDegeri(txtsatkmbaslangictar)},
            {"SATNOT", txtsatnot.Text.Trim()},
            {"ARACNOT", txtnot.Text.Trim()},
            {"VITES", txtvites.Text.Trim()},
            {"OZKOD1", txtOzkod1.Text.Trim()},
            {"OZKOD2", txtOzkod2.Text.Trim()},
            {"OZKOD3", txtOzkod3.Text.Trim()},
            {"SASINO", txtruhsasino.Text.Trim()}
        }

        ' The shared connection is closed and reopened so the transaction starts on a freshly
        ' opened connection. The Finally block closes it again whatever the outcome.
        If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Baglan.Open()
        Try
            Using transaction = Baglan.BeginTransaction()
                Using komut = New SqlClient.SqlCommand()
                    komut.Connection = Baglan
                    komut.Transaction = transaction
                    Try
                        'Tekrar Kontrolü yapılıyor
                        komut.CommandText = "SELECT COUNT(*) FROM " & IKName & "..TARC_BILGILERI WITH(UPDLOCK,HOLDLOCK) WHERE REPLACE(PLAKA,' ','')=REPLACE(@pDEGER,' ','') AND ARACID<>@pID"
                        ' Spaces are stripped on both sides, so "34 ABC 12" and "34ABC12" count as
                        ' the same plate. UPDLOCK with HOLDLOCK keeps the checked range locked
                        ' until commit, so two saves of the same plate cannot both pass.
                        ' ARACID<>@pID lets a record keep its own plate; for an insert @pID is 0.
                        komut.Parameters.AddWithValue("@pDEGER", parametreler("PLAKA"))
                        komut.Parameters.AddWithValue("@pID", aracID)
                        If CInt(komut.ExecuteScalar()) > 0 Then
                            Throw New ArgumentException("Plaka Daha Önce Tanımlanmış ...")
                        End If
                        ' Cleared so that @pID, which is added again in later statements, is not
                        ' added twice to the same command.
                        komut.Parameters.Clear()
                        'BURADA insertDEĞİL FALSE UPDATE TRUE INSERT
                        Dim insertMode = aracID = 0
                        ' The old plate is read under the same lock so trips can be renamed after
                        ' the update. An empty result means no row was found, and the method
                        ' throws, which rolls back.
                        Dim eskiPlaka As String = ""
                        If Not insertMode Then
                            komut.Parameters.Clear()
                            komut.CommandText = "SELECT PLAKA FROM " & IKName & "..TARC_BILGILERI WITH(UPDLOCK,HOLDLOCK) WHERE ARACID=@pID"
                            komut.Parameters.AddWithValue("@pID", aracID)
                            eskiPlaka = Convert.ToString(komut.ExecuteScalar()).Trim()
                            If eskiPlaka = "" Then Throw New InvalidOperationException("Araç kaydı bulunamadı.")
                            komut.Parameters.Clear()
                        End If
                        ' SCOPE_IDENTITY in the same batch returns the new ARACID, which
                        ' ExecuteScalar reads in the insert branch below.
                        If insertMode Then
                            komut.CommandText = "INSERT INTO " & IKName & "..TARC_BILGILERI(ARACCINSI,DURUMU,PLAKA,MARKA,MODEL,YIL,YAKITTURU,HGSNO,DEMIRBASHESNO," &
                                "RUHVERILDIGITAR,RUHVERILDIGIYER,RUHTESCILNO,RUHTESCILTAR,RUHMOTORNO,RUHARACTIPI,RUHILKMUAYENETAR,RUHURETIM,RUHKULLANIMTURU," &
                                "RUHKULLANIMARACI,RUHSERINO,RUHDAIRE,RUHTRAFIGECIKISTAR,RUHNETAGIRLIK,RUHAZAMIAGIRLIK,RUHROMORKAGIRLIK,SATCARUNVAN,SATCARYETKILI," &
                                "SATCARCEPNO,SATCARADRES,SATCARTEL,SATCARFAX,SATALINMATAR,SATEVRAKNO,SATFIYAT,SATMASRAF,SATGARANTIBAS,SATGARANTIBIT,SATKM,SATKMTAR,SATNOT," &
                                "ARACNOT,VITES,OZKOD1,OZKOD2,OZKOD3,SASINO)" & vbNewLine &
                                "VALUES(@pARACCINSI,@pDURUMU,@pPLAKA,@pMARKA,@pMODEL,@pYIL,@pYAKITTURU,@pHGSNO,@pDEMIRBASHESNO," &
                                "@pRUHVERILDIGITAR,@pRUHVERILDIGIYER,@pRUHTESCILNO,@pRUHTESCILTAR,@pRUHMOTORNO,@pRUHARACTIPI,@pRUHILKMUAYENETAR,@pRUHURETIM,@pRUHKULLANIMTURU," &
                                "@pRUHKULLANIMARACI,@pRUHSERINO,@pRUHDAIRE,@pRUHTRAFIGECIKISTAR,@pRUHNETAGIRLIK,@pRUHAZAMIAGIRLIK,@pRUHROMORKAGIRLIK,@pSATCARUNVAN,@pSATCARYETKILI," &
                                "@pSATCARCEPNO,@pSATCARADRES,@pSATCARTEL,@pSATCARFAX,@pSATALINMATAR,@pSATEVRAKNO,@pSATFIYAT,@pSATMASRAF,@pSATGARANTIBAS,@pSATGARANTIBIT," &
                                "@pSATKM,@pSATKMTAR,@pSATNOT,@pARACNOT,@pVITES,@pOZKOD1,@pOZKOD2,@pOZKOD3,@pSASINO); SELECT CAST(SCOPE_IDENTITY() AS int)"
                        Else
                            komut.CommandText = "UPDATE " & IKName & "..TARC_BILGILERI SET" & vbNewLine &
                                "ARACCINSI=@pARACCINSI,DURUMU=@pDURUMU,PLAKA=@pPLAKA,MARKA=@pMARKA,MODEL=@pMODEL,YIL=@pYIL,YAKITTURU=@pYAKITTURU,HGSNO=@pHGSNO,DEMIRBASHESNO=@pDEMIRBASHESNO,RUHVERILDIGITAR=@pRUHVERILDIGITAR," &
                                "RUHVERILDIGIYER=@pRUHVERILDIGIYER,RUHTESCILNO=@pRUHTESCILNO,RUHTESCILTAR=@pRUHTESCILTAR,RUHMOTORNO=@pRUHMOTORNO,RUHARACTIPI=@pRUHARACTIPI,RUHILKMUAYENETAR=@pRUHILKMUAYENETAR,RUHURETIM=@pRUHURETIM,RUHKULLANIMTURU=@pRUHKULLANIMTURU," &
                                "RUHKULLANIMARACI=@pRUHKULLANIMARACI,RUHSERINO=@pRUHSERINO,RUHDAIRE=@pRUHDAIRE,RUHTRAFIGECIKISTAR=@pRUHTRAFIGECIKISTAR,RUHNETAGIRLIK=@pRUHNETAGIRLIK,RUHAZAMIAGIRLIK=@pRUHAZAMIAGIRLIK,RUHROMORKAGIRLIK=@pRUHROMORKAGIRLIK,SATCARUNVAN=@pSATCARUNVAN,SATCARYETKILI=@pSATCARYETKILI," &
                                "SATCARCEPNO=@pSATCARCEPNO,SATCARADRES=@pSATCARADRES,SATCARTEL=@pSATCARTEL,SATCARFAX=@pSATCARFAX,SATALINMATAR=@pSATALINMATAR,SATEVRAKNO=@pSATEVRAKNO,SATFIYAT=@pSATFIYAT,SATMASRAF=@pSATMASRAF,SATGARANTIBAS=@pSATGARANTIBAS,SATGARANTIBIT=@pSATGARANTIBIT," &
                                "SATKM=@pSATKM,SATKMTAR=@pSATKMTAR,SATNOT=@pSATNOT,ARACNOT=@pARACNOT,VITES=@pVITES,OZKOD1=@pOZKOD1,OZKOD2=@pOZKOD2,OZKOD3=@pOZKOD3,SASINO=@pSASINO" & vbNewLine &
                                "WHERE ARACID=@pID"
                            ' Only the UPDATE statement uses @pID; the INSERT text has no such
                            ' parameter.
                            komut.Parameters.AddWithValue("@pID", aracID)
                        End If
                        ' Each dictionary key is prefixed with "@p", so every key must match a
                        ' placeholder in both SQL texts. Adding a field means adding a key and a
                        ' column in both statements.
                        For Each parametre In parametreler
                            komut.Parameters.AddWithValue("@p" & parametre.Key, parametre.Value)
                        Next
                        If insertMode Then
                            aracID = CInt(komut.ExecuteScalar())
                        ElseIf komut.ExecuteNonQuery() <> 1 Then
                            Throw New InvalidOperationException("Kayıt Bulunamadı ...")
                        End If
                        komut.Parameters.Clear()

                        'SEFER TABLOSUNDA OLABİLECEK ESKİ PLAKALARI DA DEĞİŞTİRMEK İÇİN
                        If Not insertMode AndAlso Not String.Equals(eskiPlaka, Convert.ToString(parametreler("PLAKA")), StringComparison.Ordinal) Then
                            ' Trip rows store the plate as text rather than the vehicle id, so a
                            ' renamed vehicle would lose its trips without this step. The
                            ' comparison is ordinal, so an old plate differing only in letter
                            ' case, such as "34 abc 12" against the upper-cased "34 ABC 12", also
                            ' triggers it.
                            komut.CommandText = "UPDATE " & IKName & "..TARC_SEFER SET ARACPLAKA=@pYENIPLAKA WHERE ARACPLAKA=@pESKIPLAKA"
                            komut.Parameters.AddWithValue("@pYENIPLAKA", parametreler("PLAKA"))
                            komut.Parameters.AddWithValue("@pESKIPLAKA", eskiPlaka)
                            komut.ExecuteNonQuery()
                            komut.Parameters.Clear()
                        End If
                        'KAYIT LOG TABLOSUNA YAZILIYOR
                        komut.CommandText = "INSERT INTO " & IKName & "..TARC_ARACLOG(ARACLOGARACID,ARACLOGKONU,ARACLOGKULKOD,ARACLOGKULADI,ARACLOGTAR) VALUES(@pID,@pKONU,@pKULKOD,@pKULADI,@pTAR)"
                        komut.Parameters.AddWithValue("@pID", aracID)
                        ' The log subject is 1 for a new record and 2 for an update. The user code
                        ' and name come from the logged-in session values.
                        komut.Parameters.AddWithValue("@pKONU", If(insertMode, 1, 2))
                        komut.Parameters.AddWithValue("@pKULKOD", KulKod)
                        komut.Parameters.AddWithValue("@pKULADI", KulAdi)
                        komut.Parameters.AddWithValue("@pTAR", Date.Now)
                        komut.ExecuteNonQuery()

                        'FOTOGRAFLARI KAYDETTİRİYORUM
                        FotograflariKaydet(komut, aracID, Obredex.Enums.AracKonu.Arac, txtresim)

                        ' The commit comes after the log and photo writes, so a failure in any of
                        ' them undoes the vehicle row as well.
                        transaction.Commit()
                        ' The photo flags are reset only after a successful commit, so a failed
                        ' save keeps the pending photo changes for the next attempt.
                        FotografDegisti = False
                        FotografEklendi = False
                        FotografSilindi = False
                        Return aracID
                    Catch
                        ' A transaction the server has already ended has no Connection, and
                        ' calling Rollback on it would throw and hide the original error. The bare
                        ' Throw rethrows that original exception unchanged.
                        If transaction.Connection IsNot Nothing AndAlso transaction.Connection.State = ConnectionState.Open Then
                            transaction.Rollback()
                        End If
                        Throw
                    End Try
                End Using
            End Using
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function
    ''' <summary>
    ''' Formats any parseable value after the first day of 1900 as day.month.four-digit year. Null,
    ''' DBNull, unparseable text and dates on or before that day give an empty string. Parsing uses
    ''' the current culture.
    ''' </summary>
    Friend Shared Function TarihYaz(ByVal value As Object) As String
        Dim tarih As Date
        If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Date.TryParse(value.ToString(), tarih) AndAlso tarih > #1/1/1900# Then
            Return tarih.ToString("dd.MM.yyyy")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Null, DBNull and blank text become 0. Any other value goes to Convert.ToDecimal, which
    ''' throws on non-numeric text.
    ''' </summary>
    Private Shared Function SayisalDeger(ByVal value As Object) As Decimal
        Return If(value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value).Trim() = "", 0D, Convert.ToDecimal(value))
    End Function

    ''' <summary>
    ''' Releases the form's images, connection and command on close; nothing in the form may use
    ''' Baglan or komut afterwards.
    ''' </summary>
    Private Sub FrmArac_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ResimleriTemizle()
        Baglan.Dispose()
        komut.Dispose()
    End Sub

    ''' <summary>
    ''' SqlDataAdapter.Fill opens a closed connection and closes it again, so this works without an
    ''' open connection. Each call binds the grid to a new table.
    ''' </summary>
    Private Sub GridDoldur(komut As SqlClient.SqlCommand, grid As GridControl)
        Dim tablo As New DataTable()
        Using da As New SqlClient.SqlDataAdapter(komut)
            da.Fill(tablo)
        End Using
        grid.DataSource = tablo
    End Sub

    Private Sub AltListeYazdir(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCezaYazdir.ItemClick, btnMuayeneYazdir.ItemClick, btnBakimYazdir.ItemClick, btnSeferYazdir.ItemClick

        ' The trip print button keeps AracSeferdenYazdir, because it is the only button not mapped
        ' below.
        Dim izin As Obredex.Yetki.Arac = Obredex.Yetki.Arac.AracSeferdenYazdir
        If e.Item Is btnCezaYazdir Then izin = Obredex.Yetki.Arac.AracCezaYazdir
        If e.Item Is btnMuayeneYazdir Then izin = Obredex.Yetki.Arac.AracMuayeneYazdir
        If e.Item Is btnBakimYazdir Then izin = Obredex.Yetki.Arac.AracBakimYazdir
        ' Returns without printing when the permission check fails.
        If Not Yetkili(izin, True) Then Exit Sub

        Try
            ' A click previews at most one grid, and any error is reported through Msg.Hata
            ' instead of propagating.
            If e.Item Is btnCezaYazdir Then GridControl3.ShowPrintPreview()
            If e.Item Is btnMuayeneYazdir Then GridControl5.ShowPrintPreview()
            If e.Item Is btnBakimYazdir Then GridControl7.ShowPrintPreview()
            If e.Item Is btnSeferYazdir Then GrdCntrlSfrBilgileri.ShowPrintPreview()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The shared BosResim image is skipped because disposing it would break later uses. The other
    ''' images are disposed before the collection is emptied.
    ''' </summary>
    Private Sub ResimleriTemizle()
        For Each img As Image In txtresim.Images
            If img IsNot BosResim Then img.Dispose()
        Next
        txtresim.Images.Clear()
    End Sub

    Private Sub SeferDisaVer(sender As Object, e As BaseButtonEventArgs) Handles GroupControl22.CustomButtonClick
        ' Exporting the trip list uses the trip print permission. The export dialog is disposed
        ' when it closes.
        If Not Yetkili(Obredex.Yetki.Arac.AracSeferdenYazdir, True) Then Exit Sub
        Try
            Using frm As New FrmExport(GridView8, GroupControl22.Text)
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GorevliListeyeEkle()
        Try
            ' Only an enabled editor can change the list, so a form in read-only mode cannot add
            ' staff. Errors are shown rather than thrown.
            If txtGorevli.Enabled Then FrmAracSefer.GorevliEkle(txtGorevli, lstGorevliler)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GorevYeriListeyeEkle()
        Try
            ' Same rule as the staff list: a disabled place editor adds nothing.
            If txtGorevYeri.Enabled Then FrmAracSefer.GorevYeriEkle(txtGorevYeri, lstGorevYerleri)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GorevliEkleButonu(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtGorevli.ButtonClick
        ' Only the editor's second button (index 1) adds to the list; other buttons keep their
        ' default behaviour.
        If e.Button.Index = 1 Then GorevliListeyeEkle()
    End Sub
    Private Sub GorevYeriEkleButonu(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtGorevYeri.ButtonClick
        If e.Button.Index = 1 Then GorevYeriListeyeEkle()
    End Sub
    Private Sub GorevliEnter(sender As Object, e As KeyEventArgs) Handles txtGorevli.KeyDown
        ' Enter is left alone while the dropdown is open, so it can still pick a dropdown item.
        ' Otherwise the key is consumed so it does not also reach the form.
        If e.KeyCode <> Keys.Enter OrElse txtGorevli.IsPopupOpen Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        GorevliListeyeEkle()
    End Sub
    Private Sub GorevYeriEnter(sender As Object, e As KeyEventArgs) Handles txtGorevYeri.KeyDown
        If e.KeyCode <> Keys.Enter OrElse txtGorevYeri.IsPopupOpen Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        GorevYeriListeyeEkle()
    End Sub
    ''' <summary>
    ''' Not bound with Handles; the Delete key and double-click handlers call it, and it does
    ''' nothing while the editor is disabled.
    ''' </summary>
    Private Sub GorevliCikar(sender As Object, e As EventArgs)
        If txtGorevli.Enabled Then FrmAracSefer.SecileniCikar(lstGorevliler)
    End Sub
    Private Sub GorevYeriCikar(sender As Object, e As EventArgs)
        If txtGorevYeri.Enabled Then FrmAracSefer.SecileniCikar(lstGorevYerleri)
    End Sub
    Private Sub SecimSilTusu(sender As Object, e As KeyEventArgs) Handles lstGorevliler.KeyDown, lstGorevYerleri.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        e.Handled = True
        e.SuppressKeyPress = True
        ' Any sender other than lstGorevliler is treated as the place list.
        If sender Is lstGorevliler Then
            GorevliCikar(sender, EventArgs.Empty)
        Else
            GorevYeriCikar(sender, EventArgs.Empty)
        End If
    End Sub
    Private Sub SecimCiftTikla(sender As Object, e As MouseEventArgs) Handles lstGorevliler.MouseDoubleClick, lstGorevYerleri.MouseDoubleClick
        If e.Button <> MouseButtons.Left Then Exit Sub

        Dim liste = TryCast(sender, ListBoxControl)
        If liste Is Nothing Then Exit Sub

        ' Double-clicking empty space gives index -1 and removes nothing.
        Dim index = liste.IndexFromPoint(e.Location)
        If index < 0 OrElse index >= liste.Items.Count Then Exit Sub

        ' SecileniCikar receives only the list, so the clicked row is made the selection before
        ' removal.
        liste.SelectedIndex = index

        If liste Is lstGorevliler Then
            GorevliCikar(sender, EventArgs.Empty)
        Else
            GorevYeriCikar(sender, EventArgs.Empty)
        End If
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Enum values that are not defined are refused outright. Codes of 1000 and above first need
    ''' the AracModulu permission, and codes below use 0 as the base. For example, code 1005 checks
    ''' AracModulu, then 1005. AndAlso skips the second check, and its warning, when the base is
    ''' denied, and when izin equals the base only one check runs. Without a supplied denetim, one
    ''' is built from the current user's permission code and the shared command.
    ''' </summary>
    Public Shared Function YetkiKontrol(izin As Obredex.Yetki.Arac, Optional uyari As Boolean = True, Optional denetim As Obredex.Yetki.Controls = Nothing) As Boolean
        If Not [Enum].IsDefined(GetType(Obredex.Yetki.Arac), izin) Then Return False
        If denetim Is Nothing Then denetim = New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
        Dim anaIzin = If(izin >= 1000, Obredex.Yetki.Arac.AracModulu, CType(0, Obredex.Yetki.Arac))
        Return denetim.Arac(anaIzin, uyari) AndAlso (izin = anaIzin OrElse denetim.Arac(izin, uyari))
    End Function
    Friend Shared Sub YetkiDogrula(izin As Obredex.Yetki.Arac)
        ' Checks with warnings off and throws instead, so a caller such as the save stops before
        ' touching data.
        If Not YetkiKontrol(izin, False) Then Throw New UnauthorizedAccessException("Bu işlem için yetkiniz bulunmuyor.")
    End Sub

    Friend Shared Sub SaltOkunurlariKaydet(parent As Control, alanlar As HashSet(Of BaseEdit))
        For Each ctrl As Control In parent.Controls
            Dim edit = TryCast(ctrl, BaseEdit)
            ' Recurses through every nested container. The HashSet ignores an editor found twice.
            If edit IsNot Nothing AndAlso edit.Properties.ReadOnly Then alanlar.Add(edit)
            SaltOkunurlariKaydet(ctrl, alanlar)
        Next
    End Sub
    Friend Shared Sub AlanlariYetkilendir(parent As Control, duzenle As Boolean, saltOkunurAlanlar As HashSet(Of BaseEdit))
        For Each ctrl As Control In parent.Controls
            Dim edit = TryCast(ctrl, BaseEdit)
            ' An editor is editable only when duzenle is True and it was not read-only at design
            ' time. For example, with duzenle True, an editor in the set still gets ReadOnly =
            ' True.
            If edit IsNot Nothing Then edit.Properties.ReadOnly = Not duzenle OrElse saltOkunurAlanlar.Contains(edit)
            AlanlariYetkilendir(ctrl, duzenle, saltOkunurAlanlar)
        Next
    End Sub
    Private Sub YetkiDurumuDegisti(sender As Object, e As EventArgs)
        ' Not bound with Handles; it reapplies the permission state whenever it is invoked.
        YetkileriUygula()
    End Sub

#End Region

End Class
