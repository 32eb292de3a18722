' Transfers the checked rows of the accounting grid to the bookkeeping system, and writes a
' transfer date into the ER records behind checked rows. Both routines first commit pending grid
' edits. They then walk every row whose "Auswahl" cell is True and take the GBO.FIBU object stored
' in its "FIBobjekt" cell. The transfer requires all checked rows to share one client. That
' client's CTPtxt5 code then decides whether rows are booked one by one or collected into a single
' CSV batch. Results go to PelvetorLog and to message boxes.
Imports Infragistics.Win.UltraWinGrid
Imports QRCoder
Imports GBO
Imports GBO.A_BO
Imports GBO.FIBU
Imports VELLENIA

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

#Region "Übergebe Rechnung an BMD"
    Private Function FIBU_Übergabe() As Boolean
        Try

            ' Commits the cell being edited, so a checkbox the user has just ticked counts as
            ' selected.
            UltraGrid1.UpdateData()

            Dim nMdtNr As String = ""
            Dim zmerker As Long
            Dim xBuchung_BMDCSV As New GBO.FIBU
            Dim nRET As String
            Dim nMerkSachbereich As String = ""

            ' The first checked row fixes nMdtNr. Any later checked row with another Mandant
            ' aborts with False before anything is booked. Grid rows are zero-based, hence x - 1.
            For x As Long = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    If nMdtNr = "" Then
                        nMdtNr = UltraGrid1.Rows(x - 1).Cells("Mandant").Value
                    End If
                    If nMdtNr <> UltraGrid1.Rows(x - 1).Cells("Mandant").Value Then
                        MsgBox("Buchungen weisen nicht alle den gleichen Mandanten auf.", vbInformation, "Rechnungen an BMD übergeben")
                        Return False
                    End If
                End If
            Next x

            Dim oCP As New GBO.CODE_POS
            oCP = GBO.A_BO.CODE_POS_GetObjectByText("MANDANT", nMdtNr)
            ' Every client code except "CSV" takes this per-row path and returns from inside it.
            ' Only "CSV" reaches the batch path below.
            If oCP.CTPtxt5 <> "CSV" Then
                For x As Long = 1 To UltraGrid1.Rows.Count
                    If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                        Cursor = Cursors.WaitCursor
                        xBuchung_BMDCSV = UltraGrid1.Rows(x - 1).Cells("FIBobjekt").Value
                        ' Builds the log line from the row's type. "A" uses the AR invoice number
                        ' and date. "E" uses the ER invoice number and date. "B" logs as EB with
                        ' project "0" and the contract number.
                        Select Case xBuchung_BMDCSV.FIBkzEA

                            Case "A" 'AR
                                nRET = "AR | " & xBuchung_BMDCSV.FIBprojektnr & " | " & xBuchung_BMDCSV._ARKbelegnummer & " | " & Format(xBuchung_BMDCSV._ARKdatum, syKonstanten.gDatfmt) & " | " & xBuchung_BMDCSV._ADsube

                            Case "E" 'ER
                                nRET = "ER | " & xBuchung_BMDCSV.FIBprojektnr & " | " & xBuchung_BMDCSV._ERerechnungsnr & " | " & Format(xBuchung_BMDCSV._ERdatum, syKonstanten.gDatfmt) & " | " & xBuchung_BMDCSV._ADsube

                            Case "B" 'Barerlag
                                nRET = "EB | 0 | " & xBuchung_BMDCSV.FIBvertragsnr & " | " & Format(xBuchung_BMDCSV._ERdatum, syKonstanten.gDatfmt) & " | " & xBuchung_BMDCSV._ADsube

                        End Select
                        GBO.A_BO.PelvetorLog(nRET, "FIBU")

                        Dim nBUCH1 As String = ""
                        ' Only "PDF" books anything, and "B" rows go through the ER booking
                        ' routine. With any other non-CSV code, nBUCH1 stays empty.
                        If oCP.CTPtxt5 = "PDF" Then 'Einzelbelege einbuchen
                            If xBuchung_BMDCSV.FIBkzEA = "A" Then nBUCH1 = FIBU_Stapel.Buchen_AR_bmd(xBuchung_BMDCSV)
                            If xBuchung_BMDCSV.FIBkzEA = "E" Then nBUCH1 = FIBU_Stapel.Buchen_ER_bmd(xBuchung_BMDCSV)
                            If xBuchung_BMDCSV.FIBkzEA = "B" Then nBUCH1 = FIBU_Stapel.Buchen_ER_bmd(xBuchung_BMDCSV)
                        Else

                        End If

                        GBO.A_BO.PelvetorLog(nBUCH1, "FIBU")

                        ' A trimmed result starting with ">" is treated as an error text and
                        ' written to the row's "Fehler" cell. Any other result, including an empty
                        ' one, counts as transferred.
                        If Trim(nBUCH1).StartsWith(">") Then
                            UltraGrid1.Rows(x - 1).Cells("Fehler").Value = Trim(nBUCH1)
                        Else
                            zmerker = zmerker + 1
                        End If

                        GC.Collect()
                    End If
                Next
                Cursor = Cursors.Default


                ' zmerker holds the successful rows. Zero gives False, otherwise the count is
                ' reported, e.g. "3 Rechnungen übergeben".
                If zmerker = 0 Then
                    MsgBox("Keine Rechnungen wurden übergeben.", vbInformation, "Rechnungen an Buchhaltung übergeben")
                    Return False
                Else
                    MsgBox(zmerker & " Rechnungen übergeben", vbInformation, "Rechnungen an Buchhaltung übergeben")
                    Return True
                End If
            End If


            ' In the CSV batch, all checked rows must carry the same KZEA value as the first
            ' checked row, so a batch never mixes areas.
            For x As Long = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    If nMerkSachbereich = "" Then
                        nMerkSachbereich = UltraGrid1.Rows(x - 1).Cells("KZEA").Value
                    End If
                    If nMerkSachbereich <> UltraGrid1.Rows(x - 1).Cells("KZEA").Value Then
                        MsgBox("Ein- und Ausgangsrechnungen können nicht zusammen übergeben werden.", vbInformation, "Rechnungen an BMD übergeben")
                        Return False
                    End If
                End If
            Next x


            ' Keys run 1, 2, 3… in grid order, because zmerker is still 0 here. For example,
            ' checking rows 2 and 5 gives keys 1 and 2, and the SortedList keeps that order for
            ' the batch.
            Dim [aS] As New SortedList
            Dim xBuchungCSV As GBO.FIBU
            For x As Long = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    Cursor = Cursors.WaitCursor
                    xBuchungCSV = UltraGrid1.Rows(x - 1).Cells("FIBobjekt").Value
                    zmerker = zmerker + 1
                    [aS].Add(zmerker, xBuchungCSV)
                End If
            Next
            Cursor = Cursors.Default

            ' The whole batch is booked in one call. Its returned text is logged and shown
            ' unchanged, and True is returned whatever it says.
            nRET = FIBU_Stapel.Buchen_BMD_CSV(nMdtNr, nMerkSachbereich, [aS])

            GBO.A_BO.PelvetorLog(nRET, "FIBU")
            MsgBox(nRET, vbInformation, "Rechnungen an Buchhaltung übergeben")

            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbNewLine & ex.ToString, vbCritical, "Rechnungen an Buchhaltung übergeben")
            Return True
        End Try


    End Function

