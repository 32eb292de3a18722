Imports VELLENIA.syKonstanten

''' <summary>
''' Ausgangsrechnung (Tabelle AR, Nummer ARKarechnungsnr): Kunde ARKadnr/ARKadnr2, Vertrag,
''' Rechnungsart ARKrechart, Beträge, bezahlt/offen, Status ("4" storniert), Buchungskennzeichen
''' ARKbuchkz für die Fibu und Belegnummer ARKbelegnummer.
''' </summary>
Public Class AR
    ''' <summary>
    ''' ARKadnr and ARKadnr2 are joined in SqlListe as AD1 and AD2 to give _ADsube and _ADsube2.
    ''' </summary>
    Public Property ARKadnr As Long
    Public Property ARKadnr2 As Long
    Public Property ARKaeda As Date
    Public Property ARKaeuser As String = ""
    ''' <summary>
    ''' The sole key column, held in Schlüssel for every Ändern call.
    ''' </summary>
    Public Property ARKarechnungsnr As Long
    Public Property ARKausbuchkz As Boolean
    Public Property ARKazok As String = ""
    Public Property ARKbelegnummer As String = ""
    Public Property ARKbenutzerfuer As String = ""
    Public Property ARKbereich As String = ""
    Public Property ARKbezahlt As Decimal
    Public Property ARKbrutto As Decimal
    ''' <summary>
    ''' Starts as "0", so a new invoice is not released to FIBU until Update_AR_FB receives "1".
    ''' </summary>
    Public Property ARKbuchkz As String = "0"
    Public Property ARKdatbezahlt As Date
    Public Property ARKdatum As Date
    Public Property ARKeinbehalt As Decimal
    Public Property ARKeinbehaltproz As Decimal
    Public Property ARKerda As Date
    Public Property ARKernr As Long
    Public Property ARKeruser As String = ""
    Public Property ARKfaellig As Date
    Public Property ARKfaelligtext As String = ""
    Public Property ARKftext As String = ""
    Public Property ARKgfnrpos As Long
    Public Property ARKgfnummer As Long
    Public Property ARKktext As String = ""
    Public Property ARKkzEM As String = ""
    Public Property ARKleistungszeitraum As String = ""
    Public Property ARKloek As String = ""
    Public Property ARKlzr As String = ""
    Public Property ARKmahndatum As Date
    Public Property ARKmahnsperre As Boolean
    Public Property ARKmahnstufe As String = ""
    Public Property ARKmandant As String = ""
    Public Property ARKmwst As Decimal
    Public Property ARKmwstproz As Decimal
    Public Property ARKnetto As Decimal
    Public Property ARKoffen As Decimal
    Public Property ARKpm As Boolean
    Public Property ARKprojektnr As Long
    Public Property ARKrabatt As Decimal
    Public Property ARKrechart As String = ""
    Public Property ARKrekreis As String = ""
    Public Property ARKskonto As Decimal
    Public Property ARKstatus As String = ""
    Public Property ARKsteuertyp As String = ""
    Public Property ARKstoreid As Long
    Public Property ARKstoreid2 As Long
    Public Property ARKthz As Long
    Public Property ARKuser As String = ""
    Public Property ARKvbkSF As String = ""
    Public Property ARKvertragsart As String = ""
    Public Property ARKvertragsnr As Long
    ' aus verknüpften Tabellen
    Public Property _ADsube As String = ""
    Public Property _ADsube2 As String = ""
    Public Property _Docs As Long
    Public Property _PJbereich As String = ""
    Public Property _PJkurzzeichen As String = ""
    Public Property _PJland As String = ""
    Public Property _PJmandant As String = ""
    Public Property _PJname As String = ""

    ''' <summary>
    ''' Ends with a space so a WHERE can be appended directly. Load_AR_Liste inserts its limit by
    ''' replacing the leading "SELECT AR.*", so that prefix must stay as written. The LEFT JOINs
    ''' keep invoices without a project or customer.
    ''' </summary>
    Friend Const SqlListe As String = "SELECT AR.*, AD1.ADsube AS _ADsube, AD2.ADsube AS _ADsube2, PJbereich AS _PJbereich, PJkurzzeichen AS _PJkurzzeichen, " &
        "PJland AS _PJland, PJmandant AS _PJmandant, PJname AS _PJname, (SELECT COUNT(*) FROM DOK_AR WHERE DARrechnungsnr = AR.ARKarechnungsnr) AS _Docs " &
        "FROM AR LEFT JOIN PROJEKT ON PJprojektnr = ARKprojektnr LEFT JOIN ADRESSE AD1 ON AD1.ADadnr = ARKadnr LEFT JOIN ADRESSE AD2 ON AD2.ADadnr = ARKadnr2 "

    ''' <summary>
    ''' Shared key array, reused by every Ändern call in this class.
    ''' </summary>
    Private Shared ReadOnly Schlüssel As String() = {"ARKarechnungsnr"}

    Public Function Read_AR(ByVal nRechnungsnr As Long) As AR
        Return LesenEins(Of AR)(gCnn, SqlListe & "WHERE ARKarechnungsnr = ?", "AR", nRechnungsnr)
    End Function

    Public Function Insert_AR(ByVal nAR As AR) As Boolean
        nAR.ARKeruser = gWinUser
        nAR.ARKerda = Now
        Return Einfügen(gCnn, "AR", nAR)
    End Function

    Public Function Update_AR(ByVal nAR As AR) As Boolean
        nAR.ARKaeuser = gWinUser
        nAR.ARKaeda = Now
        ' Besides the key, the written columns come from SpaltenOhne with ARKeruser and ARKerda
        ' named. The change stamp is set on the object first.
        Return Ändern(gCnn, "AR", nAR, Schlüssel, SpaltenOhne(gCnn, "AR", "ARKeruser", "ARKerda"))
    End Function

    ''' <summary>
    ''' Die Eingangsrechnung, an die die Rechnung weiterverrechnet wurde.
    ''' </summary>
    Public Function Update_AR_ARKernr(ByVal nAR As AR) As Boolean
        ' Writes just ARKernr for the key: other properties of nAR are not written, and
        ' ARKaeuser/ARKaeda are not stamped. The same holds for Update_AR_azok and Update_AR_user.
        Return Ändern(gCnn, "AR", nAR, Schlüssel, {"ARKernr"})
    End Function

    ''' <summary>
    ''' Kennzeichen "Anzahlung verrechnet".
    ''' </summary>
    Public Function Update_AR_azok(ByVal nAR As AR) As Boolean
        Return Ändern(gCnn, "AR", nAR, Schlüssel, {"ARKazok"})
    End Function

    ''' <summary>
    ''' Belegnummer und Rechnungskreis der Rechnung nRechnungsnr.
    ''' </summary>
    Public Function Update_AR_beleg(ByVal nRechnungsnr As Long, ByVal nBelegnummer As String, ByVal nRekreis As String) As Boolean
        ' Needs no object. Placeholders bind in order: belegnummer, rekreis, then the invoice
        ' number.
        Return Ausführen(gCnn, "UPDATE AR SET ARKbelegnummer = ?, ARKrekreis = ? WHERE ARKarechnungsnr = ?", "AR", nBelegnummer, nRekreis, nRechnungsnr)
    End Function

    ''' <summary>
    ''' Buchungskennzeichen der Fibu-Übergabe. Eine freigegebene Rechnung (ARKbuchkz "1") steht in der
    ''' FIBU zur Übergabe bereit; "0" und "9" nehmen sie heraus. Schon gebuchte FIBU-Einträge bleiben.
    ''' </summary>
    Public Function Update_AR_FB(ByVal nAR As AR) As Boolean
        ' The column is written first; if that fails, False is returned and FIBU is not touched.
        If Not Ändern(gCnn, "AR", nAR, Schlüssel, {"ARKbuchkz"}) Then Return False
        ' Any value other than "1" removes this invoice's outgoing ('A') FIBU rows, except those
        ' with FIBgebucht '2'. The result of the delete is not checked.
        If nAR.ARKbuchkz <> "1" Then
            Ausführen(gCnn, "DELETE FROM FIBU WHERE FIBkzEA = 'A' AND FIBarechnungsnr = ? AND FIBgebucht <> '2'", "FIBU", nAR.ARKarechnungsnr)
        ElseIf KDB.Betrag(gCnn, "SELECT COUNT(*) FROM FIBU WHERE FIBkzEA = 'A' AND FIBarechnungsnr = ?", "FIBU", nAR.ARKarechnungsnr) = 0 Then
            ' The new row is marked FIBgebucht "1" and copies project, customer and contract;
            ' KDB.Leerwerte is applied before Einfügen.
            Dim f As New FIBU With {.FIBkzEA = "A", .FIBarechnungsnr = nAR.ARKarechnungsnr,
                                    .FIBprojektnr = nAR.ARKprojektnr, .FIBadnr = nAR.ARKadnr, .FIBvertragsnr = nAR.ARKvertragsnr, .FIBgebucht = "1"}
            Einfügen(gCnn, "FIBU", KDB.Leerwerte(f))
        End If
        ' Returns True whenever the ARKbuchkz write succeeded, regardless of the FIBU step.
        Return True
    End Function

    ''' <summary>
    ''' Abgelegte Dokumente, Geschäftsfall, Bereich und Buchungskennzeichen der Rechnung; eine nicht
    ''' (mehr) freigegebene nimmt Update_AR_FB aus der FIBU.
    ''' </summary>
    Public Function Update_AR_GF(ByVal nAR As AR) As Boolean
        ' AndAlso stops at a failed write. With ARKbuchkz "1" the OrElse short-circuits and
        ' Update_AR_FB is not called, so no FIBU row is added here. With "0" or "9", Update_AR_FB
        ' writes ARKbuchkz again and removes the unbooked FIBU rows.
        Return Ändern(gCnn, "AR", nAR, Schlüssel, {"ARKstoreid", "ARKstoreid2", "ARKgfnummer", "ARKgfnrpos", "ARKbereich", "ARKbuchkz"}) AndAlso (nAR.ARKbuchkz = "1" OrElse Update_AR_FB(nAR))
    End Function

    ''' <summary>
    ''' Der Benutzer, für den die Rechnung zur Freigabe ansteht.
    ''' </summary>
    Public Function Update_AR_user(ByVal nAR As AR) As Boolean
        Return Ändern(gCnn, "AR", nAR, Schlüssel, {"ARKuser"})
    End Function
