' Builds the summary rows of the Gewerk list table and manages the Vorkalkulation spreadsheet
' attached to a project. Zusammenfassung_Ausgabe takes a prepared block of total rows in dTsumme.
' It recalculates them through Zeile_berechnen, stamps sort keys and copies them into the shared
' table dT, either as a per-Baulos summary or as the grand total plus an optional adjusted total
' built in dTi. Tabelle_umrechnen then scales the money columns of the rows already in dT by
' lKurs. The two button handlers share rPJ: the replace handler deletes the existing document and
' clears PJvorkalk before delegating to cmdKALK_Click, which creates a document when PJvorkalk is
' 0 and then opens it.
Imports System.IO

Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Ctrl "B" selects the summary for one Baulos, and any other value produces the grand total.
    ''' Rows of dTsumme are indexed directly, so it must hold at least M rows for the Baulos branch
    ''' and M + 1 rows for the total branch.
    ''' </summary>
    Private Sub Zusammenfassung_Ausgabe(ByVal Ctrl As String, ByVal nBaulos As String, ByVal dTsumme As DataTable)
        Dim z As Long
        Dim M As Long

        ' M is the number of summary rows handled: a fixed 8, or, when option x5 is "N", the row
        ' count of dtGWS plus 3. For example, 10 rows in dtGWS give M = 13.
        If Not Programmoptionen.PARSY1.x5 = "N" Then M = 8
        If Programmoptionen.PARSY1.x5 = "N" Then M = dtGWS.Rows.Count + 3


        ' Row 0 of dTsumme is the caption row and receives the summary title in both description
        ' columns.
        If Ctrl = "B" Then
            '/// Zusammenfassung nBaulos 

            dTsumme.Rows(0).Item("Gew.Grp.Bezeichnung") = "Zusammenfassung " & nBaulos
            dTsumme.Rows(0).Item("Gew.Bezeichnung") = "Zusammenfassung " & nBaulos

            For z = 0 To M - 1
                ' The caption row 0 is not recalculated, while rows 1 to M-1 are.
                If z > 0 Then Zeile_berechnen(dTsumme.Rows(z))

                ' Sort key of 23 characters: the Baulos padded to 20 characters, then "ZZZ". For
                ' example, "12" becomes "12", 18 spaces and "ZZZ".
                dTsumme.Rows(z).Item("Sort") = nBaulos.PadRight(20) & "ZZZ"
                dTsumme.Rows(z).Item("Baulos") = nBaulos
                ' Rows whose Gewerk is "?" are copied only when at least one of the seven netto
                ' amounts is non-zero, and every other row is always copied. ImportRow puts a copy
                ' into dT and leaves dTsumme unchanged.
                If dTsumme.Rows(z).Item("Gewerk") = "?" Then
                    If dTsumme.Rows(z).Item("Vorkalkulation netto") <> 0 Or
                        dTsumme.Rows(z).Item("Preis netto") <> 0 Or
                        dTsumme.Rows(z).Item("Kostenschätzung netto") <> 0 Or
                        dTsumme.Rows(z).Item("Vergabesumme netto") <> 0 Or
                        dTsumme.Rows(z).Item("Prognose netto") <> 0 Or
                        dTsumme.Rows(z).Item("Rechnungssumme netto") <> 0 Or
                        dTsumme.Rows(z).Item("bezahlt netto") <> 0 Then

                        dT.ImportRow(dTsumme.Rows(z))
                    End If
                Else
                    dT.ImportRow(dTsumme.Rows(z))
                End If
            Next z

            ' Appends a blank spacer row after each Baulos summary. Index -2 marks it, so
            ' Tabelle_umrechnen leaves it out of the currency conversion.
            dR = dT.NewRow()
            dR.Item("Index") = -2
            dR.Item("Sort") = nBaulos.PadRight(20) & "ZZZ"
            dR.Item("Baulos") = nBaulos
            dR.Item("Gew.Grp.") = ""
            dR.Item("Gew.Grp.Bezeichnung") = ""
            dR.Item("Gewerk") = ""
            dR.Item("Gew.Nr.") = ""
            dR.Item("Gew.Bezeichnung") = " "
            dR.Item("Unternehmer") = " "
            dR.Item("Art") = ""
            dR.Item("KoGr") = ""
            dR.Item("BKP-Nr.") = ""
            dT.Rows.Add(dR)

        Else
            ' Runs to M inclusive, one row more than the Baulos branch. Row M is also the source
            ' of the Preis and deviation values used for the adjusted total below.
            For z = 0 To M
                '13.10.2020 Kopieren der abgerechnet Werte, wenn schon Wert enthalten ist; SU meistens leer (nicht mehr abgerechnet)
                If Not z = 0 And Not z = M - 1 Then
                    ' Every row except 0 and M-1, row M included, gets SUabgerechnet in
                    ' "abgerechnet" before Zeile_berechnen, so the recalculation works with that
                    ' value.
                    dTsumme.Rows(z).Item("abgerechnet") = SUabgerechnet
                    Zeile_berechnen(dTsumme.Rows(z))
                End If

                ' Baulos "*" and a key of 20 "Z" followed by "999" mark the grand total rows.
                dTsumme.Rows(z).Item("Sort") = "ZZZZZZZZZZZZZZZZZZZZ999"
                dTsumme.Rows(z).Item("Baulos") = "*"
                If dTsumme.Rows(z).Item("Gewerk") = "?" Then
                    If dTsumme.Rows(z).Item("Vorkalkulation netto") <> 0 Or
                        dTsumme.Rows(z).Item("Preis netto") <> 0 Or
                        dTsumme.Rows(z).Item("Kostenschätzung netto") <> 0 Or
                        dTsumme.Rows(z).Item("Vergabesumme netto") <> 0 Or
                        dTsumme.Rows(z).Item("Prognose netto") <> 0 Or
                            dTsumme.Rows(z).Item("Rechnungssumme netto") <> 0 Or
                            dTsumme.Rows(z).Item("bezahlt netto") <> 0 Then

                        dT.ImportRow(dTsumme.Rows(z))
                    End If
                Else
                    dT.ImportRow(dTsumme.Rows(z))
                End If

            Next z

            ' With InterneGewerke, row 1 of dTi becomes an adjusted total. Its budget and award
            ' columns are zeroed, and Prognose, Rechnungssumme and bezahlt are replaced by Preis
            ' of dTsumme row M minus dTi's own value.
            If InterneGewerke Then
                With dTi.Rows(1)
                    .Item("Vorkalkulation netto") = 0
                    .Item("Vorkalkulation USt") = 0
                    .Item("Vorkalkulation brutto") = 0

                    .Item("Preis netto") = 0
                    .Item("Preis USt") = 0
                    .Item("Preis brutto") = 0
                    .Item("Kostenschätzung netto") = 0
                    .Item("Kostenschätzung USt") = 0
                    .Item("Kostenschätzung brutto") = 0
                    .Item("Vergabe netto") = 0
                    .Item("Vergabe USt") = 0
                    .Item("Vergabe brutto") = 0
                    .Item("Nachträge netto") = 0
                    .Item("Nachträge USt") = 0
                    .Item("Nachträge brutto") = 0
                    .Item("Vergabesumme netto") = 0
                    .Item("Vergabesumme USt") = 0
                    .Item("Vergabesumme brutto") = 0

                    ' Example: Preis netto 1000 in row M and Prognose netto 300 in dTi give 700.
                    ' The "abzf" columns also use Preis brutto as their base.
                    .Item("Prognose netto") = dTsumme.Rows(M).Item("Preis netto") - .Item("Prognose netto")
                    .Item("Prognose USt") = dTsumme.Rows(M).Item("Preis Ust") - .Item("Prognose USt")
                    .Item("Prognose brutto") = dTsumme.Rows(M).Item("Preis brutto") - .Item("Prognose brutto")
                    .Item("Prognose abzf") = dTsumme.Rows(M).Item("Preis brutto") - .Item("Prognose abzf")

                    .Item("Rechnungssumme netto") = dTsumme.Rows(M).Item("Preis netto") - .Item("Rechnungssumme netto")
                    .Item("Rechnungssumme USt") = dTsumme.Rows(M).Item("Preis USt") - .Item("Rechnungssumme USt")
                    .Item("Rechnungssumme brutto") = dTsumme.Rows(M).Item("Preis brutto") - .Item("Rechnungssumme brutto")
                    .Item("Rechnungssumme abzf") = dTsumme.Rows(M).Item("Preis brutto") - .Item("Rechnungssumme abzf")

                    .Item("bezahlt netto") = dTsumme.Rows(M).Item("Preis netto") - .Item("bezahlt netto")
                    .Item("bezahlt USt") = dTsumme.Rows(M).Item("Preis Ust") - .Item("bezahlt USt")
                    .Item("bezahlt brutto") = dTsumme.Rows(M).Item("Preis brutto") - .Item("bezahlt brutto")

                    .Item("PS-KS netto") = 0
                    .Item("PS-KS USt") = 0
                    .Item("PS-KS brutto") = 0


                    .Item("KS-VS netto") = 0
                    .Item("KS-VS USt") = 0
                    .Item("KS-VS brutto") = 0


                    ' The deviation amounts are copied unchanged from row M and are not derived
                    ' from the differences computed above.
                    .Item("KS-PR netto") = dTsumme.Rows(M).Item("KS-PR netto")
                    .Item("KS-PR USt") = dTsumme.Rows(M).Item("KS-PR USt")
                    .Item("KS-PR brutto") = dTsumme.Rows(M).Item("KS-PR brutto")


                    .Item("KS-RE netto") = dTsumme.Rows(M).Item("KS-RE netto")
                    .Item("KS-RE USt") = dTsumme.Rows(M).Item("KS-RE USt")
                    .Item("KS-RE brutto") = dTsumme.Rows(M).Item("KS-RE brutto")

                    .Item("RE-ZA netto") = dTsumme.Rows(M).Item("RE-ZA netto")
                    .Item("RE-ZA USt") = dTsumme.Rows(M).Item("RE-ZA USt")
                    .Item("RE-ZA brutto") = dTsumme.Rows(M).Item("RE-ZA brutto")

                    ' The percentages are reset first, so a zero base below leaves 0 instead of
                    ' dividing by zero.
                    dTi.Rows(1).Item("PS-KS %") = 0
                    dTi.Rows(1).Item("KS-VS %") = 0
                    dTi.Rows(1).Item("KS-PR %") = 0
                    dTi.Rows(1).Item("KS-RE %") = 0
                    dTi.Rows(1).Item("RE-ZA %") = 0

                    ' Example: KS-PR brutto 50 with Prognose brutto 200 gives 25.
                    If Not .Item("Prognose brutto") = 0 Then dTi.Rows(1).Item("KS-PR %") = .Item("KS-PR brutto") / .Item("Prognose brutto") * 100
                    If Not .Item("Rechnungssumme brutto") = 0 Then dTi.Rows(1).Item("KS-RE %") = .Item("KS-RE brutto") / .Item("Rechnungssumme brutto") * 100
                    If Not .Item("bezahlt brutto") = 0 Then dTi.Rows(1).Item("RE-ZA %") = .Item("RE-ZA brutto") / .Item("bezahlt brutto") * 100
                    ' A key of 23 "Z". At position 21, "9" sorts before "Z", so this row's key
                    ' follows the grand total's key ending in "999".
                    .Item("Sort") = "ZZZZZZZZZZZZZZZZZZZZZZZ"
                    .Item("Baulos") = "*"
                    .Item("Gew.Bezeichnung") = "*  G E S A M T  * (bereinigt) "

                    ' Only a copy goes into dT, and the modified values stay in dTi row 1.
                    dT.ImportRow(dTi.Rows(1))
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Multiplies every netto, USt, brutto and abzf amount of dT by lKurs, in place. The percent
    ''' columns are left alone because ratios of amounts scaled by the same factor do not change. A
    ''' second call would scale the amounts again.
    ''' </summary>
    Private Sub Tabelle_umrechnen()
        Dim z As Long

        For z = 0 To dT.Rows.Count - 1   'umrechnen mit Wechselkurs
            With dT.Rows(z)
                ' Rows with Index 0, spacer rows with Index -2 and rows with Art "1" keep their
                ' values.
                If .Item("Index") <> 0 And .Item("Index") <> -2 And
                        .Item("Art") <> "1" Then
                    ' Example: with lKurs 1.1, a Preis netto of 100 becomes 110.
                    .Item("Vorkalkulation netto") *= lKurs
                    .Item("Vorkalkulation USt") *= lKurs
                    .Item("Vorkalkulation brutto") *= lKurs
                    .Item("Preis netto") *= lKurs
                    .Item("Preis USt") *= lKurs
                    .Item("Preis brutto") *= lKurs
                    .Item("Kostenschätzung netto") *= lKurs
                    .Item("Kostenschätzung USt") *= lKurs
                    .Item("Kostenschätzung brutto") *= lKurs
                    .Item("Vergabe netto") *= lKurs
                    .Item("Vergabe USt") *= lKurs
                    .Item("Vergabe brutto") *= lKurs
                    .Item("Nachträge netto") *= lKurs
                    .Item("Nachträge USt") *= lKurs
                    .Item("Nachträge brutto") *= lKurs
                    .Item("Vergabesumme netto") *= lKurs
                    .Item("Vergabesumme USt") *= lKurs
                    .Item("Vergabesumme brutto") *= lKurs
                    .Item("Prognose netto") *= lKurs
                    .Item("Prognose USt") *= lKurs
                    .Item("Prognose brutto") *= lKurs
                    .Item("Prognose abzf") *= lKurs
                    .Item("Rechnungssumme netto") *= lKurs
                    .Item("Rechnungssumme USt") *= lKurs
                    .Item("Rechnungssumme brutto") *= lKurs
                    .Item("Rechnungssumme abzf") *= lKurs
                    .Item("bezahlt netto") *= lKurs
                    .Item("bezahlt USt") *= lKurs
                    .Item("bezahlt brutto") *= lKurs
                    .Item("PS-KS netto") *= lKurs
                    .Item("PS-KS USt") *= lKurs
                    .Item("PS-KS brutto") *= lKurs
                    .Item("KS-VS netto") *= lKurs
                    .Item("KS-VS USt") *= lKurs
                    .Item("KS-VS brutto") *= lKurs
                    .Item("KS-PR netto") *= lKurs
                    .Item("KS-PR USt") *= lKurs
                    .Item("KS-PR brutto") *= lKurs
                    .Item("KS-RE netto") *= lKurs
                    .Item("KS-RE USt") *= lKurs
                    .Item("KS-RE brutto") *= lKurs
                    .Item("RE-ZA netto") *= lKurs
                    .Item("RE-ZA USt") *= lKurs
                    .Item("RE-ZA brutto") *= lKurs
                End If
            End With
        Next z
    End Sub

    ''' <summary>
    ''' Removes the project's existing Vorkalkulation document and then runs the normal
    ''' assign-or-open flow. It stops early when a lock applies or when the user declines.
    ''' </summary>
    Private Sub cmdKALK_ersetzen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKALK_ersetzen.Click
        '////////////////////////////////////////////////
        '///    löschen der alten Datei und neue wählen 
        '////////////////////////////////////////////////

        Dim rST As New GBO.MIVILOR

        ' Any exception ends the handler with its full text shown, and nothing after the failing
        ' step runs.
        Try
            With rPJ
                ' PJvorkalk holds a record ID, and any non-zero value counts as True. With 0, the
                ' deletion part is skipped and cmdKALK_Click sets up a new document directly.
                If .PJvorkalk Then
                    '/// Vorkalkulationstabelle ist schon vorhanden:
                    '///        Prüfen, ob Tabelle schon gelöscht werden darf ?
                    If Programmoptionen.PARKM4.x3 = "J" Then
                        ' Option x3 "J" forbids deletion once WVERTRAG_Check reports awards for
                        ' the project number.
                        If A_BO.WVERTRAG_Check(.PJprojektnr, Nothing) Then

                            MessageBox.Show("Dokument kann nicht mehr gelöscht werden." & vbNewLine &
                                            "Es sind bereits Vergaben erfolgt.",
                                            "Vorkalkulation bearbeiten",
                                            MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            Exit Sub
                        End If
                    End If
                    ' Option x3 "P" forbids deletion when the project's own lock PJvksperre is
                    ' "J". Only one of the two checks can apply, because x3 holds a single value.
                    If Programmoptionen.PARKM4.x3 = "P" And .PJvksperre = "J" Then
                        MessageBox.Show("Dokument kann nicht mehr gelöscht werden." & vbNewLine &
                                        "Funktion in Projektstammdaten deaktiviert.",
                                        "Vorkalkulation bearbeiten",
                                        MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        Exit Sub
                    End If

                    rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?" & vbNewLine & vbNewLine &
                                            "ACHTUNG: Bestehende Excel-Tabelle wird dabei gelöscht !",
                                            "Vorkalkulation bearbeiten",
                                            MessageBoxButtons.YesNo,
                                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If rC = vbYes Then
                        ' The object created with New only serves to call Read_MIVILOR, and its
                        ' result replaces it. If the record no longer exists, the result is
                        ' Nothing, and only the project's reference is cleared.
                        rST = rST.Read_MIVILOR(.PJvorkalk)
                        If rST IsNot Nothing Then rST.Delete_MIVILOR(rST)
                        ' Clearing PJvorkalk and saving the project makes the following
                        ' cmdKALK_Click take its create path.
                        .PJvorkalk = 0
                        .Update_PROJEKT_vorkalk(rPJ)
                    Else
                        Exit Sub
                    End If
                End If
            End With
            '/// importieren der Daten
            cmdKALK_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_ersetzen")
        End Try
    End Sub

    ''' <summary>
    ''' Makes sure the project has a Vorkalkulation document and opens it. The loop makes another
    ''' pass when the stored ID points to no record, so a new document is created instead.
    ''' </summary>
    Private Sub cmdKALK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKALK.Click
        '////////////////////////////////////////////////
        '///    zuordnen der Vorlage für die Vorkalkulation
        '///    oder wenn schon vorhanden Datei öffnen
        '////////////////////////////////////////////////

        Try
            Dim rST As New GBO.MIVILOR
            Dim xTBnameVS As String
            Dim lID As Long

            ' The document title is built from the project number and name, and is used for both
            ' the template copy and the empty creation.
            xTBnameVS = "Vorkalkulation_" & rPJ.PJprojektnr & "_" & rPJ.PJname
            Do


                '/// Vorlage: Vorkalkulationstabelle ist noch nicht vorhanden : Vorlage suchen
                With rPJ
                    ' A template is only looked for when the project has no document yet.
                    If .PJvorkalk = 0 Then
                        Dim rCP As New GBO.CODE_POS

                        ' The country-specific list "VORLAGEN_" plus PJland2 is tried first, then
                        ' the general list "VORLAGEN", both under key "VOK". If neither exists, an
                        ' empty CODE_POS makes the length check below fail.
                        rCP = rCP.Lade_CODE_POS("VORLAGEN_" & .PJland2, "VOK")
                        If rCP Is Nothing Then
                            rCP = New GBO.CODE_POS
                            rCP = rCP.Lade_CODE_POS("VORLAGEN", "VOK")
                            If rCP Is Nothing Then
                                rCP = New GBO.CODE_POS
                            End If
                        End If

                        '/// es gibt eine Vorlage
                        If Len(rCP.CTPtxt1) > 0 Then

                            ' CTPtxt1 names the template file, which is looked up under gDokPath.
                            rC = MessageBox.Show("Neue Kalkulationstabelle aus Vorlage »" & rCP.CTPtxt1 & "« erstellen ?",
                                            "Vorkalkulation bearbeiten",
                                            MessageBoxButtons.YesNo,
                                            MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                            If rC = vbYes Then

                                ' A fresh ID from the "ST" sequence is stored in the project only
                                ' when Datei_laden succeeds.
                                lID = A_BO.GetNewRecordID("ST")
                                '/// kopieren eintragen Datei Vorlage
                                If A_BO.Datei_laden(lGEWprojektnr, "PJ", lID,
                                              "", xTBnameVS,
                                               gDokPath & "\" & rCP.CTPtxt1) Then
                                    .PJvorkalk = lID
                                    .Update_PROJEKT_vorkalk(rPJ)
                                End If
                            End If
                        End If
                    End If
                    '/// Vorkalkulationstabelle soll jetzt erzeugt werden
                    If .PJvorkalk = 0 Then
                        ' Reached when there is no template, the user declined it, or loading it
                        ' failed. The document is then created with an empty source.
                        lID = A_BO.GetNewRecordID("ST")
                        If A_BO.Datei_laden(lGEWprojektnr, "PJ", lID,
                                    "", xTBnameVS, "") Then
                            .PJvorkalk = lID
                            .Update_PROJEKT_vorkalk(rPJ)
                        End If
                    End If
                    ' If PJvorkalk is still 0 here, both creation attempts failed, and the loop
                    ' ends without opening anything.
                    If .PJvorkalk > 0 Then
                        '/// Vorkalkulationstabelle raussuchen
                        rST = rST.Read_MIVILOR(.PJvorkalk)
                        If rST IsNot Nothing Then
                            ' The full path is built from gFilePath and the stored file name of
                            ' the record.
                            Dim xFileN As String = xFilePath(gFilePath & rST.STfilename)

                            ' Under either lock condition, the stored file is copied to gTempPath
                            ' and the copy is opened, so edits never reach the stored file.
                            If Programmoptionen.PARKM4.x3 = "J" Then

                                If A_BO.WVERTRAG_Check(.PJprojektnr, Nothing) Then
                                    MessageBox.Show("Hinweis: Es sind bereits Vergaben vorhanden." & vbNewLine &
                                                "Änderungen an Kalkulationstabelle werden nicht gespeichert.",
                                                "Vorkalkulation bearbeiten",
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Try
                                        ' The temp name is the part of STfilename from the first
                                        ' backslash at index 2 or later. For example,
                                        ' "AB\Kalk.xlsx" gives "\Kalk.xlsx" appended to gTempPath.
                                        ' Overwrite is True, so an older copy is replaced.
                                        File.Copy(xFilePath(xFileN), gTempPath & rST.STfilename.Substring(rST.STfilename.IndexOf("\", 2)), True)
                                    Catch ex As Exception
                                        MessageBox.Show("Fehler beim Kopieren der Datei:" & vbNewLine & ex.ToString,
                                                    "Vorkalkulation bearbeiten",
                                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' A failed copy ends the handler without opening either
                                        ' file.
                                        Exit Sub
                                    End Try
                                    ' From here on, the temp copy is the file that gets opened.
                                    xFileN = gTempPath & rST.STfilename.Substring(rST.STfilename.IndexOf("\", 2))
                                End If
                            End If
                            ' The per-project lock applies only under option x3 "P" and redirects
                            ' to the same kind of temp copy.
                            If Programmoptionen.PARKM4.x3 = "P" And .PJvksperre = "J" Then
                                MessageBox.Show("Hinweis: Vorkalkulation wurde gesperrt." & vbNewLine &
                                    "Änderungen an Kalkulationstabelle werden nicht gespeichert.",
                                    "Vorkalkulation bearbeiten",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Try
                                    File.Copy(xFilePath(xFileN), gTempPath & rST.STfilename.Substring(rST.STfilename.IndexOf("\", 2)), True)
                                Catch ex As Exception
                                    MessageBox.Show("Fehler beim Kopieren der Datei:" & vbNewLine & ex.ToString,
                                                "Vorkalkulation bearbeiten",
                                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                End Try
                                xFileN = gTempPath & rST.STfilename.Substring(rST.STfilename.IndexOf("\", 2))
                            End If

                            '/// öffnen
                            P_OpenFile(xFileN, "VIEW")

                            ' Once a file has been opened, the loop ends.
                            Exit Do

                        Else
                            ' The record is missing: the reference is cleared in memory only. The
                            ' next pass creates a new document and saves its ID to the project.
                            .PJvorkalk = 0
                        End If
                    Else
                        ' No document exists and none could be created, so the loop stops.
                        Exit Do
                    End If
                End With
            Loop

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_click")
        End Try

    End Sub


End Class
