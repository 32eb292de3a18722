' Fills a rental-contract Word document from database data when the contract button is clicked,
' then opens the result for viewing. The handler first saves the form through cmdOK_Click and
' reads the contract. Based on the GF number and the button caption, it then creates a new linked
' document from the selected template, refills the existing linked document, or only opens it.
' Single values go through Word_Textmarke, header and footer files through Word_Baustein, and
' table rows are typed at WordApp.Selection, all on the shared WordApp and WordDoc objects. The
' document is unprotected before filling, then re-protected, saved and closed, and Word_Cleanup
' runs on success and in the error handler.
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports Infragistics.Documents
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Data.SqlTypes
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports MsgKit
Imports System.Drawing.Printing
Imports GBO
Imports VELLENIA

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

#Region "cmdVertragEdit_Click Einbinden von Word-Vorlagen"
    ''' <summary>
    ''' Laden einer vorhandenen Mietvertrags-Vorlage, Ersetzen der Tesxtmarken durch vorhandene Objektdaten
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdVertragEdit_Click(sender As Object, e As EventArgs) Handles cmdVertragEdit.Click

        ' pfad is the document that is filled and finally passed to P_OpenFile. It is set either
        ' from the store file of an existing GF record or from gf.aaDocument once a new GF link
        ' has been created. Every path that reaches the view call needs pfad set by one of these
        ' two.
        Dim pfad, pfad2 As String
        ' gnr holds the GF number of a link created in this run. It is written to the GFnummer
        ' bookmark only in the create path; in the refill path it stays 0 and that bookmark is not
        ' touched.
        Dim gnr As Long
        ' When neu is True, the existing linked document is refilled. No new GF link is made, no
        ' header or footer is inserted, and each list table is cleared through Word_DeleteTable
        ' before its rows are typed again.
        Dim neu As Boolean
        ' wdold holds the protection type read from the document before unprotecting. A value
        ' above 0 means the document was protected, and the same value is passed back to Protect
        ' after filling so the original protection type is restored.
        Dim wdold As Integer
        ' gartenfl makes sure the Gartenfläche sentence is written for one top only, even when
        ' several tops in the per-top loop would qualify.
        Dim gartenfl As Boolean
        ' suv becomes True as soon as any top has TOPtgsuv equal to "J". After the per-top loop it
        ' decides whether the SUVnein sentence is written.
        Dim suv As Boolean
        ' wordAktiv is True from the moment Word is available until Word_Cleanup has run after
        ' saving. The outer Catch reads it to decide whether the document still has to be closed
        ' and Word released.
        Dim wordAktiv As Boolean

        ' These instances are used only to call their readers. Each Read_ method result is
        ' assigned back to the same variable, and rMVT and rT are reassigned once per top inside
        ' every list loop.
        Dim rGF As New GBO.GFALL
        Dim rMV As New GBO.MVERTRAG
        Dim rMVT As New GBO.MVERTRAG_TOP
        Dim rT As New GBO.TOPS
        Dim rST As New GBO.MIVILOR

        ' The caption is read late-bound from sender. Only an exact match with this text selects
        ' the refill path; any other caption leaves neu False.
        If sender.text = "Vertrag aktualisieren" Then
            neu = True
        End If

        ' The form is saved first, and only a result of "done" in gCmdRC lets the handler
        ' continue. A failed or cancelled save therefore stops before any document work, and the
        ' contract read below reflects what was just stored.
        Call cmdOK_Click(sender, e)

        If gCmdRC <> "done" Then Exit Sub
        Tag = "UPD"
        ' The contract is read by the number shown in the form. When nothing comes back, only the
        ' message is shown and no Word work starts.
        rMV = rMV.Read_MVERTRAG(txtMVKvertragsnr.Value)
        If rMV Is Nothing Then
            MsgBox("Fehler: Mietvertrag konnt nicht gelesen werden", MsgBoxStyle.OkOnly, "Mietvertrag erstellen")
        Else
            Try


                ' When a GF record exists, its store id leads to the MIVILOR entry. That entry's
                ' file name, appended to gFilePath and passed through xFilePath, becomes the
                ' document path used by both the refill and the view-only paths.
                If txtMVKgfnummer.Value > 0 Then
                    rGF = rGF.Read_GFALL(txtMVKgfnummer.Value)
                    rST = rST.Read_MIVILOR(rGF.GFAstoreid)
                    pfad = syFunktionen.xFilePath(gFilePath & rST.STfilename)
                End If

                ' ma is built once from the contract number before any branch. Every bookmark
                ' value below and every list loop over ma.kaTops reads from this one object.
                Dim ma As New GBO.Mietvertrag_aufbereitet(txtMVKvertragsnr.Value)

                ' Three cases follow. GF number 0 creates a new linked document from a template. A
                ' GF number such as 123 combined with neu refills that existing document. A GF
                ' number of 123 without neu skips the whole Word block and only opens pfad for
                ' viewing.
                If txtMVKgfnummer.Value = 0 Or neu Then
                    ' With no template entries in dlMV the handler ends here, before Word is
                    ' started, so nothing has to be cleaned up.
                    If dlMV.Count_DOKVL = 0 Then
                        MsgBox("Keine Vorlage definiert; nur die Ablage" & vbCrLf & "von vorhandenen Dokumenten ist möglich", MsgBoxStyle.OkOnly, "Mietvertrag erstellen")
                        Exit Sub
                    End If

                    ' ad1 and ad2 are built with "P" for the two tenant address numbers, and ad3
                    ' and ad4 with "H". Below, ad1 and ad2 supply the Firmenbuch bookmarks and ad3
                    ' supplies the landlord's one-line name, telephone, email and Firmenbuch.
                    Dim ad1 As New GBO.Adresse_aufbereitet(txtMVKadnr.Value, "P", False, True)
                    Dim ad2 As New GBO.Adresse_aufbereitet(txtMVKadnr2.Value, "P", False, True)
                    Dim ad3 As New GBO.Adresse_aufbereitet(txtMVKadnr3.Value, "H", False, True)
                    Dim ad4 As New GBO.Adresse_aufbereitet(txtMVKadnr4.Value, "H", False, True)

                    '---------------------------------------------------------------------------------------------------
                    Try
                    Catch ex As Exception

                    End Try

                    Try
                        ' A Word instance already held in WordApp is reused; otherwise a new one
                        ' is created late-bound through its ProgID. IstGeladen records which of
                        ' the two happened, for code that reads it later.
                        If WordApp Is Nothing Then
                            WordApp = CreateObject("Word.Application")
                            IstGeladen = False
                        Else
                            IstGeladen = True
                        End If
                        ' wordAktiv is set only after Word is available. If the start fails, the
                        ' message is shown and the handler exits before any document exists, so
                        ' the Catch below has nothing to release.
                        wordAktiv = True
                    Catch ex As Exception
                        MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Mietvertrag erstellen")
                        Exit Sub
                    End Try
                    '---------------------------------------------------------------------------------------------------
                    If neu = False Then
                        ' The link is created with the fixed kind "MV", the project, both tenant
                        ' address numbers, the contract number, the file of the template entry at
                        ' dxMV in dlMV, and Date.MinValue. A resulting aaGfnummer of 0 means no
                        ' link was made; Word is released and the handler ends with the form
                        ' unchanged.
                        Dim gf As New GBO.GFALL_verlinken_MV("MV", txtMVKprojektnr.Value, txtMVKadnr.Value, txtMVKadnr2.Value, txtMVKvertragsnr.Value, dlMV.Get_DOKVL(dxMV).DVLfile, Date.MinValue)

                        If gf.aaGfnummer = 0 Then
                            Word_Cleanup()
                            Exit Sub
                        Else
                            ' Once a link exists, cmdExit is disabled and the form receives the
                            ' new GF number and position. pfad switches to gf.aaDocument, so the
                            ' newly linked document is opened and filled, not the template itself.
                            cmdExit.Enabled = False
                            gnr = gf.aaGfnummer
                            txtMVKgfnummer.Value = gf.aaGfnummer
                            txtMVKgfnrpos.Value = gf.aaGfnrpos
                            pfad = gf.aaDocument
                        End If
                    End If
                    Threading.Thread.Sleep(300)
                    ' Word is made visible only for the two user names checked here. For everyone
                    ' else the automation instance keeps its current visibility while the document
                    ' is filled.
                    If gWinUser = "devuser1" Or gWinUser = "devuser2" Then
                        WordApp.Visible = True
                    End If
                    ' An exception while opening goes to the outer Catch. Because wordAktiv is
                    ' already True at this point, the Catch closes the document and runs
                    ' Word_Cleanup.
                    WordDoc = WordApp.Documents.Open(pfad)

                    Try
                        ' Setting the window view type is wrapped on its own so that a failure
                        ' there is swallowed and the fill continues.
                        With WordDoc.ActiveWindow
                            .View.Type = 3
                        End With
                    Catch
                    End Try


                    Try
                        ' The protection type is remembered before unprotecting so it can be
                        ' restored at the end. Errors from reading or removing protection are
                        ' swallowed, and wdold keeps whatever value was read before the error.
                        wdold = WordDoc.Protectiontype
                        If wdold > 0 Then WordDoc.UnProtect()
                    Catch ex As Exception
                    End Try
                    ' alle Felder updaten
                    Try
                        ' This first field update runs before any bookmark is filled. A second
                        ' update after filling gives fields that depend on the filled text their
                        ' final values.
                        WordDoc.Fields.Update()
                    Catch
                    End Try
                    If neu = False Then
                        ' alles okay, MV GF-Verlinkung speichern
                        rMV.MVKgfnummer = txtMVKgfnummer.Value
                        ' Only in the create path, and only after the document has opened, are the
                        ' GF number and position just taken from gf stored in the contract through
                        ' Update_MVERTRAG_GF.
                        rMV.MVKgfnrpos = txtMVKgfnrpos.Value
                        rMV.Update_MVERTRAG_GF(rMV)
                    End If

                    '---------------------------------------------------------------------------------------
                    ' Word-Kopf- und Fußzeile einbinden
                    '---------------------------------------------------------------------------------------
                    If neu = False Then
                        ' Header and footer modules are inserted only when a new document is
                        ' created. A refilled document keeps the header and footer it already has.
                        Dim dv As New GBO.DOKVL
                        Dim kz, fz As String

                        ' The codes "998" and "999" are the area keys under which the project's
                        ' DOKVL entries are looked up.
                        kz = "998"      ' KopfZeile
                        fz = "999"      ' FußZeile

                        ' Word-Vorlagen aus Word-Vorlagenverzeichnis laden
                        dv = dv.Read_DOKVL_Bereich(rPJ.PJprojektnr, kz)

                        ' Precedence for the header is as follows. A project entry with a file
                        ' name wins; otherwise a non-empty PARSY5.x1 is used; otherwise no header
                        ' is inserted. For example, a project without a "998" row and an empty
                        ' PARSY5.x1 gets no header module at all.
                        If Not dv Is Nothing Then
                            ' DB-Projekteintrag eingetragen
                            If Len(dv.DVLfile) > 0 Then
                                ' ist ein Dokument definiert
                                Word_Baustein("Kopfzeilen", gDokPath & "\" & dv.DVLfile)
                            Else
                                ' nicht eingetragen, Defaultwert holen
                                If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                                    Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                                End If
                            End If
                        Else
                            ' kein Eintrag
                            If Len(GBO.Programmoptionen.PARSY5.x1) > 0 Then
                                Word_Baustein("Kopfzeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x1)
                            End If
                        End If

                        ' A fresh DOKVL instance performs the footer lookup with the same
                        ' precedence. This time PARSY5.x2 is the fallback and Word_Baustein is
                        ' called with "Fusszeilen".
                        dv = New GBO.DOKVL
                        dv = dv.Read_DOKVL_Bereich(rPJ.PJprojektnr, fz)

                        If Not dv Is Nothing Then
                            ' DB-Projekteintrag eingetragen
                            If Len(dv.DVLfile) > 0 Then
                                ' ist ein Dokument definiert
                                Word_Baustein("Fusszeilen", gDokPath & "\" & dv.DVLfile)
                            Else
                                ' nicht eingetragen, Defaultwert holen
                                If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                                    Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                                End If
                            End If
                        Else
                            ' kein Eintrag
                            If Len(GBO.Programmoptionen.PARSY5.x2) > 0 Then
                                Word_Baustein("Fusszeilen", gDokPath & "\" & GBO.Programmoptionen.PARSY5.x2)
                            End If
                        End If
                    End If


                    '---------------------------------------------------------------------------------------
                    ' Projektdaten in Brief an Mieter eintragen
                    '---------------------------------------------------------------------------------------
                    With rPJ
                        ' The numbered variants repeat the same value because a Word bookmark name
                        ' can exist only once per document. Each additional place in the template
                        ' where a value appears needs its own name.
                        Word_Textmarke("Projektnummer", CStr(.PJprojektnr))
                        Word_Textmarke("Projektnummer2", CStr(.PJprojektnr))
                        Word_Textmarke("Projektcode", .PJkurzzeichen)
                        Word_Textmarke("Projektcode2", .PJkurzzeichen)
                        Word_Textmarke("Projekt", .PJname)
                        Word_Textmarke("Projekt2", .PJname)
                        Word_Textmarke("ProjektStrasse", .PJstrasse)
                        Word_Textmarke("ProjektStrasse2", .PJstrasse)
                        Word_Textmarke("ProjektStrasse3", .PJstrasse)
                        ' Postcode and place are joined and trimmed. For example, PJplz "4020 "
                        ' and PJort "Linz" give "4020 Linz", and an empty postcode gives just
                        ' "Linz" with no leading space.
                        Word_Textmarke("ProjektOrt", Trim(Trim(.PJplz) & " " & .PJort))
                        Word_Textmarke("ProjektOrt2", Trim(Trim(.PJplz) & " " & .PJort))
                        Word_Textmarke("ProjektOrt3", Trim(Trim(.PJplz) & " " & .PJort))
                        ' With a street the address reads "Street, postcode place". Without one,
                        ' only postcode and place are written, so no leading comma appears.
                        If .PJstrasse <> "" Then
                            Word_Textmarke("ProjektAnschrift", .PJstrasse & ", " & Trim(Trim(.PJplz) & " " & .PJort))
                            Word_Textmarke("ProjektAnschrift2", .PJstrasse & ", " & Trim(Trim(.PJplz) & " " & .PJort))
                            Word_Textmarke("ProjektAnschrift3", .PJstrasse & ", " & Trim(Trim(.PJplz) & " " & .PJort))
                        Else
                            Word_Textmarke("ProjektAnschrift", Trim(Trim(.PJplz) & " " & .PJort))
                            Word_Textmarke("ProjektAnschrift2", Trim(Trim(.PJplz) & " " & .PJort))
                            Word_Textmarke("ProjektAnschrift3", Trim(Trim(.PJplz) & " " & .PJort))
                        End If

                        Word_Textmarke("BaulosAnschrift", ma.kaBaulosAnschrift)


                        Word_Textmarke("PJstrasse", .PJstrasse)
                        Word_Textmarke("PJort", .PJort)
                        Word_Textmarke("PJplz", .PJplz)
                        Word_Textmarke("Katastralgemeinde", .PJkggemeinde)
                        Word_Textmarke("Grundstücksnummer", .PJgstnummer)
                        Word_Textmarke("Einlagezahl", .PJeinlagezahl)
                        ' The user bookmarks come from gUSR, the logged-in user record, and not
                        ' from the contract.
                        Word_Textmarke("Benutzer", gUSR.USRname)
                        Word_Textmarke("BenutzerKurz", gUSR.USRkurzz)

                        ' All date bookmarks are formatted with gDatfmt, so the date layout in the
                        ' document follows that setting.
                        Word_Textmarke("Datum", Format(ma.MVKdatum, gDatfmt))
                        If neu = False Then
                            ' The GF number is written only when a link was created in this run.
                            ' In the refill path the bookmark keeps its earlier text.
                            Word_Textmarke("GFnummer", gnr.ToString.Trim)
                        End If
                        Word_Textmarke("Mietvertrag", CStr(ma.kaVertragsnr))
                        Word_Textmarke("ListeTops", ma.kaTopsListe)
                        Word_Textmarke("ListeTops1", ma.kaTopsListe)
                        Word_Textmarke("ListeTopsP", ma.kaTopsListeP)
                        Word_Textmarke("ListeTopsP1", ma.kaTopsListeP)
                        Word_Textmarke("ListeTopsAP", ma.kaTopsListeAP)
                        Word_Textmarke("ListeTopsAP1", ma.kaTopsListeAP)

                        Word_Textmarke("ListeTG", ma.kaTGListe)
                        Word_Textmarke("ListeTG1", ma.kaTGListe)
                        Word_Textmarke("ListeTGP", ma.kaTGListeP)
                        Word_Textmarke("ListeTGP1", ma.kaTGListeP)
                        Word_Textmarke("ListeTGAP", ma.kaTGListeAP)
                        Word_Textmarke("ListeTGAP1", ma.kaTGListeAP)


                        ' Money values use "#,###,##0.00", and group and decimal separators follow
                        ' the current culture. Under an English culture, for example, 1234.5
                        ' becomes "1,234.50" and 0 becomes "0.00".
                        Word_Textmarke("NettoMiete", Format(ma.kaTopnetto, "#,###,##0.00"))
                        Word_Textmarke("MwstMiete", Format(ma.kaTopmwst, "#,###,##0.00"))
                        Word_Textmarke("BruttoMiete", Format(ma.kaTopbrutto, "#,###,##0.00"))
                        Word_Textmarke("BruttoMiete2", Format(ma.kaTopbrutto, "#,###,##0.00"))
                        Word_Textmarke("NettoBK", Format(ma.kaTopnettoBK, "#,###,##0.00"))
                        Word_Textmarke("MwstBK", Format(ma.kaTopmwstBK, "#,###,##0.00"))
                        Word_Textmarke("BruttoBK", Format(ma.kaTopbruttoBK, "#,###,##0.00"))
                        Word_Textmarke("BruttoBKa", Format(ma.kaTopbruttoBK, "#,###,##0.00"))
                        ' The totals add the rent part and the BK part before formatting. For
                        ' example, a net rent of 800 and net BK of 150 give NettoGesamt "950.00".
                        Word_Textmarke("NettoGesamt", Format(ma.kaTopnetto + ma.kaTopnettoBK, "#,###,##0.00"))
                        Word_Textmarke("MwstGesamt", Format(ma.kaTopmwst + ma.kaTopmwstBK, "#,###,##0.00"))
                        Word_Textmarke("BruttoGesamt", Format(ma.kaTopbrutto + ma.kaTopbruttoBK, "#,###,##0.00"))

                        Word_Textmarke("NettoMieteTG", Format(ma.kaTopnettoTG, "#,###,##0.00"))
                        Word_Textmarke("MwstMieteTG", Format(ma.kaTopmwstTG, "#,###,##0.00"))
                        Word_Textmarke("BruttoMieteTG", Format(ma.kaTopbruttoTG, "#,###,##0.00"))

                        Word_Textmarke("Vertragsgebühr", Format(ma.kaVertragsgebühr, "#,###,##0.00"))
                        Word_Textmarke("Vertragskosten", Format(ma.kaVertragskosten, "#,###,##0.00"))
                        ' The tax on contract costs uses a fixed 20% and does not use the per-top
                        ' rates. Contract costs of 150 give VertragskostenUSt "30.00" and
                        ' VertragskostenBrutto "180.00".
                        Word_Textmarke("VertragskostenUSt", Format(ma.kaVertragskosten * 0.2, "#,###,##0.00"))
                        Word_Textmarke("VertragskostenBrutto", Format(ma.kaVertragskosten * 1.2, "#,###,##0.00"))
                        Word_Textmarke("Stromakonto", Format(ma.kaStromakonto, "#,###,##0.00"))

                        Word_Textmarke("DatumVertrag", Format(ma.MVKdatum, gDatfmt))
                        Word_Textmarke("DatumVertrag2", Format(ma.MVKdatum, gDatfmt))
                        Word_Textmarke("DatumVertrag3", Format(ma.MVKdatum, gDatfmt))
                        Word_Textmarke("Vertragsbeginn", Format(ma.MVKbeginn, gDatfmt))
                        Word_Textmarke("Vertragsbeginn2", Format(ma.MVKbeginn, gDatfmt))
                        Word_Textmarke("Vertragsbeginn3", Format(ma.MVKbeginn, gDatfmt))
                        Word_Textmarke("Vertragsende", Format(ma.MVKende, gDatfmt))
                        Word_Textmarke("Vertragsende2", Format(ma.MVKende, gDatfmt))
                        Word_Textmarke("Vertragsende3", Format(ma.MVKende, gDatfmt))
                        ' The "##" pattern prints whole numbers without padding, so a term of 12
                        ' gives "12", while a value of 0 gives an empty string.
                        Word_Textmarke("Laufzeit", Format(ma.MVKlaufzeit, "##"))
                        Word_Textmarke("KündigungMonate", Format(ma.MVKkuendigung, "##"))
                        Word_Textmarke("KündigungErste", Format(ma.MVKkuendigung1, gDatfmt))
                        Word_Textmarke("Kaution", Format(ma.MVKkaution, "#,###,##0.00"))
                        ' The deposit is also written out in words by Betrag2Wort with the
                        ' language code "DE", next to the numeric Kaution bookmark.
                        Word_Textmarke("KautionText", syFunktionen.Betrag2Wort(ma.MVKkaution, "DE"))
                        Word_Textmarke("Kautionlaufzeit", Format(ma.MVKkautionlfz, gDatfmt))
                        Word_Textmarke("Mietfälligkeit", Format(ma.MVKmietfaelligkeit, "##"))

                        ' The index values come from rMV as read after the save, not from ma. The
                        ' base index text is looked up under the code table "MVINDEX". The month
                        ' uses the culture's year-month pattern, and a tolerance of 2.5 is written
                        ' as "2.5%".
                        Word_Textmarke("Basisindex", GBO.A_BO.LadeCodebezeichnung("MVINDEX", rMV.MVKvpi, "A"))
                        Word_Textmarke("BasisindexMonat", rMV.MVKvpidatum.ToString("Y"))
                        Word_Textmarke("BasisindexWert", Format(rMV.MVKvpiwert, "####.##"))
                        Word_Textmarke("Toleranz", Format(rMV.MVKvpitoleranz, "####.##") + "%")
                        Word_Textmarke("ErsteIndexierung", rMV.MVKindexanp0.ToShortDateString)

                        ' Three bank blocks are filled from different sources: the tenant's from
                        ' the ma.ra fields, the landlord's from the ma.v fields below, and the
                        ' property manager's from ad5.
                        Word_Textmarke("Konto3z", ma.raKonto3z)
                        Word_Textmarke("Konto1z", ma.raKonto1z)
                        Word_Textmarke("Bankverbindung", ma.raBank)
                        Word_Textmarke("Konto", ma.raKontoIBAN)
                        Word_Textmarke("KontoWortlaut", ma.raKontoWortlaut)
                        Word_Textmarke("Bemerkungen", ma.MVKbemerkungen)

                        ' The landlord's name and address come from ma, while the one-line name,
                        ' telephone, email and Firmenbuch number come from ad3, the first "H"
                        ' address of the contract.
                        Word_Textmarke("VermieterAnschrift", ma.kaVermieterAnschrift)
                        Word_Textmarke("VermieterName", ma.kaVermieterName)
                        Word_Textmarke("VermieterName1zeilig", ad3.aaNameKomplett)
                        Word_Textmarke("VermieterAdresse", ma.kaVermieterStrasseOrt)
                        Word_Textmarke("VermieterStrasseOrt", ma.kaVermieterStrasseOrt)

                        Word_Textmarke("VermieterTelefon", ad3.aaTelefonFirma)
                        Word_Textmarke("VermieterEmail", ad3.aaEmail)
                        Word_Textmarke("VermieterFirmenbuch", ad3.aaFNR)

                        Word_Textmarke("vKonto3z", ma.vKonto3z)
                        Word_Textmarke("vKonto1z", ma.vKonto1z)
                        Word_Textmarke("vBankverbindung", ma.vBank)
                        Word_Textmarke("vKonto", ma.vKontoIBAN)
                        Word_Textmarke("vKontowortlaut", ma.vKontoWortlaut)

                        ' ad5 is built from the project's PJadhausverwaltung address number with
                        ' "H". Only its name and bank fields are placed in the document.
                        Dim ad5 As New GBO.Adresse_aufbereitet(rPJ.PJadhausverwaltung, "H", False, True)
                        Word_Textmarke("HvName", ad5.aaNameoA)
                        Word_Textmarke("HvKonto3z", ad5.aaKonto3z)
                        Word_Textmarke("HvKonto1z", ad5.aaKonto1z)
                        Word_Textmarke("HvBankverbindung", ad5.aaBank)
                        Word_Textmarke("HvKonto", ad5.aaKontoIBAN)

                        ' Each tenant field exists in two forms, suffix 1 and suffix 2, for the
                        ' two tenant addresses. The values come from ma, not from ad1 and ad2.
                        Word_Textmarke("Anrede1", ma.kaAnrede1)
                        Word_Textmarke("Anrede2", ma.kaAnrede2)
                        Word_Textmarke("Vorname1", ma.kaVname1)
                        Word_Textmarke("Vorname2", ma.kaVname2)
                        Word_Textmarke("Familienname1", ma.kaFname1)
                        Word_Textmarke("Familienname2", ma.kaFname2)
                        Word_Textmarke("Geburtsname1", ma.kaMname1)
                        Word_Textmarke("Geburtsname2", ma.kaMname2)
                        Word_Textmarke("Titel1", ma.kaTitel1)
                        Word_Textmarke("Titel2", ma.kaTitel2)
                        Word_Textmarke("Geburtsdatum1", ma.kaGebdat1)
                        Word_Textmarke("Geburtsdatum2", ma.kaGebdat2)
                        Word_Textmarke("Geburtsort1", ma.kaGebort1)
                        Word_Textmarke("Geburtsort2", ma.kaGebort2)
                        Word_Textmarke("SVNR1", ma.kaSvnr1)
                        Word_Textmarke("SVNR2", ma.kaSvnr2)
                        Word_Textmarke("Beruf1", ma.kaBeruf1)
                        Word_Textmarke("Beruf2", ma.kaBeruf2)
                        Word_Textmarke("Staatsb1", ma.kaStaatsb1)
                        Word_Textmarke("Staatsb2", ma.kaStaatsb2)
                        Word_Textmarke("Anschrift1", ma.kaAnschrift1)
                        Word_Textmarke("Anschrift2", ma.kaAnschrift2)
                        Word_Textmarke("Land1", ma.kaLandBez1)
                        Word_Textmarke("Land2", ma.kaLandBez2)
                        Word_Textmarke("Telefon1", ma.kaTelefon1)
                        Word_Textmarke("Telefon2", ma.kaTelefon2)
                        Word_Textmarke("TelefonFirma1", ma.kaTelefonFirma1)
                        Word_Textmarke("TelefonFirma2", ma.kaTelefonFirma2)
                        Word_Textmarke("Tel1", ma.kaTel1)
                        Word_Textmarke("Tel2", ma.kaTel2)
                        Word_Textmarke("Mobil1", ma.kaMobil1)
                        Word_Textmarke("Mobil2", ma.kaMobil2)
                        Word_Textmarke("TelFirma1", ma.kaTel1Firma)
                        Word_Textmarke("TelFirma2", ma.kaTel2Firma)
                        Word_Textmarke("MobilFirma1", ma.kaMobil1Firma)
                        Word_Textmarke("MobilFirma2", ma.kaMobil2Firma)
                        Word_Textmarke("Fax1", ma.kaFax1)
                        Word_Textmarke("Fax2", ma.kaFax2)
                        Word_Textmarke("eMail1", ma.kaEmail1)
                        Word_Textmarke("eMail2", ma.kaEmail2)
                        Word_Textmarke("Familienstand1", ma.kaFamstand1)
                        Word_Textmarke("Familienstand2", ma.kafamstand2)
                        Word_Textmarke("MieterUID1", ma.raUid1)
                        Word_Textmarke("MieterUID2", ma.raUid2)

                        Word_Textmarke("Name1vollständig", ma.kaName1Komplett)
                        Word_Textmarke("Name2vollständig", ma.kaName2Komplett)
                        Word_Textmarke("MieterName1", ma.kaMieter1)
                        Word_Textmarke("MieterName2", ma.kaMieter2)
                        Word_Textmarke("Name1", ma.raName1)
                        Word_Textmarke("Name2", ma.raName2)
                        Word_Textmarke("Name1oA", ma.raName1oA)
                        Word_Textmarke("Name2oA", ma.raName2oA)
                        Word_Textmarke("Anschrift1einz", ma.kaAnschrift1einz)
                        Word_Textmarke("Anschrift2einz", ma.kaAnschrift2einz)


                        Word_Textmarke("Firmenbuch1", ad1.aaFNR)
                        Word_Textmarke("Firmenbuch2", ad2.aaFNR)


                        ' mit "a" am Schluss ohne angeschlossene TG
                        Word_Textmarke("Anrede1a", ma.kaAnrede1)
                        ' The values are identical to the unsuffixed set above; only the bookmark
                        ' names differ, so the template alone decides where each set appears.
                        Word_Textmarke("Anrede2a", ma.kaAnrede2)
                        Word_Textmarke("Vorname1a", ma.kaVname1)
                        Word_Textmarke("Vorname2a", ma.kaVname2)
                        Word_Textmarke("Familienname1a", ma.kaFname1)
                        Word_Textmarke("Familienname2a", ma.kaFname2)
                        Word_Textmarke("Geburtsname1a", ma.kaMname1)
                        Word_Textmarke("Geburtsname2a", ma.kaMname2)
                        Word_Textmarke("Titel1a", ma.kaTitel1)
                        Word_Textmarke("Titel2a", ma.kaTitel2)
                        Word_Textmarke("Geburtsdatum1a", ma.kaGebdat1)
                        Word_Textmarke("Geburtsdatum2a", ma.kaGebdat2)
                        Word_Textmarke("Geburtsort1a", ma.kaGebort1)
                        Word_Textmarke("Geburtsort2a", ma.kaGebort2)
                        Word_Textmarke("SVNR1a", ma.kaSvnr1)
                        Word_Textmarke("SVNR2a", ma.kaSvnr2)
                        Word_Textmarke("Beruf1a", ma.kaBeruf1)
                        Word_Textmarke("Beruf2a", ma.kaBeruf2)
                        Word_Textmarke("Staatsb1a", ma.kaStaatsb1)
                        Word_Textmarke("Staatsb2a", ma.kaStaatsb2)
                        Word_Textmarke("Anschrift1a", ma.kaAnschrift1)
                        Word_Textmarke("Anschrift2a", ma.kaAnschrift2)
                        Word_Textmarke("Land1a", ma.kaLandBez1)
                        Word_Textmarke("Land2a", ma.kaLandBez2)
                        Word_Textmarke("Telefon1a", ma.kaTelefon1)
                        Word_Textmarke("Telefon2a", ma.kaTelefon2)
                        Word_Textmarke("TelefonFirma1a", ma.kaTelefonFirma1)
                        Word_Textmarke("TelefonFirma2a", ma.kaTelefonFirma2)
                        Word_Textmarke("Tel1a", ma.kaTel1)
                        Word_Textmarke("Tel2a", ma.kaTel2)
                        Word_Textmarke("Mobil1a", ma.kaMobil1)
                        Word_Textmarke("Mobil2a", ma.kaMobil2)
                        Word_Textmarke("TelFirma1a", ma.kaTel1Firma)
                        Word_Textmarke("TelFirma2a", ma.kaTel2Firma)
                        Word_Textmarke("MobilFirma1a", ma.kaMobil1Firma)
                        Word_Textmarke("MobilFirma2a", ma.kaMobil2Firma)
                        Word_Textmarke("Fax1a", ma.kaFax1)
                        Word_Textmarke("Fax2a", ma.kaFax2)
                        Word_Textmarke("eMail1a", ma.kaEmail1)
                        Word_Textmarke("eMail2a", ma.kaEmail2)
                        Word_Textmarke("Familienstand1a", ma.kaFamstand1)
                        Word_Textmarke("Familienstand2a", ma.kafamstand2)
                        Word_Textmarke("MieterUID1a", ma.raUid1)
                        Word_Textmarke("MieterUID2a", ma.raUid2)

                        Word_Textmarke("Name1vollständiga", ma.kaName1Komplett)
                        Word_Textmarke("Name2vollständiga", ma.kaName2Komplett)
                        Word_Textmarke("MieterName1a", ma.kaMieter1)
                        Word_Textmarke("MieterName2a", ma.kaMieter2)
                        Word_Textmarke("Name1a", ma.raName1)
                        Word_Textmarke("Name2a", ma.raName2)
                        Word_Textmarke("Name1oAa", ma.raName1oA)
                        Word_Textmarke("Name2oAa", ma.raName2oA)
                        Word_Textmarke("Anschrift1einza", ma.kaAnschrift1einz)
                        Word_Textmarke("Anschrift2einza", ma.kaAnschrift2einz)

                        ' Mieter and Mieter1, MieteroA and MieteroA1, and the two
                        ' MieterMitAnschrift bookmarks receive the same values under separate
                        ' names.
                        Word_Textmarke("Mieter", ma.baBankNamenMieter)
                        Word_Textmarke("MieteroA", ma.baBankNamenMieteroA)
                        Word_Textmarke("MieterMitAnschrift", ma.kaMieterKomplett)
                        Word_Textmarke("Mieter1", ma.baBankNamenMieter)
                        Word_Textmarke("MieteroA1", ma.baBankNamenMieteroA)
                        Word_Textmarke("MieterMitAnschrift1", ma.kaMieterKomplett)
                        Word_Textmarke("Mieter1einz", ma.kaMieter1de)
                        Word_Textmarke("Mieter2einz", ma.kaMieter2de)

                    End With
                    '---------------------------------------------------------------------------------------
                    ' Top-Liste in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("TopListe") Then

                        Try
                            ' Every table block follows this pattern. The bookmark is emptied
                            ' through Word_Textmarke, a refill first removes the old table through
                            ' Word_DeleteTable, and the rows are then typed at WordApp.Selection.
                            ' The order of TypeText and MoveRight calls must match the column
                            ' order of the template table. An exception shows a message naming the
                            ' bookmark and stops only that list; the lists that follow still run.
                            Word_Textmarke("TopListe", "")
                            If neu = True Then Word_DeleteTable("")
                            ' The loop runs a from 1 to the number of tops and reads index a - 1.
                            ' With no tops nothing is typed and only the emptied bookmark remains.
                            ' The first top uses the row already present, and each later top
                            ' inserts a new row first.
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                ' The unit record is read for each top from the project number and
                                ' the unit number stored on the contract line. Its type and fields
                                ' drive the labels in the row.
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                ' The label depends on the unit type and number. When the _3
                                ' lookup of the unit type is "1" and the unit number does not
                                ' begin with "TOP" in any letter case, the label is type name & "
                                ' Top " & parifizierung. For example, unit number "W7" with
                                ' parifizierung "7" gives "<type> Top 7", while unit number "top
                                ' 7" gives "<type> 7".
                                If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rT.TOPeinheitenart, "A") = "1" And rT.TOPeinheitennr.ToUpper.StartsWith("TOP") = False Then
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPparifizierung)
                                Else
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " " & rT.TOPparifizierung)
                                End If
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText("Miete")
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(rPJ.PJwcd)
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                ' Net amount, rate and VAT are typed only when the rate is above
                                ' 0, but MoveRight still passes over their cells. A top with rate
                                ' 0 and gross 500 therefore shows only "500.00" in the last
                                ' column.
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTnetto, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwstproz, "#0.0") & "%")
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwst, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(Format(rMVT.MVTbrutto, "#,###,##0.00"))
                                ' A top with a non-zero MVTnetto2 gets a second row labelled "BK".
                                ' Its first cell holds a single space, and it is filled with the
                                ' second set of amounts under the same rate rule, using
                                ' MVTmwstproz2.
                                If rMVT.MVTnetto2 <> 0 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                    WordApp.Selection.TypeText(" ")
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText("BK")
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText(rPJ.PJwcd)
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTnetto2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwstproz2, "#0.0") & "%")
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwst2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText(Format(rMVT.MVTbrutto2, "#,###,##0.00"))
                                End If

                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopListe«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If
                    '---------------------------------------------------------------------------------------
                    ' Top-Liste in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("TopListeMiete") Then

                        Try


                            ' This list has the same label rule and amount rule as TopListe, but
                            ' it has no "Miete" column and no BK rows, so each top occupies
                            ' exactly one row.
                            Word_Textmarke("TopListeMiete", "")
                            If neu = True Then Word_DeleteTable("")
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rT.TOPeinheitenart, "A") = "1" And rT.TOPeinheitennr.ToUpper.StartsWith("TOP") = False Then
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPparifizierung)
                                Else
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " " & rT.TOPparifizierung)
                                End If
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(rPJ.PJwcd)
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTnetto, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwstproz, "#0.0") & "%")
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                If rMVT.MVTmwstproz > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwst, "#,###,##0.00"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(Format(rMVT.MVTbrutto, "#,###,##0.00"))
                                a = a + 1
                            Loop

                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeMiete«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '---------------------------------------------------------------------------------------
                    ' Top-Liste in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("TopListeBK") Then

                        Try
                            Word_Textmarke("TopListeBK", "")
                            If neu = True Then Word_DeleteTable("")
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                ' Only tops with a non-zero MVTnetto2 get text in this BK-only
                                ' list. The row insertion above still depends on a, the position
                                ' of the top, and not on whether text is written.
                                If rMVT.MVTnetto2 <> 0 Then
                                    If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rT.TOPeinheitenart, "A") = "1" And rT.TOPeinheitennr.ToUpper.StartsWith("TOP") = False Then
                                        WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPparifizierung)
                                    Else
                                        WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " " & rT.TOPparifizierung)
                                    End If
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText(rPJ.PJwcd)
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTnetto2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwstproz2, "#0.0") & "%")
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    If rMVT.MVTmwstproz2 > 0 Then WordApp.Selection.TypeText(Format(rMVT.MVTmwst2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText(Format(rMVT.MVTbrutto2, "#,###,##0.00"))
                                End If
                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopListeBK«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    If WordDoc.Bookmarks.Exists("TopListe4") Then

                        Try
                            ' This list has two columns per top: the type name from the code table
                            ' and the raw unit number.
                            Word_Textmarke("TopListe4", "")
                            If neu = True Then Word_DeleteTable("")
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(rT.TOPeinheitennr)
                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopListe4«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try

                    End If

                    '---------------------------------------------------------------------------------------
                    ' KOMPLETTE Top-Liste in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("GoetheEinheiten") Then

                        Try
                            Word_Textmarke("GoetheEinheiten", "")
                            If neu = True Then Word_DeleteTable("")
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                ' A unit whose _5 lookup of the type is "P" gets the fixed text
                                ' "Kfz-Stellplatz". Every other type gets its _2 description.
                                If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "P" Then
                                    WordApp.Selection.TypeText("Kfz-Stellplatz")
                                Else
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                                End If
                                WordApp.Selection.MoveRight(12)  'a.selection.hat 12 spalten
                                ' The second column holds the parifizierung, except for unit type
                                ' "K", which shows the unit number instead.
                                If rT.TOPeinheitenart <> "K" Then
                                    WordApp.Selection.TypeText(rT.TOPparifizierung)
                                Else
                                    WordApp.Selection.TypeText(rT.TOPeinheitennr)
                                End If
                                WordApp.Selection.MoveRight(12)
                                ' Both branches advance the selection by five cells, so the plan
                                ' text after the branch always lands in the same last column. The
                                ' branch for _3 equal to "1" fills floor, two "..." placeholders,
                                ' rooms and balcony or terrace. The other branch fills floor and
                                ' type name and leaves the remaining cells empty.
                                If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rT.TOPeinheitenart, "A") = "1" Then
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rT.TOPgeschoss, "A"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText("...")
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText("...")
                                    WordApp.Selection.MoveRight(12)
                                    ' Whole room counts print without decimals and others with one
                                    ' decimal. For example, 3 becomes "3" and 2.5 becomes "2.5",
                                    ' with the culture's decimal mark.
                                    If System.Math.Ceiling(rT.TOPzimmer) = System.Math.Floor(rT.TOPzimmer) Then
                                        WordApp.Selection.TypeText(Format(rT.TOPzimmer, "#"))
                                    Else
                                        WordApp.Selection.TypeText(Format(rT.TOPzimmer, "#.0"))
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    ' The text depends on which areas are above zero: both give
                                    ' "Balkon+Terrasse", only one gives its name, and neither
                                    ' leaves the cell empty.
                                    If rT.TOPbalkon > 0 Then
                                        If rT.TOPterasse > 0 Then
                                            WordApp.Selection.TypeText("Balkon+Terrasse")
                                        Else
                                            WordApp.Selection.TypeText("Balkon")
                                        End If
                                    Else
                                        If rT.TOPterasse > 0 Then
                                            WordApp.Selection.TypeText("Terrasse")
                                        End If
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                Else
                                    WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rT.TOPgeschoss, "A"))
                                    WordApp.Selection.MoveRight(12)
                                    If rT.TOPeinheitenart <> "K" Then
                                        WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.MoveRight(12)
                                End If
                                ' The plan reference depends only on the unit type code. "W" and
                                ' "K" have their own wording, and every other type gets the "grün
                                ' umrandet" text.
                                Select Case rT.TOPeinheitenart
                                    Case "W"
                                        WordApp.Selection.TypeText("In den Plänen Anlage A grün dargelegt")
                                    Case "K"
                                        WordApp.Selection.TypeText("In den Plänen Anlage A blau umrandet")
                                    Case Else
                                        WordApp.Selection.TypeText("In den Plänen Anlage A grün umrandet")
                                End Select

                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »GoetheEinheiten«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '---------------------------------------------------------------------------------------
                    ' KOMPLETTE MIETZAHLUNG in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("GoetheMiete") Then

                        Try
                            Word_Textmarke("GoetheMiete", "")
                            If neu = True Then Word_DeleteTable("")
                            ' b counts only the rows actually written, so a new row is inserted
                            ' only after the first written row. Tops without a positive gross rent
                            ' are skipped and leave no empty rows.
                            Dim b As Long = 0
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If rMVT.MVTbrutto > 0 Then

                                    b += 1
                                    If b > 1 Then
                                        WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                        WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                    End If
                                    ' Only unit types whose _5 lookup gives "W" or "P" get a
                                    ' label. Any other type leaves the first cell empty, but its
                                    ' amount and "EUR" are still written.
                                    If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "W" Then
                                        WordApp.Selection.TypeText("für die Wohnung " & rT.TOPparifizierung)
                                    End If
                                    If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "P" Then
                                        WordApp.Selection.TypeText("für den Kfz-Stellplatz " & rT.TOPparifizierung)
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(rMVT.MVTbrutto, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText("EUR")
                                End If
                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »GoetheMiete«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '---------------------------------------------------------------------------------------
                    ' KOMPLETTE MIETZAHLUNG in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("GoetheBK") Then

                        Try
                            Word_Textmarke("GoetheBK", "")
                            If neu = True Then Word_DeleteTable("")
                            ' This list applies the same counting and labelling as GoetheMiete to
                            ' the BK gross amount MVTbrutto2.
                            Dim b As Long = 0
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If rMVT.MVTbrutto2 > 0 Then
                                    b += 1
                                    If b > 1 Then
                                        WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                        WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                    End If
                                    If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "W" Then
                                        WordApp.Selection.TypeText("für die Wohnung " & rT.TOPparifizierung)
                                    End If
                                    If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "P" Then
                                        WordApp.Selection.TypeText("für den Kfz-Stellplatz " & rT.TOPparifizierung)
                                    End If
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(Format(rMVT.MVTbrutto2, "#,###,##0.00"))
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText("EUR")
                                End If
                                a = a + 1
                            Loop


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »GoetheBK«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    '---------------------------------------------------------------------------------------
                    ' TOP-Liste in Brief einsetzen
                    '---------------------------------------------------------------------------------------
                    If WordDoc.Bookmarks.Exists("TopsPuR") Then

                        Dim addgar As Boolean = False

                        Try

                            ' tg is built once for the whole project before the loop. Its xxNWges
                            ' value is the denominator shown after each unit's nutzwert.
                            Dim tg As New GBO.Einheiten_Summen(rPJ.PJprojektnr, rPJ.PJland3, "0", "1", "", "Brutto", True)

                            Word_Textmarke("TopsPuR", "")
                            If neu = True Then Word_DeleteTable("")
                            Dim i As Long = ma.kaTops.Count
                            Dim a As Long = 1
                            Do Until a > i
                                rMVT = ma.kaTops(a - 1)
                                rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                                If a > 1 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                End If
                                WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                WordApp.Selection.TypeText(rT.TOPeinheitennr)
                                WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                ' Units with a non-zero nutzwert get "NW" and a fraction built by
                                ' plain string concatenation. For example, a nutzwert of 85 with
                                ' xxNWges of 10000 gives "85 / 10000".
                                If rT.TOPnutzwert <> 0 Then
                                    WordApp.Selection.TypeText("NW")
                                    WordApp.Selection.MoveRight(12) 'a.selection.hat 12 spalten
                                    WordApp.Selection.TypeText(rT.TOPnutzwert & " / " & tg.xxNWges)
                                End If
                                ' A unit whose _5 lookup gives "W" and which has a non-zero cellar
                                ' area gets an extra "Kellerlager" row repeating the unit number.
                                If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "W" And rT.TOPkellerabteil <> 0 Then
                                    WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                    WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                    WordApp.Selection.TypeText("Kellerlager")
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.MoveRight(12)
                                    WordApp.Selection.TypeText(rT.TOPeinheitennr)
                                    WordApp.Selection.MoveRight(12)
                                End If
                                ' The garden is only noted during the loop. However many units
                                ' have a garden, exactly one "Garten" row is appended after the
                                ' last unit.
                                If GBO.A_BO.LadeCodebezeichnung_5("EINHEITENART", rT.TOPeinheitenart) = "W" And rT.TOPgarten <> 0 Then
                                    addgar = True
                                End If


                                a = a + 1
                            Loop
                            If addgar = True Then
                                WordApp.Selection.InsertRowsBelow(1) 'neue zeile einfügen
                                WordApp.Selection.MoveStart(10) 'cursor gleich in erste zelle
                                WordApp.Selection.TypeText("Garten")
                                WordApp.Selection.MoveRight(12)
                                WordApp.Selection.MoveRight(12)
                            End If


                        Catch ex As Exception
                            MsgBox("Fehler bei Verarbeitung der Textmarke »TopsPuR«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                        End Try
                    End If

                    ' balkter is filled from the first top only and written to BalkonTerrasse
                    ' after the loop.
                    Dim balkter As String = ""

                    Dim ii As Long = ma.kaTops.Count
                    Dim aa As Long = 1
                    ' For each top, bookmarks are named "TOP" plus its position plus a suffix. For
                    ' example, the second top fills "TOP2", "TOP2netto", "TOP2bruttoBK" and so on.
                    ' This loop runs in both the create path and the refill path.
                    Do Until aa > ii
                        rMVT = ma.kaTops(aa - 1)
                        rT = rT.Read_TOPS(ma.kaProjektnr, rMVT.MVTeinheitennr, "")
                        Word_Textmarke("TOP" & aa, rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "a", rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "b", rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "c", rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "d", rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "bezeichnung", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                        Word_Textmarke("TOP" & aa & "bezeichnunga", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                        Word_Textmarke("TOP" & aa & "bezeichnungb", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A"))
                        Word_Textmarke("TOP" & aa & "text", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "texta", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "textb", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", rT.TOPeinheitenart, "A") & " Top " & rT.TOPeinheitennr)
                        Word_Textmarke("TOP" & aa & "Par", rT.TOPparifizierung)
                        Word_Textmarke("TOP" & aa & "Para", rT.TOPparifizierung)
                        Word_Textmarke("TOP" & aa & "Parb", rT.TOPparifizierung)
                        Word_Textmarke("TOP" & aa & "netto", Format(rMVT.MVTnetto, "#,###,##0.00"))
                        ' Rates are written in two forms: 20 gives "20.00" for mwstproz and "20"
                        ' for mwstproz0. The same applies to the BK rate.
                        Word_Textmarke("TOP" & aa & "mwstproz", Format(rMVT.MVTmwstproz, "#0.00"))
                        Word_Textmarke("TOP" & aa & "mwstproz0", Format(rMVT.MVTmwstproz, "#0"))
                        Word_Textmarke("TOP" & aa & "mwst", Format(rMVT.MVTmwst, "#,###,##0.00"))
                        Word_Textmarke("TOP" & aa & "brutto", Format(rMVT.MVTbrutto, "#,###,##0.00"))
                        Word_Textmarke("TOP" & aa & "nettoBK", Format(rMVT.MVTnetto2, "#,###,##0.00"))
                        Word_Textmarke("TOP" & aa & "mwstprozBK", Format(rMVT.MVTmwstproz2, "#0.00"))
                        Word_Textmarke("TOP" & aa & "mwstproz0BK", Format(rMVT.MVTmwstproz2, "#0"))
                        Word_Textmarke("TOP" & aa & "mwstBK", Format(rMVT.MVTmwst2, "#,###,##0.00"))
                        Word_Textmarke("TOP" & aa & "bruttoBK", Format(rMVT.MVTbrutto2, "#,###,##0.00"))
                        ' The rent per square metre is computed only for a positive living area,
                        ' which avoids a division by zero. For example, gross 850 over 68 m²
                        ' rounds to 12.5 and is written "12.50".
                        If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & aa & "mieteprom2", Format(syFunktionen.MathRound((rMVT.MVTbrutto / rT.TOPwohnflaeche), 2), "#,##0.00"))
                        If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & aa & "bkprom2", Format(syFunktionen.MathRound((rMVT.MVTbrutto2 / rT.TOPwohnflaeche), 2), "#,##0.00"))
                        ' The floor is looked up twice in the GESCHOSS code table: through
                        ' LadeCodebezeichnung for geschoss and through LadeCodebezeichnung_2 for
                        ' geschossLang.
                        Word_Textmarke("TOP" & aa & "geschoss", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rT.TOPgeschoss, "A"))
                        Word_Textmarke("TOP" & aa & "geschossLang", GBO.A_BO.LadeCodebezeichnung_2("GESCHOSS", rT.TOPgeschoss, "A"))
                        Word_Textmarke("TOP" & aa & "sonstigeText", GBO.A_BO.LadeCodebezeichnung_2("SONSTFLAECHE", rT.TOPsonstflaeche, "A"))
                        Word_Textmarke("TOP" & aa & "strasse", rT.TOPstrasse)
                        Word_Textmarke("TOP" & aa & "plz", rT.TOPplz)
                        Word_Textmarke("TOP" & aa & "ort", rT.TOPort)
                        Word_Textmarke("TOP" & aa & "beschreibung", rT.TOPobjekt)
                        Word_Textmarke("TOP" & aa & "ausstattung", rT.TOPausstattung)
                        Word_Textmarke("TOP" & aa & "bemerkung", rT.TOPvkbemnetto)
                        Word_Textmarke("TOP" & aa & "EHtgplatz", rT.TOPeinheitennrTG)
                        Word_Textmarke("TOP" & aa & "EHkeller", rT.TOPeinheitennrKE)
                        Word_Textmarke("TOP" & aa & "nutzwert", CStr(rT.TOPnutzwert))
                        ' Room counts follow the same whole or one-decimal rule as
                        ' GoetheEinheiten. For example, 3 gives "3-Zimmer" and "3", while 2.5
                        ' gives "2.5-Zimmer" and "2.5".
                        If System.Math.Ceiling(rT.TOPzimmer) = System.Math.Floor(rT.TOPzimmer) Then
                            Word_Textmarke("TOP" & aa & "zimmer", Format(rT.TOPzimmer, "#") + "-Zimmer")
                            Word_Textmarke("TOP" & aa & "zimmerAnzahl", Format(rT.TOPzimmer, "#"))
                        Else
                            Word_Textmarke("TOP" & aa & "zimmer", Format(rT.TOPzimmer, "#.0") + "-Zimmer")
                            Word_Textmarke("TOP" & aa & "zimmerAnzahl", Format(rT.TOPzimmer, "#.0"))
                        End If
                        If aa = 1 Then
                            If rT.TOPbalkon > 0 Then
                                balkter = " [und Balkon]"
                                If rT.TOPterasse > 0 Then balkter = " [und Balkon/Terrasse]"
                            Else
                                If rT.TOPterasse > 0 Then balkter = " [und Terrasse]"
                            End If
                        End If
                        ' suv is never reset inside the loop, so a single top with "J" is enough
                        ' to trigger the SUV sentence.
                        If rT.TOPtgsuv = "J" Then suv = True
                        '-------
                        If Programmoptionen.PARSY4.x4 <> "J" Then
                            If Programmoptionen.PARSY6.x6 <> "N" Then
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & aa & "wohnfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                If rT.TOPnutzflaeche > 0 Then Word_Textmarke("TOP" & aa & "fläche", Format(rT.TOPnutzflaeche, "###,##0.00"))
                                If rT.TOPgarten > 0 Then Word_Textmarke("TOP" & aa & "garten", Format(rT.TOPgarten, "###,##0.00"))
                                If rT.TOPterasse > 0 Then Word_Textmarke("TOP" & aa & "terrasse", Format(rT.TOPterasse, "###,##0.00"))
                                If rT.TOPbalkon > 0 Then Word_Textmarke("TOP" & aa & "balkon", Format(rT.TOPbalkon, "###,##0.00"))
                                If rT.TOPkellerabteil > 0 Then Word_Textmarke("TOP" & aa & "keller", Format(rT.TOPkellerabteil, "###,##0.00"))
                                If rT.TOPloggia > 0 Then Word_Textmarke("TOP" & aa & "loggia", Format(rT.TOPloggia, "###,##0.00"))
                                If rT.TOPsonstige > 0 Then Word_Textmarke("TOP" & aa & "sonstige", Format(rT.TOPsonstige, "###,##0.00"))
                                ' The garden sentence is written for the first top with a positive
                                ' garden area only; gartenfl blocks every later top.
                                If rT.TOPgarten > 0 And gartenfl = False Then
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten, "###,##0.00")) & " m².")
                                    gartenfl = True
                                End If
                            Else
                                ' In this branch zero areas are written too, so a missing balcony
                                ' shows as "0.00". The garden sentence is written for the first
                                ' top even when its garden area is 0.
                                Word_Textmarke("TOP" & aa & "wohnfläche", Format(rT.TOPwohnflaeche, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "fläche", Format(rT.TOPnutzflaeche, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "garten", Format(rT.TOPgarten, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "terrasse", Format(rT.TOPterasse, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "balkon", Format(rT.TOPbalkon, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "keller", Format(rT.TOPkellerabteil, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "loggia", Format(rT.TOPloggia, "###,##0.00"))
                                Word_Textmarke("TOP" & aa & "sonstige", Format(rT.TOPsonstige, "###,##0.00"))
                                If gartenfl = False Then
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten, "###,##0.00")) & " m².")
                                    gartenfl = True
                                End If
                            End If
                        Else
                            If Programmoptionen.PARSY6.x6 <> "N" Then
                                ' Subtracting 0.49 before whole-number formatting shows about the
                                ' integer part of a two-decimal area. For example, 72.00 becomes
                                ' 71.51 and 72.98 becomes 72.49, and both print as "72", while
                                ' 73.00 becomes 72.51 and prints as "73".
                                If rT.TOPwohnflaeche > 0 Then Word_Textmarke("TOP" & aa & "wohnfläche", Format(rT.TOPwohnflaeche - 0.49, "###,##0"))
                                If rT.TOPnutzflaeche > 0 Then Word_Textmarke("TOP" & aa & "fläche", Format(rT.TOPnutzflaeche - 0.49, "###,##0"))
                                If rT.TOPgarten > 0 Then Word_Textmarke("TOP" & aa & "garten", Format(rT.TOPgarten - 0.49, "###,##0"))
                                If rT.TOPterasse > 0 Then Word_Textmarke("TOP" & aa & "terrasse", Format(rT.TOPterasse - 0.49, "###,##0"))
                                If rT.TOPbalkon > 0 Then Word_Textmarke("TOP" & aa & "balkon", Format(rT.TOPbalkon - 0.49, "###,##0"))
                                If rT.TOPkellerabteil > 0 Then Word_Textmarke("TOP" & aa & "keller", Format(rT.TOPkellerabteil - 0.49, "###,##0"))
                                If rT.TOPloggia > 0 Then Word_Textmarke("TOP" & aa & "loggia", Format(rT.TOPloggia - 0.49, "###,##0"))
                                If rT.TOPsonstige > 0 Then Word_Textmarke("TOP" & aa & "sonstige", Format(rT.TOPsonstige - 0.49, "###,##0"))
                                If rT.TOPgarten > 0 And gartenfl = False Then
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten - 0.49, "###,##0")) & " m².")
                                    gartenfl = True
                                End If
                            Else
                                Word_Textmarke("TOP" & aa & "wohnfläche", Format(rT.TOPwohnflaeche - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "fläche", Format(rT.TOPnutzflaeche - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "garten", Format(rT.TOPgarten - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "terrasse", Format(rT.TOPterasse - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "balkon", Format(rT.TOPbalkon - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "keller", Format(rT.TOPkellerabteil - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "loggia", Format(rT.TOPloggia - 0.49, "###,##0"))
                                Word_Textmarke("TOP" & aa & "sonstige", Format(rT.TOPsonstige - 0.49, "###,##0"))
                                If gartenfl = False Then
                                    Word_Textmarke("Gartenfläche", "Der Gartenanteil berträgt ca. " & Trim(Format(rT.TOPgarten - 0.49, "###,##0")) & " m².")
                                    gartenfl = True
                                End If
                            End If
                        End If
                        '-------
                        aa = aa + 1
                    Loop
                    ' BalkonTerrasse is written once after the loop and stays empty when the first
                    ' top has neither balcony nor terrace.
                    Word_Textmarke("BalkonTerrasse", balkter)
                    If suv = True Then Word_Textmarke("SUVnein", "Dem Mieter ist bekannt, dass die Tiefgarage über ein Mehrfachparkersystem bzw. Duplexparker verfügt und dass der hier angemietete Kfz-Stellplatz sich aufgrund seiner Maße und/oder Traglast nicht zum Abstellen eines SUV eignet.")


                    Try
                        ' The second field update runs after every bookmark and table has been
                        ' filled. As with the first, any failure is swallowed.
                        WordDoc.Fields.Update()
                    Catch

                    End Try
                    ' Protection is restored with the type read before filling, and only if the
                    ' document was protected to begin with.
                    If wdold > 0 Then WordDoc.Protect(wdold)
                    ' The filled document is saved under pfad and closed with False, so no save
                    ' prompt appears. It is then reopened for viewing after Word is released.
                    WordDoc.Save()
                    WordDoc.Close(False)
                    WordDoc = Nothing

                    ' wordAktiv is cleared after cleanup, so the error handler does not close or
                    ' release Word a second time.
                    Word_Cleanup()
                    wordAktiv = False
                End If

                ' Wizard ENDE
                '---------------------------------------------------------------------------------------------------
                syFunktionen.P_OpenFile(pfad, "VIEW")

            Catch ex As Exception
                ' Any failure in the steps above ends here with the full exception text. Word is
                ' cleaned up here if this run reached it and did not clean it up yet.
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragEdit_Click")
                If wordAktiv Then
                    Try
                        ' The close and the cleanup are wrapped separately, so a failing close
                        ' still lets Word_Cleanup run. The document is closed with False, so
                        ' unsaved changes are discarded.
                        If WordDoc IsNot Nothing Then WordDoc.Close(False)
                    Catch
                    End Try
                    WordDoc = Nothing
                    Try
                        Word_Cleanup()
                    Catch
                    End Try
                End If
            End Try

        End If

    End Sub
#End Region

End Class
