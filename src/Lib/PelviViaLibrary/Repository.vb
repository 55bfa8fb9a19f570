Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace Global.PelviVia.Library

    ''' <summary>
    ''' Lookup editors and grid lookup columns over the definition tables: the stored id is shown
    ''' as its name. Every list is read once, when the editor is filled or the column is created.
    ''' </summary>
    Public Class Repository

        Public Sub LookPersonel(cn As SqlConnection, db As String, editor As LookUpEdit)
            ' The editor stores PERID and shows the full name. Bagla reads the columns by
            ' position, so the lowercase aliases work as well.
            Bagla(editor.Properties, PersonelTablosu(cn, db))
        End Sub

        Public Sub LookDepartman(cn As SqlConnection, db As String, editor As LookUpEdit)
            Bagla(editor.Properties, DepartmanTablosu(cn, db))
        End Sub

        Public Sub LookFirma(cn As SqlConnection, db As String, editor As LookUpEdit, durum As DurumTip)
            Bagla(editor.Properties, FirmaTablosu(cn, db))
        End Sub

        ''' <summary>
        ''' Workplaces of the given firm; an empty firm lists the workplaces of every firm.
        ''' </summary>
        Public Sub LookSicil(cn As SqlConnection, db As String, editor As LookUpEdit, firma As Object, durum As DurumTip)
            ' The firm and the status are passed through unchanged. SicilTablosu turns an empty or
            ' non-numeric firm into 0, which means every firm.
            Bagla(editor.Properties, SicilTablosu(cn, db, firma, durum))
        End Sub

        Public Sub LookMeslek(cn As SqlConnection, db As String, editor As LookUpEdit)
            Bagla(editor.Properties, MeslekTablosu(cn, db))
        End Sub

#Region "Tablolar"
        Private Shared Function PersonelTablosu(cn As SqlConnection, db As String) As DataTable
            ' ISNULL keeps a missing first name or surname from making the whole name NULL.
            ' LTRIM/RTRIM removes the leftover space when one part is missing.
            Return Tablo(cn, "SELECT PERID AS id,LTRIM(RTRIM(ISNULL(PERADI,'')+' '+ISNULL(PERSOYAD,''))) AS name FROM " & Vt(db) & "..TIK_PERSONEL ORDER BY PERADI,PERSOYAD")
        End Function

        Private Shared Function DepartmanTablosu(cn As SqlConnection, db As String) As DataTable
            Return Tablo(cn, "SELECT TANDEPID AS ID,TANDEPACIK AS ADI FROM " & Vt(db) & "..TIK_TANDEPARTMAN ORDER BY TANDEPACIK")
        End Function

        ''' <summary>
        ''' The firm table has no status column, so every firm counts as active.
        ''' </summary>
        Private Shared Function FirmaTablosu(cn As SqlConnection, db As String) As DataTable
            Return Tablo(cn, "SELECT SIRID AS ID,SIRAD AS ADI FROM " & Vt(db) & "..TIK_TANSIRKET ORDER BY SIRAD")
        End Function

        Private Shared Function SicilTablosu(cn As SqlConnection, db As String, firma As Object, durum As DurumTip) As DataTable
            Dim FirmaId As Integer
            ' A firm of Nothing or DBNull converts to "", and TryParse then leaves FirmaId at 0. A
            ' firm of "12" gives 12.
            Integer.TryParse(Convert.ToString(firma), FirmaId)
            ' A firm id of 0 turns off the firm filter. DurumTip.Tumu is 2, the value the SQL
            ' tests, so it turns off the status filter. Aktif compares SICILDURUM with "Aktif",
            ' and Pasif compares it with "Pasif".
            Return Tablo(cn, "SELECT SICILID AS ID,SICILUNVAN AS ADI FROM " & Vt(db) & "..TIK_SICIL WHERE (@pSIRID=0 OR SIRID=@pSIRID) AND (@pDURUM=2 OR SICILDURUM=@pDURUMADI) ORDER BY SICILUNVAN",
                         "@pSIRID", FirmaId, "@pDURUM", CInt(durum), "@pDURUMADI", If(durum = DurumTip.Aktif, "Aktif", "Pasif"))
        End Function

        Private Shared Function MeslekTablosu(cn As SqlConnection, db As String) As DataTable
            Return Tablo(cn, "SELECT TANMESID AS ID,TANMESACIKLAMA AS ADI FROM " & Vt(db) & "..TIK_TANMESLEK ORDER BY TANMESACIKLAMA")
        End Function

        ''' <summary>
        ''' Leaving reasons are the social security exit codes; they are not kept in a table.
        ''' </summary>
        Private Shared Function AyrilisTablosu() As DataTable
            ' Built in memory with the same ID/ADI shape as the queried lists, so Bagla treats it
            ' like the others.
            Dim Dt As New DataTable
            Dt.Columns.Add("ID", GetType(Integer))
            Dt.Columns.Add("ADI", GetType(String))
            For Each Satir In {New Object() {1, "Deneme süreli iş sözleşmesinin işverence feshi"},
                               New Object() {2, "Deneme süreli iş sözleşmesinin işçi tarafından feshi"},
                               New Object() {3, "Belirsiz süreli iş sözleşmesinin işçi tarafından feshi (istifa)"},
                               New Object() {4, "Belirsiz süreli iş sözleşmesinin işveren tarafından haklı sebep bildirilmeden feshi"},
                               New Object() {5, "Belirli süreli iş sözleşmesinin sona ermesi"},
                               New Object() {8, "Emeklilik (yaşlılık) veya toptan ödeme nedeniyle"},
                               New Object() {9, "Malulen emeklilik nedeniyle"},
                               New Object() {10, "Ölüm"},
                               New Object() {11, "İş kazası sonucu ölüm"},
                               New Object() {12, "Askerlik"},
                               New Object() {13, "Kadın işçinin evlenmesi"},
                               New Object() {14, "Emeklilik için yaş dışında diğer şartların tamamlanması"},
                               New Object() {15, "Toplu işçi çıkarma"},
                               New Object() {16, "Sözleşme sona ermeden sigortalının aynı işverene ait diğer işyerine nakli"},
                               New Object() {17, "İşyerinin kapanması"},
                               New Object() {18, "İşin sona ermesi"},
                               New Object() {22, "Diğer nedenler"}}
                ' Each Object array is passed as the values of one row, in column order: the id,
                ' then the text.
                Dt.Rows.Add(Satir)
            Next
            Return Dt
        End Function
#End Region

#Region "Grid Kolonları"
        ''' <summary>
        ''' Each grid column class reads its list once, in its constructor. A column created earlier
        ''' does not see rows added later.
        ''' </summary>
        Public Class PersonelGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, PersonelTablosu(cn, db))
            End Sub
        End Class

        Public Class IzinGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, Tablo(cn, "SELECT IZINTANID AS ID,IZINTANACIKLAMA AS ADI FROM " & Vt(db) & "..TIK_IZINTAN ORDER BY IZINTANACIKLAMA"))
            End Sub
        End Class

        Public Class DepartmanGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, DepartmanTablosu(cn, db))
            End Sub
        End Class

        ''' <summary>
        ''' Report types are the evaluation texts defined in FrmTanimTutanakDegerlendirme.
        ''' </summary>
        Public Class TutanakTipGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, Tablo(cn, "SELECT TANTUTDEGID AS ID,TANTUTDEGACIKLAMA AS ADI FROM " & Vt(db) & "..TIK_TANTUTDEGERLEN ORDER BY TANTUTDEGACIKLAMA"))
            End Sub
        End Class

        Public Class FirmaGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String, durum As DurumTip)
                Bagla(Me, FirmaTablosu(cn, db))
            End Sub
        End Class

        Public Class SicilGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                ' Lists every firm and every status, so any workplace id stored in a grid row can
                ' be shown by its name.
                Bagla(Me, SicilTablosu(cn, db, Nothing, DurumTip.Tumu))
            End Sub
        End Class

        Public Class MeslekGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, MeslekTablosu(cn, db))
            End Sub
        End Class

        Public Class AyrilisGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                ' The list comes from memory, so no query is run.
                Bagla(Me, AyrilisTablosu())
            End Sub
        End Class

        Public Class GuzergahGrid
            Inherits RepositoryItemLookUpEdit
            Public Sub New(cn As SqlConnection, db As String)
                Bagla(Me, Tablo(cn, "SELECT GUZERGAHID AS ID,GUZERGAHADI AS ADI FROM " & Vt(db) & "..TIK_SERVISGUZERGAH ORDER BY GUZERGAHADI"))
            End Sub
        End Class
