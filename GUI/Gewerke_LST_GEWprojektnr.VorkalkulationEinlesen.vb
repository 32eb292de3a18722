' Imports precalculation figures from an Excel workbook into the trade plan of the current project
' and writes a status for each row back into the sheet. The click handler first runs a chain of
' guards: user confirmation, a linked precalculation, and the lock rules selected by
' Programmoptionen.PARKM4.x3. It then reads the precalculation record to find the workbook file.
' It drives Excel through the class-level ExcelApp, ExcelBook and ExcelSheet fields and walks the
' rows of the sheet named Pelvetor, recalculating and updating one matching GEWERKE record per
' valid row. Afterwards the workbook is saved, Excel is quit and the list is redisplayed.
Imports System.Windows.Forms
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' AnzOK, AnzWarnung and AnzFehler feed the final summary. A row adds to at most one of them,
    ''' and rows skipped as blank, zero or comment add to none.
    ''' </summary>
    Private Sub cmdKALK_einlesen_Click(sender As System.Object, e As System.EventArgs) Handles cmdKALK_einlesen_vorläufig.Click
        Dim AnzOK As Long, AnzFehler As Long, AnzWarnung As Long
        Dim ZeilenNummer As Long = 0
        Dim VORsy As New MIVILOR

        Try

            If MsgBox("Achtung: vorhandene Daten werden durch Import überschrieben", MsgBoxStyle.OkCancel + vbInformation + vbDefaultButton2, "Kalkulation importieren") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            ' A zero PJvorkalk means no precalculation is linked. After the message, control falls
            ' past the Else into the Ende cleanup, whose errors are swallowed.
            If rPJ.PJvorkalk = 0 Then
                MsgBox("Keine Vorkalkulation zugeordnet.", MsgBoxStyle.Critical, "Werte aus Vorkalkulation importieren")
            Else
                VORsy = VORsy.Read_MIVILOR(rPJ.PJvorkalk)
                ' Option x3 selects the lock rule. With J, import is refused once the contract
                ' check reports awards for the project. With P, the project's PJvksperre flag
                ' blocks it.
                If Programmoptionen.PARKM4.x3 = "J" Then
                    If A_BO.WVERTRAG_Check(rPJ.PJprojektnr, Nothing) Then
                        MessageBox.Show("Daten können nicht mehr importiert werden." & vbCrLf &
                                                              "Es sind bereits Vergaben erfolgt.", "Werte aus Vorkalkulation importieren",
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub

                    End If

                End If
                If Programmoptionen.PARKM4.x3 = "P" And rPJ.PJvksperre = "J" Then
                    MessageBox.Show("Daten können nicht mehr importiert werden." & vbCrLf &
                                                              "Funktion in Projektstammdaten deaktiviert.", "Vorkalkulation bearbeiten",
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The final variant is recognised only by the clicked control's text ending in
                ' endgültig, and it asks for confirmation only under option P.
                If sender.text.endswith("endgültig") And Programmoptionen.PARKM4.x3 = "P" Then
                    rC = MessageBox.Show("Nach Import werden Excel-Tabelle" & vbCrLf &
                                                              "und Vorkalkulationswerte gesperrt.", "Werte aus Vorkalkulation importieren",
                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                    If CDbl(rC) = DialogResult.Cancel Then
                        Exit Sub
                    End If

                End If


                Dim VORntm As String, VORntd As String
                Dim VORpos As String, VORstr As String, VORutx As String, VORf0 As String, VORpsu As String
                Dim VORprz1 As Decimal, VORprs1 As Decimal

                Try
                    ' An Excel instance already held in ExcelApp is reused, and IstGeladen records
                    ' whether it existed before this import.
                    If ExcelApp Is Nothing Then
                        ExcelApp = CreateObject("Excel.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch ex As Exception
                    MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Werte aus Vorkalkulation importieren")
                    GoTo Ende
                End Try
                Try
                    ' ******* XLS *******
                    ExcelApp.Visible = False
                    ' The file name comes from the precalculation record and is resolved against
                    ' gFilePath through xFilePath.
                    ExcelBook = ExcelApp.Workbooks.Open(xFilePath(gFilePath & VORsy.STfilename))

                Catch ex As Exception
                    MsgBox("Fehler beim Laden von Datei " & gFilePath & VORsy.STfilename & "!" & vbCrLf & ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Werte aus Vorkalkulation importieren")
                    GoTo Ende
                End Try
                Try
                    ExcelSheet = ExcelBook.Worksheets.item("Pelvetor")

                Catch ex As Exception
                    MsgBox("Datei enthält kein Arbeitsblatt mit dem Namen >Pelvetor<", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Werte aus Vorkalkulation importieren")
                    GoTo Ende
                End Try

                Me.Cursor = Cursors.WaitCursor

                ZeilenNummer = 1

                ' Rows 1 to 500 are scanned, and column 1 decides how a row is treated: 0 or empty
                ' is skipped, any text containing ENDE stops the scan, and text starting with **
                ' is a comment row. Columns 2 to 5 hold value, VAT rate, remark and Baulos, and
                ' column 6 receives the status.
                Do
                    If CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType) IsNot Nothing Then
                        ' Leerstring oder 0
                        If CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType).ToString = "0" Then
                            GoTo Uebergehen
                        End If
                        If CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType).ToString = "" Then
                            GoTo Uebergehen
                        End If
                        ' Ende erreicht
                        If CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType).ToString.Contains("ENDE") Then
                            Exit Do
                        End If
                        ' Kommentar
                        If CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType).ToString.StartsWith("**") Then
                            GoTo Uebergehen
                        End If


                        ' Statusfeld leeren
                        ExcelSheet.cells(ZeilenNummer, 6).value = ""

                        ' Any unexpected failure while reading or validating the row skips it
                        ' without counting it, through the bare Catch below.
                        Try
                            VORpos = CheckDBNull(ExcelSheet.cells(ZeilenNummer, 1).value, enumObjectType.StrType)   ' Position
                            VORutx = CheckDBNull(ExcelSheet.cells(ZeilenNummer, 2).value, enumObjectType.StrType)   ' Wert
                            VORpsu = CheckDBNull(ExcelSheet.cells(ZeilenNummer, 3).value, enumObjectType.StrType)   ' USt-%
                            VORf0 = CheckDBNull(ExcelSheet.cells(ZeilenNummer, 4).value, enumObjectType.StrType)   ' Bemerkung
                            VORstr = CheckDBNull(ExcelSheet.cells(ZeilenNummer, 5).value, enumObjectType.StrType)   ' Baulos

                            ' FormatCheck
                            If Len(VORf0) = 1 Or VORf0 = "0" Then
                                VORf0 = ""
                            End If

                            ' leere Zeile
                            If VORpos = "" Then
                                GoTo Uebergehen
                            End If
                            If VORpos = "0" And VORutx = "0" Then
                                GoTo Uebergehen
                            End If
                            ' A missing value counts as an error and is marked in column 6.
                            If VORpos = "" Or VORutx = "" Then
                                AnzFehler += 1
                                ExcelSheet.cells(ZeilenNummer, 6).value = "Position oder Wert fehlt (Fehler)"
                                GoTo Uebergehen
                            End If

                            Try
                                ' CDec parses with the current culture and throws for text that is
                                ' not a number, including numbers too large for Decimal, so such
                                ' rows count as errors instead of aborting the import.
                                VORprs1 = CDec(VORutx)
                            Catch ex As Exception
                                AnzFehler += 1
                                ExcelSheet.cells(ZeilenNummer, 6).value = "Wert ist nicht numerisch (Fehler)"
                                GoTo Uebergehen
                            End Try

                            Try
                                VORprz1 = CDec(VORpsu)
                            Catch ex As Exception
                                AnzFehler += 1
                                ExcelSheet.cells(ZeilenNummer, 6).value = "Ust-% sind nicht numerisch (Fehler)"
                                GoTo Uebergehen
                            End Try


                            ' The limit allows at most eight integer digits: 123456789 is rejected
                            ' while 99999999.99 passes.
                            If VORprs1 > 99999999.99 Or VORprs1 < -99999999.99 Then
                                AnzFehler += 1
                                ExcelSheet.cells(ZeilenNummer, 6).value = "Wert ist zu gross oder zu klein (Fehler)"
                                GoTo Uebergehen
                            End If
                        Catch
                            GoTo Uebergehen
                        End Try

                        Try
                            ' The position is split at its first dot into group and position
                            ' within the group, so 12.3.4 gives 12 and 3.4. Inputs such as 12. or
                            ' .5 leave one part empty and only raise a warning.
                            VORntm = VORpos.Split(".")(0)
                            VORntd = If(VORpos.Contains("."), VORpos.Substring(VORpos.IndexOf(".") + 1), "")
                            If VORntm = "" Or VORntd = "" Then
                                AnzWarnung += 1
                                ExcelSheet.cells(ZeilenNummer, 6).value = "Position ungültig - Format 'Gruppe.Position (Warnung)'"
                                GoTo Uebergehen
                            End If
                        Catch ex As Exception
                            AnzWarnung += 1
                            ExcelSheet.cells(ZeilenNummer, 6).value = "Position ungültig - Format 'Gruppe.Position (Warnung)'"
                            GoTo Uebergehen
                        End Try


                        uBaulos = VORstr
                        ' An empty Baulos is passed to the lookup as Nothing.
                        If VORstr = "" Then uBaulos = Nothing

                        Dim GEW As New GEWERKE

                        ' bestehenden Datensatz anpassen?
                        GEW = GEW.Read_GEWERKE(lGEWprojektnr, uBaulos, VORntm, VORntd)

                        ' Only existing trade lines are updated. The import never creates records,
                        ' so a position missing from the plan counts as an error.
                        If GEW Is Nothing Then
                            AnzFehler += 1
                            ExcelSheet.cells(ZeilenNummer, 6).value = "Position in Gewerkeplan nicht vorhanden (Fehler)"

                        Else
                            AnzOK += 1
                            ' The VAT rate from the sheet is read as a fraction and scaled to
                            ' percent, so 0.19 becomes 19. It replaces the stored rate only while
                            ' GEWvs_netto is zero; otherwise the record's existing rate is used.
                            If GEW.GEWvs_netto = 0 Then
                                GEW.GEWustproz = VORprz1 * 100
                            End If

                            GEW.GEWbemerkung = VORf0

                            ' Three price levels follow from the sheet value: ka is the value
                            ' itself, ps adds GEWaufschlag percent, and ks starts equal to ps. For
                            ' example, value 1000, rate 19 and surcharge 10 give ka VAT 190 and
                            ' gross 1190, then ps net 1100, VAT 209 and gross 1309.
                            GEW.GEWka_netto = VORprs1
                            GEW.GEWka_ust = Runden(VORprs1 * GEW.GEWustproz / 100)
                            GEW.GEWka_brutto = GEW.GEWka_netto + GEW.GEWka_ust

                            GEW.GEWps_netto = Runden(GEW.GEWka_netto + GEW.GEWka_netto * GEW.GEWaufschlag / 100)
                            GEW.GEWps_ust = Runden(GEW.GEWps_netto * GEW.GEWustproz / 100)
                            GEW.GEWps_brutto = GEW.GEWps_netto + GEW.GEWps_ust

                            GEW.GEWks_netto = GEW.GEWps_netto
                            GEW.GEWks_ust = Runden(GEW.GEWks_netto * GEW.GEWustproz / 100)
                            GEW.GEWks_brutto = GEW.GEWks_netto + GEW.GEWks_ust

                            ' A non-zero GEWsolldb reduces ks net by that percentage of ps net, so
                            ' 10 turns 1100 into 990, and VAT and gross are recomputed from the
                            ' new net.
                            If GEW.GEWsolldb <> 0 Then
                                GEW.GEWks_netto = Runden(GEW.GEWps_netto - GEW.GEWps_netto * GEW.GEWsolldb / 100)
                                GEW.GEWks_ust = Runden(GEW.GEWks_netto * GEW.GEWustproz / 100)
                                GEW.GEWks_brutto = GEW.GEWks_netto + GEW.GEWks_ust
                            End If

                            ' Column 6 is set to ok only after the update returns; an exception in
                            ' the update goes to the outer handler.
                            GEW.Update_GEWERKE(GEW)
                            ExcelSheet.cells(ZeilenNummer, 6).value = "ok"
                        End If
                    End If

Uebergehen:
                    ' Skipped and failed rows jump here so the row counter always advances.
                    ZeilenNummer += 1   ' weiter gehts
                Loop Until ZeilenNummer > 500

                ' Laden durchgeführt
                ExcelSheet.cells(ZeilenNummer, 6).value = "Import Pelvetor am " & Now.ToShortDateString & " um " & Now.ToShortTimeString & " durchgeführt."
                ' ZeilenNummer is the ENDE row when the loop left there, otherwise 501. The import
                ' stamp and highlight land on that row, and the rows before it are reported as
                ' processed.
                ExcelSheet.cells(ZeilenNummer, 1).Interior.ColorIndex = 6
                ExcelSheet.cells(ZeilenNummer, 6).Interior.ColorIndex = 6

                ' Spalte 6 breitziehen
                ExcelSheet.Columns(6).Columnwidth = 50


                ' Datei schliessen
                ' speichern
                Try
                    ' Turning off the compatibility check keeps Excel from showing its
                    ' compatibility dialog on save, which would block the hidden instance.
                    ' Failures are ignored.
                    ExcelBook.CheckCompatibility = False
                Catch

                End Try

                Try
                    ' Selecting A1 makes the saved workbook open at the top, and failures are
                    ' ignored.
                    ExcelApp.Range("A1").Select()
                Catch

                End Try

                ' Saving writes the status column, the stamp and the highlight back into the
                ' source file.
                ExcelBook.Save()
                ExcelBook.Close()

                ' References are released and the garbage collector is run so the COM objects are
                ' freed and the Excel process can end after Quit.
                ExcelSheet = Nothing
                ExcelBook = Nothing

                ExcelApp.Quit()

                ExcelApp = Nothing
                GC.Collect()
                System.Threading.Thread.Sleep(100)
                GC.WaitForPendingFinalizers()


                Me.Cursor = Cursors.Default
                ' ZeilenNummer - 1 is the number of rows scanned before the ENDE row, or 500 when
                ' no ENDE row was found.
                MsgBox("Import abgeschlossen" & vbCrLf & vbCrLf & (ZeilenNummer - 1) & " Zeilen verarbeitet, " &
                       "       " & vbCrLf & AnzOK & " Positionen OK, " & vbCrLf & AnzWarnung & " Positionen mit Warnungen, " & vbCrLf & AnzFehler & " Positionen mit Fehlern",
                       MsgBoxStyle.Information, "Werte aus Vorkalkulation importieren")
                ' The list is reloaded so the updated trade values are shown.
                Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
                Exit Sub
            End If

' Ende is reached when starting Excel, opening the file or finding the sheet fails, and after the
' no-precalculation message. The workbook is dropped here without saving.
Ende:
            Me.Cursor = Cursors.Default

            Try
                ' Datei schliessen
                ExcelBook = Nothing
                ExcelSheet = Nothing
                ExcelApp.Quit()

                ExcelApp = Nothing
                GC.Collect()
                System.Threading.Thread.Sleep(100)
                GC.WaitForPendingFinalizers()

            Catch

            End Try

            Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)

        Catch ex As Exception
            ' On an unexpected error the workbook is still saved and closed, so the status texts
            ' already written are kept. Cleanup failures are ignored and the exception is then
            ' shown.
            Me.Cursor = Cursors.Default

            Try
                Try
                    ExcelApp.Range("A1").Select()
                Catch

                End Try

                ExcelBook.Save()
                ExcelBook.Close()

                ExcelSheet = Nothing
                ExcelBook = Nothing

                ExcelApp.Quit()

                ExcelApp = Nothing
                GC.Collect()
                GC.WaitForPendingFinalizers()
            Catch

            End Try

            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_einlesen")
        End Try

    End Sub


End Class
