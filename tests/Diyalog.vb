''' <summary>
''' Answers the program's modal dialogs (message boxes, questions, pickers) from a timer, as a user would:
''' each modal form gets the next queued answer, or Cancel when none is queued; what it showed is kept.
''' </summary>
Friend Module Diyalog
    Private ReadOnly cevaplar As New Queue(Of Action(Of Form))
    Friend ReadOnly Gosterilenler As New List(Of String)
    Private zamanlayici As Threading.Timer
    Private bekleyen As Form

    Friend Sub Baslat()
        If zamanlayici Is Nothing Then zamanlayici = New Threading.Timer(AddressOf Bak, Nothing, 200, 200)
    End Sub

    ''' <summary>Queues answers for the next modal dialogs, in order; clears what was shown before.</summary>
    Friend Sub Cevapla(ParamArray sonuclar As DialogResult())
        Gosterilenler.Clear()
        For Each s In sonuclar
            Dim sonuc = s
            cevaplar.Enqueue(Sub(f) f.DialogResult = sonuc)
        Next
    End Sub

    ''' <summary>Queues an action on the next modal dialog (e.g. pick a row of a picker, then close it).</summary>
    Friend Sub Cevapla(islem As Action(Of Form))
        cevaplar.Enqueue(islem)
    End Sub

    Private Sub Bak(durum As Object)
        Dim f As Form
        SyncLock cevaplar
            Try
                f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
            Catch ex As InvalidOperationException
                Return
            End Try
            If f Is Nothing OrElse f Is bekleyen Then Return
            bekleyen = f
        End SyncLock
        Try
            f.BeginInvoke(Sub()
                              Gosterilenler.Add(Metin(f))
                              If cevaplar.Count > 0 Then cevaplar.Dequeue()(f) Else f.DialogResult = DialogResult.Cancel
                              bekleyen = Nothing
                          End Sub)
        Catch ex As Exception When TypeOf ex Is InvalidOperationException OrElse TypeOf ex Is ObjectDisposedException
            bekleyen = Nothing ' closed before it could be answered
        End Try
    End Sub

    Private Function Metin(c As Control) As String
        ' Mono's message box draws its text instead of holding it in a label.
        Dim kutuMetni = c.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim metinler = {c.Text, If(kutuMetni?.GetValue(c), "").ToString()}
        Return String.Join(" ", metinler.Concat(c.Controls.Cast(Of Control).Select(AddressOf Metin)).Where(Function(x) x <> ""))
    End Function

    ''' <summary>Every text the dialogs showed since the last answers were queued, joined with "|".</summary>
    Friend Function Mesajlar() As String
        Return String.Join("|", Gosterilenler)
    End Function

    Friend Sub Gosterildi(metin As String)
        Assert.True(Gosterilenler.Any(Function(s) s.Contains(metin)), metin & " <> " & String.Join(" | ", Gosterilenler))
    End Sub

    ''' <summary>The modal form the action opens (closed with Cancel); clears what was shown before.</summary>
    Friend Function Acilan(islem As Action) As Form
        Dim f As Form = Nothing
        Cevapla()
        Cevapla(Sub(d)
                    f = d
                    d.DialogResult = DialogResult.Cancel
                End Sub)
        islem() : Application.DoEvents()
        Return f
    End Function

    ''' <summary>Answers Mono's own open/save file dialog: types the path into the file name box and presses Open/Save.</summary>
    Friend Sub DosyaSec(f As Form, yol As String)
        Dim ad = Kontroller(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
        ad.Text = yol
        Kontroller(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub
End Module
