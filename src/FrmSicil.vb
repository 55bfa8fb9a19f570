Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms
Imports PelviVia.Library

''' <summary>
''' Form for editing TIK_SICIL rows. The grid lists rows filtered by status and search text, and
''' double-clicking a row loads it into the editor fields through Eski. The save, new and delete
''' buttons write back through the one connection in Baglan. A second grid shows TIK_PERSONEL rows
''' whose PERCALISTIGISUBE equals the loaded SICILID.
''' </summary>
Public Class FrmSicil
    ''' <summary>
    ''' Unsaved-changes flag. Every edit control's TextChanged sets it True. Save, Yeni and a
    ''' successful Eski reset it to False after they finish writing the fields. New, double-click
    ''' load and closing ask for confirmation while it is True.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' While True, the load handler and the txtIl change handler skip filling the il and ilce
    ''' lists. Eski sets it so that writing txtIl does not clear txtIlce or refill it.
    ''' </summary>
    Dim BolgeBekle As Boolean = False
    Dim MasterName As String = Islemler.MasterName
    ''' <summary>
    ''' Layout persistence keyed by the current user's code; the constructor registers the controls
    ''' it tracks.
    ''' </summary>
    Dim Lay As New SaveRestore(Islemler.LayoutPath, KulKod)
    ''' <summary>
    ''' One connection shared by every method. Each query closes it if it is open, reopens it, and
    ''' closes it again afterwards. This is why Eski must close its reader before calling PerList,
    ''' which reopens the same connection.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
    ''' <summary>
    ''' The editor lookup is filled with active firms only, while the grid column's editor gets
    ''' firms of every status. Grid rows can therefore display a firm that can no longer be picked
    ''' in the editor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim Repo As New Repository
        Repo.LookFirma(Baglan, IKName, txtFirma, DurumTip.Aktif)
        GridColumn2.ColumnEdit = New Repository.FirmaGrid(Baglan, IKName, DurumTip.Tumu)
        ' Each control is registered under this form's Name so its layout is saved and restored
        ' per form and user.
        Lay.EventObject(SplitContainerControl1, Name)
        Lay.EventObject(GridView1, Name)
        Lay.EventObject(UserPersonelList1.GridView1, Name)
    End Sub
    Private Sub FrmSicil_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' The province list is filled once at load; Liste("") then fills the grid with no
            ' search text for the status chosen in RadioGroup1.
            If BolgeBekle = False Then
                Dim B As New Repository.BolgeDoldur(Baglan, MasterName, "", "")
                B.IlDoldur(txtIl)
            End If
            Liste("")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Public Function PerList(ByVal SicilId As Integer, ByVal _Sart As Integer) As DataTable
        Try
            Dim CakistirmaDurum As String = ""
            If _Sart = 0 Then
                CakistirmaDurum = ""
            ElseIf _Sart = 1 Then
                CakistirmaDurum = " AND PERISTENCIKTAR = '1900'"
            ElseIf _Sart = 2 Then
                CakistirmaDurum = " AND PERISTENCIKTAR <> '1900'"
            ElseIf _Sart = -1 Then
                CakistirmaDurum = ""
            End If
            ' Close before Open resets the shared connection, because opening a connection that is
            ' already open throws.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = Baglan
            CMD.Parameters.Clear()
            ' The column list comes from PersonelUcretGuvenligi for view access, so callers get
            ' only the columns it returns. The database name is bracket-quoted with "]" doubled,
            ' so it stays a single identifier.
            CMD.CommandText = "SELECT " & PersonelUcretGuvenligi.SecimAlanlari(Baglan, IKName, "P", PersonelUcretGuvenligi.Erisim.Goruntule) & " FROM [" & IKName.Replace("]", "]]") & "]..TIK_PERSONEL P WITH(NOLOCK) WHERE PERCALISTIGISUBE=@pPERCALISTIGISUBE" & CakistirmaDurum
            CMD.Parameters.AddWithValue("@pPERCALISTIGISUBE", SicilId)
            Dim da As New SqlDataAdapter(CMD)
            Dim Dt As New DataTable : da.Fill(Dt) : Return Dt
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Function

    ''' <summary>
    ''' A new province clears the district selection and refills the district list for it. While
    ''' Eski is loading (BolgeBekle True), both steps are skipped so the stored district survives.
    ''' </summary>
    Private Sub txtIl_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtIl.EditValueChanged
        Try
            If BolgeBekle = False Then
                txtIlce.SelectedItem = Nothing
                Dim B As New Repository.BolgeDoldur(Baglan, MasterName, "", txtIl.SelectedItem)
                B.IlceDoldur(txtIlce)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the main grid. RadioGroup1 index 0 keeps any non-empty status, 1 keeps 'Aktif' and 2
    ''' keeps 'Pasif'. Key is matched with LIKE '%Key%' against SICILDURUM, SICILUNVAN, SICILISAD,
    ''' SICILIL and SICILILCE concatenated with no separator, so a match can span two columns. For
    ''' example, a title ending "AB" followed by a name starting "C" matches "BC". With SQL Server's
    ''' default null handling, a NULL in any of the five makes the whole value NULL, and that row
    ''' never matches, even for an empty Key.
    ''' </summary>
    Public Sub Liste(ByVal Key As String)
        Try
            Dim _SicilDurum As String = ""
            If RadioGroup1.SelectedIndex = 0 Then
                _SicilDurum = "<> ''"
            ElseIf RadioGroup1.SelectedIndex = 1 Then
                _SicilDurum = "= 'Aktif'"
            ElseIf RadioGroup1.SelectedIndex = 2 Then
                _SicilDurum = "= 'Pasif'"
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = Baglan
            CMD.Parameters.Clear()
            CMD.CommandText = "
            Select * from " & IKName & "..TIK_SICIL WHERE SICILDURUM " & _SicilDurum & " And SICILDURUM + 
            SICILUNVAN + SICILISAD + SICILIL + SICILILCE Like @pARAMA"
            CMD.Parameters.AddWithValue("@pARAMA", "%" & Key & "%")
            Dim da As New SqlDataAdapter(CMD)
            Dim dt As New DataTable
            da.Fill(dt)
            ' Binding a fresh DataTable replaces the grid's previous rows.
            GridControl1.DataSource = dt
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Handles both save buttons; e.Item tells them apart at the end. Status is checked first.
    ''' 'Pasif' is refused while the personnel grid has a focused row, which means at least one row
    ''' is shown under the current RadioGroup2 filter.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick, btnKaydetYeni.ItemClick
        Try
            If txtSicilDurum.SelectedItem = Nothing Then
                Msg.Hata("Lütfen İşyeri Durum Seçiniz ...") : txtSicilDurum.Focus() : Exit Sub
            ElseIf txtSicilDurum.SelectedItem = "Pasif" Then
                If UserPersonelList1.GridView1.FocusedRowHandle >= 0 Then
                    Msg.Mesaj("Bu İş Yerine Ait Kayıtlı Personel Bulunmaktadır..." & vbNewLine &
                              "Pasif Hale Getirilemez..", True) : Exit Sub
                End If
            End If

            ' Firm, title, name and start date are required, checked in that order, and the first
            ' missing one gets focus. An empty end date is allowed and skips the date check.
            If txtFirma.Text = "" Then
                Msg.Hata("Lütfen Firma Seçiniz ...") : txtFirma.Focus() : Exit Sub
            ElseIf txtUnvan.Text = "" Then
                Msg.Hata("Lütfen Unvan Giriniz ...") : txtUnvan.Focus() : Exit Sub
            ElseIf txtIsAdi.Text = "" Then
                Msg.Mesaj("Lütfen İş Adı Giriniz...", True) : txtIsAdi.Focus() : Exit Sub
            ElseIf txtBasTar.EditValue Is Nothing Then
                Msg.Hata("Lütfen Başlangıç Tarihi Giriniz...") : txtBasTar.Focus() : Exit Sub
            ElseIf txtBitTar.EditValue Is Nothing Or txtBitTar.Text = "" Then

            Else
                ' The dates are compared as yyyyMMdd strings. This matches date order because the
                ' digits are fixed-width with the year first, so a start later than the end is
                ' refused.
                If CDate(txtBasTar.EditValue).ToString("yyyyMMdd") > CDate(txtBitTar.EditValue).ToString("yyyyMMdd") Then
                    Msg.Mesaj("Başlangıç Tarihi Bitiş Tarihinden Büyük Olamaz..", True) : txtBitTar.Focus() : Exit Sub
                End If
            End If

            ' Nothing is written unless the user confirms with OK.
            If Msg.Sor(Msg.AskSave, False) = Windows.Forms.DialogResult.OK Then
            Else : Exit Sub : End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlClient.SqlCommand
            CMD.Connection = Baglan
            ' An empty txtId means the record is new, so it is inserted. SCOPE_IDENTITY returns
            ' the new key, and it is stored in txtId so the next save on this form becomes an
            ' update.
            If txtId.Text = "" Then
                CMD.Parameters.Clear()
                CMD.CommandText = "INSERT INTO " & IKName & "..TIK_SICIL(SIRID,SICILDURUM,SICILUNVAN,SICILISAD,
