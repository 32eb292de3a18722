Imports VELLENIA.syKonstanten

''' <summary>
''' Liquiditätsplan eines Projekts je Quartal (Tabelle PROJEKT_LQ).
''' </summary>
Public Class PROJEKT_LQ
    Public Property PQistEH As Decimal
    Public Property PQisteinn As Decimal
    Public Property PQisteinnproz As Decimal
    Public Property PQistkost As Decimal
    Public Property PQistkostproz As Decimal
    Public Property PQistverkauft As Decimal
    Public Property PQlfd As Long
    Public Property PQplanEH As Decimal
    Public Property PQplaneinn As Decimal
    Public Property PQplaneinnproz As Decimal
    Public Property PQplankost As Decimal
    Public Property PQplankostManuell As Decimal
    Public Property PQplankostproz As Decimal
    Public Property PQprojektnr As Long
    Public Property PQquartal As Date

    ''' <summary>
    ''' Shared with PROJEKT_LQListe, which combines it with a limit and a WHERE clause through
    ''' KDB.Abfrage, just as Read_PROJEKT_LQ does.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM PROJEKT_LQ"

    Public Function Read_PROJEKT_LQ(ByVal nPQprojektnr As Long, ByVal nPQlfd As Long) As PROJEKT_LQ
        ' A quarter row is identified by project number plus the running number PQlfd. No limit is
        ' passed here.
        Return LesenEins(Of PROJEKT_LQ)(gCnn, KDB.Abfrage(cSelect, "", "WHERE PROJEKT_LQ.PQprojektnr = ? AND PROJEKT_LQ.PQlfd = ?"), "PROJEKT_LQ", nPQprojektnr, nPQlfd)
    End Function

    ''' <summary>
    ''' Das Quartal, das mit dem Datum beginnt.
    ''' </summary>
    Public Function Read_PROJEKT_LQ(ByVal nPQprojektnr As Long, ByVal nPQquartal As Date) As PROJEKT_LQ
        ' Matches only a row whose PQquartal equals the given date exactly, so the date must be
        ' the stored start of the quarter.
        Return LesenEins(Of PROJEKT_LQ)(gCnn, "SELECT * FROM PROJEKT_LQ WHERE PQprojektnr = ? AND PQquartal = ?", "PROJEKT_LQ", nPQprojektnr, nPQquartal)
    End Function

    Public Function Insert_PROJEKT_LQ(ByVal nPROJEKT_LQ As PROJEKT_LQ) As Boolean
        Return Einfügen(gCnn, "PROJEKT_LQ", KDB.Leerwerte(nPROJEKT_LQ))
    End Function

    Public Function Update_PROJEKT_LQ(ByVal nPROJEKT_LQ As PROJEKT_LQ) As Boolean
        ' Keyed on PQprojektnr and PQlfd, with no column list and no audit stamps. As on insert,
        ' the object goes through KDB.Leerwerte first.
        Return Ändern(gCnn, "PROJEKT_LQ", KDB.Leerwerte(nPROJEKT_LQ), {"PQprojektnr", "PQlfd"})
    End Function

    ''' <summary>
    ''' Vor der Neuberechnung der Liquidität: Ist-Werte und aufsummierte Plankosten aller Quartale des
    ''' Projekts auf 0; ohne manuelle Planung (nManuell False) auch die Planeinnahmen.
    ''' </summary>
    Public Function Update_PROJEKT_LQ_plan(ByVal nPQprojektnr As Long, ByVal nManuell As Boolean) As Boolean
        ' With nManuell True the appended part is empty and PQplaneinn keeps its values. With
        ' nManuell False the statement ends in PQplankost = 0, PQplaneinn = 0 WHERE PQprojektnr =
        ' ?. PQplanEH, PQplankostManuell and the percentage columns are left as stored in both
        ' cases.
        Return Ausführen(gCnn, "UPDATE PROJEKT_LQ SET PQistEH = 0, PQisteinn = 0, PQistkost = 0, PQistverkauft = 0, PQplankost = 0" &
                         If(nManuell, "", ", PQplaneinn = 0") & " WHERE PQprojektnr = ?", "PROJEKT_LQ", nPQprojektnr)
    End Function

End Class

Public Class PROJEKT_LQListe
    Private mListe As New List(Of PROJEKT_LQ)

    Public Function Load_PROJEKT_LQ_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of PROJEKT_LQ)(gCnn, KDB.Abfrage(PROJEKT_LQ.cSelect, nLimit, nWhere), "PROJEKT_LQ")
        ' Returns True in every case, so the result does not show whether any rows were read.
        Return True
    End Function

    ''' <summary>
    ''' Summe der verkauften und geplanten Einheiten aller Quartale des Projekts.
    ''' </summary>
    Public Function SumEH_PROJEKT_LQ(ByVal nPQprojektnr As Long) As Long
        ' A row where either column is NULL adds nothing to the SQL sum. CLng rounds a fractional
        ' total to the nearest whole number and takes the even one on halves, so a total of 2.5
        ' gives 2.
        Return CLng(KDB.Betrag(gCnn, "SELECT SUM(PQistEH + PQplanEH) FROM PROJEKT_LQ WHERE PQprojektnr = ?", "PROJEKT_LQ", nPQprojektnr))
    End Function

    Public ReadOnly Property Count_PROJEKT_LQ As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PROJEKT_LQ(ByVal i As Long) As PROJEKT_LQ
        ' Positions are one-based. With three entries, 1 returns mListe(0) and 3 returns
        ' mListe(2), while 0 or 4 return Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class

''' <summary>
''' Kumulierte Liquidität eines Projekts über acht Quartale für die Auswertung (Tabelle PROJEKT_LQaw).
''' </summary>
Public Class PROJEKT_LQaw
    Public Property PQprojektnr As Long
    Public Property PQq1 As Decimal
    Public Property PQq2 As Decimal
    Public Property PQq3 As Decimal
    Public Property PQq4 As Decimal
    Public Property PQq5 As Decimal
    Public Property PQq6 As Decimal
    Public Property PQq7 As Decimal
    Public Property PQq8 As Decimal

    Public Function Insert_PROJEKT_LQaw(ByVal nPROJEKT_LQaw As PROJEKT_LQaw) As Boolean
        ' Writes the eight quarter values as given. The class has no read, update or delete.
        Return Einfügen(gCnn, "PROJEKT_LQaw", nPROJEKT_LQaw)
    End Function
End Class