#End Region

#Region "Überweisungsdatum einsetzten"
    ''' <summary>
    ''' For each checked row, loads the ER record addressed by _ERwvnr and _ERposnr, sets ERebDatum
    ''' from nDatum and saves it. The empty mask text "__.__.____" clears the date instead.
    ''' </summary>
    Private Function Überweisung_eintragen(ByVal nDatum As String) As Boolean

        Try
            UltraGrid1.UpdateData()
            Dim xBuchung_Quelle As New GBO.FIBU
            Dim xQuelle_ER As New GBO.ER
            Dim zmerker As Long

            For x As Long = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(x - 1).Cells("Auswahl").Value = True Then
                    Cursor = Cursors.WaitCursor
                    xBuchung_Quelle = UltraGrid1.Rows(x - 1).Cells("FIBobjekt").Value
                    ' A row whose ER record cannot be read (Nothing) is skipped and not counted.
                    xQuelle_ER = xQuelle_ER.Read_ER(xBuchung_Quelle._ERwvnr, xBuchung_Quelle._ERposnr)

                    If Not xQuelle_ER Is Nothing Then
                        If nDatum <> "__.__.____" Then
                            ' A partly filled mask makes CDate throw, which ends the loop in the
                            ' Catch block with False. Rows already saved stay saved.
                            xQuelle_ER.ERebDatum = CDate(nDatum)
                        Else
                            xQuelle_ER.ERebDatum = Nothing
                        End If
                        xQuelle_ER.Update_ER_EBdatum(xQuelle_ER)
                        zmerker = zmerker + 1
                    End If

                End If
            Next x
            Cursor = Cursors.Default
            ' Returns True only when at least one ER record was updated.
            If zmerker = 0 Then
                MsgBox("Keine Rechnungen wurden aktualisiert.", vbCritical, "Überweisungsdatum eintragen")
                Return False
            Else
                MsgBox(zmerker & " Rechnungen wurden aktualisiert", vbCritical, "Überweisungsdatum eintragen")
                Return True
            End If

        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbNewLine & ex.ToString, vbCritical, "Überweisungsdatum eintragen")
            Return False
        End Try

    End Function

#End Region


End Class