End Class

Public Class ARListe
    Private mListe As New List(Of AR)

    ''' <summary>
    ''' Rechnungen zur WHERE/ORDER-Angabe des Aufrufers (PROJEKT und die Kunden AD1/AD2 verknüpft).
    ''' </summary>
    Public Sub Load_AR_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Replacing "SELECT AR.*" puts nLimit right after SELECT, so "TOP 20" gives "SELECT TOP 20
        ' AR.*". nWhere follows the joins with its own WHERE and ORDER BY.
        mListe = Lesen(Of AR)(gCnn, AR.SqlListe.Replace("SELECT AR.*", "SELECT " & nLimit & " AR.*") & nWhere, "AR")
    End Sub

    Public ReadOnly Property Count_AR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AR(ByVal i As Long) As AR
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Position einer Ausgangsrechnung (Tabelle AR_POS) aus einem Vertrags- oder Sonderwunschtermin.
''' </summary>
Public Class AR_POS
    Public Property ARPanteilproz As Decimal
    Public Property ARPanzahl As Decimal
    ''' <summary>
    ''' ARParechnungsnr and ARParechnungspos are the key of Read_AR_POS and Update_AR_POS.
    ''' </summary>
    Public Property ARParechnungsnr As Long
    Public Property ARParechnungspos As Long
    Public Property ARPbrutto As Decimal
    Public Property ARPbruttoEM As Decimal
    Public Property ARPkzEM As String = ""
    Public Property ARPkzth As String = ""
    Public Property ARPmeh As String = ""
    Public Property ARPmwst As Decimal
    Public Property ARPmwstEM As Decimal
    Public Property ARPmwstkz As Long
    Public Property ARPnetto As Decimal
    Public Property ARPnettoEM As Decimal
    Public Property ARPpositionsart As String = ""
    Public Property ARPpreis As Decimal
    Public Property ARPtext As String = ""

    Public Function Read_AR_POS(ByVal nRechnungsnr As Long, ByVal nPos As Long) As AR_POS
        ' Placeholders bind in order: invoice number, then position.
        Return LesenEins(Of AR_POS)(gCnn, "SELECT * FROM AR_POS WHERE ARParechnungsnr = ? AND ARParechnungspos = ?", "AR_POS", nRechnungsnr, nPos)
    End Function

    Public Function Insert_AR_POS(ByVal nAR_POS As AR_POS) As Boolean
        Return Einfügen(gCnn, "AR_POS", nAR_POS)
    End Function

    Public Function Update_AR_POS(ByVal nAR_POS As AR_POS) As Boolean
        Return Ändern(gCnn, "AR_POS", nAR_POS, {"ARParechnungsnr", "ARParechnungspos"})
    End Function
End Class

Public Class AR_POSListe
    Private mListe As New List(Of AR_POS)

    Public Sub Load_AR_POS_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of AR_POS)(gCnn, "SELECT " & nLimit & " * FROM AR_POS " & nWhere, "AR_POS")
    End Sub

    Public ReadOnly Property Count_AR_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AR_POS(ByVal i As Long) As AR_POS
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Freitextposition einer direkt erfassten Ausgangsrechnung (Tabelle AR_TXT) mit Betrag und
''' Mehrwertsteuer-Code ARTmwst.
''' </summary>
Public Class AR_TXT
    ''' <summary>
    ''' Invoice number and position form the key of Update_AR_TXT and Delete_AR_TXT.
    ''' </summary>
    Public Property ARTarechnungsnr As Long
    Public Property ARTarechnungspos As Long
    Public Property ARTbetrag As Decimal
    Public Property ARTmwst As String = ""
    Public Property ARTtext As String = ""

    Public Function Insert_AR_TXT(ByVal nAR_TXT As AR_TXT) As Boolean
        Return Einfügen(gCnn, "AR_TXT", nAR_TXT)
    End Function

    Public Function Update_AR_TXT(ByVal nAR_TXT As AR_TXT) As Boolean
        Return Ändern(gCnn, "AR_TXT", nAR_TXT, {"ARTarechnungsnr", "ARTarechnungspos"})
    End Function

    Public Function Delete_AR_TXT(ByVal nAR_TXT As AR_TXT) As Boolean
        Return Ausführen(gCnn, "DELETE FROM AR_TXT WHERE ARTarechnungsnr = ? AND ARTarechnungspos = ?", "AR_TXT", nAR_TXT.ARTarechnungsnr, nAR_TXT.ARTarechnungspos)
    End Function