SICILISADRES,SICILIL,SICILILCE,SICILYETKILI,SICILGOREV,SICILISBEDEL,
SICILMATRAH,SICILTENZILAT,SICILBASTAR,SICILBITTAR,SICILISSURE,
SICILNOT,SICILSGKNO,SICILKULKOD,SICILSGKBAGKOD,SICILISSIFRE,SICILSISTEMSIFRE,
SICILILISKIFLAG,SICILVERILTAR,SICILEVRNO,
SICILILKKULKOD,SICILILKTAR,SICILSONKULKOD,SICILSONTAR) 
VALUES(@pSIRID,@pSICILDURUM,@pSICILUNVAN,@pSICILISAD,
@pSICILISADRES,@pSICILIL,@pSICILILCE,@pSICILYETKILI,@pSICILGOREV,@pSICILISBEDEL,
@pSICILMATRAH,@pSICILTENZILAT,@pSICILBASTAR,@pSICILBITTAR,@pSICILISSURE,
@pSICILNOT,@pSICILSGKNO,@pSICILKULKOD,@pSICILSGKBAGKOD,@pSICILISSIFRE,@pSICILSISTEMSIFRE,
@pSICILILISKIFLAG,@pSICILVERILTAR,@pSICILEVRNO,
@pSICILILKKULKOD,@pSICILILKTAR,@pSICILSONKULKOD,@pSICILSONTAR) SELECT SCOPE_IDENTITY()"
                CMD.Parameters.AddWithValue("@pSIRID", txtFirma.EditValue)
                CMD.Parameters.AddWithValue("@pSICILDURUM", txtSicilDurum.SelectedItem)
                CMD.Parameters.AddWithValue("@pSICILUNVAN", txtUnvan.Text)
                CMD.Parameters.AddWithValue("@pSICILISAD", txtIsAdi.Text)
                CMD.Parameters.AddWithValue("@pSICILISADRES", txtIsAdres.Text)
                ' When no province or district is selected, an empty string is sent rather than
                ' Nothing.
                CMD.Parameters.AddWithValue("@pSICILIL", If(txtIl.SelectedItem, ""))
                CMD.Parameters.AddWithValue("@pSICILILCE", If(txtIlce.SelectedItem, ""))
                CMD.Parameters.AddWithValue("@pSICILYETKILI", txtYetkili.Text)
                CMD.Parameters.AddWithValue("@pSICILGOREV", txtGorev.Text)
                CMD.Parameters.AddWithValue("@pSICILISBEDEL", IConvert.Rakam(txtIsBedel))
                CMD.Parameters.AddWithValue("@pSICILMATRAH", IConvert.Rakam(txtMatrahOran))
                CMD.Parameters.AddWithValue("@pSICILTENZILAT", IConvert.Rakam(txtTenzilatOran))
                CMD.Parameters.AddWithValue("@pSICILBASTAR", IConvert.Tarih(txtBasTar))
                CMD.Parameters.AddWithValue("@pSICILBITTAR", IConvert.Tarih(txtBitTar))
                CMD.Parameters.AddWithValue("@pSICILISSURE", txtIsSure.Text)
                CMD.Parameters.AddWithValue("@pSICILNOT", txtNot.Text)
                CMD.Parameters.AddWithValue("@pSICILSGKNO", txtSicilNo.Text)
                CMD.Parameters.AddWithValue("@pSICILKULKOD", txtKulKod.Text)
                CMD.Parameters.AddWithValue("@pSICILSGKBAGKOD", txtBaglantiKod.Text)
                CMD.Parameters.AddWithValue("@pSICILISSIFRE", txtIsYeriSifre.Text)
                CMD.Parameters.AddWithValue("@pSICILSISTEMSIFRE", txtSistemSifre.Text)

                ' SelectedIndex 0 stores False and any other index stores True. Yeni sets index 1,
                ' so a new record defaults to True.
                CMD.Parameters.AddWithValue("@pSICILILISKIFLAG", CBool(If(txtIliskisizlik.SelectedIndex = 0, 0, 1)))
                CMD.Parameters.AddWithValue("@pSICILVERILTAR", IConvert.Tarih(txtVerilisTar))
                CMD.Parameters.AddWithValue("@pSICILEVRNO", txtEvrNo.Text)
                ' The creator and creation date are set only here; the update below leaves them
                ' unchanged and refreshes only the last-changed user and date.
                CMD.Parameters.AddWithValue("@pSICILILKKULKOD", KulKod)
                ' Timestamps are stored as yyyyMMdd text, not as a date value.
                CMD.Parameters.AddWithValue("@pSICILILKTAR", Now.ToString("yyyyMMdd"))
                CMD.Parameters.AddWithValue("@pSICILSONKULKOD", KulKod)
                CMD.Parameters.AddWithValue("@pSICILSONTAR", Now.ToString("yyyyMMdd"))
                txtId.Text = CMD.ExecuteScalar
            Else
                CMD.Parameters.Clear()
                ' Writes every editable column back to the row whose SICILID matches txtId. The
                ' parameters mirror the insert without the creator fields.
                CMD.CommandText = "UPDATE " & IKName & "..TIK_SICIL SET
