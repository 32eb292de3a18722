' Creates, refreshes or just opens the Word document for one special request (Sonderwunsch) of a
' purchase contract, then shows it through P_OpenFile. On first use it links a new document
' through GFALL_verlinken, saves the returned numbers on the request, opens the file in Word over
' COM and fills headers, footers and bookmarks. These come from the project, the builder's
' address, the buyers, the unit and a table of all units of the contract. WordApp, WordDoc and
' IstGeladen live outside this method: it sets them before calling the Word_ helpers and clears
' WordDoc before Word_Cleanup.
Option Strict Off
Option Explicit On

Imports GBO
Imports VELLENIA
Imports GBO.A_Translation
Imports Microsoft.VisualBasic.DateAndTime

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Partial Public Class KVERTRAG_SWK_DTL
	Inherits System.Windows.Forms.UserControl

#Region "Schaltflächen"
	
	''' <summary>
	''' Three paths depend on the button caption and the link number. With caption "Dokument
	''' aktualisieren", neu is True and the existing file is refilled. With txtKSKgfnummer 0 and any
	''' other caption, a new document is linked and filled. With a number above 0 and any other
	''' caption, the file is only opened for viewing. For example, a first click with number 0
	''' creates and fills the document; a later click with number 5 runs only the MIVILOR read and
	''' P_OpenFile.
	''' </summary>
	Private Sub cmdSonderwunschEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSonderwunschEdit.Click
		Dim xStoreid, xRecID As Long
		Dim doc2file As String
		Dim MIVILOR As New GBO.MIVILOR
		Dim anz As Long
		Dim c As Long
		Dim neu As Boolean
		Dim pflr As Integer
		
		' sender is read late bound (Option Strict Off), so any control with a matching Text
		' switches to refresh mode.
		If sender.text = "Dokument aktualisieren" Then
			neu = True
		End If
		
		Try
			' When a link already exists, the path is gFilePath plus the file name stored in the
			' MIVILOR record for the saved store id; both refresh and view-only rely on this path.
			If txtKSKgfnummer.Value > 0 Then
				MIVILOR = MIVILOR.Read_MIVILOR(CLng(txtKSKstoreid.Value))
				doc2file = gFilePath & MIVILOR.STfilename
			End If
			
			' Both operands of Or are evaluated; the block runs for a new document or a refresh,
			' while a linked document without refresh goes straight to viewing.
			If txtKSKgfnummer.Value = 0 Or neu Then
				If Not neu Then
					' Exit stays disabled while a new document is built; it is re-enabled below
					' only when linking returns no number.
					cmdExit.Enabled = False
				End If
				
				' The builder's address is prepared before Word starts and is used later for the
				' Bauherr bookmarks.
				Dim cAdr_A As New Adresse_aufbereitet(rPJ.PJadbauherr, "*", False, True)
				
				Try
				Catch ex As Exception
					
				End Try
				
				'Start WORD
				Try 'Start WORD
					' A Word instance left from an earlier call is reused; IstGeladen is True in
					' that case and False when Word is started here.
					If WordApp Is Nothing Then
						WordApp = CreateObject("Word.Application")
						IstGeladen = False
					Else 
						IstGeladen = True
					End If 
				Catch ex As Exception
					' If Word cannot be created, the method ends before any record or document is
					' touched.
					MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
					Exit Sub
				End Try
				
				If Not neu Then
					
					' The link is requested with kind "SW", the contract's project, addresses and
					' contract number, and the running number of the template selected by dxSW in
					' dlSW.
					Dim gf As New GBO.GFALL_verlinken("SW", rKVK.KVKprojektnr, rKVK.KVKadnr, rKVK.KVKadnr2, rKVK.KVKvertragsnr, dlSW.Get_DOKVL(CLng(dxSW)).DVLlfdnr)
					
					' A link number of 0 counts as no document: Exit is re-enabled, Word is
					' released, and nothing is written to the request.
					If gf.aaGfnummer = 0 Then
						cmdExit.Enabled = True
						Call Word_Cleanup()
						Exit Sub
					End If
					
					xRecID = gf.aaGfnummer
					txtKSKgfnummer.Value = gf.aaGfnummer
					txtKSKgfnrpos.Value = gf.aaGfnrpos
					txtKSKstoreid.Value = gf.aaStoreid
					doc2file = gf.aaDocument
					
					' The link numbers and store id are saved on the special request so that later
					' clicks take the branch that reads the path from MIVILOR.
					Dim gf_Update As New GBO.KVERTRAG_SWK
					gf_Update.KSKvertragsnr = CLng(txtKSKvertragsnr.Value)
					gf_Update.KSKswnr = CLng(txtKSKswnr.Value)
					gf_Update.KSKgfnummer = gf.aaGfnummer
					gf_Update.KSKgfnrpos = gf.aaGfnrpos
					gf_Update.KSKstoreid = gf.aaStoreid
					gf_Update.Update_KVERTRAG_SWK_GF(gf_Update)
					' Exit and the parent form's close box stay disabled after linking; nothing in
					' this method turns them back on.
					cmdExit.Enabled = False
					Me.ParentForm.ControlBox = False
				End If
				
				System.Threading.Thread.Sleep(300)
				
				
				' Word is made visible only for one particular Windows user; for everyone else it
				' works hidden.
				If gWinUser = "pelvetor" Then
					WordApp.Visible = True
				End If
				
				' öffne meine COM-Dateien
				WordDoc = WordApp.Documents.Open(doc2file)
				
				Try
					WordDoc.ActiveWindow.View.Type = 3 'wdNormalView
				Catch
				End Try
				
				Try
					' The protection type is kept in pflr so the same protection can be restored
					' before saving; if reading it throws, pflr stays 0 and no protection is
					' restored.
					pflr = WordDoc.Protectiontype
					If pflr > 0 Then
						WordDoc.UnProtect()
					End If
				Catch ex As Exception
					
				End Try
				
				' Refresh Fields
				Try
					' Fields are refreshed once before any bookmark is filled and again after the
					' unit table is built.
					WordDoc.Fields.Update()
				Catch
				End Try
				
				' A throwaway UltraButton carrying the caption "Dokument" is passed as sender, so
				' cmdOK_Click sees that text rather than a real button's caption.
				Dim os As New Infragistics.Win.Misc.UltraButton
				os.Text = "Dokument"
				Call cmdOK_Click(os, e)
				
				' Header and footer blocks are inserted only when the document is first created,
				' not on refresh.
				If Not neu Then
					Dim dvl As New GBO.DOKVL
					
					'Briefkopf
					dvl = dvl.Read_DOKVL_Bereich(rPJ.PJprojektnr, "998")
					' The project's DOKVL entry for area "998" wins when it names a file;
					' otherwise PARSY5.x1 is used, and when that is empty no header is inserted.
					If Not (dvl Is Nothing) Then
						If Len(dvl.DVLfile) > 0 Then
							Call Word_Baustein("Kopfzeilen", gDokPath & "\" & dvl.DVLfile)
						Else 
							If Len(PARSY5.x1) > 0 Then
								Call Word_Baustein("Kopfzeilen", gDokPath & "\" & PARSY5.x1)
							End If
						End If
					Else 
						If Len(PARSY5.x1) > 0 Then
							Call Word_Baustein("Kopfzeilen", gDokPath & "\" & PARSY5.x1)
						End If
					End If
					
					'Fußzeile
					dvl = New GBO.DOKVL
					' The footer follows the same order with area "999" and the fallback
					' PARSY5.x2.
					dvl = dvl.Read_DOKVL_Bereich(rPJ.PJprojektnr, "999")
					If Not (dvl Is Nothing) Then
						If Len(dvl.DVLfile) > 0 Then
							Call Word_Baustein("Fusszeilen", gDokPath & "\" & dvl.DVLfile)
						Else 
							If Len(PARSY5.x2) > 0 Then
								Call Word_Baustein("Fusszeilen", gDokPath & "\" & PARSY5.x2)
							End If
						End If
					Else 
						If Len(PARSY5.x2) > 0 Then
							Call Word_Baustein("Fusszeilen", gDokPath & "\" & PARSY5.x2)
						End If
					End If
				End If
				
				' Numbered variants such as Projekt2 to Projekt4 get the same value, because a
				' Word bookmark name can exist only once in a document.
				Call Word_Textmarke("Sonderwunsch", CStr(txtKSKswnr.Value))
				Call Word_Textmarke("Projektnummer", CStr(rPJ.PJprojektnr))
				Call Word_Textmarke("Projektnummer2", CStr(rPJ.PJprojektnr))
				Call Word_Textmarke("Projektnummer3", CStr(rPJ.PJprojektnr))
				Call Word_Textmarke("Projektnummer4", CStr(rPJ.PJprojektnr))
				Call Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
				Call Word_Textmarke("Projektcode2", rPJ.PJkurzzeichen)
				Call Word_Textmarke("Projektcode3", rPJ.PJkurzzeichen)
				Call Word_Textmarke("Projektcode4", rPJ.PJkurzzeichen)
				Call Word_Textmarke("Projekt", rPJ.PJname)
				Call Word_Textmarke("Projekt2", rPJ.PJname)
				Call Word_Textmarke("Projekt3", rPJ.PJname)
				Call Word_Textmarke("Projekt4", rPJ.PJname)
				Call Word_Textmarke("ProjektStrasse", rPJ.PJstrasse)
				' The outer Trim drops the space when the postcode is empty: postcode "1010" and
				' town "Town" give "1010 Town", while an empty postcode gives "Town".
				Call Word_Textmarke("ProjektOrt", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
				If rPJ.PJstrasse <> "" Then
					' The street and a comma are put in front only when a street exists, so an
					' empty street yields no leading ", ".
					Call Word_Textmarke("ProjektAnschrift", rPJ.PJstrasse & ", " & Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
				Else 
					Call Word_Textmarke("ProjektAnschrift", Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort))
				End If
				
				If Not neu Then
					' xRecID is set only in the linking branch, so on refresh it is 0 and the
					' GFnummer bookmark is left alone.
					Call Word_Textmarke("GFnummer", CStr(xRecID))
				End If
				
				Call Word_Textmarke("Bauherr", cAdr_A.aaAnschrift)
				Call Word_Textmarke("Bauherr2", cAdr_A.aaAnschrift)
				Call Word_Textmarke("Bauherr1z", cAdr_A.aaAnschriftWVadr1z)
				Call Word_Textmarke("Bauherr1z2", cAdr_A.aaAnschriftWVadr1z)
				''Neu 25.7.12 Name Kurz Firma
				Call Word_Textmarke("BauherrKurz", cAdr_A.aaNameFirma)
				Call Word_Textmarke("BauherrKurz2", cAdr_A.aaNameFirma)
				Call Word_Textmarke("BauherrStrOrt", cAdr_A.aaStrasseOrt1z)
				Call Word_Textmarke("BauherrUID", cAdr_A.aaUID)
				Call Word_Textmarke("Benutzer", A_BO.gUSR.USRname)
				Call Word_Textmarke("BenutzerKurz", A_BO.gUSR.USRkurzz)
				Call Word_Textmarke("Datum", Format(txtKSKdatum.Value, gDatfmt))
				Call Word_Textmarke("Datum2", Format(txtKSKdatum.Value, gDatfmt))
				
				'20.11.2006 Namensbehandlung
				Dim obj As New GBO.Kaufvertrag_aufbereitet(rKVK.KVKvertragsnr, "TH")
				' Buyer data comes from Kaufvertrag_aufbereitet for the contract with "TH"; each
				' bookmark pair ending in 1 and 2 takes the matching pair of fields.
				Call Word_Textmarke("Anrede1", obj.kaAnrede1)
				Call Word_Textmarke("Anrede2", obj.kaAnrede2)
				Call Word_Textmarke("Vorname1", obj.kaVname1)
				Call Word_Textmarke("Vorname2", obj.kaVname2)
				Call Word_Textmarke("Familienname1", obj.kaFname1)
				Call Word_Textmarke("Familienname2", obj.kaFname2)
				Call Word_Textmarke("Geburtsname1", obj.kaMname1)
				Call Word_Textmarke("Geburtsname2", obj.kaMname2)
				Call Word_Textmarke("Titel1", obj.kaTitel1)
				Call Word_Textmarke("Titel2", obj.kaTitel2)
				''25.01.2007 - Geburtsdatum und Geburtsort für alle Ermittelbar
				Call Word_Textmarke("Geburtsdatum1", obj.kaGebdat1)
				Call Word_Textmarke("Geburtsdatum2", obj.kaGebdat2)
				Call Word_Textmarke("Geburtsort1", obj.kaGebort1)
				Call Word_Textmarke("Geburtsort2", obj.kaGebort2)
				Call Word_Textmarke("SVNR1", obj.kaSvnr1)
				Call Word_Textmarke("SVNR2", obj.kaSvnr2)
				Call Word_Textmarke("Beruf1", obj.kaBeruf1)
				Call Word_Textmarke("Beruf2", obj.kaBeruf2)
				Call Word_Textmarke("Staatsb1", obj.kaStaatsb1)
				Call Word_Textmarke("Staatsb2", obj.kaStaatsb2)
				Call Word_Textmarke("Anschrift1", obj.kaAnschrift1)
				Call Word_Textmarke("Anschrift2", obj.kaAnschrift2)
				Call Word_Textmarke("Land1", obj.kaLandBez1)
				Call Word_Textmarke("Land2", obj.kaLandBez2)
				Call Word_Textmarke("Telefon1", obj.kaTelefon1) '' 11.02.2011
				Call Word_Textmarke("Telefon2", obj.kaTelefon2) '' 11.02.2011
				Call Word_Textmarke("TelefonFirma1", obj.kaTelefonFirma1)
				Call Word_Textmarke("TelefonFirma2", obj.kaTelefonFirma2)
				Call Word_Textmarke("Tel1", obj.kaTel1) '' 11.02.2011
				Call Word_Textmarke("Tel2", obj.kaTel2) '' 11.02.2011
				Call Word_Textmarke("Mobil1", obj.kaMobil1)
				Call Word_Textmarke("Mobil2", obj.kaMobil2)
				Call Word_Textmarke("TelFirma1", obj.kaTel1Firma)
				Call Word_Textmarke("TelFirma2", obj.kaTel2Firma)
				Call Word_Textmarke("MobilFirma1", obj.kaMobil1Firma)
				Call Word_Textmarke("MobilFirma2", obj.kaMobil2Firma)
				Call Word_Textmarke("Fax1", obj.kaFax1) '' 11.02.2011
				Call Word_Textmarke("Fax2", obj.kaFax2) '' 11.02.2011
				Call Word_Textmarke("eMail1", obj.kaEmail1)
				Call Word_Textmarke("eMail2", obj.kaEmail2)
				Call Word_Textmarke("Familienstand1", obj.kaFamstand1)
				Call Word_Textmarke("Familienstand2", obj.kafamstand2)
				Call Word_Textmarke("KäuferUID1", obj.raUid1)
				Call Word_Textmarke("UID1", obj.raUid1)
				Call Word_Textmarke("UID1it", obj.raUid1solo)
				Call Word_Textmarke("KäuferUID2", obj.raUid2)
				Call Word_Textmarke("UID2", obj.raUid2)
				Call Word_Textmarke("UID2it", obj.raUid2solo)
				Call Word_Textmarke("Name1vollständig", obj.kaName1Komplett)
				Call Word_Textmarke("Name2vollständig", obj.kaName2Komplett)
				Call Word_Textmarke("KäuferName1", obj.kaKäufer1)
				Call Word_Textmarke("KäuferName2", obj.kaKäufer2)
				Call Word_Textmarke("Name1", obj.raName1)
				Call Word_Textmarke("Name2", obj.raName2)
				Call Word_Textmarke("Name1oA", obj.raName1oA) '17.07.06
				Call Word_Textmarke("Name2oA", obj.raName2oA) '17.07.06
				Call Word_Textmarke("Anschrift1einz", obj.kaAnschrift1einz) '29.9.2008
				Call Word_Textmarke("Anschrift2einz", obj.kaAnschrift2einz) '29.9.2008
				
				'' Daten zur Einheit ermitteln 22.11.07
				Dim cTop As New GBO.TOPS
				' The unit is read by project and unit number; when it is missing, cTop becomes an
				' empty TOPS so the Read_TOPS calls in the table below still have an instance.
				cTop = cTop.Read_TOPS(rPJ.PJprojektnr, CStr(txtKSKeinheitennr.Value), "")
				If Not (cTop Is Nothing) Then
					'''Anschrift aus Baulos
					Dim bl As New GBO.BAULOS
					bl = bl.Read_BAULOS(cTop.TOPprojektnr, cTop.TOPbaulos)
					If bl Is Nothing Then
						bl = New GBO.BAULOS
					End If
					' The address falls back in order: Baulos address, then the contract's object
					' address, then the project street.
					Call Word_Textmarke("TOPanschrift", IIf(bl.BLanschrift <> "", bl.BLanschrift, IIf(rKVK.KVKobjadresse <> "", rKVK.KVKobjadresse, rPJ.PJstrasse)))
					'''alles andere zur Einheit
					Call Word_Textmarke("TOP", cTop.TOPeinheitennr)
					Call Word_Textmarke("TOPbezeichnung", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", cTop.TOPeinheitenart, "A"))
					Call Word_Textmarke("TOPtext", GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", cTop.TOPeinheitenart, "A") & " Top " & cTop.TOPeinheitennr)
					Call Word_Textmarke("TOPPar", cTop.TOPparifizierung)
					Call Word_Textmarke("TOPgeschoss", GBO.A_BO.LadeCodebezeichnung_2("GESCHOSS", cTop.TOPgeschoss, "A"))
					Call Word_Textmarke("TOPgeschossLang", GBO.A_BO.LadeCodebezeichnung_2("GESCHOSS", cTop.TOPgeschoss, "A"))
					Call Word_Textmarke("TOPsonstigeText", GBO.A_BO.LadeCodebezeichnung_2("SONSTFLAECHE", cTop.TOPsonstflaeche, "A"))
					'11.09.2008
					If cTop.TOPgrundbuchsanteil > 0 Then
						' Figures are written only when above 0, so a bookmark is left untouched
						' for zero values; for example 1234.5 formats as 1,234.50 with the
						' culture's separators.
						Call Word_Textmarke("TOPAnteile", Format(cTop.TOPgrundbuchsanteil, "###,##0.00"))
					End If
					'08.10.2008
					If cTop.TOPnutzwert > 0 Then
						Call Word_Textmarke("TOPNutzwert", Format(cTop.TOPnutzwert, "###,##0"))
					End If
					Call Word_Textmarke("TOPbemerkung", cTop.TOPvkbemnetto) '21.08.2009
					Call Word_Textmarke("TOPEHtgplatz", cTop.TOPeinheitennrTG) '22.10.2008
					Call Word_Textmarke("TOPEHkeller", cTop.TOPeinheitennrKE) '22.10.2008
					'Wohnfläche ist eine Verkaufsfläche
					If cTop.TOPwohnflaeche > 0 Then
						Call Word_Textmarke("TOPverkaufsfläche", Format(cTop.TOPwohnflaeche, "###,##0.00"))
					End If
					If cTop.TOPwohnflaeche > 0 Then
						Call Word_Textmarke("TOPwohnfläche", Format(cTop.TOPwohnflaeche, "###,##0.00"))
					End If
					If cTop.TOPnutzflaeche > 0 Then
						Call Word_Textmarke("TOPfläche", Format(cTop.TOPnutzflaeche, "###,##0.00"))
					End If
					If cTop.TOPgarten > 0 Then
						Call Word_Textmarke("TOPgarten", Format(cTop.TOPgarten, "###,##0.00"))
					End If
					If cTop.TOPterasse > 0 Then
						Call Word_Textmarke("TOPterrasse", Format(cTop.TOPterasse, "###,##0.00"))
					End If
					If cTop.TOPbalkon > 0 Then
						Call Word_Textmarke("TOPbalkon", Format(cTop.TOPbalkon, "###,##0.00"))
					End If
					If cTop.TOPkellerabteil > 0 Then
						Call Word_Textmarke("TOPkeller", Format(cTop.TOPkellerabteil, "###,##0.00"))
					End If
					If cTop.TOPloggia > 0 Then
						Call Word_Textmarke("TOPloggia", Format(cTop.TOPloggia, "###,##0.00"))
					End If
					If cTop.TOPsonstige > 0 Then
						Call Word_Textmarke("TOPsonstige", Format(cTop.TOPsonstige, "###,##0.00"))
					End If
				Else
					cTop = New GBO.TOPS
				End If
				
				' The unit table is built at TopListe8 or, when that is absent, at TopListe8a;
				' cols "1" adds a cellar-number column, while cols "2" omits it and changes the
				' parking rows.
				If WordDoc.Bookmarks.Exists("TopListe8") Or WordDoc.Bookmarks.Exists("TopListe8a") Then
					
					Dim cols As String
					Dim TOP As New GBO.KVERTRAG_TOP
					Try
						If WordDoc.Bookmarks.Exists("TopListe8") Then
							Call Word_Textmarke("TopListe8", "")
							cols = "1"
						Else 
							Call Word_Textmarke("TopListe8a", "")
							cols = "2"
						End If
						
						If neu Then
							' On refresh Word_DeleteTable is called before the rows are written
							' again.
							Call Word_DeleteTable("")
						End If
						
						anz = obj.kaTopsW.Count
						' The counter is 1-based and GetByIndex uses c - 1; a unit that cannot be
						' read is skipped before any row is inserted, so no blank row appears.
						For c = 1 To anz
							TOP = obj.kaTopsW.GetByIndex(c - 1)
							
							cTop = cTop.Read_TOPS(obj.kaProjektnr, TOP.KVTeinheitennr, "")
							If cTop Is Nothing Then
								cTop = New GBO.TOPS
								Continue For
							End If
							' The first unit fills the row the cursor is already in; each further
							' unit inserts one row below, so three units add two rows.
							If c > 1 Then
								WordApp.Selection.InsertRowsBelow(1)
								WordApp.Selection.MoveStart(10)
							End If
							
							If cTop.TOPbaulos <> "" Then
								Dim bl As New GBO.BAULOS
								bl = bl.Read_BAULOS(cTop.TOPprojektnr, cTop.TOPbaulos)
								If Not (bl Is Nothing) Then
									' When the Baulos record is missing nothing is typed, but the
									' cursor still moves on, which keeps the later cells in their
									' columns.
									WordApp.Selection.TypeText(bl.BLanschrift)
								End If
							Else 
								WordApp.Selection.TypeText("")
							End If
							' Every cell is stepped over even when its value is 0 and nothing is
							' typed, so each area stays in its own column.
							WordApp.Selection.MoveRight(12)
							WordApp.Selection.TypeText(cTop.TOPparifizierung)
							If cols = "1" Then
								WordApp.Selection.MoveRight(12)
								WordApp.Selection.TypeText(cTop.TOPeinheitennrKE)
							End If
							WordApp.Selection.MoveRight(12)
							' Areas are written with the unit, for example 85.5 becomes "85.50
							' m²".
							If cTop.TOPnutzflaeche > 0 Then
								WordApp.Selection.TypeText(Format(cTop.TOPnutzflaeche, "###,##0.00 m²"))
							End If
							
							WordApp.Selection.MoveRight(12)
							If cTop.TOPterasse > 0 Then
								WordApp.Selection.TypeText(Format(cTop.TOPterasse, "###,##0.00 m²"))
							End If
							WordApp.Selection.MoveRight(12)
							If cTop.TOPbalkon > 0 Then
								WordApp.Selection.TypeText(Format(cTop.TOPbalkon, "###,##0.00 m²"))
							End If
							WordApp.Selection.MoveRight(12)
							If cTop.TOPloggia > 0 Then
								WordApp.Selection.TypeText(Format(cTop.TOPloggia, "###,##0.00 m²"))
							End If
							WordApp.Selection.MoveRight(12)
							If cTop.TOPgarten > 0 Then
								WordApp.Selection.TypeText(Format(cTop.TOPgarten, "###,##0.00 m²"))
							End If
						Next 
						
						If obj.kaTopsTG.Count > 0 Then
							' Parking units follow after one empty row and a label row, and each
							' unit gets its own new row below.
							WordApp.Selection.InsertRowsBelow(1)
							WordApp.Selection.MoveStart(10)
							WordApp.Selection.InsertRowsBelow(1)
							WordApp.Selection.MoveStart(10)
							If cols = "1" Then
								WordApp.Selection.TypeText("sowie Stellplatz-Nr.")
							End If
							If cols = "2" Then
								WordApp.Selection.TypeText("sowie")
							End If
							
							anz = obj.kaTopsTG.Count
							For c = 1 To anz
								TOP = obj.kaTopsTG.GetByIndex(c - 1)
								
								cTop = cTop.Read_TOPS(obj.kaProjektnr, TOP.KVTeinheitennr, "")
								If cTop Is Nothing Then
									cTop = New GBO.TOPS
									Continue For
								End If
								WordApp.Selection.InsertRowsBelow(1)
								WordApp.Selection.MoveStart(10)
								' With one column layout a parking row gets address and share
								' only; with the other it gets unit type, share and usable area.
								If cols = "1" Then
									If cTop.TOPbaulos <> "" Then
										Dim bl As New GBO.BAULOS
										bl = bl.Read_BAULOS(cTop.TOPprojektnr, cTop.TOPbaulos)
										If Not (bl Is Nothing) Then
											WordApp.Selection.TypeText(bl.BLanschrift)
										End If
									Else 
										WordApp.Selection.TypeText("")
									End If
									WordApp.Selection.MoveRight(12)
									WordApp.Selection.TypeText(cTop.TOPparifizierung)
								End If
								If cols = "2" Then
									WordApp.Selection.TypeText(GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", cTop.TOPeinheitenart, "A"))
									WordApp.Selection.MoveRight(12)
									WordApp.Selection.TypeText(cTop.TOPparifizierung)
									WordApp.Selection.MoveRight(12)
									If cTop.TOPnutzflaeche > 0 Then
										WordApp.Selection.TypeText(Format(cTop.TOPnutzflaeche, "###,##0.00 m²"))
									End If
								End If
							Next 
						End If
					Catch ex As Exception
						' Any error while building the table is only reported, and processing
						' continues to save the document.
						MsgBox("Fehler bei Verarbeitung der Textmarke »TopListe8«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
					End Try
				End If
				
				Try
					' Refresh Fields
					WordDoc.Fields.Update()
				Catch
				End Try
				
				
				If pflr > 0 Then
					' The protection read earlier is restored with the same type before saving.
					WordDoc.Protect(pflr)
				End If
				
				WordDoc.Save()
				' The document is saved first and then closed without a prompt; WordDoc is cleared
				' before Word_Cleanup.
				WordDoc.Close(False)
				WordDoc = Nothing 
				
				Call Word_Cleanup()
				
			End If
			
			' All three paths end here, opening the file named in doc2file for viewing.
			P_OpenFile(doc2file, "VIEW")
			
			
			
		Catch ex As Exception
			' Any other error is shown with the method name as the title.
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdSonderwunschEdit_Click")
		End Try
		
	End Sub

#End Region
	
End Class