End Class

Public Class AR_TXTListe
    Private mListe As New List(Of AR_TXT)

    Public Sub Load_AR_TXT_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of AR_TXT)(gCnn, "SELECT " & nLimit & " * FROM AR_TXT " & nWhere, "AR_TXT")
    End Sub

    ''' <summary>
    ''' Je Mehrwertsteuer-Code eine Zeile mit der Summe der Beträge (ARTbetrag) der Positionen.
    ''' </summary>
    Public Sub Load_AR_TXT_Liste_MWST(ByVal nLimit As String, ByVal nWhere As String)
        ' nWhere may hold only a WHERE clause, because GROUP BY and ORDER BY are appended, and the
        ' limit applies to the groups. MIN supplies an invoice number since that column is not
        ' grouped, while position and text stay at their defaults. For example, positions of 100
        ' and 50 with code "20" and 30 with "10" give two rows: "10" with 30 and "20" with 150.
        mListe = Lesen(Of AR_TXT)(gCnn, "SELECT " & nLimit & " MIN(ARTarechnungsnr) AS ARTarechnungsnr, ARTmwst, SUM(ARTbetrag) AS ARTbetrag FROM AR_TXT " &
                                  nWhere & " GROUP BY ARTmwst ORDER BY ARTmwst", "AR_TXT")
    End Sub

    Public ReadOnly Property Count_AR_TXT As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AR_TXT(ByVal i As Long) As AR_TXT
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Position einer Ausgangsrechnung für die elektronische Rechnung (Tabelle AR_POSXML).
''' </summary>
Public Class AR_POSXML
    Public Property ARXarechnungsnr As Long
    Public Property ARXarechnungspos As Long
    Public Property ARXmwstp As Decimal
    Public Property ARXnetto As Decimal
    Public Property ARXtext As String = ""

    Public Function Insert_AR_POSXML(ByVal nAR_POSXML As AR_POSXML) As Boolean
        Return Einfügen(gCnn, "AR_POSXML", nAR_POSXML)
    End Function
End Class

Public Class AR_POSXMLListe
    Private mListe As New List(Of AR_POSXML)

    Public Sub Load_AR_POSXML_Liste(ByVal nLimit As String, ByVal nWhere As String)
        mListe = Lesen(Of AR_POSXML)(gCnn, "SELECT " & nLimit & " * FROM AR_POSXML " & nWhere, "AR_POSXML")
    End Sub

    Public ReadOnly Property Count_AR_POSXML As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_AR_POSXML(ByVal i As Long) As AR_POSXML
        Return Eintrag(mListe, i)
    End Function
End Class
