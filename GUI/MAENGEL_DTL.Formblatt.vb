' Manages the contractor list and the complaint form document for the defect shown in this
' control. Unternehmer_einlesen fills the shared table dT with the defect's linked addresses and
' binds it to the Unternehmer grid, and the address picker writes a chosen address into the grid's
' active row. cmdFormblatt_Click makes sure a stored document is linked through mRec.MNGformblatt,
' creating one from a template or empty if needed. It then passes the file path to
' cmdFormblatt_edit, which opens the file in Word over COM, writes defect, project, user and
' address data into bookmarks, and saves and closes it before the file is opened for viewing. The
' delete and replace buttons remove the linked document and reset MNGformblatt to 0, and replace
' then runs the create path again.
Imports System.Runtime.InteropServices.Marshal
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports GBO.Enumerations
Imports VELLENIA

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub txtMNGadnrWV_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGadnrWV.EditorButtonClick

        ' The picker sets the cells in code, so BeforeEnterEditMode's id check does not run.
        If Check_MangelId() Then
            TxtMNGid.Focus()
            Exit Sub
        End If

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' The result is read right after New, so any selection happens while the picker is being
        ' constructed. A result of 0 means nothing was chosen, and the row stays untouched.
        Dim adSel As New GUI.Adresse_SEL_ADsube_show
        If adSel.ErgADadnr <> 0 Then
            ' The "blank" column gets the same fixed "anz." text that Unternehmer_einlesen puts
            ' into loaded rows, so picked rows and loaded rows look alike.
            Unternehmer.ActiveRow.Cells("ADNR").Value = adSel.ErgADadnr
            Unternehmer.ActiveRow.Cells("blank").Value = "anz."
            Unternehmer.ActiveRow.Cells("SUBE").Value = adSel.ErgADsube
        End If

    End Sub

    ''' <summary>
    ''' Refills the contractor grid from the address links stored for the current defect id. The
    ''' table dT is cleared and reused rather than recreated.
    ''' </summary>
    Private Sub Unternehmer_einlesen()

        Try
            dT.Clear()

            ' Columns are added only on the first call. Adding them again to the reused table
            ' would fail because the column names already exist.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ADNR", GetType(Integer))
                dT.Columns.Add("blank", GetType(String))
                dT.Columns.Add("SUBE", GetType(String))
            End If

            Dim mLst As New GBO.MAENGEL_ADListe
            mLst.Load_MAENGEL_AD_Liste("", "WHERE MNAid= " & TxtMNGid.Value)

            Dim i As Long
            ' The list is indexed from 1 to Count_MAENGEL_AD. With a count of 0 the loop does not
            ' run, and the grid is bound to an empty table.
            For i = 1 To mLst.Count_MAENGEL_AD

                Dim dR As Data.DataRow = dT.NewRow
                dR.Item("ADNR") = mLst.Get_MAENGEL_AD(i).MNAadnr
                dR.Item("blank") = "anz."
                dR.Item("SUBE") = mLst.Get_MAENGEL_AD(i)._ADsubeU
                dT.Rows.Add(dR)

            Next i
            Unternehmer.DataSource = dT
            Unternehmer.Refresh()

        Catch ex As Exception
            ' Errors are shown and not rethrown, so dT may be left cleared or only partly filled.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_einlesen")
        End Try
    End Sub