#End Region

#Region "İl / İlçe"
        ''' <summary>
        ''' Fills province and district lists from the master database (tables TIL and TILCE,
        ''' Database/BOLGE.sql). An empty region lists the provinces of every region.
        ''' </summary>
        Public Class BolgeDoldur
            Private ReadOnly Baglanti As SqlConnection
            Private ReadOnly Veritabani As String
            Private ReadOnly Bolge As String
            Private ReadOnly Il As String

            Public Sub New(cn As SqlConnection, db As String, bolge As String, il As String)
                Baglanti = cn
                Veritabani = db
                ' Nothing becomes an empty string and is trimmed, so the '' test in IlDoldur can
                ' list every region.
                Me.Bolge = If(bolge, "").Trim
                Me.Il = If(il, "").Trim
            End Sub

            Public Sub IlDoldur(combo As ComboBoxEdit)
                Doldur(combo, Tablo(Baglanti, "SELECT ILADI FROM " & Vt(Veritabani) & "..TIL WHERE (@pBOLGE='' OR BOLGE=@pBOLGE) ORDER BY ILADI", "@pBOLGE", Bolge))
            End Sub

            Public Sub IlceDoldur(combo As ComboBoxEdit)
                ' The district query joins on the province code and filters by province name, so a
                ' name that matches no province gives an empty list.
                Doldur(combo, Tablo(Baglanti, "SELECT C.ILCEADI FROM " & Vt(Veritabani) & "..TILCE C INNER JOIN " & Vt(Veritabani) & "..TIL I ON I.ILKOD=C.ILKOD WHERE I.ILADI=@pIL ORDER BY C.ILCEADI", "@pIL", Il))
            End Sub

            Private Shared Sub Doldur(combo As ComboBoxEdit, dt As DataTable)
                ' The items are cleared first, so calling fill again replaces the list instead of
                ' adding to it.
                combo.Properties.Items.Clear()
                For Each Satir As DataRow In dt.Rows
                    ' Only the first column of each row is added, as plain text.
                    combo.Properties.Items.Add(Satir(0).ToString)
                Next
            End Sub
        End Class
#End Region

#Region "Yardımcı"
        ''' <summary>
        ''' The database name bracketed with "]" doubled, as the forms build it.
        ''' </summary>
        Friend Shared Function Vt(db As String) As String
            If String.IsNullOrWhiteSpace(db) Then Throw New ArgumentException("Veritabanı seçilmemiş.")
            Return "[" & db.Replace("]", "]]") & "]"
        End Function

        ''' <summary>
        ''' Runs the query on the given connection; parameters come as name, value pairs. A closed
        ''' connection is opened for the query and closed again; an open one is left open.
        ''' </summary>
        Friend Shared Function Tablo(cn As SqlConnection, sql As String, ParamArray parametreler As Object()) As DataTable
            ' Remembers whether this call opened the connection, so the Finally closes only what
            ' this call opened.
            Dim Acti As Boolean = cn.State <> ConnectionState.Open
            Try
                If Acti Then cn.Open()
                Using Komut As New SqlCommand(sql, cn)
                    ' The values come in name/value pairs. With no values the loop does not run. A
                    ' trailing name that has no value is not added.
                    For i = 0 To parametreler.Length - 2 Step 2
                        Komut.Parameters.AddWithValue(CStr(parametreler(i)), parametreler(i + 1))
                    Next
                    Dim Dt As New DataTable
                    Using Da As New SqlDataAdapter(Komut)
                        Da.Fill(Dt)
                    End Using
                    Return Dt
                End Using
            Finally
                ' Runs even when the query throws, so a connection opened here is never left open.
                If Acti Then cn.Close()
            End Try
        End Function

        Private Shared Sub Bagla(editor As RepositoryItemLookUpEdit, dt As DataTable)
            editor.DataSource = dt
            ' The first column is the stored value and the second is the text shown. Each table
            ' passed in must have at least two columns, in that order.
            editor.ValueMember = dt.Columns(0).ColumnName
            editor.DisplayMember = dt.Columns(1).ColumnName
            ' A row whose value is empty shows a blank cell instead of the editor's default null
            ' text.
            editor.NullText = ""
        End Sub
#End Region

    End Class

End Namespace
