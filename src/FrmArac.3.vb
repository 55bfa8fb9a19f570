' Runs the vehicle form's setup and reset steps, with viewing permission checked first. The
' constructor records the read-only editors and ties YetkiDurumuDegisti to the record id boxes and
' to Shown. If viewing is allowed, it loads plates and personnel without showing a warning. Load
' checks the permission again with a warning and closes the form if it is denied. Otherwise it
' fills the lookup lists, the penalty articles and the year list, clears the form when no vehicle
' id is set, and sets up the eight grids. YeniArac empties every tab. Both Load and YeniArac open
' and close the shared Baglan connection and end by calling YetkileriUygula.
Imports DevExpress.XtraEditors
Imports ObredexCommon

Partial Public Class FrmArac
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Variables"
    ''' <summary>
    ''' Filled once in the constructor by SaltOkunurlariKaydet. That call comes after
    ''' InitializeComponent, so the editors it scans already exist.
    ''' </summary>
    Private ReadOnly SaltOkunurAlanlar As New HashSet(Of BaseEdit)
    ''' <summary>
    ''' Field initializers run before the constructor body, so this check object is built from the
    ''' user's permission code and Islemler.Command before the first Yetkili call.
    ''' </summary>
    Private ReadOnly YetkiDenetim As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
#End Region

