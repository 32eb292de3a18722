' Manages the defect record's contractor grid and its complaint form document. Contractor rows are
' picked through an address dialog or loaded from the defect's address list into the shared table
' dT. The form buttons first save the record and reread it into mRec. They then create or reuse a
' stored document (from a template or blank), fill its Word bookmarks from the defect, project,
' user and address data, and open it for viewing. Delete and replace clear mRec.MNGformblatt and
' persist it; replace then runs the create path again.
Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only keys whose KeyValue equals 48 or 96 get through while PARSY9.z1 is 0; any other key is
    ''' suppressed, so the field cannot be typed into freely. With any other PARSY9.z1 value, every
    ''' key passes.
    ''' </summary>
    Private Sub TxtMNGadnrWV_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtMNGadnrWV.KeyDown
        If (e.KeyValue <> "48") And (e.KeyValue <> "96") And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub txtMNGadnrWV_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGadnrWV.EditorButtonClick
        ' The picker sets the cells in code, so BeforeEnterEditMode's id check does not run.
        If Check_MangelId() = True Then
            ' If the id check fails, the picker is not opened and focus moves back to the id
            ' field.
            Me.TxtMNGid.Focus()
            Exit Sub
        End If
        ' The click position is written to shared globals before the picker dialog is created.
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        Dim F = New Adresse_SEL_ADsube_show
        ' An ErgADadnr of 0 means no address was chosen; the active grid row is changed only when
        ' one was.
        If F.ErgADadnr <> 0 Then
            Unternehmer.ActiveRow.Cells("ADNR").Value = F.ErgADadnr
            Unternehmer.ActiveRow.Cells("blank").Value = "anz."
            Unternehmer.ActiveRow.Cells("SUBE").Value = F.ErgADsube
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's table from the stored contractor rows of the defect in TxtMNGid. The
    ''' columns are added only on the first call, because dT is reused and Clear removes rows but
    ''' keeps its schema. Any error is reported in a message box, and the grid keeps whatever state
    ''' it had.
    ''' </summary>
    Private Sub Unternehmer_einlesen()
        Try
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ADNR", GetType(Integer))
                dT.Columns.Add("blank", GetType(String))
                dT.Columns.Add("SUBE", GetType(String))
            End If
            Dim L = New GBO.MAENGEL_ADListe
            ' The list is filtered on the current defect id, and its items are read with 1-based
            ' indexes up to Count_MAENGEL_AD.
            L.Load_MAENGEL_AD_Liste("", "WHERE MNAid= " & TxtMNGid.Value)
            For i As Long = 1 To L.Count_MAENGEL_AD
                Dim dr As DataRow = dT.NewRow
                dr.Item("ADNR") = L.Get_MAENGEL_AD(i).MNAadnr
                ' The fixed text "anz." fills the blank column, the same value the picker writes.
                dr.Item("blank") = "anz."
                dr.Item("SUBE") = L.Get_MAENGEL_AD(i)._ADsubeU
                dT.Rows.Add(dr)
            Next i

            Unternehmer.DataSource = dT
            Unternehmer.Refresh()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Fehler in Unternehmer_einlesen")
        End Try
    End Sub

    ''' <summary>
    ''' Each pass of the loop tries to end with a valid document id in MNGformblatt. It offers a
    ''' template first and falls back to a blank document. It then opens the stored file; a dangling
    ''' id is discarded and creation is retried. Errors from saving, creating or filling the
    ''' document all end in the one message box at the bottom.
    ''' </summary>
    Private Sub cmdFormblatt_Click(sender As Object, e As EventArgs) Handles cmdFormblatt.Click
        Try
            Dim STrec As New GBO.MIVILOR
            Dim id As Long
            Dim Docablage As String
            Dim sDatei As String = "Reklamations-Formblatt_" & mRec.MNGid

            ' *** StandardDokument in ST-Tabelle ablegen und Auslösedatum setzen
            Call cmdOK_Click(sender, e)

            ' The record is reread after saving, so the change date and user shown, and the
            ' formblatt id, match the database.
            mRec = mRec.Read_MAENGEL(mRec.MNGid)
            TxtMNGaeda.Text = mRec.MNGaeda
            TxtMNGaeuser.Text = mRec.MNGaeuser

            Do
                If mRec.MNGformblatt = 0 Then
                    Dim P As New GBO.CODE_POS
                    P = P.Lade_CODE_POS("VORLAGEN", "MGF")
                    ' A missing lookup is replaced by an empty object; Len treats a Nothing string
                    ' as 0, so the template prompt is skipped.
                    If P Is Nothing Then P = New GBO.CODE_POS
                    If Len(P.CTPtxt1) > 0 Then
                        VELLENIA.syKonstanten.rC = MessageBox.Show("Neues Formblatt aus Vorlage erstellen ?", "Reklamations-Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If VELLENIA.syKonstanten.rC = DialogResult.Yes Then
                            ' A new ST id is reserved first. It is stored on the defect and
                            ' persisted only when Datei_laden reports success.
                            id = GBO.A_BO.GetNewRecordID("ST")
                            If GBO.A_BO.Datei_laden(mRec.MNGprojektnr, "MG", id, "", sDatei, VELLENIA.syKonstanten.gDokPath & "\" & P.CTPtxt1) Then
                                mRec.MNGformblatt = id
                                mRec.Update_MAENGEL_formblatt(mRec)
                            End If
                        End If
                    End If
                End If
                ' This is reached when no template is configured, the user answered No, or loading
                ' the template failed; it creates a document without a template path.
                If mRec.MNGformblatt = 0 Then
                    id = GBO.A_BO.GetNewRecordID("ST")
                    If GBO.A_BO.Datei_laden(mRec.MNGprojektnr, "MG", id, "", sDatei, "") Then
                        mRec.MNGformblatt = id
                        mRec.Update_MAENGEL_formblatt(mRec)
                    End If
                End If

                ' If both attempts failed, the method gives up without opening anything.
                If Not mRec.MNGformblatt > 0 Then Exit Do

                Dim rST As GBO.MIVILOR = STrec.Read_MIVILOR(mRec.MNGformblatt)
                If Not rST Is Nothing Then
                    ' The full path is the global file root followed by the stored file name.
                    Docablage = VELLENIA.syKonstanten.gFilePath & rST.STfilename

                    ' The bookmarks are filled and the file is saved and closed before the viewer
                    ' opens it.
                    Call cmdFormblatt_edit(Docablage)

                    ' *** Dokument ansehen
                    VELLENIA.syFunktionen.P_OpenFile(Docablage, "VIEW")
                    Exit Do
                End If
                ' The id points to no stored document, so it is dropped in memory and the next
                ' pass creates a new one.
                mRec.MNGformblatt = 0
            Loop
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in cmdFormblatt_click")
        End Try
    End Sub

    ''' <summary>
    ''' Only acts when a document is linked. On Yes, the stored document is deleted if it still
    ''' exists, and the defect's link is cleared and persisted either way.
    ''' </summary>
    Private Sub cmdFormblatt_delete_Click(sender As Object, e As EventArgs) Handles cmdFormblatt_delete.Click
        Dim STrec As New GBO.MIVILOR
        Try
            ' *** bestehendes Dokument löschen oder ersetzen ?
            If mRec.MNGformblatt <> 0 Then
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC = DialogResult.Yes Then
                    Dim rST As GBO.MIVILOR = STrec.Read_MIVILOR(mRec.MNGformblatt)
                    If Not rST Is Nothing Then
                        rST.Delete_MIVILOR(rST)
                    End If
                    mRec.MNGformblatt = 0
                    mRec.Update_MAENGEL_formblatt(mRec)
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in cmdFormblatt_delete")
        End Try
    End Sub
    ''' <summary>
    ''' Works like the delete button but then runs the create path. With the link already 0, it goes
    ''' straight to creating a new document; answering No skips the recreation.
    ''' </summary>
    Private Sub cmdFormblatt_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdFormblatt_ersetzen.Click
        Dim STrec As New GBO.MIVILOR
        Try
            ' *** bestehendes Dokument löschen oder ersetzen ?
            If mRec.MNGformblatt <> 0 Then
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?", "Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC = DialogResult.Yes Then
                    Dim rST As GBO.MIVILOR = STrec.Read_MIVILOR(mRec.MNGformblatt)
                    If Not rST Is Nothing Then
                        rST.Delete_MIVILOR(rST)
                    End If
                    mRec.MNGformblatt = 0
                    mRec.Update_MAENGEL_formblatt(mRec)
                Else
                    Exit Sub
                End If
            End If

            ' With MNGformblatt now 0, this offers the template again and opens the new document.
            Call cmdFormblatt_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in cmdFormblatt_ersetzen")
        End Try
    End Sub

    ''' <summary>
    ''' Fills a Word document in place, through late-bound automation held in WordApp and WordDoc.
    ''' Only paths ending in DOC or DOCX, checked case-insensitively, are processed; any other file
    ''' is left untouched, but the caller still opens it. Both suffix checks are needed because
    ''' "DOCX" does not end with "DOC".
    ''' </summary>
    Private Sub cmdFormblatt_edit(Docablage As String)
        If Docablage.ToUpper.EndsWith("DOC") Or Docablage.ToUpper.EndsWith("DOCX") Then ' *** Word-Dokumente bearbeiten

            Dim ProtStat As Integer
            Try
                ' If Word cannot be started, the user is told and the method returns before any
                ' field is touched.
                WordApp = CreateObject("Word.Application")
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try

            Try
                WordApp.Visible = False
                ' *** nur zu Debugzwecken Visible=True einfügen!!!!!!!!!
                If VELLENIA.syKonstanten.gWinUser.ToLower = "pelvetor" Then WordApp.Visible = True
                WordDoc = WordApp.Documents.Open(Docablage)

                Try
                    WordDoc.ActiveWindow.View.Type = 3 ' wdPrintView
                Catch
                End Try

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & Docablage & " !" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                ' A failed open releases the Word objects, so no hidden Word instance is left
                ' running.
                Word_Cleanup()
                Exit Sub
            End Try

            ' *** Dokument aufbauen
            Try
                ' Protection is removed so the bookmarks can be written. Failures here are
                ' ignored, and the document is not protected again afterwards.
                ProtStat = WordDoc.Protectiontype()
                If ProtStat > 0 Then WordDoc.UnProtect()
            Catch ex As Exception
            End Try
            Try
                WordDoc.Fields.Update()
            Catch
            End Try

            ' Most values go to two bookmarks, one with a "2" or "1" suffix, so a template can
            ' show the same value in two places. Errors from here on are not caught locally and
            ' reach the caller's message box.
            Word_Textmarke("Projektnummer", rPJ.PJprojektnr)
            Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
            Word_Textmarke("Projekt", rPJ.PJname)
            Word_Textmarke("Projektnummer2", rPJ.PJprojektnr)
            Word_Textmarke("Projektcode2", rPJ.PJkurzzeichen)
            Word_Textmarke("Projekt2", rPJ.PJname)

            Dim rBEN As New GBO.BENUTZER
            ' The user is looked up by Windows login and supplies the name, short sign, email,
            ' signature text and signature image.
            rBEN = rBEN.Read_BENUTZER(VELLENIA.syKonstanten.gWinUser, False)
            Word_Textmarke("Benutzer", rBEN.USRname)
            Word_Textmarke("Benutzer2", rBEN.USRname)
            Word_Textmarke("BenutzerKurz", rBEN.USRkurzz)
            Word_Textmarke("BenutzerEmail", rBEN.USRemail)
            Word_Textmarke("BenutzerSignatur", rBEN.USRinfo)
            Word_Graphik("BenutzerUnterschrift", rBEN.USRunterschrift)


            Dim rMNG As New GBO.MAENGEL
            rMNG = mRec

            ' Three formatted addresses are built: the owner with "P", the contractor from
            ' MNGadnrWV with "F", and the contact with "P".
            Dim rEH As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rMNG.MNGadnrEH, "P", False, True)
            Dim rWV As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rMNG.MNGadnrWV, "F", False, True)
            Dim rAG As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(rMNG.MNGadnr, "P", False, True)

            Dim uName As String = GBO.A_BO.TOPS_ReadKäufer(rMNG.MNGprojektnr, rMNG.MNGeinheitennr)
            ' In VB, comparing a string to Nothing with = is also true for an empty string, so
            ' either case prints "-".
            If uName = Nothing Then uName = "-"

            ' Without a contact address, the contact bookmarks are filled from the owner address.
            If rMNG.MNGadnr = 0 Then rAG = rEH

            Word_Textmarke("MangelId", rMNG.MNGid)
            Word_Textmarke("MangelId1", rMNG.MNGid)
            Word_Textmarke("Top", rMNG.MNGeinheitennr)
            Word_Textmarke("Top1", rMNG.MNGeinheitennr)
            Word_Textmarke("Käufer", uName)
            Word_Textmarke("Käufer1", uName)

            Word_Textmarke("Eigentümer", rEH.aaNameoA & ", " & rEH.aaStrasseOrt1z)
            Word_Textmarke("EigentümerName", rEH.aaNameoA)
            Word_Textmarke("EigentümerTelefon", rEH.aaTelefon)
            Word_Textmarke("EigentümerTelefonFirma", rEH.aaTelefonFirma)
            Word_Textmarke("EigentümerEmail", rEH.aaEmail)

            Word_Textmarke("Unternehmer", rWV.aaNameoA & ", " & rWV.aaStrasseOrt1z)
            Word_Textmarke("UnternehmerName", rWV.aaNameoA)
            Word_Textmarke("UnternehmerTelefon", rWV.aaTelefonFirma)
            Word_Textmarke("UnternehmerEmail", rWV.aaEmail)

            Word_Textmarke("Kontakt", rAG.aaNameoA & ", " & rAG.aaStrasseOrt1z)
            Word_Textmarke("KontaktName", rAG.aaNameoA)
            Word_Textmarke("KontaktTelefon", rAG.aaTelefon)
            Word_Textmarke("KontaktTelefonFirma", rAG.aaTelefonFirma)
            Word_Textmarke("KontaktEmail", rAG.aaEmail)

            Word_Textmarke("Bemerkungen", rMNG.MNGkurztext)
            Word_Textmarke("Beschreibung", rMNG.MNGbeschreibung)
            Word_Textmarke("Mangelart", GBO.A_BO.LadeCodebezeichnung("MÄNGELART", rMNG.MNGmangelart, "A"))

            Word_Textmarke("festgestelltvon", rMNG.MNGfestgest_von)
            Word_Textmarke("festgestelltam", Format(rMNG.MNGfestgest_am, VELLENIA.syKonstanten.gDatfmt))

            Word_Textmarke("gemeldetvon", rMNG.MNGgemeldet_von)
            Word_Textmarke("gemeldetam", Format(rMNG.MNGgemeldet_am, VELLENIA.syKonstanten.gDatfmt))

            Word_Textmarke("abgenommenvon", rMNG.MNGabnahme_von)
            Word_Textmarke("abgenommenam", Format(rMNG.MNGabnahmedatum, VELLENIA.syKonstanten.gDatfmt))

            Dim zahl As Decimal
            zahl = rMNG.MNGschaden
            ' The damage bookmark is written only for a positive amount. For example, 1234.5
            ' becomes "1,234.50", with the current culture's separators.
            If zahl > 0 Then
                Word_Textmarke("Schaden", Format(rMNG.MNGschaden, "###,##0.00"))
            End If
            Word_Textmarke("zustaendig", rMNG.MNGzustaendig)
            Word_Textmarke("Lage", rMNG.MNGlage)
            Word_Textmarke("Raum", GBO.A_BO.LadeCodebezeichnung("RAUM", rMNG.MNGraum, "A"))
            Word_Textmarke("Geschoss", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", rMNG.MNGgeschoss, "A"))

            ' With group "A", number "12" and description "Maler", the result is "A.12 - Maler".
            ' An empty group leaves the bookmark empty.
            Word_Textmarke("Arbeiten", CType(IIf(rMNG.MNGgewgruppe <> "", Trim(rMNG.MNGgewgruppe & "." & rMNG.MNGgewerknr) & " - " & rMNG._GEWbezeichnung, ""), String))

            Word_Textmarke("KundeninformationVon", rMNG.MNGfu8)
            Word_Textmarke("WeitergeleitetVon", rMNG.MNGfu7)
            Word_Textmarke("WeitergeleitetAn", rMNG.MNGfa7)
            Word_Textmarke("MängelanzeigeVon", rMNG.MNGfu1)
            Word_Textmarke("NachfristsetzungVon", rMNG.MNGfu2)
            Word_Textmarke("TeilkündigungVon", rMNG.MNGfu3)
            Word_Textmarke("FreimeldungANvon", rMNG.MNGfu4)
            Word_Textmarke("FreigabeKundeVon", rMNG.MNGfu5)
            Word_Textmarke("FreimeldungAGvon", rMNG.MNGfu6)

            ' All dates use the application's global date format.
            Word_Textmarke("KundeninformationAm", Format(rMNG.MNGfd8, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("WeitergeleitetAm", Format(rMNG.MNGfd7, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("MängelanzeigeAm", Format(rMNG.MNGfd1, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("NachfristsetzungAm", Format(rMNG.MNGfd2, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("TeilkündigungAm", Format(rMNG.MNGfd3, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("MängelanzeigeFrist", Format(rMNG.MNGfr1, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("NachfristsetzungFrist", Format(rMNG.MNGfr2, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreimeldungANam", Format(rMNG.MNGfd4, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreigabeKundeAm", Format(rMNG.MNGfd5, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreimeldungAGam", Format(rMNG.MNGfd6, VELLENIA.syKonstanten.gDatfmt))

            Word_Textmarke("KundeninformationVon1", rMNG.MNGfu8)
            Word_Textmarke("WeitergeleitetVon1", rMNG.MNGfu7)
            Word_Textmarke("WeitergeleitetAn1", rMNG.MNGfa7)
            Word_Textmarke("MängelanzeigeVon1", rMNG.MNGfu1)
            Word_Textmarke("NachfristsetzungVon1", rMNG.MNGfu2)
            Word_Textmarke("TeilkündigungVon1", rMNG.MNGfu3)
            Word_Textmarke("FreimeldungANvon1", rMNG.MNGfu4)
            Word_Textmarke("FreigabeKundeVon1", rMNG.MNGfu5)
            Word_Textmarke("FreimeldungAGvon1", rMNG.MNGfu6)

            Word_Textmarke("KundeninformationAm1", Format(rMNG.MNGfd8, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("WeitergeleitetAm1", Format(rMNG.MNGfd7, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("MängelanzeigeAm1", Format(rMNG.MNGfd1, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("NachfristsetzungAm1", Format(rMNG.MNGfd2, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("TeilkündigungAm1", Format(rMNG.MNGfd3, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("MängelanzeigeFrist1", Format(rMNG.MNGfr1, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("NachfristsetzungFrist1", Format(rMNG.MNGfr2, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreimeldungANam1", Format(rMNG.MNGfd4, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreigabeKundeAm1", Format(rMNG.MNGfd5, VELLENIA.syKonstanten.gDatfmt))
            Word_Textmarke("FreimeldungAGam1", Format(rMNG.MNGfd6, VELLENIA.syKonstanten.gDatfmt))

            ' *** Unternehmer
            Dim L = New GBO.MAENGEL_ADListe
            ' The numbered bookmarks Unternehmer1, Unternehmer2 and so on come from the stored
            ' contractor list, in list order. The unnumbered ones above come from MNGadnrWV.
            L.Load_MAENGEL_AD_Liste("", "WHERE MNAid = " & rMNG.MNGid)
            For i As Long = 1 To L.Count_MAENGEL_AD
                rWV = New GBO.Adresse_aufbereitet(L.Get_MAENGEL_AD(i).MNAadnr, "F", False, True)
                Word_Textmarke("Unternehmer" & i, rWV.aaNameoA & ", " & rWV.aaStrasseOrt1z)
                Word_Textmarke("UnternehmerName" & i, rWV.aaNameoA)
                Word_Textmarke("UnternehmerTelefon" & i, rWV.aaTelefonFirma)
                Word_Textmarke("UnternehmerEmail" & i, rWV.aaEmail)
            Next i

            Try
                ' Fields are updated again so that fields referring to the bookmarks show the
                ' values just written.
                WordDoc.Fields.Update()
            Catch
            End Try

            ' The filled document is saved over the same file, and the Word instance is released
            ' before the caller opens it for viewing.
            WordDoc.Save()
            WordDoc.Close()
            WordDoc = Nothing

            Word_Cleanup()

        End If
    End Sub
End Class
