Imports DevExpress.XtraEditors

Namespace Global.ObredexCommon.Obredex

    ''' <summary>
    ''' Dönüştürücü. Obredex'i içeri alan dosyalarda Convert bu sınıfa çözüldüğünden, onların çağırdığı
    ''' ToString/ToInt32 System.Convert gibi çalışır.
    ''' </summary>
    Public Class Convert
        Public Overloads Shared Function ToString(deger As Object) As String
            Return System.Convert.ToString(deger)
        End Function

        Public Shared Function ToInt32(deger As Object) As Integer
            Return System.Convert.ToInt32(deger)
        End Function
    End Class

End Namespace

Namespace Global.ObredexCommon

    ''' <summary>
    ''' Editör değerlerini veritabanı parametresine çevirir; boş editör 0 ya da 1900-01-01 verir (FrmSicil.Eski bunları boş okur).
    ''' IConvert.Rakam(editör) ya da editör.Rakam biçiminde çağrılır.
    ''' </summary>
    Public Module IConvert
        ''' <summary>Sayı: boşsa 0, değilse geçerli kültürde Decimal (geçersiz metin hata verir).</summary>
        <Runtime.CompilerServices.Extension()>
        Public Function Rakam(editor As BaseEdit) As Object
            If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then Return 0D
            If TypeOf editor.EditValue Is String Then Return Decimal.Parse(editor.Text.Trim, Globalization.CultureInfo.CurrentCulture)
            Return System.Convert.ToDecimal(editor.EditValue)
        End Function

        ''' <summary>Tarih: boşsa 1900-01-01, değilse saatsiz tarih.</summary>
        <Runtime.CompilerServices.Extension()>
        Public Function Tarih(editor As DateEdit) As Object
            If editor.EditValue Is Nothing OrElse IsDBNull(editor.EditValue) OrElse editor.Text.Trim = "" Then Return New Date(1900, 1, 1)
            Return System.Convert.ToDateTime(editor.EditValue).Date
        End Function
    End Module

End Namespace
