Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Kullanıcının liste ve bölme düzenini saklar: EventObject ile bağlanan görünümün sütunları
    ''' (FieldName, Visible, VisibleIndex, Width) ya da bölmenin SplitterPosition'ı hemen geri yüklenir
    ''' ve form kapanırken LayoutPath\KulKod\ altında ekran+denetim başına bir XML dosyasına yazılır.
    ''' </summary>
    Public Class SaveRestore
        ''' <summary>
        ''' The user's layout folder stays Nothing when layoutPath is blank, and then EventObject
        ''' does nothing, so no layout is loaded or saved.
        ''' </summary>
        Private ReadOnly Klasor As String

        Public Sub New(layoutPath As String, kulKod As String)
            ' The user code is trimmed and stripped of characters invalid in file names before it
            ' becomes a folder name.
            If Not String.IsNullOrWhiteSpace(layoutPath) Then Klasor = IO.Path.Combine(layoutPath, DosyaAdi(If(kulKod, "").Trim))
        End Sub

        ''' <summary>denetim: GridView (BandedGridView dahil) ya da SplitContainerControl; anahtar: ekranın adı.</summary>
        Public Sub EventObject(denetim As Object, anahtar As String)
            If Klasor Is Nothing Then Return
            ' A GridView is not a Control, so its GridControl is used to find the form and the
            ' name path; any other denetim that is not a Control is ignored.
            Dim kontrol As Control = If(TypeOf denetim Is GridView, CType(CType(denetim, GridView).GridControl, Control), TryCast(denetim, Control))
            If kontrol Is Nothing Then Return
            Dim dosya As String = Nothing
            Dim baglandi As Boolean = False
            ' Binding needs the form; if the control is not yet on one, bagla is retried on
            ' ParentChanged, and baglandi keeps the load and the FormClosing handler from
            ' happening twice.
            Dim bagla = Sub()
                            Dim form = kontrol.FindForm()
                            If baglandi OrElse form Is Nothing Then Return
                            baglandi = True
                            ' Denetimin form içindeki yolu, aynı adlı görünümlerin (ör. bir kullanıcı denetimindeki GridView1) dosyalarını ayırır.
                            Dim yol As New List(Of String)
                            Dim c = kontrol
                            While c IsNot Nothing AndAlso c IsNot form
                                If c.Name <> "" Then yol.Insert(0, c.Name)
                                c = c.Parent
                            End While
                            If TypeOf denetim Is GridView Then yol.Add(CType(denetim, GridView).Name)
                            ' Example: anahtar FrmX, with GridView1 on GridControl1 inside Panel1,
                            ' gives FrmX.Panel1.GridControl1.GridView1.xml in the user's folder.
                            dosya = IO.Path.Combine(Klasor, DosyaAdi(If(anahtar, "") & "." & String.Join(".", yol)) & ".xml")
                            Yukle(denetim, dosya)
                            ' Saving at FormClosing records the layout as the user left it.
                            AddHandler form.FormClosing, Sub() Kaydet(denetim, dosya)
                        End Sub
            bagla()
            ' The handler stays attached, but bagla returns at once after the first successful
            ' bind.
            If Not baglandi Then AddHandler kontrol.ParentChanged, Sub() bagla()
        End Sub

        Private Shared Function DosyaAdi(ad As String) As String
            For Each k In IO.Path.GetInvalidFileNameChars()
                ' Each invalid character becomes "_", so for example a "/" in a key still gives a
                ' single file name.
                ad = ad.Replace(k, "_"c)
            Next
            Return ad
        End Function

        Private Shared Sub Kaydet(denetim As Object, dosya As String)
            Try
                Dim kok As XElement
                If TypeOf denetim Is GridView Then
                    kok = New XElement("Grid")
                    For Each col As DevExpress.XtraGrid.Columns.GridColumn In CType(denetim, GridView).Columns
                        kok.Add(New XElement("Column", New XAttribute("FieldName", If(col.FieldName, "")), New XAttribute("Visible", col.Visible),
                                             New XAttribute("VisibleIndex", col.VisibleIndex), New XAttribute("Width", col.Width)))
                    Next
                Else
                    ' Any non-GridView denetim is treated as a SplitContainerControl; another
                    ' control type fails this cast, and the catch only writes a trace.
                    kok = New XElement("Split", New XAttribute("SplitterPosition", CType(denetim, SplitContainerControl).SplitterPosition))
                End If
                ' The user's folder is created on the first save.
                Directory.CreateDirectory(IO.Path.GetDirectoryName(dosya))
                kok.Save(dosya)
            Catch ex As Exception
                ' Düzen saklanamazsa (klasör yazılamaz vb.) ekran yine kapanır.
                Trace.WriteLine("Düzen kaydedilemedi: " & dosya & ": " & ex.Message)
            End Try
        End Sub

        Private Shared Sub Yukle(denetim As Object, dosya As String)
            ' Without a file, the view keeps its designer layout.
            If Not File.Exists(dosya) Then Return
            Try
                Dim kok = XElement.Load(dosya)
                If TypeOf denetim Is GridView Then
                    Dim view = CType(denetim, GridView)
                    ' Entries without a FieldName are dropped, because no column could be matched
                    ' to them.
                    Dim sutunlar = kok.Elements("Column").Where(Function(e) CStr(e.Attribute("FieldName")) <> "").ToList
                    ' Genişlikler ve gizlenenler önce; görünenler sonra küçük sıradan büyüğe yerleşir ki atamalar birbirini kaydırmasın.
                    For Each x In sutunlar
                        Dim col = view.Columns.ColumnByFieldName(CStr(x.Attribute("FieldName")))
                        ' Saved columns no longer in the view are skipped, and columns added since
                        ' the save keep their designer settings.
                        If col Is Nothing Then Continue For
                        col.Width = CInt(x.Attribute("Width"))
                        If Not CBool(x.Attribute("Visible")) Then col.Visible = False
                    Next
                    ' Example: saved visible indexes A:0, C:1, B:2 are applied as A, then C, then
                    ' B, so each column lands at its saved place.
                    For Each x In sutunlar.Where(Function(e) CBool(e.Attribute("Visible"))).OrderBy(Function(e) CInt(e.Attribute("VisibleIndex")))
                        Dim col = view.Columns.ColumnByFieldName(CStr(x.Attribute("FieldName")))
                        If col IsNot Nothing Then col.VisibleIndex = CInt(x.Attribute("VisibleIndex"))
                    Next
                ElseIf kok.Attribute("SplitterPosition") IsNot Nothing Then
                    ' The splitter is moved only when the file holds a SplitterPosition attribute.
                    CType(denetim, SplitContainerControl).SplitterPosition = CInt(kok.Attribute("SplitterPosition"))
                End If
            Catch ex As Exception
                ' Bozuk ya da eski bir düzen dosyası yok sayılır; ekran tasarımdaki düzenle açılır.
                Trace.WriteLine("Düzen okunamadı: " & dosya & ": " & ex.Message)
            End Try
        End Sub
    End Class

End Namespace
