Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Überweisung aus dem Electronic Banking (Er_LST_ELBA): lädt die übergabebereiten Einträge des
    ''' Projekts (Status "1", 0 alle), wählt die der Rechnungen nRechnungen ("Werkvertrag/Rechnung")
    ''' aus und schreibt sie wie hier ausgewählte in die SEPA-Datei (Ausgabe_xml).
    ''' </summary>
    Friend Function Ausgabe_ELBA(ByVal nProjektnr As Long, ByVal nRechnungen As List(Of String)) As Boolean
        FIBU_Detail_show(nProjektnr, "1")
        For Each dr As DataRow In dT.Rows
            Dim xFibu As GBO.FIBU = dr("FIBobjekt")
            dr("Auswahl") = xFibu.FIBkzEA = "E" AndAlso nRechnungen.Contains(xFibu.FIBrechnungsnr & "/" & xFibu.FIBposnr)
        Next
        Return Ausgabe_xml()
    End Function
End Class
