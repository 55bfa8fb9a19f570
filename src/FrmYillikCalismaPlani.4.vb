' Links personnel to work groups, removes those links, tracks unsaved edits, clears editor values,
' exports grids and closes the form. Saving goes from the button click to PersoneliBagla, which
' updates the person's existing link row or inserts a new one inside a serializable transaction
' after GrubuKilitle. Then it reloads the list and resets the assignment editor. A double-click
' loads a row's id and version into AtamaId and AtamaSurum, and deletion checks these with
' SurumKontrol. Hazir and Yukleniyor gate the dirty flags. Baglan is opened per operation and
' disposed when the form closes.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObredexCommon.Obredex
Imports ObredexForms
Imports PelviVia.DataModel
Imports ObredexComponents

Imports Devexpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Imports System.Data.SqlClient

Partial Public Class FrmYillikCalismaPlani
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A person keeps one link row: when one exists, its group is changed in place. ExecuteScalar
    ''' takes the PCGID of the first matching row only.
    ''' </summary>
    Friend Sub PersoneliBagla(ByVal perId As Integer, ByVal grup As Integer)

        YetkiDogrula()
        ' Invalid ids fail here, before the connection opens. For example, perId 0 throws an
        ' ArgumentException.
        If perId <= 0 OrElse grup <= 0 Then Throw New ArgumentException("Personel ve çalışma grubu seçiniz.")

        Baglan.Open()
        Try
            ' Serializable isolation plus UPDLOCK/HOLDLOCK keep the person and link rows locked
            ' until commit. Two concurrent saves for the same person therefore cannot both take
            ' the insert branch.
            Using tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Dim cmd As New SqlClient.SqlCommand With {.Connection = Baglan, .Transaction = tran}
                Using cmd
                    GrubuKilitle(cmd, grup)

                    ' Empties the collection so that only the parameters added below are present
                    ' when @per is added.
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@per", SqlDbType.Int).Value = perId
                    cmd.CommandText = "SELECT PERID FROM " & Db() & "..TIK_PERSONEL WITH(UPDLOCK,HOLDLOCK) WHERE PERID=@per"

                    ' ExecuteScalar returns Nothing when no personnel row matches.
                    If cmd.ExecuteScalar Is Nothing Then Throw New InvalidOperationException("Personel bulunamadı.")

                    cmd.CommandText = "SELECT PCGID FROM " & Db() & "..TIK_PERCALISMAGRUP WITH(UPDLOCK,HOLDLOCK) WHERE PCGPERID=@per"

                    Dim id = cmd.ExecuteScalar
                    ' Added after the lookup because only the UPDATE and INSERT use @grup.
                    cmd.Parameters.Add("@grup", SqlDbType.Int).Value = grup

                    ' A null PCGID counts as no existing link, so that case falls through to the
                    ' insert.
                    If id IsNot Nothing AndAlso Not IsDBNull(id) Then
                        cmd.Parameters.Add("@id", SqlDbType.Int).Value = CInt(id)

                        cmd.CommandText = "UPDATE " & Db() & "..TIK_PERCALISMAGRUP SET PCGCGRID=@grup WHERE PCGID=@id AND PCGPERID=@per"
                    Else
                        cmd.CommandText = "INSERT INTO " & Db() & "..TIK_PERCALISMAGRUP(PCGPERID,PCGCGRID) VALUES(@per,@grup)"
                    End If

                    ' Either statement must touch exactly one row. On any other count it throws,
                    ' and the uncommitted transaction is disposed without Commit.
                    If cmd.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("Personel gruba bağlanamadı.")
                End Using
                tran.Commit()
            End Using
        Finally
            ' Runs on success and on any exception, so the connection never stays open.
            Baglan.Close()
        End Try
    End Sub

    Private Sub AtamaKaydetTik(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtamaKaydet.ItemClick
        ' Nothing happens until the form is ready and a group with a positive id is current.
        If Not Hazir OrElse GrupId <= 0 Then Exit Sub

        Try
            ' The list is reloaded and the editor reset only after a successful link. Any
            ' exception is shown by Msg.Hata.
            PersoneliBagla(IdDegeri(txtPersonel.EditValue), GrupId)
            PersonelleriYukle()
            AtamaYeni()
            Msg.Mesaj(Msg.Saved, False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub AtamaYeniTik(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtamaYeni.ItemClick
        AtamaYeni()
    End Sub

    Private Sub AtamaAc(sender As Object, e As EventArgs) Handles grdPersoneller.DoubleClick

        ' Hit-testing the mouse position keeps double-clicks on headers or empty space from
        ' opening the focused row.
        Dim chi As GridHitInfo = viewPersoneller.CalcHitInfo(grdPersoneller.PointToClient(Control.MousePosition))
        If Not Hazir OrElse Not (chi.InRow OrElse chi.InRowCell) Then Exit Sub

        Dim row As DataRow = viewPersoneller.GetFocusedDataRow
        If row Is Nothing Then Exit Sub

        ' Yukleniyor suppresses the txtPersonel change handler, so filling the editor does not set
        ' AtamaDegisti.
        Yukleniyor = True
        AtamaId = CInt(row("PCGID"))
        ' This version value is later passed to SurumKontrol when the link is deleted.
        AtamaSurum = CType(row("PCGSURUM"), Byte())
        txtPersonel.EditValue = CInt(row("PCGPERID"))
        AtamaDegisti = False
        Yukleniyor = False
        DurumuGuncelle()
    End Sub

    Private Sub AtamaSilTik(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtamaSil.ItemClick
        ' Requires an assignment loaded by AtamaAc, which sets AtamaId.
        If Not Hazir OrElse AtamaId <= 0 Then Exit Sub

        Try
            YetkiDogrula()
            ' Cancelling exits before the connection opens. Finally's Close is then a no-op on a
            ' closed SqlConnection.
            If Msg.Sor("Seçili personelin grup bağlantısı kaldırılsın mı?", True) <> DialogResult.OK Then Exit Sub

            Baglan.Open()
            Using tran = Baglan.BeginTransaction(IsolationLevel.Serializable)
                Dim cmd As New SqlClient.SqlCommand With {.Connection = Baglan, .Transaction = tran}
                Using cmd
                    GrubuKilitle(cmd, GrupId)
                    SurumKontrol(cmd, "TIK_PERCALISMAGRUP", "PCGID", "PCGSURUM", AtamaId, AtamaSurum)

                    cmd.Parameters.Add("@grup", SqlDbType.Int).Value = GrupId
                    ' The PCGCGRID condition makes the delete affect zero rows if the person was
                    ' moved to another group meanwhile. That case raises the concurrency message.
                    cmd.CommandText = "DELETE FROM " & Db() & "..TIK_PERCALISMAGRUP WHERE PCGID=@id AND PCGCGRID=@grup"

                    If cmd.ExecuteNonQuery <> 1 Then Throw New DBConcurrencyException("Personelin grubu değişmiş; listeyi yenileyiniz.")
                End Using
                tran.Commit()
            End Using
            Baglan.Close()
            PersonelleriYukle()
            AtamaYeni()
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            Baglan.Close()
        End Try
    End Sub

    Private Sub GrupEditDegisti(sender As Object, e As EventArgs) _
        Handles txtGrupAna.EditValueChanged, txtGrupAlt.EditValueChanged, chkGrupAktif.EditValueChanged, chkMesaiOdenir.EditValueChanged

        ' Only user edits mark the group dirty. Loads that run under Yukleniyor do not.
        If Hazir AndAlso Not Yukleniyor Then GrupDegisti = True
    End Sub

    Private Sub AtamaEditDegisti(sender As Object, e As EventArgs) Handles txtPersonel.EditValueChanged
        If Hazir AndAlso Not Yukleniyor Then AtamaDegisti = True
    End Sub

    Private Sub SekmeDegisti(sender As Object, e As EventArgs) Handles tablar.SelectedPageChanged
        If Hazir Then DurumuGuncelle()
    End Sub

    Private Sub SecimiTemizle(sender As Object, e As ButtonPressedEventArgs) _
        Handles txtAlt.ButtonClick, repoCalisma.ButtonClick, repoTatil.ButtonClick, repoSaat.ButtonClick, txtPersonel.ButtonClick,
            txtCalPzt.ButtonClick, txtCalSal.ButtonClick, txtCalCar.ButtonClick, txtCalPer.ButtonClick, txtCalCum.ButtonClick, txtCalCmt.ButtonClick, txtCalPaz.ButtonClick,
            txtTatPzt.ButtonClick, txtTatSal.ButtonClick, txtTatCar.ButtonClick, txtTatPer.ButtonClick, txtTatCum.ButtonClick, txtTatCmt.ButtonClick, txtTatPaz.ButtonClick,
            txtOzelTatil.ButtonClick, txtTatilBas.ButtonClick, txtTatilBit.ButtonClick

        ' Only the predefined Delete button clears a value. All other editor buttons are ignored
        ' here.
        If e.Button.Kind <> ButtonPredefines.Delete Then Exit Sub
        Dim chooserControl = TryCast(sender, DevExpress.XtraEditors.BaseEdit)

        ' Read-only editors keep their value.
        If chooserControl IsNot Nothing AndAlso Not chooserControl.Properties.ReadOnly Then chooserControl.EditValue = Nothing
    End Sub

    Private Sub Disari(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        If Hazir AndAlso Yetki.Personel(ObredexCommon.Obredex.Yetki.Personel.Disa_VeriAktar, True) Then
            ' Exports the holiday grid when the holiday tab is active and the work-plan grid
            ' otherwise. CObj makes the Is comparison a reference check.
            Using Formumuz As New FrmExport(If(CObj(tablar.SelectedTabPage) Is tabTatil, viewTatil, viewCalisma), Me.Text)
                Formumuz.ShowDialog(Me)
            End Using
        End If
    End Sub

    Private Sub Kapat(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Close()
    End Sub

    Private Sub Kapanirken(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is cancelled when Vazgec returns False.
        If Not Vazgec() Then e.Cancel = True
    End Sub

    Private Sub Kapandi(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The shared connection is released only after the form has closed.
        Baglan.Dispose()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are disposed only on an explicit Dispose, not from the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
