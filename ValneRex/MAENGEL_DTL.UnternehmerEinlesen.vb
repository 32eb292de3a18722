' Fills the Unternehmer grid with the address numbers and SUBE values linked to the record id in
' TxtMNGid, reusing the shared dT table.
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms


Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub Unternehmer_einlesen()

        Try
            dT.Clear()

            ' Columns are added only on the first call, so later calls just clear and refill the
            ' rows.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ADNR", GetType(Integer))
                dT.Columns.Add("blank", GetType(String))
                dT.Columns.Add("SUBE", GetType(String))

            End If

            Dim Unternehmer_Liste As New GBO.MAENGEL_ADListe
            Unternehmer_Liste.Load_MAENGEL_AD_Liste("", "WHERE MNAid= " & Me.TxtMNGid.Value)

            Dim x As Long
            ' Items are read by 1-based index; the blank column stays empty.
            For x = 1 To Unternehmer_Liste.Count_MAENGEL_AD
                Dim dR As DataRow : dR = Me.dT.NewRow
                dR.Item("ADNR") = Unternehmer_Liste.Get_MAENGEL_AD(x).MNAadnr
                dR.Item("SUBE") = Unternehmer_Liste.Get_MAENGEL_AD(x)._ADsubeU
                dT.Rows.Add(dR)

            Next x
            Me.Unternehmer.DataSource = dT
            Me.Unternehmer.Refresh()

        Catch ex As Exception
            ' On error, the grid keeps any rows added before the failure.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_einlesen")
        End Try

    End Sub


End Class
