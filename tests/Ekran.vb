Imports DevExpress.XtraGrid.Views.Grid

''' <summary>Drives a screen as a user would: clicks the tool strip item the bar manager made for a bar item, double-clicks, finds rows.</summary>
Friend Module Ekran
    ''' <summary>Clicks the bar item through its tool strip item; with answers, queues them for the dialogs the click shows.</summary>
    Friend Sub Tikla(ekran As Control, oge As Object, ParamArray cevaplar As DialogResult())
        If cevaplar.Length > 0 Then Diyalog.Cevapla(cevaplar)
        Dim arac = Araclar(ekran).FirstOrDefault(Function(t) t.Tag Is oge)
        If arac Is Nothing Then Throw New InvalidOperationException("Araç çubuğunda yok: " & oge.ToString())
        arac.PerformClick()
        Application.DoEvents()
    End Sub

    Private Function Araclar(c As Control) As IEnumerable(Of ToolStripItem)
        Dim kendi = If(TryCast(c, ToolStrip)?.Items.Cast(Of ToolStripItem).SelectMany(AddressOf AltOgeler), {})
        Return kendi.Concat(c.Controls.Cast(Of Control).SelectMany(AddressOf Araclar))
    End Function

    Private Function AltOgeler(t As ToolStripItem) As IEnumerable(Of ToolStripItem)
        Dim alt = If(TryCast(t, ToolStripDropDownItem)?.DropDownItems.Cast(Of ToolStripItem).SelectMany(AddressOf AltOgeler), {})
        Return {t}.Concat(alt)
    End Function

    ''' <summary>Every control inside c, at any depth.</summary>
    Friend Function Kontroller(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Kontroller(x)))
    End Function

    ''' <summary>Shows the form on a thread with the Windows Forms synchronization context (the program's awaits come back to it).</summary>
    Friend Function Goster(Of T As Form)(f As T) As T
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        f.Show() : Application.DoEvents()
        Return f
    End Function

    ''' <summary>Raises a control's own event (DoubleClick, KeyDown, DragDrop) as the mouse or keyboard does.</summary>
    Friend Sub Olay(c As Control, ad As String, e As EventArgs)
        GetType(Control).GetMethod("On" & ad, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>A double-click on a control (a grid raises its DoubleClick as on its focused row).</summary>
    Friend Sub CiftTikla(c As Control)
        Olay(c, "DoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Double-clicks a row of a view as the user does: the pointer goes over the row, then the view's own drawn grid gets the double click.</summary>
    Friend Sub CiftTikla(view As GridView, satir As Integer)
        view.FocusedRowHandle = satir : Application.DoEvents()
        Dim dgv = Kontroller(view.GridControl).OfType(Of DataGridView).First(Function(d) d.Parent Is view.GetType.GetProperty("HostControl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(view))
        For i = 0 To dgv.RowCount - 1
            Dim r = dgv.GetCellDisplayRectangle(0, i, False)
            Cursor.Position = dgv.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
            If view.CalcHitInfo(view.GridControl.PointToClient(Control.MousePosition)).RowHandle = satir Then Exit For
        Next
        CiftTikla(dgv)
    End Sub

    ''' <summary>The row handle of the view's row whose field holds the value (-1 when none does).</summary>
    Friend Function Satir(view As GridView, alan As String, deger As Object) As Integer
        For i = 0 To view.RowCount - 1
            If Convert.ToString(view.GetRowCellValue(i, alan)) = Convert.ToString(deger) Then Return i
        Next
        Return -1
    End Function
End Module