#Region "Methods"
    ''' <summary>
    ''' Shortcut that checks a vehicle permission against this form's YetkiDenetim; uyari controls whether
    ''' a warning is shown.
    ''' </summary>
    Private Function Yetkili(izin As Obredex.Yetki.Arac, Optional uyari As Boolean = True) As Boolean
        Return YetkiKontrol(izin, uyari, YetkiDenetim)
    End Function

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because the form's editors are created there.
        SaltOkunurlariKaydet(Me, SaltOkunurAlanlar)
        ' Every one of these id boxes changes when a record or sub-record is loaded or cleared.
        ' The form's Shown event calls YetkiDurumuDegisti as well, so the permission state is
        ' checked again on each of those changes.
        AddHandler txtid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtsigortaid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtmtvid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtcezaid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txttuvid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtbakimid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler txtseferid.TextChanged, AddressOf YetkiDurumuDegisti
        AddHandler Me.Shown, AddressOf YetkiDurumuDegisti
        Try
            ' Passing False shows no warning here. Load checks the same permission again with a
            ' warning and closes the form if it fails.
            If Yetkili(Obredex.Yetki.Arac.Goruntuleme, False) Then
                PlakaGetir()
                PersonelleriGetir()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Arac formunu kapatır (toolbar butonu)</summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmArac_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This check sits outside the Try, so a denied user skips all setup and the Finally block;
        ' the form just closes.
        If Not Yetkili(Obredex.Yetki.Arac.Goruntuleme) Then
            Me.Close()
            Exit Sub
        End If
        Try
                FrmAracSefer.SeferGridiniDuzenle(GridView8)
            Try
                Dim dt As New DataTable

                ' A fixed lookup source for insurance type, id 1 or 2. Grid cells using this
                ' repository item store the id and show the name.
                dt.Columns.Add("id", GetType(Integer))
                dt.Columns.Add("name", GetType(String))
                dt.Rows.Add(1, "Sigorta")
                dt.Rows.Add(2, "Kasko")

                RepositoryItemLookUpEdit1.DataSource = dt
                RepositoryItemLookUpEdit1.DisplayMember = "name"
                RepositoryItemLookUpEdit1.ValueMember = "id"
                Dim dtm As New DataTable
                dtm.Columns.Add("id", GetType(Integer))
                dtm.Columns.Add("name", GetType(String))
                dtm.Rows.Add(1, "1.Taksit")
                dtm.Rows.Add(2, "2.Taksit")

                txtmtvtipi.Properties.DataSource = dtm
                txtmtvtipi.Properties.DisplayMember = "name"
                txtmtvtipi.Properties.ValueMember = "id"

                ' Closing first guarantees Open does not throw on a connection that is already
                ' open. The outer Finally closes it again.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim kmd As New SqlClient.SqlCommand
                kmd.Connection = Baglan
                ' The table is named through the database in Islemler.IKName, so the query reaches
                ' that database from the current connection.
                kmd.CommandText = "select CEZA_ACIKLAMA,CEZA_MADDE FROM " & Islemler.IKName & "..TARC_TAN_CEZAMAD ORDER BY CEZA_MADDE asc"

                Dim sda As New SqlClient.SqlDataAdapter(kmd)
                Dim dta As New DataTable
                sda.Fill(dta)
                txtcezamaddeleri.Properties.DataSource = dta
                txtcezamaddeleri.Properties.DisplayMember = "CEZA_ACIKLAMA"
                txtcezamaddeleri.Properties.ValueMember = "CEZA_MADDE"

            Catch ex As Exception
                ' Errors here are caught locally, so the year list, the new-record reset and the
                ' grid setup still run.
                Msg.Hata(ex)
            End Try
            ' The loop runs 0 to 100 inclusive, giving 101 entries, the years 2010 through 2110.
            For i = 0 To 100
                txtmtvyil.Properties.Items.Add(2010 + i)
            Next
            ' A blank id means no vehicle is loaded yet, so the form starts in the cleared
            ' new-vehicle state.
            If txtid.Text.Trim = "" Then
                YeniArac()
            End If


            Dim sr As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)

            ' Each of the eight views gets list settings and layout persistence keyed by the form
            ' name. GridView6 is the only one left editable; all the others are read-only.
            For Each GridView As DevExpress.XtraGrid.Views.Grid.GridView In {GridView1, GridView2, GridView3, GridView4, GridView5, GridView6, GridView7, GridView8}
                Dim mgrid As New Obredex.Views.Grid(GridView)
                mgrid.ListeAyar(50, True)
                sr.EventObject(GridView, Me.Name)
                GridView.OptionsBehavior.Editable = (GridView Is GridView6)
                GridView.OptionsBehavior.ReadOnly = Not (GridView Is GridView6)
            Next
        Catch ex As Exception
            Msg.Hata(ex)

        Finally
            ' YetkileriUygula runs in Finally, so permissions are applied even when setup throws
            ' partway through.
            YetkileriUygula()
            Baglan.Close()

        End Try
    End Sub
    ''' <summary>
    ''' Resets the whole form to an empty vehicle: general, purchase, registration, penalty,
    ''' inspection and maintenance fields, plus the grids.
    ''' </summary>
    Public Sub YeniArac()
        Try
            txtaraccinsi.Text = ""
            txtplaka.Text = ""
            txtmarka.Text = ""
            txttip.Text = ""
            txtmodel.Text = ""
            txtyakitturu.Text = ""
            txthgsno.Text = ""
            txtdemirbasno.Text = ""
            txtdurum.SelectedIndex = 0
            txtid.Text = ""
            txtnot.Text = ""
            txtvites.SelectedIndex = -1
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""

            ResimleriTemizle()
            ' After the images are cleared, the placeholder BosResim is added back, so the image
            ' control shows one blank image.
            txtresim.Images.Add(BosResim)

            txtsatadres.Text = ""
            txtsatalinmatar.Text = ""
            txtsatbaslangickm.Text = ""
            txtsatcarunvan.Text = ""
            txtsatcepno.Text = ""
            txtsatekmasraf.Text = ""
            txtsatevrakno.Text = ""
            txtsatfax.Text = ""
            txtsatfiyat.Text = ""
            txtsatgarantibaslangic.Text = ""
            txtsatgarantibitis.Text = ""
            txtsatkmbaslangictar.Text = ""
            txtsatnot.Text = ""
            txtsattelefon.Text = ""
            txtsatyetkili.Text = ""


            txtruharactipi.SelectedIndex = -1
            txtruhazamiyuk.Text = ""
            txtruhdaire.Text = ""
            txtruhilkmuayenetar.Text = ""
            txtruhkullanimamaci.Text = ""
            txtruhkullanimturu.Text = ""
            txtruhmotorno.Text = ""
            txtruhnetagirlik.Text = ""
            txtruhromorkagirlik.Text = ""
            txtruhsasino.Text = ""
            txtruhserino.Text = ""
            txtruhtescilno.Text = ""
            txtruhtesciltar.Text = ""
            txtruhtrafikcikis.Text = ""
            txtruhuretim.SelectedIndex = -1
            txtruhveridigitar.Text = ""
            txtruhverildigiyer.Text = ""


            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Sorgu As New SqlClient.SqlCommand
            Sorgu.Connection = Baglan
            Try

                ' The WHERE 1=0 filter returns no rows but keeps the TARC_SIGORTA columns.
                ' GridControl2 therefore gets an empty table with the correct schema. Any failure
                ' here is ignored.
                Sorgu.CommandText = "select * from " & Islemler.IKName & "..TARC_SIGORTA WHERE 1=0"

                Dim adpter As New SqlClient.SqlDataAdapter(Sorgu)
                Dim tablo As New DataTable
                adpter.Fill(tablo)
                GridControl2.DataSource = tablo
            Catch ex As Exception

            End Try

            GridControl1.DataSource = Nothing
            GrdCntrlSfrBilgileri.DataSource = Nothing
            GridControl3.DataSource = ""
            GridControl5.DataSource = ""
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            ' The insurance and tax sections have their own reset routines; the penalty,
            ' inspection and maintenance fields below are cleared directly.
            YeniSigorta()
            YeniMtv()
            txtcezamaddeleri.EditValue = -1
            txtcezano.Text = ""
            txtcezaodemeno.Text = ""
            txtcezaodemetar.Text = ""
            txtcezaodemeturu.SelectedIndex = -1
            txtcezaodenentutar.Text = "0,00"
            txtcezasurucu.Text = ""
            txtcezatar.Text = ""
            txtcezatebligtar.Text = ""
            txtcezatutar.Text = "0,00"
            txtcezaaciklama.Text = ""
            txtcezaid.Text = ""
            txtcezamaddeaciklama.Text = ""
            chkcezaodendi.Checked = False

            txttuvbitistar.Text = ""
            txttuvkusur.Text = ""
            txttuvsonuc.Text = ""
            txttuvtar.Text = ""
            txttuvtutar.EditValue = 0D
            txttuvid.Text = ""


            txtbakimaciklama.Text = ""
            txtbakimcarkod.Text = ""
            txtbakimcarunvan.Text = ""
            txtbakimid.Text = ""
            txtbakimkm.Text = "0"
            txtbakimevrakno.Text = ""
            txtbakimtar.Text = ""

            GridControl6.DataSource = ""
            GridControl7.DataSource = ""

            ' Switches to the information tab and puts the cursor on the first field, ready for
            ' entry.
            XtraTabControl_arac.SelectedTabPage = Me.sayfa_info
            txtaraccinsi.Focus()
            txtbekle.Text = "0"
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
        ' These flags are reset after the Try, so they are cleared even if the field reset failed.
        FotografDegisti = False
        FotografEklendi = False
        FotografSilindi = False
        ' Applied last, after txtid and the sub-record ids have been emptied, so control states
        ' match a record that has not yet been saved.
        YetkileriUygula()

    End Sub
#End Region
End Class