SIRID=@pSIRID,
SICILDURUM=@pSICILDURUM,
SICILUNVAN=@pSICILUNVAN,
SICILISAD=@pSICILISAD,
SICILISADRES=@pSICILISADRES,
SICILIL=@pSICILIL,
SICILILCE=@pSICILILCE,
SICILYETKILI=@pSICILYETKILI,
SICILGOREV=@pSICILGOREV,
SICILISBEDEL=@pSICILISBEDEL,
SICILMATRAH=@pSICILMATRAH,
SICILTENZILAT=@pSICILTENZILAT,
SICILBASTAR=@pSICILBASTAR,
SICILBITTAR=@pSICILBITTAR,
SICILISSURE=@pSICILISSURE,
SICILNOT=@pSICILNOT,
SICILSGKNO=@pSICILSGKNO,
SICILKULKOD=@pSICILKULKOD,
SICILSGKBAGKOD=@pSICILSGKBAGKOD,
SICILISSIFRE=@pSICILISSIFRE,
SICILSISTEMSIFRE=@pSICILSISTEMSIFRE,
SICILILISKIFLAG=@pSICILILISKIFLAG,
SICILVERILTAR=@pSICILVERILTAR,
SICILEVRNO=@pSICILEVRNO,
SICILSONKULKOD=@pSICILSONKULKOD,
SICILSONTAR = @pSICILSONTAR
WHERE SICILID=@pSICILID"
                CMD.Parameters.AddWithValue("@pSIRID", txtFirma.EditValue)
                CMD.Parameters.AddWithValue("@pSICILDURUM", txtSicilDurum.SelectedItem)
                CMD.Parameters.AddWithValue("@pSICILUNVAN", txtUnvan.Text)
                CMD.Parameters.AddWithValue("@pSICILISAD", txtIsAdi.Text)
                CMD.Parameters.AddWithValue("@pSICILISADRES", txtIsAdres.Text)
                CMD.Parameters.AddWithValue("@pSICILIL", If(txtIl.SelectedItem, ""))
                CMD.Parameters.AddWithValue("@pSICILILCE", If(txtIlce.SelectedItem, ""))
                CMD.Parameters.AddWithValue("@pSICILYETKILI", txtYetkili.Text)
                CMD.Parameters.AddWithValue("@pSICILGOREV", txtGorev.Text)
                CMD.Parameters.AddWithValue("@pSICILISBEDEL", IConvert.Rakam(txtIsBedel))
                CMD.Parameters.AddWithValue("@pSICILMATRAH", IConvert.Rakam(txtMatrahOran))
                CMD.Parameters.AddWithValue("@pSICILTENZILAT", IConvert.Rakam(txtTenzilatOran))
                CMD.Parameters.AddWithValue("@pSICILBASTAR", IConvert.Tarih(txtBasTar))
                CMD.Parameters.AddWithValue("@pSICILBITTAR", IConvert.Tarih(txtBitTar))
                CMD.Parameters.AddWithValue("@pSICILISSURE", txtIsSure.Text)
                CMD.Parameters.AddWithValue("@pSICILNOT", txtNot.Text)
                CMD.Parameters.AddWithValue("@pSICILSGKNO", txtSicilNo.Text)
                CMD.Parameters.AddWithValue("@pSICILKULKOD", txtKulKod.Text)
                CMD.Parameters.AddWithValue("@pSICILSGKBAGKOD", txtBaglantiKod.Text)
                CMD.Parameters.AddWithValue("@pSICILISSIFRE", txtIsYeriSifre.Text)
                CMD.Parameters.AddWithValue("@pSICILSISTEMSIFRE", txtSistemSifre.Text)

                CMD.Parameters.AddWithValue("@pSICILILISKIFLAG", CBool(If(txtIliskisizlik.SelectedIndex = 0, 0, 1)))
                CMD.Parameters.AddWithValue("@pSICILVERILTAR", IConvert.Tarih(txtVerilisTar))
                CMD.Parameters.AddWithValue("@pSICILEVRNO", txtEvrNo.Text)
                CMD.Parameters.AddWithValue("@pSICILSONKULKOD", KulKod)
                CMD.Parameters.AddWithValue("@pSICILSONTAR", Now.ToString("yyyyMMdd"))
                CMD.Parameters.AddWithValue("@pSICILID", txtId.Text)
                CMD.ExecuteNonQuery()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Mesaj(Msg.Saved, False)
            ' Save-and-new clears the form after the message. Bekle is reset and the grid reloaded
            ' without search text, so the saved row is listed.
            If e.Item.Name = btnKaydetYeni.Name Then Yeni()
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Bekle = False
            Liste("")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets every editor to an empty record. The personnel tab is hidden because there is no
    ''' SICILID to list staff for. Clearing the fields fires their TextChanged handlers, so Bekle is
    ''' reset last.
    ''' </summary>
    Public Sub Yeni()
        Try
            XtraTabPage2.PageVisible = False
            txtId.Text = ""
            txtSicilDurum.SelectedIndex = 0
            txtFirma.EditValue = Nothing
            txtUnvan.Text = ""
            txtIsAdi.Text = ""
            txtIsAdres.Text = ""
            txtIl.SelectedItem = Nothing
            txtIlce.SelectedItem = Nothing
            txtYetkili.Text = ""
            txtGorev.Text = ""
            txtIsBedel.Text = ""
            txtMatrahOran.Text = ""
            txtTenzilatOran.Text = ""
            txtBasTar.EditValue = Nothing
            txtBitTar.EditValue = Nothing
            txtIsSure.Text = ""
            txtNot.Text = ""
            txtSicilNo.Text = ""
            txtKulKod.Text = ""
            txtBaglantiKod.Text = ""
            txtIsYeriSifre.Text = ""
            txtSistemSifre.Text = ""
            ' Index 1 makes the flag True on save. If the index actually changes,
            ' txtIliskisizlik_SelectedIndexChanged also sets the status to 'Aktif'.
            txtIliskisizlik.SelectedIndex = 1
            txtVerilisTar.EditValue = Nothing
            txtEvrNo.Text = ""
            Bekle = False
            txtSicilDurum.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads one TIK_SICIL row into the editor. BolgeBekle stays True while the fields are written
    ''' so the province handler does not clear the district. When no row matches, the fields keep
    ''' their previous values, but the personnel tab is still shown and filled for Id.
    ''' </summary>
    Public Sub Eski(ByVal Id As Integer)
        Try
            BolgeBekle = True
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open() : Dim CMD As New SqlCommand
            CMD.Connection = Baglan : CMD.Parameters.Clear()
            CMD.CommandText = "select * from " & IKName & "..TIK_SICIL WHERE SICILID=@pSICILID"
            CMD.Parameters.AddWithValue("@pSICILID", Id)
            Dim dr As SqlDataReader = CMD.ExecuteReader
            If dr.Read Then
                txtId.Text = Id
                txtSicilDurum.SelectedItem = dr("SICILDURUM").ToString
                txtFirma.EditValue = CInt(dr("SIRID").ToString)
                txtUnvan.Text = dr("SICILUNVAN").ToString
                txtIsAdi.Text = dr("SICILISAD").ToString
                txtIsAdres.Text = dr("SICILISADRES").ToString
                ' The province and district are set through Text; with BolgeBekle set, the
                ' district list is not refilled for this province.
                txtIl.Text = dr("SICILIL").ToString
                txtIlce.Text = dr("SICILILCE").ToString
                txtYetkili.Text = dr("SICILYETKILI").ToString
                txtGorev.Text = dr("SICILGOREV").ToString
                ' Amounts go through ToString then CDec, so a NULL column gives "" and the
                ' conversion throws; Msg.Hata reports it.
                txtIsBedel.EditValue = CDec(dr("SICILISBEDEL").ToString)
                txtMatrahOran.EditValue = CDec(dr("SICILMATRAH").ToString)
                txtTenzilatOran.EditValue = CDec(dr("SICILTENZILAT").ToString)
                ' Dates whose year is 1900 are shown as an empty field; any other date is shown as
                ' it is.
                txtBasTar.Text = If(CDate(dr("SICILBASTAR").ToString).Year = 1900, "", CDate(dr("SICILBASTAR").ToString))
                txtBitTar.Text = If(CDate(dr("SICILBITTAR").ToString).Year = 1900, "", CDate(dr("SICILBITTAR").ToString))
                txtIsSure.Text = dr("SICILISSURE").ToString
                txtNot.Text = dr("SICILNOT").ToString
                txtSicilNo.Text = dr("SICILSGKNO").ToString
                txtKulKod.Text = dr("SICILKULKOD").ToString
                txtBaglantiKod.Text = dr("SICILSGKBAGKOD").ToString
                txtIsYeriSifre.Text = dr("SICILISSIFRE").ToString
                txtSistemSifre.Text = dr("SICILSISTEMSIFRE").ToString

                txtIliskisizlik.Text = dr("SICILILISKIFLAG").ToString
                txtVerilisTar.EditValue = If(CDate(dr("SICILVERILTAR").ToString).Year = 1900, "", CDate(dr("SICILVERILTAR").ToString))
                txtEvrNo.Text = dr("SICILEVRNO").ToString
                ' The reader must be closed before PerList reuses Baglan; an open reader on the
                ' same connection would make the next command fail.
                dr.Close()
                ' Writing the fields fired TextChanged and set Bekle, so it is cleared only after
                ' everything is loaded.
                Bekle = False
                txtSicilDurum.Focus()
                BolgeBekle = False
            Else
                dr.Close()
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            XtraTabPage2.PageVisible = True
            ' RadioGroup2's current index is passed as PerList's _Sart filter.
            UserPersonelList1.GrdCntrlKayitliPersonel.DataSource = PerList(Id, RadioGroup2.SelectedIndex)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row (for example a group or filter row), so nothing
            ' loads. The SICILID cell is passed as text and converted to Integer for Eski.
            If GridView1.FocusedRowHandle >= 0 Then
                If Bekle = True Then
                    If Msg.Sor(Msg.AskAdd, True) = Windows.Forms.DialogResult.OK Then
                    Else : Exit Sub : End If
                End If
                Eski(GridView1.GetFocusedRowCellValue("SICILID").ToString)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' With unsaved edits, the form is cleared only if the user confirms.
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = Windows.Forms.DialogResult.OK Then
                Else : Exit Sub : End If
            End If
            Yeni()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtIliskisizlik_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtIliskisizlik.SelectedIndexChanged
        Try
            ' Index 0 forces the status to 'Pasif' and any other index to 'Aktif'. The status
            ' change then recolours the box and marks the form dirty.
            If txtIliskisizlik.SelectedIndex = 0 Then : txtSicilDurum.SelectedItem = "Pasif" : Else : txtSicilDurum.SelectedItem = "Aktif" : End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtSicilDurum_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSicilDurum.SelectedValueChanged
        Try
            ' 'Aktif' is shown in the skin's success colour and 'Pasif' in its danger colour; any
            ' other value falls back to the default colour.
            If txtSicilDurum.SelectedItem = "Aktif" Then
                txtSicilDurum.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
            ElseIf txtSicilDurum.SelectedItem = "Pasif" Then
                txtSicilDurum.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
            Else : txtSicilDurum.BackColor = Nothing
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Reloads the grid with no search text.
            Liste("")
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Try

            ' Keeps the search text, trimmed, when the status filter changes.
            Liste(txtAra.Text.Trim)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles txtAra.EditValueChanging
        Try
            ' Re-queries the database on every search-box change, using the box's text untrimmed.
            Liste(txtAra.Text)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Sil reports its own errors; this outer Catch swallows anything else silently.
            Sil()
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        ' Close goes through FrmSicil_FormClosing, which may cancel it.
        Try : Close() : Catch : End Try
    End Sub

    Private Sub txtSicilDurum_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtFirma.TextChanged, txtSicilNo.TextChanged, txtEvrNo.TextChanged, txtBaglantiKod.TextChanged, txtGorev.TextChanged, txtIsSure.TextChanged, txtIsBedel.TextChanged, txtUnvan.TextChanged, txtYetkili.TextChanged, txtIsAdres.TextChanged, txtIl.TextChanged, txtIsAdi.TextChanged, txtIlce.TextChanged, txtKulKod.TextChanged, txtIsYeriSifre.TextChanged, txtNot.TextChanged, txtMatrahOran.TextChanged, txtTenzilatOran.TextChanged, txtSistemSifre.TextChanged, txtBasTar.TextChanged, txtBitTar.TextChanged, txtVerilisTar.TextChanged, txtIliskisizlik.TextChanged, txtSicilDurum.TextChanged
        Try
            ' Any edit in the listed controls marks the form dirty. Programmatic changes in Yeni
            ' and Eski also fire this, which is why both reset Bekle afterwards.
            Bekle = True
        Catch
        End Try
    End Sub
    Private Sub FrmSicil_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' With unsaved edits, OK closes the form and discards them, and any other answer keeps
            ' it open. With no edits, it always closes.
            If Bekle = True Then
                If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub RadioGroup2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioGroup2.SelectedIndexChanged
        Try
            ' txtId.Text is converted to Integer for PerList, so with no record loaded the
            ' conversion throws and Msg.Hata shows it.
            UserPersonelList1.GrdCntrlKayitliPersonel.DataSource = PerList(txtId.Text, RadioGroup2.SelectedIndex)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation first, then requires a loaded record. The row is deleted only if
    ''' PerList with filter 0 (no extra filter) returns no staff rows. After a delete, the grid is
    ''' reloaded and the editor cleared.
    ''' </summary>
    Public Sub Sil()
        Try
            If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
            Else : Exit Sub : End If
            If txtId.Text = "" Then
                Msg.Hata("Lütfen Listeden Bir Kayıt Seçiniz..") : Exit Sub
            Else
                If PerList(txtId.Text, 0).Rows.Count = 0 Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim CMD As New SqlClient.SqlCommand
                    CMD.Connection = Baglan
                    CMD.Parameters.Clear()
                    CMD.CommandText = "DELETE FROM " & IKName & "..TIK_SICIL WHERE SICILID = @pSICILID"
                    CMD.Parameters.AddWithValue("@pSICILID", txtId.Text)
                    CMD.ExecuteNonQuery()
                    Msg.Mesaj(Msg.Deleted, False)
                    Liste("")
                    Yeni()
                Else
                    Msg.Hata("Silmek İstediğiniz İşyerinde Kayıtlı Personel Bulunmaktadır..") : Exit Sub
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clears the search box and reloads the full list for the current status.
            txtAra.Text = ""
            Liste("")
        Catch : End Try
    End Sub

    Private Sub GroupControl5_CustomButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl5.CustomButtonClick
        Try
            ' The custom button whose Tag is 0 opens the export dialog for the main grid; Using
            ' disposes the dialog when it closes.
            If e.Button.Properties.Tag = 0 Then
                Using frmExport As New FrmExport(GridView1, Me.Text)
                    frmExport.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Passes the four values as typed in the form, trimmed, to FrmWebBrovser and shows it
            ' modally.
            Dim web As New FrmWebBrovser(txtKulKod.Text.Trim, txtIsYeriSifre.Text.Trim, txtSistemSifre.Text.Trim, txtBaglantiKod.Text.Trim)
            web.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
