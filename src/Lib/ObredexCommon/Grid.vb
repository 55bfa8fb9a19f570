Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.ObredexCommon.Obredex.Views

    ''' <summary>Listelerin ortak görünümü: satır numaraları ve liste ayarları.</summary>
    Public Class Grid
        Private ReadOnly View As GridView

        Public Sub New(view As GridView)
            Me.View = view
        End Sub

        ''' <summary>Liste ayarı: salt okunur, otomatik filtre satırı açık; satirNumarasi True ise göstergede satır numaraları (genişlik: genislik).</summary>
        Public Sub ListeAyar(genislik As Integer, satirNumarasi As Boolean)
            View.OptionsBehavior.Editable = False
            View.OptionsView.ShowAutoFilterRow = True
            If satirNumarasi Then Indicator(genislik) Else View.IndicatorWidth = genislik
        End Sub

        ''' <summary>Satır göstergesinde 1'den başlayan satır numaralarını gösterir.</summary>
        Public Sub Indicator(Optional genislik As Integer = 40)
            View.IndicatorWidth = genislik
            RemoveHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
            AddHandler View.CustomDrawRowIndicator, AddressOf SatirNumarasi
        End Sub

        Private Shared Sub SatirNumarasi(sender As Object, e As RowIndicatorCustomDrawEventArgs)
            If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then
                e.Info.DisplayText = (e.RowHandle + 1).ToString
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        End Sub
    End Class

End Namespace
