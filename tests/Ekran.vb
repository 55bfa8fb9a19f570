''' <summary>Drives a screen as a user would: clicks the tool strip item the bar manager made for a bar item.</summary>
Friend Module Ekran
    Friend Sub Tikla(ekran As Control, oge As Object)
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
End Module