#Region "FORMBLATT"
    ''' <summary>
    ''' Creates the linked form document if there is none, then fills and opens it.
    ''' </summary>
    Private Sub cmdFormblatt_Click(sender As Object, e As EventArgs) Handles cmdFormblatt.Click

        Try

            Dim oStor As New GBO.MIVILOR
            Dim aSt As Long
            Dim Docablage As String
            ' The name is built from the defect id. For example, id 42 gives
            ' "Reklamations-Formblatt_42".
            Dim DocName As String = "Reklamations-Formblatt_" & mRec.MNGid
            ' cmdOK_Click runs first. The record is then reread by id, and the change date and
            ' user fields are refreshed from that fresh copy.
            Call cmdOK_Click(sender, e)

            mRec = mRec.Read_MAENGEL(mRec.MNGid)
            TxtMNGaeda.Text = mRec.MNGaeda
            TxtMNGaeuser.Text = mRec.MNGaeuser

            ' Repeats until a stored document is opened or no document could be created. Example:
            ' MNGformblatt is 17 but Read_MIVILOR(17) returns Nothing, so it is set to 0 in memory
            ' and the next pass offers creation again.
            While True

                If mRec.MNGformblatt = 0 Then
                    Dim oPos As New GBO.CODE_POS
                    ' The template file name comes from field CTPtxt1 of code entry VORLAGEN/MGF.
                    ' A missing entry becomes an empty CODE_POS, which skips the template branch.
                    oPos = oPos.Lade_CODE_POS("VORLAGEN", "MGF")

                    If oPos Is Nothing Then oPos = New GBO.CODE_POS
                    If Len(oPos.CTPtxt1) > 0 Then
                        rC = MessageBox.Show("Neues Formblatt aus Vorlage erstellen ?", "Reklamations-Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If rC = vbYes Then
                            ' A new ST id is reserved before loading. It is stored in MNGformblatt
                            ' and persisted only when Datei_laden returns True.
                            aSt = GBO.A_BO.GetNewRecordID("ST")
                            If GBO.A_BO.Datei_laden(mRec.MNGprojektnr, "MG", aSt, "", DocName, gDokPath & "\" & oPos.CTPtxt1) = True Then
                                mRec.MNGformblatt = aSt
                                mRec.Update_MAENGEL_formblatt(mRec)
                            End If
                        End If
                    End If
                End If

                ' This runs if the user answered No, no template is configured, or the template
                ' load failed. It tries again with an empty source path.
                If mRec.MNGformblatt = 0 Then
                    aSt = GBO.A_BO.GetNewRecordID("ST")
                    If GBO.A_BO.Datei_laden(mRec.MNGprojektnr, "MG", aSt, "", DocName, "") = True Then
                        mRec.MNGformblatt = aSt
                        mRec.Update_MAENGEL_formblatt(mRec)
                    End If
                End If

                ' If both attempts failed, MNGformblatt is still 0 and the loop exits without
                ' opening anything.
                If mRec.MNGformblatt > 0 Then
                    oStor = oStor.Read_MIVILOR(mRec.MNGformblatt)

                    If Not oStor Is Nothing Then
                        ' The stored file name is appended to gFilePath with no separator in
                        ' between.
                        Docablage = gFilePath & oStor.STfilename
                        ' Bookmarks are rewritten with current data on every open, before the
                        ' viewer starts, so the viewed file shows the saved values.
                        cmdFormblatt_edit(Docablage)
                        syFunktionen.P_OpenFile(Docablage, "VIEW")
                        Exit While
                    Else
                        mRec.MNGformblatt = 0
                    End If
                Else
                    Exit While
                End If
            End While

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdFormblatt_click")
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when a document is linked; answering No changes nothing. After
    ''' Yes, MNGformblatt is reset and saved even if the stored record was already gone.
    ''' </summary>
    Private Sub cmdFormblatt_delete_Click(sender As Object, e As EventArgs) Handles cmdFormblatt_delete.Click

        Dim oStor As New GBO.MIVILOR
        Try

            If mRec.MNGformblatt <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    oStor = oStor.Read_MIVILOR(mRec.MNGformblatt)
                    If Not oStor Is Nothing Then oStor.Delete_MIVILOR(oStor)
                    mRec.MNGformblatt = 0
                    mRec.Update_MAENGEL_formblatt(mRec)
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdFormblatt_delete")
        End Try

    End Sub

    ''' <summary>
    ''' With no linked document it skips the question and goes straight to creation. After a No it
    ''' returns without creating anything.
    ''' </summary>
    Private Sub cmdFormblatt_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdFormblatt_ersetzen.Click

        Dim oStor As New GBO.MIVILOR
        Try

            If mRec.MNGformblatt <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?", "Formblatt bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    oStor = oStor.Read_MIVILOR(mRec.MNGformblatt)
                    If Not oStor Is Nothing Then oStor.Delete_MIVILOR(oStor)
                    mRec.MNGformblatt = 0
                    mRec.Update_MAENGEL_formblatt(mRec)
                Else
                    Exit Sub
                End If
            End If

            ' MNGformblatt has been saved as 0, and cmdFormblatt_Click rereads the record, so it
            ' offers the template again.
            Call cmdFormblatt_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdFormblatt_ersetzen")
        End Try

    End Sub
    ''' <summary>
    ''' Only paths ending in DOC or DOCX (any case) are filled. Other files are left unchanged and
    ''' the caller just opens them. Uses the shared fields WordApp and WordDoc.
    ''' </summary>
    Private Sub cmdFormblatt_edit(ByVal Docablage As String)


        If Docablage.ToUpper.EndsWith("DOC") Or Docablage.ToUpper.EndsWith("DOCX") Then

            Dim iAns As Integer

            Try
                ' Word is started late-bound. If that fails the method returns, and the caller
                ' still opens the unfilled file.
                WordApp = CreateObject("Word.Application")
            Catch ex As System.Exception
                Me.Cursor = Cursors.Default
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try

            Try
                WordApp.Visible = False
                If gWinUser.ToLower = "testuser" Then WordApp.Visible = True

                WordDoc = WordApp.Documents.Open(Docablage)
                Try
                    WordDoc.ActiveWindow.View.Type = 3
                Catch
                End Try


            Catch ex As System.Exception
                Me.Cursor = Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & Docablage & " !" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                ' If opening fails, Word_Cleanup runs before returning so the started Word
                ' instance is dealt with.
                Word_Cleanup()
                Exit Sub
            End Try

            Try
                ' A protected document is unprotected before bookmarks are written. Errors here
                ' are ignored and filling goes on.
                iAns = WordDoc.Protectiontype
                If iAns > 0 Then WordDoc.UnProtect()
            Catch ex As Exception


            End Try

            Try
                ' Fields are updated both before and after filling. The second update lets fields
                ' that refer to bookmarks show the newly written text.
                WordDoc.Fields.Update()    ' Felder aktualisieren
            Catch
            End Try
            ' A bookmark name can occur only once in a Word document, so each value that appears
            ' twice uses a second bookmark with suffix 2 or 1.
            Call Word_Textmarke("Projektnummer", rPJ.PJprojektnr)
            Call Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
            Call Word_Textmarke("Projekt", rPJ.PJname)
            Call Word_Textmarke("Projektnummer2", rPJ.PJprojektnr)
            Call Word_Textmarke("Projektcode2", rPJ.PJkurzzeichen)
            Call Word_Textmarke("Projekt2", rPJ.PJname)

            Dim oUsr As New GBO.BENUTZER
            ' The user record is read by the Windows login in gWinUser. Its signature image is
            ' inserted with Word_Graphik instead of as text.
            oUsr = oUsr.Read_BENUTZER(gWinUser, False)
            Call Word_Textmarke("Benutzer", oUsr.USRname)
            Call Word_Textmarke("Benutzer2", oUsr.USRname)
            Call Word_Textmarke("BenutzerKurz", oUsr.USRkurzz)
            Call Word_Textmarke("BenutzerEmail", oUsr.USRemail)
            Call Word_Textmarke("BenutzerSignatur", oUsr.USRinfo)
            Call Word_Graphik("BenutzerUnterschrift", oUsr.USRunterschrift)

            Dim xREC As New GBO.MAENGEL
            xREC = mRec

            ' Three formatted addresses are built: the owner (MNGadnrEH) as "P", the contractor
            ' (MNGadnrWV) as "F", and the contact (MNGadnr) as "P".
            Dim KPext As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(xREC.MNGadnrEH, "P", False, True)
            Dim UNext As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(xREC.MNGadnrWV, "F", False, True)
            Dim KOext As GBO.Adresse_aufbereitet = New GBO.Adresse_aufbereitet(xREC.MNGadnr, "P", False, True)

            Dim KÄUFER As String = GBO.A_BO.TOPS_ReadKäufer(xREC.MNGprojektnr, xREC.MNGeinheitennr)
            ' When no buyer is returned, the text "-" is written instead.
            If KÄUFER = Nothing Then KÄUFER = "-"

            ' With no contact address (0), the contact bookmarks show the owner address.
            If xREC.MNGadnr = 0 Then KOext = KPext

            Call Word_Textmarke("MangelId", xREC.MNGid)
            Call Word_Textmarke("MangelId1", xREC.MNGid)

            Call Word_Textmarke("Top", xREC.MNGeinheitennr)
            Call Word_Textmarke("Top1", xREC.MNGeinheitennr)
            Call Word_Textmarke("Käufer", KÄUFER)
            Call Word_Textmarke("Käufer1", KÄUFER)

            Call Word_Textmarke("Eigentümer", KPext.aaNameoA & ", " & KPext.aaStrasseOrt1z)
            Call Word_Textmarke("EigentümerName", KPext.aaNameoA)
            Call Word_Textmarke("EigentümerTelefon", KPext.aaTelefon)
            Call Word_Textmarke("EigentümerTelefonFirma", KPext.aaTelefonFirma)
            Call Word_Textmarke("EigentümerEmail", KPext.aaEmail)

            Call Word_Textmarke("Unternehmer", UNext.aaNameoA & ", " & UNext.aaStrasseOrt1z)
            Call Word_Textmarke("UnternehmerName", UNext.aaNameoA)
            Call Word_Textmarke("UnternehmerTelefon", UNext.aaTelefonFirma)
            Call Word_Textmarke("UnternehmerEmail", UNext.aaEmail)

            Call Word_Textmarke("Kontakt", KOext.aaNameoA & ", " & KOext.aaStrasseOrt1z)
            Call Word_Textmarke("KontaktName", KOext.aaNameoA)
            Call Word_Textmarke("KontaktTelefon", KOext.aaTelefon)
            Call Word_Textmarke("KontaktTelefonFirma", KOext.aaTelefonFirma)
            Call Word_Textmarke("KontaktEmail", KOext.aaEmail)

            Call Word_Textmarke("Bemerkungen", xREC.MNGkurztext)
            Call Word_Textmarke("Beschreibung", xREC.MNGbeschreibung)
            Call Word_Textmarke("Mangelart", GBO.A_BO.LadeCodebezeichnung("MÄNGELART", xREC.MNGmangelart, "A"))
            Call Word_Textmarke("festgestelltvon", xREC.MNGfestgest_von)
            Call Word_Textmarke("festgestelltam", Format(xREC.MNGfestgest_am, gDatfmt))

            Call Word_Textmarke("gemeldetvon", xREC.MNGgemeldet_von)
            Call Word_Textmarke("gemeldetam", Format(xREC.MNGgemeldet_am, gDatfmt))

            Call Word_Textmarke("abgenommenvon", xREC.MNGabnahme_von)
            Call Word_Textmarke("abgenommenam", Format(xREC.MNGabnahmedatum, gDatfmt))

            ' The damage amount is written only when it is positive; otherwise the template text
            ' stays. Example: 1234.5 becomes 1,234.50, with separators following the current
            ' culture.
            If xREC.MNGschaden > 0 Then Call Word_Textmarke("Schaden", Format(xREC.MNGschaden, "###,##0.00"))
            Call Word_Textmarke("zustaendig", xREC.MNGzustaendig)
            Call Word_Textmarke("Lage", xREC.MNGlage)
            Call Word_Textmarke("Raum", GBO.A_BO.LadeCodebezeichnung("RAUM", xREC.MNGraum, "A"))
            Call Word_Textmarke("Geschoss", GBO.A_BO.LadeCodebezeichnung("GESCHOSS", xREC.MNGgeschoss, "A"))
            ' Example: group "03", trade number "12" and description "Maler" give "03.12 - Maler".
            ' An empty group gives an empty text.
            Call Word_Textmarke("Arbeiten", IIf(xREC.MNGgewgruppe <> "", Trim(xREC.MNGgewgruppe & "." & xREC.MNGgewerknr) & " - " & xREC._GEWbezeichnung, ""))

            Call Word_Textmarke("KundeninformationVon", xREC.MNGfu8)
            Call Word_Textmarke("WeitergeleitetVon", xREC.MNGfu7)
            Call Word_Textmarke("WeitergeleitetAn", xREC.MNGfa7)
            Call Word_Textmarke("MängelanzeigeVon", xREC.MNGfu1)
            Call Word_Textmarke("NachfristsetzungVon", xREC.MNGfu2)
            Call Word_Textmarke("TeilkündigungVon", xREC.MNGfu3)
            Call Word_Textmarke("FreimeldungANvon", xREC.MNGfu4)
            Call Word_Textmarke("FreigabeKundeVon", xREC.MNGfu5)
            Call Word_Textmarke("FreimeldungAGvon", xREC.MNGfu6)

            ' All dates use the global format gDatfmt.
            Call Word_Textmarke("KundeninformationAm", Format(xREC.MNGfd8, gDatfmt))
            Call Word_Textmarke("WeitergeleitetAm", Format(xREC.MNGfd7, gDatfmt))
            Call Word_Textmarke("MängelanzeigeAm", Format(xREC.MNGfd1, gDatfmt))
            Call Word_Textmarke("NachfristsetzungAm", Format(xREC.MNGfd2, gDatfmt))
            Call Word_Textmarke("TeilkündigungAm", Format(xREC.MNGfd3, gDatfmt))
            Call Word_Textmarke("MängelanzeigeFrist", Format(xREC.MNGfr1, gDatfmt))
            Call Word_Textmarke("NachfristsetzungFrist", Format(xREC.MNGfr2, gDatfmt))
            Call Word_Textmarke("FreimeldungANam", Format(xREC.MNGfd4, gDatfmt))
            Call Word_Textmarke("FreigabeKundeAm", Format(xREC.MNGfd5, gDatfmt))
            Call Word_Textmarke("FreimeldungAGam", Format(xREC.MNGfd6, gDatfmt))

            Call Word_Textmarke("KundeninformationVon1", xREC.MNGfu8)
            Call Word_Textmarke("WeitergeleitetVon1", xREC.MNGfu7)
            Call Word_Textmarke("WeitergeleitetAn1", xREC.MNGfa7)
            Call Word_Textmarke("MängelanzeigeVon1", xREC.MNGfu1)
            Call Word_Textmarke("NachfristsetzungVon1", xREC.MNGfu2)
            Call Word_Textmarke("TeilkündigungVon1", xREC.MNGfu3)
            Call Word_Textmarke("FreimeldungANvon1", xREC.MNGfu4)
            Call Word_Textmarke("FreigabeKundeVon1", xREC.MNGfu5)
            Call Word_Textmarke("FreimeldungAGvon1", xREC.MNGfu6)

            Call Word_Textmarke("KundeninformationAm1", Format(xREC.MNGfd8, gDatfmt))
            Call Word_Textmarke("WeitergeleitetAm1", Format(xREC.MNGfd7, gDatfmt))
            Call Word_Textmarke("MängelanzeigeAm1", Format(xREC.MNGfd1, gDatfmt))
            Call Word_Textmarke("NachfristsetzungAm1", Format(xREC.MNGfd2, gDatfmt))
            Call Word_Textmarke("TeilkündigungAm1", Format(xREC.MNGfd3, gDatfmt))
            Call Word_Textmarke("MängelanzeigeFrist1", Format(xREC.MNGfr1, gDatfmt))
            Call Word_Textmarke("NachfristsetzungFrist1", Format(xREC.MNGfr2, gDatfmt))
            Call Word_Textmarke("FreimeldungANam1", Format(xREC.MNGfd4, gDatfmt))
            Call Word_Textmarke("FreigabeKundeAm1", Format(xREC.MNGfd5, gDatfmt))
            Call Word_Textmarke("FreimeldungAGam1", Format(xREC.MNGfd6, gDatfmt))
            Dim mLst As New GBO.MAENGEL_ADListe
            ' Each linked contractor fills numbered bookmarks. Entry 1 writes Unternehmer1 and its
            ' siblings, entry 2 writes Unternehmer2, and so on.
            mLst.Load_MAENGEL_AD_Liste("", "WHERE MNAid = " & xREC.MNGid)

            Dim i As Long
            For i = 1 To mLst.Count_MAENGEL_AD

                ' UNext is reused here because the main contractor bookmarks have already been
                ' written.
                UNext = New GBO.Adresse_aufbereitet(mLst.Get_MAENGEL_AD(i).MNAadnr, "F", False, True)
                Call Word_Textmarke("Unternehmer" & i, UNext.aaNameoA & ", " & UNext.aaStrasseOrt1z)
                Call Word_Textmarke("UnternehmerName" & i, UNext.aaNameoA)
                Call Word_Textmarke("UnternehmerTelefon" & i, UNext.aaTelefonFirma)
                Call Word_Textmarke("UnternehmerEmail" & i, UNext.aaEmail)

            Next i

            Try
                WordDoc.Fields.Update()    ' Felder aktualisieren
            Catch

            End Try

            ' The document is saved and closed, and WordDoc is cleared before Word_Cleanup runs.
            WordDoc.Save()
            WordDoc.Close()

            WordDoc = Nothing
            Call Word_Cleanup()

        End If
    End Sub
#End Region

End Class
