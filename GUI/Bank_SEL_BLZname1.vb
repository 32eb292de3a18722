''' <summary>
''' Bank auswählen: Suche in Name, Bankleitzahl, BIC und Ort.
''' </summary>
Public Class Bank_SEL_BLZname1
    Inherits Auswahl_Basis

    ''' <summary>
    ''' The three Erg fields stay Nothing until Übernehmen copies the chosen row into them.
    ''' </summary>
    Public ErgBLZblz As String
    Public ErgBLZname1 As String
    Public ErgBLZbic As String

    Public Sub Bank_SEL_BLZname1_show(ByVal nAnfang As String)
        ' A Nothing start text becomes "" before the selection is shown.
        Anzeigen(If(nAnfang, ""))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Four identical patterns fill the four positional LIKE placeholders; unlike the bank
        ' list, Name2 and Land are not selected.
        Return Abfrage("SELECT BLZblz AS BLZ, BLZname1 AS Name, BLZBIC AS BIC, BLZplz AS PLZ, BLZort AS Ort FROM BANK" &
                       " WHERE BLZname1 LIKE ? OR BLZblz LIKE ? OR BLZBIC LIKE ? OR BLZort LIKE ? ORDER BY BLZname1",
                       Muster(nSuche), Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgBLZblz = Text(nRow("BLZ"))
        ErgBLZname1 = Text(nRow("Name"))
        ErgBLZbic = Text(nRow("BIC"))
    End Sub
End Class
