' Fills an Excel workbook, used as a template, with the data of the current project. cmdSTAMM_edit
' gets or starts an Excel instance and opens the workbook hidden. It writes the project record,
' the on-screen net-area values, per-Baulos dates, permitted users and WWW texts into named cells
' through Excel_Textmarke, then saves, closes and calls Excel_Cleanup. The steps share the class
' fields ExcelApp, ExcelBook, ExcelSheet and IstGeladen. ExcelApp must hold an instance with the
' workbook open before any Excel_Textmarke call, and Excel_Cleanup relies on the IstGeladen value
' set at the start.
Imports Infragistics.Win

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Docablage is the full path of the workbook, which is saved in place. Each failure after
    ''' Excel is obtained ends in Excel_Cleanup, so the cursor is reset and Excel is quit or shown
    ''' again on every exit path.
    ''' </summary>
    Private Sub cmdSTAMM_edit(ByVal Docablage As String)
        Dim i As Long
        Dim oBL As GBO.BAULOSListe
        Dim oPU As GBO.PROJEKT_USRListe
        ' Collects the permitted users one per line; it stays Nothing when the project has no user
        ' entries.
        Dim DocBenutzer As String

        ' The extension test ignores case, and both endings are checked because a path ending in
        ' "XLSX" does not end in "XLS". Any other file type makes the method do nothing.
        If (Docablage.ToUpper.EndsWith("XLS") Or Docablage.ToUpper.EndsWith("XLSX")) Then
            Try

            Catch ex As Exception

            End Try
            'den Bereich über Excel einsetzen
            Try
                ' An Excel instance already held in ExcelApp is reused. IstGeladen records whether
                ' it existed beforehand, so Excel_Cleanup quits only an instance this call
                ' created.
                If ExcelApp Is Nothing Then
                    ExcelApp = CreateObject("Excel.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If
            Catch ex As Exception
                ' Returns before any workbook is opened, so there is nothing to close; only the
                ' cursor is restored.
                Me.Cursor = Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try
            Try
                ' Excel stays hidden while the cells are filled; Excel_Cleanup makes a reused
                ' instance visible again.
                ExcelApp.Visible = False
                ExcelBook = ExcelApp.Workbooks.Open(Docablage)
                ExcelSheet = ExcelBook.Worksheets(1)
                ExcelSheet.Activate()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & Docablage & " !" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                ' The references are cleared before Excel_Cleanup, and no Close is attempted
                ' because the open failed.
                ExcelBook = Nothing
                ExcelSheet = Nothing
                Me.Excel_Cleanup()
                Exit Sub
            End Try
            'Bezeichnungen holen und einsetzen

            Excel_Textmarke("Projektnummer", CStr(mRec.PJprojektnr))
            Excel_Textmarke("Projektcode", mRec.PJkurzzeichen)
            Excel_Textmarke("Projekt", mRec.PJname)
            Excel_Textmarke("Benutzer", GBO.A_BO.gUSR.USRname)
            Excel_Textmarke("BenutzerKurz", GBO.A_BO.gUSR.USRkurzz)
            Excel_Textmarke("Datum", Format(Date.Now, VELLENIA.syKonstanten.gDatfmt))
            Excel_Textmarke("Bereich", GBO.A_BO.LadeCodebezeichnung("BEREICH", mRec.PJbereich, "A"))
            Excel_Textmarke("Projektstatus", GBO.A_BO.LadeCodebezeichnung("PROJEKTSTATUS", mRec.PJprojektstatus, "A"))
            Excel_Textmarke("Projektart", GBO.A_BO.LadeCodebezeichnung("PROJEKTART", mRec.PJprojektart, "A"))

            Excel_Textmarke("Strasse", mRec.PJstrasse)
            ' The postcode is trimmed and joined to the town with a space, and the outer Trim
            ' drops the gap when the postcode is empty. For example, "" and "Wien" give " Wien"
            ' and then "Wien".
            Excel_Textmarke("Ort", Trim(Trim(mRec.PJplz) & " " & mRec.PJort))
            Excel_Textmarke("Katastralgemeinde", mRec.PJkggemeinde)
            Excel_Textmarke("Grundstücksnummer", mRec.PJgstnummer)
            Excel_Textmarke("Einlagezahl", mRec.PJeinlagezahl)

            Excel_Textmarke("Anz_Einheiten", CStr(mRec.PJeinheiten))
            Excel_Textmarke("Anz_Gewerbe", CStr(mRec.PJgewerbe))
            Excel_Textmarke("Anz_Tiefgaragen", CStr(mRec.PJtiefgarage))
            Excel_Textmarke("Anz_Abstellplätze", CStr(mRec.PJabstellplaetze))
            Excel_Textmarke("Anz_Carports", CStr(mRec.PJparkplaetze))

            Excel_Textmarke("Grundstücksfläche", CStr(mRec.PJgrundflaeche))
            Excel_Textmarke("GrundstücksflächeNetto", CStr(mRec.PJgrundflaechenetto))
            Excel_Textmarke("Bruttogeschossfläche", CStr(mRec.PJbrugeschfl))
            Excel_Textmarke("BruttogeschossflächeUG", CStr(mRec.PJbrugeschflUG))
            Excel_Textmarke("BebauteFläche", CStr(mRec.PJbebauteflaeche))
            Excel_Textmarke("UmbauterRaum", CStr(mRec.PJkubatur))

            ' The net usable areas are taken from the form's controls, not from mRec, so the sheet
            ' shows the values currently displayed.
            Excel_Textmarke("NettonutzflächeWohnen", CStr(NFL1.Value))
            Excel_Textmarke("NettonutzflächeBüro", CStr(NFL3.Value))
            Excel_Textmarke("NettonutzflächeGeschäft", CStr(NFL4.Value))
            Excel_Textmarke("NettonutzflächeSonstige", CStr(NFL5.Value))
            Excel_Textmarke("NettonutzflächeAP", CStr(NFL2.Value))
            Excel_Textmarke("NettonutzflächeGesamt", CStr(NFLges.Value))

            Excel_Textmarke("Nutzwerte", CStr(mRec.PJnutzwerte))
            Excel_Textmarke("Baunutzungsziffer", CStr(mRec.PJbaunutzungsziffer))
            Excel_Textmarke("Baumassezahl", CStr(mRec.PJbaumassezahl))
            Excel_Textmarke("WandUndNebenFlächen", CStr(mRec.PJwandfaktor))
            Excel_Textmarke("BasisMiteigentum", CStr(mRec.PJgrundbuchsanteile))

            Excel_Textmarke("Land", mRec.PJland)
            Excel_Textmarke("Währung", mRec.PJwcd)
            Excel_Textmarke("UStProzent", CStr(mRec.PJustproz))
            Excel_Textmarke("WBFbetrag", CStr(mRec.PJwbf))
            Excel_Textmarke("WBFmax", CStr(mRec.PJwbfmax))
            Excel_Textmarke("WBFfix", CStr(mRec.PJwbffix))
            Excel_Textmarke("Grundkosten", CStr(mRec.PJgrundkosten))

            Excel_Textmarke("GesamtkostenBrutto", CStr(mRec.PJkostenRE))
            Excel_Textmarke("GesamterlösBrutto", CStr(mRec.PJerloesRE))
            Excel_Textmarke("MandantFIBU", mRec.PJmandant)
            Excel_Textmarke("Verantwortlicher", mRec.PJuserfibu)

            Excel_Textmarke("PJbank", mRec.PJbank)
            Excel_Textmarke("PJbankblz", mRec.PJbankblz)
            Excel_Textmarke("PJbankbic", mRec.PJbankbic)
            Excel_Textmarke("PJbankkonto", mRec.PJbankkonto)
            Excel_Textmarke("PJbankiban", mRec.PJbankiban)
            Excel_Textmarke("PJbankwortlaut", mRec.PJbankWortlaut)

            Excel_Textmarke("THbank", mRec.PJbankTH)
            Excel_Textmarke("THbankblz", mRec.PJbankblzTH)
            Excel_Textmarke("THbankbic", mRec.PJbankbicTH)
            Excel_Textmarke("THbankkonto", mRec.PJbankkontoTH)
            Excel_Textmarke("THbankiban", mRec.PJbankibanTH)
            Excel_Textmarke("THbankwortlaut", mRec.PJbankWortlautTH)

            Excel_Textmarke("MVbank", mRec.PJbankMV)
            Excel_Textmarke("MVbankblz", mRec.PJbankblzMV)
            Excel_Textmarke("MVbankbic", mRec.PJbankbicMV)
            Excel_Textmarke("MVbankkonto", mRec.PJbankkontoMV)
            Excel_Textmarke("MVbankiban", mRec.PJbankibanMV)
            Excel_Textmarke("MVbankwortlaut", mRec.PJbankWortlautMV)

            ' Dates on or before 1900-01-01 count as unset and are skipped, so that named cell
            ' keeps whatever the template already holds.
            If mRec.PJbeginndat > #1/1/1900# Then
                Excel_Textmarke("Projektbeginn", Format((mRec.PJbeginndat), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJvertrag > #1/1/1900# Then
                Excel_Textmarke("Datum Kaufvertrag", Format((mRec.PJvertrag), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJendedat > #1/1/1900# Then
                Excel_Textmarke("Baubescheid", Format((mRec.PJendedat), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJdateinr > #1/1/1900# Then
                Excel_Textmarke("Einreichung", Format((mRec.PJdateinr), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJdatverk > #1/1/1900# Then
                Excel_Textmarke("StartVerkauf", Format((mRec.PJdatverk), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJbaubeginn > #1/1/1900# Then
                Excel_Textmarke("Baubeginn", Format((mRec.PJbaubeginn), VELLENIA.syKonstanten.gDatfmt))
            End If
            ' The same PJrohbau date is written under both "RohbauDach" and "Rohbau", so either
            ' name in a template receives it.
            If mRec.PJrohbau > #1/1/1900# Then
                Excel_Textmarke("RohbauDach", Format((mRec.PJrohbau), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJrohbau > #1/1/1900# Then
                Excel_Textmarke("Rohbau", Format((mRec.PJrohbau), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJdach > #1/1/1900# Then
                Excel_Textmarke("Dachflächen", Format((mRec.PJdach), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJinstall > #1/1/1900# Then
                Excel_Textmarke("Rohinstallation", Format((mRec.PJinstall), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJfenster > #1/1/1900# Then
                Excel_Textmarke("FensterVerglasung", Format((mRec.PJfenster), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJfliesen > #1/1/1900# Then
                Excel_Textmarke("Fliesen", Format((mRec.PJfliesen), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJfertigdat > #1/1/1900# Then
                Excel_Textmarke("Gesamtanlage", Format((mRec.PJfertigdat), VELLENIA.syKonstanten.gDatfmt))
            End If
            If mRec.PJlaufzeitHb > #1/1/1900# Then
                Excel_Textmarke("LaufzeitHaftbriefe", Format((mRec.PJlaufzeitHb), VELLENIA.syKonstanten.gDatfmt))
            End If

            If mRec.PJfertigplan > #1/1/1900# Then
                Excel_Textmarke("GesamtanlageGeplant", Format((mRec.PJfertigplan), VELLENIA.syKonstanten.gDatfmt))
            End If

            ' The lots are loaded with the project number placed directly into the WHERE clause.
            ' The loop index becomes a suffix on each cell name, so the second lot fills
            ' "Baulos2", "Baubeginn2" and so on. Lots with no matching names in the template are
            ' dropped without notice.
            oBL = New GBO.BAULOSListe
            oBL.Load_BAULOS_Liste("", "WHERE BLprojektnr = " & mRec.PJprojektnr)
            For i = 1 To oBL.Count_BAULOS
                Dim oBaulos As New GBO.BAULOS
                oBaulos = oBL.Get_BAULOS(i)
                Excel_Textmarke("Baulos" & i, oBaulos.BLbaulos)
                If oBaulos.BLbaubeginn > #1/1/1900# Then
                    Excel_Textmarke("Baubeginn" & i, Format((oBaulos.BLbaubeginn), VELLENIA.syKonstanten.gDatfmt))
                End If
                If oBaulos.BLrohbau > #1/1/1900# Then
                    Excel_Textmarke("RohbauDach" & i, Format((oBaulos.BLrohbau), VELLENIA.syKonstanten.gDatfmt))
                End If
                If oBaulos.BLrohbau > #1/1/1900# Then
                    Excel_Textmarke("Rohbau" & i, Format((oBaulos.BLrohbau), VELLENIA.syKonstanten.gDatfmt))
                End If
                If oBaulos.BLdach > #1/1/1900# Then
                    Excel_Textmarke("Dachflächen" & i, Format((oBaulos.BLdach), VELLENIA.syKonstanten.gDatfmt))
                End If

                If oBaulos.BLinstall > #1/1/1900# Then
                    Excel_Textmarke("Rohinstallation" & i, Format((oBaulos.BLinstall), VELLENIA.syKonstanten.gDatfmt))
                End If

                If oBaulos.BLfenster > #1/1/1900# Then
                    Excel_Textmarke("FensterVerglasung" & i, Format((oBaulos.BLfenster), VELLENIA.syKonstanten.gDatfmt))
                End If

                If oBaulos.BLfliesen > #1/1/1900# Then
                    Excel_Textmarke("Fliesen" & i, Format((oBaulos.BLfliesen), VELLENIA.syKonstanten.gDatfmt))
                End If
                If oBaulos.BLfertigdat > #1/1/1900# Then
                    Excel_Textmarke("Gesamtanlage" & i, Format((oBaulos.BLfertigdat), VELLENIA.syKonstanten.gDatfmt))
                End If
            Next

            'berechtigte Benutzer lesen und auswerten
            oPU = New GBO.PROJEKT_USRListe
            oPU.Load_PROJEKT_USR_Liste("", "WHERE PJUprojektnr = " & mRec.PJprojektnr)
            ' The first user starts the string and later ones follow after a line break. For
            ' example, users A, B and C give "A", a newline, "B", a newline, "C" in one cell.
            For i = 1 To oPU.Count_PROJEKT_USR
                If i = 1 Then
                    DocBenutzer = oPU.Get_PROJEKT_USR(i).PJUbenutzer
                Else
                    DocBenutzer = DocBenutzer & vbNewLine & oPU.Get_PROJEKT_USR(i).PJUbenutzer
                End If
            Next
            Excel_Textmarke("BerechtigteBenutzer", DocBenutzer)

            'WWW-TEXT lesen und prüfen ob Feld gefüllt ist dann Text einsetzen
            Dim oWWW As GBO.WWW
            oWWW = New GBO.WWW
            ' The five texts are written only when Read_WWW returns an object; otherwise those
            ' cells keep their template content.
            oWWW = oWWW.Read_WWW("P", mRec.PJprojektnr, "*")
            If Not oWWW Is Nothing Then
                Excel_Textmarke("wwwText1", oWWW.WWtext1)
                Excel_Textmarke("wwwText2", oWWW.WWtext2)
                Excel_Textmarke("wwwText3", oWWW.WWtext3)
                Excel_Textmarke("wwwText4", oWWW.WWtext4)
                Excel_Textmarke("wwwText5", oWWW.WWtext5)
            End If

            Try
                ' Moves the selection back to A1 before saving; if that fails, it is ignored.
                ExcelApp.Range("A1").Select()
            Catch ex As Exception

            End Try
            Try
                ' A failed save is only reported. The workbook is still closed with SaveChanges
                ' False, so the file on disk keeps its previous content and the cleanup below
                ' still runs.
                ExcelBook.Save()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern von Datei " & Docablage & " !" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            End Try
            ExcelBook.Close(False)
            ExcelBook = Nothing
            ExcelSheet = Nothing
            Me.Excel_Cleanup()
            ' Forces a collection so the late-bound COM references dropped above are released.
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Application.Goto with a defined name selects that range, and its active cell is written.
    ''' With nReplace False the text is appended after a space, so a cell holding "Wien" and text
    ''' "Nord" becomes "Wien Nord". Any error, such as a missing name, returns False instead of
    ''' throwing.
    ''' </summary>
    Private Function Excel_Textmarke(nBookmark As String, nText As String, Optional nReplace As Boolean = True) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nText
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value & " " & nText
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' This works like Excel_Textmarke for numbers, but by default it adds to the cell's current
    ''' value. For example, a cell holding 10 and nZahl 2.5 becomes 12.5. With nReplace True the
    ''' value is overwritten.
    ''' </summary>
    Private Function Excel_Zahlmarke(nBookmark As String, nZahl As Decimal, Optional nReplace As Boolean = False) As Boolean
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value = nZahl
            Else
                ExcelApp.ActiveCell.Value = ExcelApp.ActiveCell.Value + nZahl
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Quits Excel only when this code started it; an instance that already existed is made visible
    ''' again. ExcelApp is then cleared, so the next run creates a new instance. All errors are
    ''' swallowed, and if Quit throws, the cursor reset is skipped.
    ''' </summary>
    Private Sub Excel_Cleanup()
        Try
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub
End Class
