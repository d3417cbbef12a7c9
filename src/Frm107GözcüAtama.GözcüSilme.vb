' Double-clicking a date row opens Frm107GözcüSil for the current exam fields and, on OK, reloads
' them from the grid's current row before refreshing the dependent data.
Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    Private Sub GridTarih_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellDoubleClick
        ' The dialog gets the exam fields as they were before this click; the row's values are
        ' read only after OK.
        Dim FRM107Sil As New Frm107GözcüSil(SınavKodu, SınavTarihi, SınavGünü, SınavSaati)
        Dim Sonuç As DialogResult = FRM107Sil.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here once its
        ' result is stored.
        FRM107Sil.Dispose()
        If Sonuç = DialogResult.OK Then
            With GridTarih
                RowindTRH = .CurrentCell.RowIndex
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
            End With
            ' These refresh calls run after the exam fields are reassigned.
            DersYükle()
            DigerSınavAl()
            Sayımlar()
            CBoxDersSeç.Checked = False
            SeçimKontrolDers()
        End If
    End Sub
End Class
