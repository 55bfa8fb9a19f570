' Edits one driver record on a form: the constructor wires permission refresh to the id box and
' the Shown event, Load either keeps an already loaded record or calls YeniSofor to blank the
' form, and EskiSofor fills every field and the picture strip from the database by id. YeniSofor
' and EskiSofor both end in YetkileriUygula, so permissions are reapplied after any clear or load.
' The bekle flag is raised while a record is being read and lowered once the form is settled.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexComponents.Utility
Imports ObredexForms.ReportHelpers
Imports PelviVia.DataModel
Imports PelviVia.Library

Partial Public Class FrmSofor
    Inherits XtraForm

    Public Sub New()
        InitializeComponent()
        ' SaltOkunurAlanlar is already created here because field initializers run before the
        ' constructor body.
        FrmArac.SaltOkunurlariKaydet(Me, SaltOkunurAlanlar)
        ' Clearing or loading txtid raises TextChanged, so both YeniSofor and EskiSofor trigger
        ' YetkiDurumuDegisti through this handler.
        AddHandler txtid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler Shown, AddressOf YetkiDurumuDegisti
    End Sub
    Dim SaltOkunurAlanlar As New HashSet(Of BaseEdit)
    ''' <summary>
    ''' Delegates to FrmArac.YetkiKontrol with this form's Yetki object; uyari defaults to True, so
    ''' callers that pass nothing get the warning behaviour.
    ''' </summary>
    Private Function Yetkili(izin As Obredex.Yetki.Arac, Optional uyari As Boolean = True) As Boolean
        Return FrmArac.YetkiKontrol(izin, uyari, Yetki)
    End Function

    Sub YeniSofor()
        Try
            txtid.Text = ""
            ' The checks compare exact runtime types rather than using TypeOf, so each editor
            ' class is listed separately. A control whose type is not one of these five is left
            ' untouched.
            For Each CO As Object In GroupControl1.Controls
                If CO.GetType() Is GetType(TextEdit) Then CType(CO, TextEdit).Text = ""
                If CO.GetType() Is GetType(ButtonEdit) Then CType(CO, ButtonEdit).Text = ""
                If CO.GetType() Is GetType(DateEdit) Then CType(CO, DateEdit).Text = ""
                If CO.GetType() Is GetType(ComboBoxEdit) Then CType(CO, ComboBoxEdit).SelectedIndex = -1
                If CO.GetType() Is GetType(CheckEdit) Then CType(CO, CheckEdit).Checked = False
            Next
            For Each CO As Object In GroupControl2.Controls
                If CO.GetType() Is GetType(TextEdit) Then CType(CO, TextEdit).Text = ""
                If CO.GetType() Is GetType(ButtonEdit) Then CType(CO, ButtonEdit).Text = ""
                If CO.GetType() Is GetType(DateEdit) Then CType(CO, DateEdit).Text = ""
                If CO.GetType() Is GetType(ComboBoxEdit) Then CType(CO, ComboBoxEdit).SelectedIndex = -1
                If CO.GetType() Is GetType(CheckEdit) Then CType(CO, CheckEdit).Checked = False
            Next
            For Each CO As Object In GroupControl3.Controls
                If CO.GetType() Is GetType(TextEdit) Then CType(CO, TextEdit).Text = ""
                If CO.GetType() Is GetType(ButtonEdit) Then CType(CO, ButtonEdit).Text = ""
                If CO.GetType() Is GetType(DateEdit) Then CType(CO, DateEdit).Text = ""
                If CO.GetType() Is GetType(ComboBoxEdit) Then CType(CO, ComboBoxEdit).SelectedIndex = -1
                If CO.GetType() Is GetType(CheckEdit) Then CType(CO, CheckEdit).Checked = False
            Next
            For Each CO As Object In GroupControl4.Controls
                If CO.GetType() Is GetType(TextEdit) Then CType(CO, TextEdit).Text = ""
                If CO.GetType() Is GetType(ButtonEdit) Then CType(CO, ButtonEdit).Text = ""
                If CO.GetType() Is GetType(DateEdit) Then CType(CO, DateEdit).Text = ""
                If CO.GetType() Is GetType(ComboBoxEdit) Then CType(CO, ComboBoxEdit).SelectedIndex = -1
                If CO.GetType() Is GetType(CheckEdit) Then CType(CO, CheckEdit).Checked = False
            Next
            For Each CO As Object In GroupControl5.Controls
                If CO.GetType() Is GetType(TextEdit) Then CType(CO, TextEdit).Text = ""
                If CO.GetType() Is GetType(ButtonEdit) Then CType(CO, ButtonEdit).Text = ""
                If CO.GetType() Is GetType(DateEdit) Then CType(CO, DateEdit).Text = ""
                If CO.GetType() Is GetType(ComboBoxEdit) Then CType(CO, ComboBoxEdit).SelectedIndex = -1
                If CO.GetType() Is GetType(CheckEdit) Then CType(CO, CheckEdit).Checked = False
            Next

            ' The strip is emptied and given only the placeholder image, so a new record never
            ' shows the previous record's pictures.
            ResimleriTemizle()
            txtlogo.Images.Add(BosResim)

            ' Defaults run after the clearing loops so they are not wiped again: gender goes to
            ' the first item and marital status to "Bekar".
            txtCinsiyet.SelectedIndex = 0
            txtkangrubu.SelectedIndex = -1

            txtmedenihali.SelectedItem = "Bekar"
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally

            ' Runs whether clearing succeeded or threw, so permissions always match the current
            ' form state.
            YetkileriUygula()
        End Try
    End Sub

    Sub EskiSofor(id As Integer)
        ' Returns before touching any field, so without edit permission the form keeps its current
        ' contents.
        If Not Yetkili(Obredex.Yetki.Arac.DuzeltmeYetki) Then Return
        Try
            bekle = True
            ' Any open connection is closed first so the load always starts on a freshly opened
            ' one.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim CMD As New SqlClient.SqlCommand
            Dim cinsiyet As String = ""
            CMD.Connection = Baglan
            CMD.Parameters.Clear()
            ' The table is qualified by the database named in IKName while the id is passed as a
            ' parameter. WITH(NOLOCK) reads without waiting for locks, so uncommitted rows may be
            ' returned.
            CMD.CommandText = "select top 1 * from " & IKName & "..TARC_SOFOR WITH(NOLOCK) WHERE PERID=@pFleet1"
            CMD.Parameters.AddWithValue("@pFleet1", id)
            Dim SQLER As SqlClient.SqlDataReader = CMD.ExecuteReader()
            If SQLER.Read Then
                txtid.Text = SQLER("PERID").ToString.Trim
                txtad.Text = SQLER("PERADISOYADI").ToString.Trim
                txttcno.Text = SQLER("PERTCNO").ToString.Trim
                txtdogumyeri.Text = SQLER("PERDOGUMYERI").ToString.Trim
                txtdogumtar.Text = FrmArac.TarihYaz(SQLER("PERDOGUMTAR"))
                txtbabaadi.Text = SQLER("PERBABAADI").ToString.Trim
                txtanaadi.Text = SQLER("PERANNEADI").ToString.Trim
                cinsiyet = SQLER("PERCINSIYET").ToString.Trim
                ' Only the exact trimmed value "Erkek" selects index 0; any other value, including
                ' an empty or null column, selects index 1.
                If cinsiyet = "Erkek" Then txtCinsiyet.SelectedIndex = 0 Else txtCinsiyet.SelectedIndex = 1

                txtmedenihali.SelectedItem = SQLER("PERMEDENIHAL").ToString.Trim
                txtadres1.Text = SQLER("PERADRES1").ToString.Trim
                txtadres2.Text = SQLER("PERADRES2").ToString.Trim
                txttelno1.Text = SQLER("PERTEL1").ToString.Trim
                txttelno2.Text = SQLER("PERTEL2").ToString.Trim
                txtAdresIl.Text = SQLER("PERADRESIL").ToString.Trim
                txtAdresIlce.Text = SQLER("PERADRESILCE").ToString.Trim
                txtehlcsinif.Text = SQLER("PEREHLSINIFI").ToString.Trim
                txtehlno.Text = SQLER("PEREHLNO").ToString.Trim
                txtehlverildigiyer.Text = SQLER("PERVERILDIGIYER").ToString.Trim
                txtEhlVerilisTar.Text = FrmArac.TarihYaz(SQLER("PERVERILISTAR"))
                txtkangrubu.SelectedItem = SQLER("PERKANGRUBU").ToString.Trim
                txtsrc.SelectedItem = SQLER("PERSRC").ToString.Trim
                txtsrc2.SelectedItem = SQLER("PERSRC2").ToString.Trim
                txtsrcno.Text = SQLER("PERSRCNO").ToString.Trim
                txtsrcno2.Text = SQLER("PERSRCNO2").ToString.Trim
                ' A null column yields Nothing, which converts to False here, so the box shows
                ' unchecked.
                chkpsikoteknik.Checked = If(IsDBNull(SQLER("PERPSIKOTEKNIK")), Nothing, Convert.ToBoolean(SQLER("PERPSIKOTEKNIK")))
                txtPsikoGecerlilik.Text = FrmArac.TarihYaz(SQLER("PERPSIKOGECERLILIKTAR"))
                txtisegiristar.Text = FrmArac.TarihYaz(SQLER("PERISEGIRISTAR"))
                txtAyrilisTar.Text = FrmArac.TarihYaz(SQLER("PERAYRILISTAR"))
                txtRaporTar.Text = FrmArac.TarihYaz(SQLER("PERRAPORTAR"))
                txtsrcsertifikano.Text = SQLER("PERSERTIFIKANO").ToString.Trim
                ' N2 formats with two decimals and group separators in the current culture, e.g.
                ' 12345.5 becomes "12,345.50" under en-US.
                txtnetmaas.Text = MaasDegeri(SQLER("PERNETMAAS")).ToString("N2")
                ' The reader must be closed before the same command and connection run the picture
                ' query below.
                SQLER.Close()

                XtraTabControl1.SelectedTabPage = XtraTabPage1
                ResimleriTemizle()
                CMD.Parameters.Clear()
                ' Pictures come from the database in SirketName, filtered to this driver's id, the
                ' driver module and the pictures subject, in ascending item order.
                CMD.CommandText = "select RESIMDETAY from " & SirketName & "..RESIMLER WHERE RESIMREFNO=@pFleet1 AND RESIMMODUL=@pFleet2 AND RESIMKONU = @pFleet3 AND RESIMTIP = 1 ORDER BY RESIMITEMNO ASC"
                CMD.Parameters.AddWithValue("@pFleet1", id)
                CMD.Parameters.AddWithValue("@pFleet2", Obredex.Enums.Moduller.Sofor)
                CMD.Parameters.AddWithValue("@pFleet3", Obredex.Enums.AracKonu.Resimler)

                Dim dt As New DataTable
                Dim da As New SqlClient.SqlDataAdapter(CMD)
                da.Fill(dt)

                ' With no rows the strip is cleared but, unlike YeniSofor, no placeholder image is
                ' added.
                If dt.Rows.Count = 0 Then
                    ResimleriTemizle()
                Else
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim bytes As Byte() = dt.Rows(i)(0)
                        Using ms As New MemoryStream(bytes)
                            ' Each image is copied into a new Bitmap so it stays usable after the
                            ' stream and the decoded image are disposed at the end of these
                            ' blocks.
                            Using result As Image = Image.FromStream(ms)
                                txtlogo.Images.Add(New Bitmap(result))
                            End Using
                        End Using
                    Next
                End If

                SQLER.Close()
                bekle = False
            Else
                SQLER.Close()
                ' A missing id leaves the fields as they were and only shows a message.
                Msg.Mesaj("Personel Kaydı Bulunamadı ...", True)
            End If

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
            ' Closes the connection on every path, including after an exception.
            Baglan.Close()
        End Try
    End Sub
    Private Sub FrmSofor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without entry permission the form closes and returns before the Try, so neither the
        ' Finally block nor YetkileriUygula runs.
        If Not Yetkili(Obredex.Yetki.Arac.GirisYetki) Then Close() : Return
        Try

            DegisiklikleriIzle(Me)
            ' A form whose txtid was already filled, for example by EskiSofor, keeps its data
            ' instead of being cleared.
            If txtid.Text.Trim = "" Then YeniSofor()
            bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            YetkileriUygula()
        End Try
    End Sub
    ''' <summary>
    ''' Built from the user's permission code and the shared Command, and used by Yetkili for every
    ''' permission check on this form.
    ''' </summary>
    Dim Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)

    Dim BosResim As Image = My.Resources.Resources.ResimYok
    Dim bekle As Boolean = False
    Private Con As New Obredex.Convert
    ''' <summary>
    ''' A separate connection reusing the shared Command's connection string, so opening and closing
    ''' it here leaves that command's connection alone.
    ''' </summary>
    Private Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Private Msg As New Obredex.Editors.Messages(ApplicationName)
End Class
