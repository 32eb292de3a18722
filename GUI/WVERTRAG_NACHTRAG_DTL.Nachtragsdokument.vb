' Creates or refreshes the Word document for a supplement to a work contract, then opens the
' linked file for viewing. Existing non-PDF files are only viewed unless the button caption
' requests an update. For a new or refreshed document, the handler starts or reuses Word through
' COM and opens the file. It derives contract totals (discounts, deductions, cash discount, VAT)
' from rWV and the entries in lWVE, and writes them and the address data into bookmarks through
' Word_Textmarke. It then restores protection, saves and closes. WordApp and WordDoc are shared
' with Word_Cleanup, and the error path closes the document without saving.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.GEWERKE
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDataSource


Partial Public Class WVERTRAG_NACHTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handles both creating and updating a supplement document; which one depends only on the
    ''' caption of the clicked control.
    ''' </summary>
    Private Sub cmdNachtragEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNachtragEdit.Click
        Dim Daten As String
        Dim bw As Long
        Dim bUpdate As Boolean
        Dim rCP As New GBO.CODE_POS
        Dim rGF As New GBO.GFALL
        Dim rPROJEKT As New GBO.PROJEKT
        Dim rSTO As New GBO.MIVILOR
        Dim rWVE As New GBO.WVERTRAG_EA
        Dim x As String

        ' The caption is read late-bound from sender, and only the exact text "Nachtrag
        ' aktualisieren" turns on update mode; any other caption means create mode.
        If sender.text = "Nachtrag aktualisieren" Then bUpdate = True

        Dim dNT_R1prozent, dNT_R2prozent As Double
        Dim dNT_R1tage, dNT_R2tage As Long
        Dim dNT_R1, dNT_R1br, dNT_R2, dNT_R2br As Double
        Dim dNT_Hr, dNT_Dr As Double
        Dim dNT_Skto, dNT_SktoUst, dNT_SktoBr As Double
        Dim VSnetto, VSnetto1, VSnetto2, VSnetto3, VSnetto4 As Double
        Dim VSust1, VSust2, VSust3, VSust4 As Double
        Dim VSbrutto1, VSbrutto2, VSbrutto3, VSbrutto4 As Double
        Dim var_doku As String
        Dim iDatei, i As Long

        Try
            ' A positive linked case number means a document already exists; its full path is
            ' resolved in three steps: case record, then storage record, then file name appended
            ' to gFilePath.
            If Me.TxtWVNgfnummer.Value > 0 Then
                rGF = rGF.Read_GFALL(CLng(Me.TxtWVNgfnummer.Value))
                rSTO = rSTO.Read_MIVILOR(rGF.GFAstoreid)
                ' Daten is the path that is later opened in Word and finally passed to P_OpenFile,
                ' so every path through this method must set it before the Exit4 label.
                Daten = xFilePath(gFilePath & rSTO.STfilename)

                ' PDF-Dokumente nur anzeigen
                If Daten.ToLower.EndsWith("pdf") Then GoTo Exit4

            Else
                ' With no linked document and no templates in dlNT, the user may load an existing
                ' document instead; either way the handler ends here without touching Word.
                If dlNT.Count_DOKVL = 0 Then

                    rC = MessageBox.Show("Es wurde keine Vorlage in den Projektstammdaten definiert." & vbNewLine _
                                         & "Soll ein vorhandenes Dokument geladen werden?", "Nachträge bearbeiten", MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If rC = vbYes Then cmdNachtragLoad_Click(sender, e, "")

                    Exit Sub
                End If
            End If

            Dim ObjWVW As GBO.Adresse_aufbereitet   'Strukturvariable
            Dim ObjBAULEITER As GBO.Adresse_aufbereitet   'Strukturvariable
            Dim ObjBAUFIRMA As GBO.Adresse_aufbereitet   'Strukturvariable
            Dim ObjBAUHERR As GBO.Adresse_aufbereitet   'Strukturvariable
            Dim ObjARCHITEKT As GBO.Adresse_aufbereitet   'Strukturvariable
            Dim ObjSTATIK As GBO.Adresse_aufbereitet   'Strukturvariable

            Dim xWordDoc As Object
            Dim prty As Integer

            ' Create mode runs only when no document is linked, while update mode runs even with a
            ' linked one. In create mode with an existing link, the whole block is skipped and the
            ' file is just viewed at Exit4.
            If Me.TxtWVNgfnummer.Value = 0 Or bUpdate Then
                ' cmdExit is disabled only in create mode, and nothing in this handler enables it
                ' again.
                If Not bUpdate Then cmdExit.Enabled = False

                ' Projektstammdaten auslesen
                rPROJEKT = rPROJEKT.Read_PROJEKT(rWV.WVprojektnr)

                ' Six address objects are prepared up front for the bookmarks below; the builder's
                ' address is requested with "*" while all the others pass "H".
                ObjWVW = New GBO.Adresse_aufbereitet(rWV.WVadnr, "H", False, True)
                ObjBAULEITER = New GBO.Adresse_aufbereitet(rPROJEKT.PJadbauleiter, "H", False, True)
                ObjBAUFIRMA = New GBO.Adresse_aufbereitet(rWV.WVbauleiter, "H", False, True)
                ObjBAUHERR = New GBO.Adresse_aufbereitet(rPROJEKT.PJadbauherr, "*", False, True)
                ObjARCHITEKT = New GBO.Adresse_aufbereitet(rPROJEKT.PJadfinbank, "H", False, True)
                ObjSTATIK = New GBO.Adresse_aufbereitet(rPROJEKT.PJadenergie, "H", False, True)

                Try
                Catch ex As Exception

                End Try

                Try
                    ' An already running Word instance held in WordApp is reused, and IstGeladen
                    ' records whether it was already there. If Word cannot be created, the user is
                    ' told and the handler stops.
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch ex As Exception
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Nachtragsdokument erstellen")
                    Exit Sub
                End Try

                ' Create mode first links a new case: the linking object receives the type "NT",
                ' project, address, contract number, supplement position and the template file of
                ' the selected dlNT entry dxNT.
                If Not bUpdate Then
                    'zuerst Datei auswählen
                    Dim gfverl As New GBO.GFALL_verlinken_NT("NT", rWV.WVprojektnr, rWV.WVadnr, 0, rWV.WVwvnr, CLng(Me.TxtWVNposnr.Value), dlNT.Get_DOKVL(dxNT).DVLfile)

                    ' A zero case number means the linking was cancelled or failed; the handler
                    ' leaves here, after Word has already been started.
                    If gfverl.aaGfnummer = 0 Then Exit Sub

                    ' bw keeps the new case number for the GFnummer bookmark, which is why that
                    ' bookmark is written only in create mode.
                    bw = gfverl.aaGfnummer
                    Me.TxtWVNgfnummer.Value = gfverl.aaGfnummer
                    Me.TxtWVNgfnrpos.Value = gfverl.aaGfnrpos
                    Daten = gfverl.aaDocument
                End If

                ' A short 300 ms pause is taken before Word opens the file.
                Threading.Thread.Sleep(300)
                'Open RTF document in Word
                If gWinUser = "jdoe" Or gWinUser = "asmith" Then
                    WordApp.Visible = True
                End If
                ' In update mode Daten is the linked file resolved above; in create mode it is the
                ' document returned by the linking step.
                xWordDoc = WordApp.Documents.Open(Daten)

                WordDoc = xWordDoc

                'Dokument muss auf Seitenlayout gesetzt werden, Leseansicht und Markierungen geben Fehlermeldungen
                Try
                    ' Any failure is ignored, so documents whose window or view cannot be switched
                    ' are still processed.
                    WordDoc.ActiveWindow.View.Type = 3 'wdPrintView
                Catch

                End Try

                'Dokumentschutz aufheben
                Try
                    ' The original protection type is kept in prty so the same protection can be
                    ' reapplied before saving; unprotecting is attempted without a password and
                    ' errors are swallowed.
                    prty = WordDoc.Protectiontype
                    If prty > 0 Then WordDoc.UnProtect()
                Catch ex As Exception
                End Try

                Try
                    WordDoc.Fields.Update()
                Catch

                End Try

                ' A throwaway button captioned "Nachtrag" is passed as sender so cmdOK_Click sees
                ' that caption; the calculations below read rWV and the form fields only after
                ' this call has run.
                Dim ddb As New Infragistics.Win.Misc.UltraButton
                ddb.Text = "Nachtrag"

                Call cmdOK_Click(ddb, e)

                ' Base sum is contract net plus the net of the supplements so far, e.g. 100,000 +
                ' 20,000 = 120,000; VSnetto1 starts from it and then absorbs the discounts.
                VSnetto = CDbl(rWV.WVvs_netto + rWV.WVnt_netto)

                ' Rabatt
                'garantierter Gesamtbetrag nach Rabatt RT
                VSnetto1 = VSnetto

                'Rechnungsbetrag
                ' Abzug/Zulage
                VSnetto3 = CDbl(0.0)
                ' The first pass collects cash discount, discounts and retentions. Deductions
                ' ("A") need a second pass because they may be based on VSnetto1, which is final
                ' only after every "R" entry is processed.
                If lWVE.Count_WVERTRAG_EA > 0 Then
                    For i = 1 To lWVE.Count_WVERTRAG_EA
                        rWVE = lWVE.Get_WVERTRAG_EA(i)

                        Select Case rWVE.WVEabzugsart

                            ' A cash discount entry supplies percent, days and TR days, and its
                            ' WVEberbassr decides the order of cash discount and deductions below;
                            ' a later "S" entry overwrites an earlier one.
                            Case "S"
                                dNT_R1prozent = rWVE.WVEprozent
                                dNT_R1tage = rWVE.WVEtage
                                dNT_R2tage = rWVE.WVEtageTR
                                var_doku = rWVE.WVEberbassr

                            ' The first discount fills the R1 values and every further one the R2
                            ' values, overwriting earlier R2 values but still reducing VSnetto1.
                            ' The test is dNT_R1 = 0, so a first discount with a fixed amount and
                            ' zero percent leaves the next discount in the R1 branch too.
                            Case "R"
                                ' erster Rabatt
                                If dNT_R1 = 0 Then
                                    If rWVE.WVEprozent <> 0 Then
                                        dNT_R1 = rWVE.WVEprozent
                                        ' A percentage discount is recalculated on the in-memory
                                        ' entry from VSnetto and rounded to cents, e.g. 3 % of
                                        ' 120,000 gives 3,600, so VSnetto1 becomes 116,400; a
                                        ' zero-percent entry keeps its stored amount.
                                        rWVE.WVEbetrag = MathRound(VSnetto * rWVE.WVEprozent / 100, 2)
                                    End If
                                    If rWVE.WVEbetrag <> 0 Then
                                        dNT_R1br = rWVE.WVEbetrag * -1
                                        VSnetto1 = VSnetto1 + dNT_R1br
                                    End If

                                    ' weiterer Rabatt
                                Else
                                    If rWVE.WVEprozent <> 0 Then
                                        dNT_R2 = rWVE.WVEprozent
                                        ' Further discounts are also computed from the
                                        ' undiscounted VSnetto, not from VSnetto1: 2 % of 120,000
                                        ' = 2,400 lowers 116,400 to 114,000.
                                        rWVE.WVEbetrag = MathRound(VSnetto * rWVE.WVEprozent / 100, 2)
                                    End If
                                    If rWVE.WVEbetrag <> 0 Then
                                        dNT_R2br = rWVE.WVEbetrag * -1
                                        VSnetto1 = VSnetto1 + dNT_R2br
                                    End If
                                End If
                            ' Only the percentages are kept for the retentions; the last "H" entry
                            ' wins, and from "E" entries only the one named "Deckungsrücklass"
                            ' counts.
                            Case "H"
                                dNT_Hr = rWVE.WVEprozent
                            Case "E"
                                If rWVE.WVEbezeichnung = "Deckungsrücklass" Then
                                    dNT_Dr = rWVE.WVEprozent
                                End If
                        End Select
                    Next
                End If

                If lWVE.Count_WVERTRAG_EA > 0 Then
                    For i = 1 To lWVE.Count_WVERTRAG_EA
                        rWVE = lWVE.Get_WVERTRAG_EA(i)

                        Select Case rWVE.WVEabzugsart
                            ' Deductions or surcharges are recalculated and summed into VSnetto3.
                            ' With WVEberbassr "1" the base is VSnetto, otherwise VSnetto1, e.g. 1
                            ' % of 116,400 = 1,164. These amounts are not rounded, unlike the
                            ' discounts.
                            Case "A"
                                'Betrag muss aus % wieder berechnet werden!!
                                If rWVE.WVEberbassr = "1" Then
                                    'aus netto
                                    If rWVE.WVEprozent <> 0 Then
                                        rWVE.WVEbetrag = VSnetto * rWVE.WVEprozent / 100
                                    End If
                                    'sonst aus netto1!!
                                Else
                                    If rWVE.WVEprozent <> 0 Then
                                        rWVE.WVEbetrag = VSnetto1 * rWVE.WVEprozent / 100
                                    End If

                                End If

                                If rWVE.WVEbetrag <> 0 Then
                                    VSnetto3 = VSnetto3 + rWVE.WVEbetrag
                                End If
                        End Select
                    Next
                End If


                'Ust von netto
                VSust1 = VSnetto * rWV.WVustproz / 100
                ' Gross before discount, e.g. 120,000 at 20 % VAT gives 24,000 tax and 144,000
                ' gross.
                VSbrutto1 = VSnetto + VSust1

                ' ---- Ust nach Rabatt ---------
                VSust2 = VSnetto1 * rWV.WVustproz / 100
                ' Same VAT rate applied after the discounts, e.g. 116,400 gives 23,280 tax and
                ' 139,680 gross.
                VSbrutto2 = VSnetto1 + VSust2

                'Zahlbetrag nach Skonto
                If var_doku <> "3" Then
                    VSnetto2 = VSnetto1 - VSnetto3
                    dNT_Skto = VSnetto2 * dNT_R1prozent / 100
                    VSnetto2 = VSnetto2 - VSnetto2 * dNT_R1prozent / 100
                Else
                    VSnetto2 = VSnetto1
                    dNT_Skto = VSnetto2 * dNT_R1prozent / 100
                    VSnetto2 = VSnetto2 - VSnetto2 * dNT_R1prozent / 100
                    VSnetto2 = VSnetto2 - VSnetto3

                End If

                'Rechnungsbetrag
                VSnetto3 = VSnetto3 + VSnetto1
                ' VSnetto3 now holds the invoice net: signed deduction amounts plus the discounted
                ' sum, so a deduction lowers it only when entered negative. E.g. 116,400 + 1,164 =
                ' 117,564, VAT 23,512.80, gross 141,076.80.
                VSust3 = VSnetto3 * rWV.WVustproz / 100
                VSbrutto3 = VSnetto3 + VSust3

                ' Cash discount on the gross invoice amount, stored negative and negated again
                ' when written, e.g. 3 % of 141,076.80 shows as 4,232.30.
                dNT_SktoUst = VSbrutto3 * dNT_R1prozent / 100 * -1

                ' The fourth total is independent of the calculation above and comes straight from
                ' WVpr_netto.
                VSnetto4 = rWV.WVpr_netto
                VSust4 = VSnetto4 * rWV.WVustproz / 100
                VSbrutto4 = VSnetto4 + VSust4

                ' Header and footer blocks are inserted only in create mode; an update leaves the
                ' existing ones as they are. Lookup order: the project's document entry for area
                ' "998" if it names a file, otherwise the PARSY5.x1 template if set, otherwise
                ' nothing.
                If Not bUpdate Then
                    Dim rDOK As GBO.DOKVL

                    '****************
                    ' Kopfzeile einfügen
                    '****************
                    rDOK = New GBO.DOKVL
                    rDOK = rDOK.Read_DOKVL_Bereich(rPROJEKT.PJprojektnr, "998")
                    If rDOK IsNot Nothing Then
                        If Len(rDOK.DVLfile) > 0 Then
                            Call Word_Baustein("Kopfzeilen", gDokPath & "\" & rDOK.DVLfile)
                        Else
                            '   PARSY5.x1 ist die Vorlage
                            If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then Call Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                        End If
                    Else
                        If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then Call Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                    End If

                    '*****************
                    ' Fusszeile einfügen
                    '*****************
                    rDOK = New GBO.DOKVL
                    ' The footer follows the same order with area "999" and the PARSY5.x2
                    ' template.
                    rDOK = rDOK.Read_DOKVL_Bereich(rPROJEKT.PJprojektnr, "999")
                    If rDOK IsNot Nothing Then
                        If Len(rDOK.DVLfile) > 0 Then
                            Call Word_Baustein("Fusszeilen", gDokPath & "\" & rDOK.DVLfile)
                        Else
                            If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then Call Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                        End If
                    Else
                        If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then Call Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                    End If
                End If

                ' Projektkopfdaten
                Call Word_Textmarke("Projektnummer", rWV.WVprojektnr)
                ' The same value goes to several numbered bookmarks because a Word bookmark name
                ' can occur only once per document, so each place in the template needs its own
                ' name.
                Call Word_Textmarke("Projektnummer2", rWV.WVprojektnr)
                Call Word_Textmarke("Projektnummer3", rWV.WVprojektnr)
                Call Word_Textmarke("Projektnummer4", rWV.WVprojektnr)

                Call Word_Textmarke("Projektcode", rPROJEKT.PJkurzzeichen)
                Call Word_Textmarke("Projektcode2", rPROJEKT.PJkurzzeichen)
                Call Word_Textmarke("Projektcode3", rPROJEKT.PJkurzzeichen)
                Call Word_Textmarke("Projektcode4", rPROJEKT.PJkurzzeichen)

                Call Word_Textmarke("Projekt", rPROJEKT.PJname)
                Call Word_Textmarke("Projekt2", rPROJEKT.PJname)
                Call Word_Textmarke("Projekt3", rPROJEKT.PJname)
                Call Word_Textmarke("Projekt4", rPROJEKT.PJname)

                Call Word_Textmarke("DatumBaubescheid", Format(rPROJEKT.PJendedat, gDatfmt))
                Call Word_Textmarke("DatumBaubescheid2", Format(rPROJEKT.PJendedat, gDatfmt))
                Call Word_Textmarke("DatumBaubescheid3", Format(rPROJEKT.PJendedat, gDatfmt))
                Call Word_Textmarke("DatumBaubescheid4", Format(rPROJEKT.PJendedat, gDatfmt))

                Call Word_Textmarke("ProjektStrasse", rPROJEKT.PJstrasse)
                ' Postal code and town are joined and trimmed, so an empty postal code leaves no
                ' leading space; the address joins street and town with a comma only when a street
                ' exists.
                Call Word_Textmarke("ProjektOrt", Trim(Trim(rPROJEKT.PJplz) & " " & rPROJEKT.PJort))
                If rPROJEKT.PJstrasse <> "" Then
                    Call Word_Textmarke("ProjektAnschrift", rPROJEKT.PJstrasse & ", " & Trim(Trim(rPROJEKT.PJplz) & " " & rPROJEKT.PJort))
                Else
                    Call Word_Textmarke("ProjektAnschrift", Trim(Trim(rPROJEKT.PJplz) & " " & rPROJEKT.PJort))
                End If


                ' GFnummer

                If Not bUpdate Then Call Word_Textmarke("GFnummer", bw)

                ' Werkvertragsdaten
                Call Word_Textmarke("Werkvertrag", rWV.WVvertragsnr)
                Call Word_Textmarke("Werkvertragsdatum", Format(rWV.WVvertragsdat, gDatfmt))
                ' The supplement number is written exactly as the position field holds it.
                Call Word_Textmarke("NachtragsNr", TxtWVNposnr.Value)

                Call Word_Textmarke("AnschriftWV", ObjWVW.aaAnschrift)
                Call Word_Textmarke("BriefanredeWV", ObjWVW.aaAnredeP)

                ' Bauherr & Unternehmer
                Call Word_Textmarke("Bauherr", ObjBAUHERR.aaAnschriftWVadr)
                Call Word_Textmarke("Bauherr2", ObjBAUHERR.aaAnschriftWVadr)
                Call Word_Textmarke("Bauherr3", ObjBAUHERR.aaAnschriftWVadr)
                Call Word_Textmarke("Bauherr4", ObjBAUHERR.aaAnschriftWVadr)

                Call Word_Textmarke("Bauherr1z", ObjBAUHERR.aaAnschriftWVadr1z)
                Call Word_Textmarke("Bauherr1z2", ObjBAUHERR.aaAnschriftWVadr1z)
                Call Word_Textmarke("Bauherr1z3", ObjBAUHERR.aaAnschriftWVadr1z)
                Call Word_Textmarke("Bauherr1z4", ObjBAUHERR.aaAnschriftWVadr1z)

                Call Word_Textmarke("BauherrKurz", ObjBAUHERR.aaNameFirma)
                Call Word_Textmarke("BauherrKurz2", ObjBAUHERR.aaNameFirma)
                Call Word_Textmarke("BauherrKurz3", ObjBAUHERR.aaNameFirma)
                Call Word_Textmarke("BauherrKurz4", ObjBAUHERR.aaNameFirma)

                Call Word_Textmarke("BauherrStrOrt", ObjBAUHERR.aaStrasseOrt1z)
                Call Word_Textmarke("BauherrUID", ObjBAUHERR.aaUID)

                Call Word_Textmarke("Unternehmer", ObjWVW.aaAnschriftWVadr)
                Call Word_Textmarke("Unternehmer2", ObjWVW.aaAnschriftWVadr)
                Call Word_Textmarke("Unternehmer1z", ObjWVW.aaAnschriftWVadr1z)
                Call Word_Textmarke("UnternehmerKurz", ObjWVW.aaNameFirma)
                Call Word_Textmarke("UnternehmerStrasse", ObjWVW.aaStrasse)
                Call Word_Textmarke("UnternehmerStrOrt", ObjWVW.aaStrasseOrt1z)
                Call Word_Textmarke("UnternehmerUID", ObjWVW.aaUID)
                Call Word_Textmarke("UnternehmerDGNR", ObjWVW.aaDGNR)
                Call Word_Textmarke("UnternehmerOrt", ObjWVW.aaOrt)
                Call Word_Textmarke("UnternehmerNurOrt", ObjWVW.aaOrtsolo)
                Call Word_Textmarke("UnternehmerTel", ObjWVW.aaTelefonFirma)
                Call Word_Textmarke("UnternehmerFax", ObjWVW.aaFax)
                Call Word_Textmarke("UnternehmerEmail", ObjWVW.aaEmail)

                ' Gewerkdaten
                Call Word_Textmarke("Arbeiten", rWV.WVarbeiten)
                Call Word_Textmarke("Arbeiten2", rWV.WVarbeiten)

                ' Short work description uses the country PJland, while the trade group at
                ' Gewerkgruppe uses PJland3.
                Call Word_Textmarke("ArbeitenKurz", GBO.A_BO.LadeCodebezeichnung_2("ARBEITEN", rWV.WVarbeitenCode, rPROJEKT.PJland))
                Call Word_Textmarke("ArbeitenKurz2", GBO.A_BO.LadeCodebezeichnung_2("ARBEITEN", rWV.WVarbeitenCode, rPROJEKT.PJland))


                'Adressdaten Bauleiter//
                If ObjBAULEITER IsNot Nothing Then

                    Call Word_Textmarke("BauleitungAdresse", ObjBAULEITER.aaAnschrift)
                    Call Word_Textmarke("BauleitungKomplett", ObjBAULEITER.aaAnschriftWV)
                    Call Word_Textmarke("Bauleitung", ObjBAULEITER.aaNameoA)
                    Call Word_Textmarke("BauleitungAnschrift", ObjBAULEITER.aaStrasseOrt)
                    Call Word_Textmarke("BauleitungStrasse", ObjBAULEITER.aaStrasse)
                    Call Word_Textmarke("BauleitungOrt", ObjBAULEITER.aaOrt)
                    Call Word_Textmarke("BauleitungStrOrt", ObjBAULEITER.aaStrasseOrt1z)
                    Call Word_Textmarke("BauleitungTel", ObjBAULEITER.aaTelefonFirma)
                End If

                'Adressdaten BaufirmaLeiter//
                If ObjBAUFIRMA IsNot Nothing Then

                    Call Word_Textmarke("BauleitungFirmaAdresse", ObjBAUFIRMA.aaAnschrift)
                    Call Word_Textmarke("BauleitungFirmaKomplett", ObjBAUFIRMA.aaAnschriftWV)
                    Call Word_Textmarke("BauleitungFirma", ObjBAUFIRMA.aaNameoA)
                    Call Word_Textmarke("BauleitungFirmaAnschrift", ObjBAUFIRMA.aaStrasseOrt)
                    Call Word_Textmarke("BauleitungFirmaStrasse", ObjBAUFIRMA.aaStrasse)
                    Call Word_Textmarke("BauleitungFirmaOrt", ObjBAUFIRMA.aaOrt1z)
                    Call Word_Textmarke("BauleitungFirmaTel", ObjBAUFIRMA.aaTelefonFirma)
                End If

                'Adressdaten Architekt//
                If ObjARCHITEKT IsNot Nothing Then

                    Call Word_Textmarke("Architekt", ObjARCHITEKT.aaNameoA)
                    Call Word_Textmarke("ArchitektAnschrift", ObjARCHITEKT.aaStrasseOrt)
                    Call Word_Textmarke("ArchitektStrasse", ObjARCHITEKT.aaStrasse)
                    Call Word_Textmarke("ArchitektOrt", ObjARCHITEKT.aaOrt)
                    Call Word_Textmarke("ArchitektStrOrt", ObjARCHITEKT.aaStrasseOrt1z)
                    Call Word_Textmarke("ArchitektTel", ObjARCHITEKT.aaTelefonFirma)
                End If

                'Adressdaten Statik//
                If ObjSTATIK IsNot Nothing Then

                    Call Word_Textmarke("Statik", ObjSTATIK.aaNameoA)
                    Call Word_Textmarke("StatikAnschrift", ObjSTATIK.aaStrasseOrt)
                    Call Word_Textmarke("StatikStrasse", ObjSTATIK.aaStrasse)
                    Call Word_Textmarke("StatikOrt", ObjSTATIK.aaOrt)
                    Call Word_Textmarke("StatikStrOrt", ObjSTATIK.aaStrasseOrt1z)
                    Call Word_Textmarke("StatikTel", ObjSTATIK.aaTelefonFirma)
                End If


                ' Trade number is written as group, dot and number.
                Call Word_Textmarke("Gewerknummer", rWV.WVgewgruppe & "." & rWV.WVgewerknr)
                Call Word_Textmarke("Gewerknummer2", rWV.WVgewgruppe & "." & rWV.WVgewerknr)

                Call Word_Textmarke("Gewerkgruppe", GBO.A_BO.LadeCodebezeichnung("GEWGRUPPE", rWV.WVgewgruppe, rPROJEKT.PJland3))
                Call Word_Textmarke("Gewerkgruppe2", GBO.A_BO.LadeCodebezeichnung("GEWGRUPPE", rWV.WVgewgruppe, rPROJEKT.PJland3))

                Call Word_Textmarke("Gewerk", GBO.GEWERKE.GetF_GEWbezeichnung(rWV.WVprojektnr, rWV.WVbaulos, rWV.WVgewgruppe, rWV.WVgewerknr))
                Call Word_Textmarke("Gewerk2", GBO.GEWERKE.GetF_GEWbezeichnung(rWV.WVprojektnr, rWV.WVbaulos, rWV.WVgewgruppe, rWV.WVgewerknr))


                Call Word_Textmarke("Angebot", rWV.WVangebotnr)
                Call Word_Textmarke("Angebot2", rWV.WVangebotnr)
                Call Word_Textmarke("Angebotsdatum", Format(rWV.WVangebotdat, gDatfmt))
                Call Word_Textmarke("Angebotsdatum2", Format(rWV.WVangebotdat, gDatfmt))
                Call Word_Textmarke("Angebotsdatum3", Format(rWV.WVangebotdat, gDatfmt))

                Call Word_Textmarke("Vergabeprotokoll", Format(rWV.WVvergabe, gDatfmt))
                Call Word_Textmarke("Vergabeprotokoll2", Format(rWV.WVvergabe, gDatfmt))
                Call Word_Textmarke("Vergabeprotokoll3", Format(rWV.WVvergabe, gDatfmt))

                ' Arbeitsbeginn /Fertigstellung ist essentiell!
                Call Word_Textmarke("Arbeitsbeginn", rWV.WVarbbeginn)
                Call Word_Textmarke("Arbeitsbeginn2", rWV.WVarbbeginn)
                Call Word_Textmarke("Fertigstellung", rWV.WVfertigstellung)
                Call Word_Textmarke("Fertigstellung2", rWV.WVfertigstellung)

                Call Word_Textmarke("Versicherung", rWV.WVmemo1)

                ' Periods are formatted as whole numbers without thousands separators.
                Call Word_Textmarke("PrüffristTR", Format(rWV.WVtrfrist, "##0"))
                Call Word_Textmarke("PrüffristTR2", Format(rWV.WVtrfrist, "##0"))
                Call Word_Textmarke("PrüffristSR", Format(rWV.WVsrfrist, "##0"))
                Call Word_Textmarke("PrüffristSR2", Format(rWV.WVsrfrist, "##0"))

                Call Word_Textmarke("Zahlungsziel", Format(rWV.WVzahlziel, "##0"))
                Call Word_Textmarke("ZahlungszielTR", Format(rWV.WVzahlzielTR, "##0"))
                Call Word_Textmarke("ZahlungszielSR", Format(rWV.WVzahlziel, "##0"))
                Call Word_Textmarke("ZahlungszielTR2", Format(rWV.WVzahlzielTR, "##0"))
                Call Word_Textmarke("ZahlungszielSR2", Format(rWV.WVzahlziel, "##0"))


                ' Liability letter end date comes from the contract if it is later than the cutoff
                ' literal, otherwise from the project; if neither is, both bookmarks keep their
                ' template content.
                If rWV.WVhaftrldat > #1/1/1901# Then
                    Call Word_Textmarke("HaftbriefBis", Format(rWV.WVhaftrldat, gDatfmt))
                    Call Word_Textmarke("HaftbriefBis2", Format(rWV.WVhaftrldat, gDatfmt))
                Else
                    If rPROJEKT.PJlaufzeitHb > #1/1/1901# Then
                        Call Word_Textmarke("HaftbriefBis", Format(rPROJEKT.PJlaufzeitHb, gDatfmt))
                        Call Word_Textmarke("HaftbriefBis2", Format(rPROJEKT.PJlaufzeitHb, gDatfmt))
                    End If
                End If

                Call Word_Textmarke("Gewährleistung", Format(rWV.WVgarantie, gDatfmt))
                Call Word_Textmarke("Gewährleistung2", Format(rWV.WVgarantie, gDatfmt))

                ' Währung
                Call Word_Textmarke("Währung", rWV.WVwcode)
                Call Word_Textmarke("Währung1", rWV.WVwcode)
                Call Word_Textmarke("Währung2", rWV.WVwcode)
                Call Word_Textmarke("Währung3", rWV.WVwcode)
                Call Word_Textmarke("Währung4", rWV.WVwcode)
                Call Word_Textmarke("Währung5", rWV.WVwcode)
                Call Word_Textmarke("Währung6", rWV.WVwcode)
                Call Word_Textmarke("Währung7", rWV.WVwcode)

                'BenutzerUnterschrift
                Call Word_Textmarke("Benutzer", GBO.A_BO.gUSR.USRname)
                Call Word_Textmarke("BenutzerKurz", GBO.A_BO.gUSR.USRkurzz)
                Call Word_Textmarke("BenutzerEmail", GBO.A_BO.gUSR.USRemail)
                ' Signature of the current user is inserted as a picture through Word_Graphik
                ' rather than as text.
                Call Word_Graphik("BenutzerUnterschrift", GBO.A_BO.gUSR.USRunterschrift)

                Call Word_Textmarke("Datum", Format(Now.Date, gDatfmt))
                Call Word_Textmarke("Datum2", Format(Now.Date, gDatfmt))

                ' Supplement details come from the form fields; with no supplement type selected,
                ' SelectedItem is Nothing and the resulting exception goes to the outer Catch.
                Call Word_Textmarke("Nachtragsart", TxtWVNnachtragsart.SelectedItem.DisplayText)
                Call Word_Textmarke("Nachtrag", TxtWVNtext.Value)
                Call Word_Textmarke("NachtragAngebot", TxtWVNangebotnr.Value)
                Call Word_Textmarke("NachtragDatum", Format(TxtWVNangebotdat.Value, gDatfmt))
                Call Word_Textmarke("NachtragNetto", Format(TxtWVNnetto.Value, "##,###,##0.00"))
                Call Word_Textmarke("NachtragBrutto", Format(TxtWVNbrutto.Value, "##,###,##0.00"))

                Call Word_Textmarke("NachtragDetail1", TxtWVNgrundlage.Value)
                Call Word_Textmarke("NachtragDetail2", TxtWVNprognose.Value)


                ' Supplement discounts use only the first discount percentage, rounded to cents
                ' and shown negative. E.g. net 10,000 at 3 % gives -300.00 and 9,700.00 after
                ' discount. A fixed-amount first discount leaves dNT_R1 at 0, and these show no
                ' discount.
                Call Word_Textmarke("NachtragRabatt1", Format(MathRound(TxtWVNnetto.Value * dNT_R1 / 100 * -1, 2), "##,###,##0.00"))
                Call Word_Textmarke("NachtragRabatt2", Format(MathRound(TxtWVNnetto.Value * dNT_R2 / 100 * -1, 2), "##,###,##0.00"))
                Call Word_Textmarke("NachtragNettoRab", Format(TxtWVNnetto.Value - MathRound(TxtWVNnetto.Value * dNT_R1 / 100, 2), "##,###,##0.00"))

                ' These bookmarks show the original contract without supplements, with VAT taken
                ' as stored gross minus stored net.
                Call Word_Textmarke("VSnetto", Format(rWV.WVvs_netto, "##,###,##0.00"))
                Call Word_Textmarke("UStProzent", Format(rWV.WVustproz, "#0.0") & " %")
                Call Word_Textmarke("VSust", Format((rWV.WVvs_brutto - rWV.WVvs_netto), "##,###,##0.00"))
                Call Word_Textmarke("VSbrutto", Format(rWV.WVvs_brutto, "##,###,##0.00"))

                ' Bookmark numbers are offset here: VSnetto1 shows the base sum and VSnetto2 the
                ' discounted sum, while VSnetto3 and VSnetto4 show their own variables.
                Call Word_Textmarke("VSnetto1", Format(VSnetto, "##,###,##0.00"))
                Call Word_Textmarke("VSust1", Format(VSust1, "##,###,##0.00"))
                Call Word_Textmarke("VSbrutto1", Format(VSbrutto1, "##,###,##0.00"))

                Call Word_Textmarke("VSnetto2", Format(VSnetto1, "##,###,##0.00"))
                Call Word_Textmarke("VSust2", Format(VSust2, "##,###,##0.00"))
                Call Word_Textmarke("VSbrutto2", Format(VSbrutto2, "##,###,##0.00"))

                Call Word_Textmarke("VSnetto3", Format(VSnetto3, "##,###,##0.00"))
                Call Word_Textmarke("VSust3", Format(VSust3, "##,###,##0.00"))
                Call Word_Textmarke("VSbrutto3", Format(VSbrutto3, "##,###,##0.00"))

                Call Word_Textmarke("VSnetto4", Format(VSnetto4, "##,###,##0.00"))
                Call Word_Textmarke("VSust4", Format(VSust4, "##,###,##0.00"))
                Call Word_Textmarke("VSbrutto4", Format(VSbrutto4, "##,###,##0.00"))

                ' Betraege in Worten
                Call Word_Textmarke("VSnettoinWorten", Betrag2Wort(rWV.WVvs_netto, "DE"))
                Call Word_Textmarke("VSnetto1inWorten", Betrag2Wort(VSnetto, "DE"))
                Call Word_Textmarke("VSnetto2inWorten", Betrag2Wort(VSnetto1, "DE"))
                Call Word_Textmarke("VSnetto3inWorten", Betrag2Wort(VSnetto3, "DE"))
                Call Word_Textmarke("VSnetto4inWorten", Betrag2Wort(VSnetto4, "DE"))

                Call Word_Textmarke("VSbruttoinWorten", Betrag2Wort(rWV.WVvs_brutto, "DE"))
                Call Word_Textmarke("VSbrutto1inWorten", Betrag2Wort(VSbrutto1, "DE"))
                Call Word_Textmarke("VSbrutto2inWorten", Betrag2Wort(VSbrutto2, "DE"))
                Call Word_Textmarke("VSbrutto3inWorten", Betrag2Wort(VSbrutto3, "DE"))
                Call Word_Textmarke("VSbrutto4inWorten", Betrag2Wort(VSbrutto4, "DE"))

                ' Three identical sets of cash discount bookmarks; SR days take the main days
                ' value and TR days the separate TR value, and the amounts are negated back to
                ' positive.
                Call Word_Textmarke("Skonto", Format(dNT_R1prozent, "#0.00") & " %")
                Call Word_Textmarke("Skontotage", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageSR", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageTR", Format(dNT_R2tage, "###"))
                Call Word_Textmarke("Skontobetrag", Format(dNT_Skto * -1, "##,###,##0.00"))
                Call Word_Textmarke("SkontobetragBrutto", Format(dNT_SktoUst * -1, "##,###,##0.00"))

                Call Word_Textmarke("Skonto2", Format(dNT_R1prozent, "#0.00") & " %")
                Call Word_Textmarke("Skontotage2", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageSR2", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageTR2", Format(dNT_R2tage, "###"))
                Call Word_Textmarke("Skontobetrag2", Format(dNT_Skto * -1, "##,###,##0.00"))
                Call Word_Textmarke("SkontobetragBrutto2", Format(dNT_SktoUst * -1, "##,###,##0.00"))

                Call Word_Textmarke("Skonto3", Format(dNT_R1prozent, "#0.00") & " %")
                Call Word_Textmarke("Skontotage3", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageSR3", Format(dNT_R1tage, "###"))
                Call Word_Textmarke("SkontotageTR3", Format(dNT_R2tage, "###"))
                Call Word_Textmarke("Skontobetrag3", Format(dNT_Skto * -1, "##,###,##0.00"))
                Call Word_Textmarke("SkontobetragBrutto3", Format(dNT_SktoUst * -1, "##,###,##0.00"))

                ' Customer option 30 set to "J" shows the first discount with four decimals; the
                ' second discount always has two.
                If gCustOpt30 = "J" Then
                    Call Word_Textmarke("Rabatt1", Format(dNT_R1, "#0.0000") & " %")
                Else
                    Call Word_Textmarke("Rabatt1", Format(dNT_R1, "#0.00") & " %")
                End If


                Call Word_Textmarke("Rabatt1Betrag", Format(dNT_R1br, "##,###,##0.00"))
                Call Word_Textmarke("Rabatt2", Format(dNT_R2, "#0.00") & " %")
                Call Word_Textmarke("Rabatt2Betrag", Format(dNT_R2br, "##,###,##0.00"))

                Call Word_Textmarke("Haftrücklass", Format(dNT_Hr, "#0.00") & " %")
                Call Word_Textmarke("Deckungsrücklass", Format(dNT_Dr, "#0.00") & " %")

                If gCustOpt30 = "J" Then
                    Call Word_Textmarke("Rabatt1a", Format(dNT_R1, "#0.0000") & " %")
                Else
                    Call Word_Textmarke("Rabatt1a", Format(dNT_R1, "#0.00") & " %")
                End If
                Call Word_Textmarke("Rabatt1Betrag2", Format(dNT_R1br, "##,###,##0.00"))
                Call Word_Textmarke("Rabatt2a", Format(dNT_R2, "#0.00") & " %")
                Call Word_Textmarke("Rabatt2Betrag2", Format(dNT_R2br, "##,###,##0.00"))
                Call Word_Textmarke("Haftrücklass2", Format(dNT_Hr, "#0.00") & " %")
                Call Word_Textmarke("Deckungsrücklass2", Format(dNT_Dr, "#0.00") & " %")

                If gCustOpt30 = "J" Then
                    Call Word_Textmarke("Rabatt1b", Format(dNT_R1, "#0.0000") & " %")
                Else
                    Call Word_Textmarke("Rabatt1b", Format(dNT_R1, "#0.00") & " %")
                End If
                Call Word_Textmarke("Rabatt1Betrag3", Format(dNT_R1br, "##,###,##0.00"))
                Call Word_Textmarke("Rabatt2b", Format(dNT_R2, "#0.00") & " %")
                Call Word_Textmarke("Rabatt2Betrag3", Format(dNT_R2br, "##,###,##0.00"))
                Call Word_Textmarke("Haftrücklass3", Format(dNT_Hr, "#0.00") & " %")
                Call Word_Textmarke("Deckungsrücklass3", Format(dNT_Dr, "#0.00") & " %")

                If gCustOpt30 = "J" Then
                    Call Word_Textmarke("Rabatt1c", Format(dNT_R1, "#0.0000") & " %")
                Else
                    Call Word_Textmarke("Rabatt1c", Format(dNT_R1, "#0.00") & " %")
                End If
                Call Word_Textmarke("Rabatt1Betrag4", Format(dNT_R1br, "##,###,##0.00"))
                Call Word_Textmarke("Rabatt2c", Format(dNT_R2, "#0.00") & " %")
                Call Word_Textmarke("Rabatt2Betrag4", Format(dNT_R2br, "##,###,##0.00"))
                Call Word_Textmarke("Haftrücklass4", Format(dNT_Hr, "#0.00") & " %")
                Call Word_Textmarke("Deckungsrücklass4", Format(dNT_Dr, "#0.00") & " %")

                '###################
                '### Summe der bisherigen Nachträge einsetzen
                '###################

                Dim lNT As New GBO.WVERTRAG_NACHTRAGListe

                ' Earlier supplements of the same contract are those with a lower position number;
                ' the values are concatenated into the WHERE text and the list is ordered by
                ' position.
                lNT.Load_WVERTRAG_NACHTRAG_Liste("", "WHERE WVNwvnr = " & rWV.WVwvnr & " AND WVNposnr < " & Me.TxtWVNposnr.Value & " ORDER BY WVNposnr", False)
                ' Sum starts with the contract net and adds each earlier supplement, e.g. 100,000
                ' + 15,000 + 5,000 = 120,000.
                Dim sum As Double
                ' sum: die Auftragssumme
                sum = CDbl(rWV.WVvs_netto)
                For i = 1 To lNT.Count_WVERTRAG_NACHTRAG
                    sum += CDbl(lNT.Get_WVERTRAG_NACHTRAG(i).WVNnetto)
                Next


                ' Previous and current totals after the first discount, e.g. 120,000 less 3 %
                ' gives 116,400; adding a current 10,000 gives 130,000 less 3,900 = 126,100.
                Call Word_Textmarke("VSnetto2bisher", Format(sum - MathRound(sum * dNT_R1 / 100, 2), "##,###,##0.00"))
                Call Word_Textmarke("VSnetto2aktuell", Format(sum + TxtWVNnetto.Value - MathRound(((sum + TxtWVNnetto.Value) * dNT_R1 / 100), 2), "##,###,##0.00"))

                'Felder aktualisieren
                Try
                    ' Fields are refreshed again so that fields referring to the newly filled
                    ' bookmarks show the new values.
                    WordDoc.Fields.Update()
                Catch

                End Try
                ' Original protection type is restored only if the document was protected when
                ' opened.
                If prty > 0 Then WordDoc.Protect(prty)


                ' The document is saved first, so closing with False only avoids a save prompt;
                ' Word_Cleanup then releases the shared Word state.
                WordDoc.Save()
                WordDoc.Close(False) 'wdDONOTSAVECHANGES
                WordDoc = Nothing
                Word_Cleanup()
            End If

' Reached after a completed create or update, from the PDF shortcut, and when a linked document
' exists in create mode, so the file is always opened for viewing.
Exit4:
            P_OpenFile(Daten, "VIEW")

        Catch ex As Exception
            ' On any error the full exception text is shown and an open document is closed without
            ' saving, losing bookmark changes not yet saved.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragEdit_Click")
            If WordDoc IsNot Nothing Then
                Try
                    WordDoc.Close(False) 'wdDONOTSAVECHANGES
                Catch
                End Try
                WordDoc = Nothing
                Word_Cleanup()
            End If
        End Try

    End Sub


End Class
