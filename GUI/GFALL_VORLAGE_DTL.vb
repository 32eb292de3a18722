' Provides the detail form for creating or editing a business-case template (GBO.GFALL_VORLAGE)
' together with its single activity row at position 1 (GBO.GFALL_VORLAGE_AKT).
' GFALL_VORLAGE_DTL_show must run first: it reads the caller's argument, applies the security
' level in gSec and fills the controls in either "NEU" or "UPD" mode, recorded in Me.Tag.
' cmdOK_Click then writes the master record and the activity row using that mode. The activity
' type selected in txtGVAart drives which fields and buttons are shown. cmdDocTest_Click fills a
' temporary copy of the template with sample data, through Word automation or a merge table, and
' opens it for viewing.
Imports System.IO
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen
Imports GBO.Programmoptionen
Imports GBO.A_BO
Public Class GFALL_VORLAGE_DTL


    ''' <summary>
    ''' Late-bound Word automation objects, so no Word interop reference is needed; they live only
    ''' during a test run and are cleared by Word_Cleanup and the Finally block in cmdDocTest_Click.
    ''' </summary>
    Dim WordApp As Object
    Dim WordDoc As Object
    ''' <summary>
    ''' True when cmdDocTest_Click found a Word instance already held in WordApp; Word_Cleanup then
    ''' leaves Word open and visible instead of quitting it. Because Word_Cleanup sets WordApp to
    ''' Nothing, each later test click starts a new instance.
    ''' </summary>
    Private IstGeladen As Boolean

    ''' <summary>
    ''' Security level for this user on "GFALL_VORLAGE", set in the show routine and read again in
    ''' TxtGVAart_ValueChanged so a read-only user ("1") never gets the document buttons back.
    ''' </summary>
    Dim gSec As String

    ''' <summary>
    ''' Nothing means a new template is being created; otherwise it holds the record passed in by
    ''' the caller, used only to fill the form.
    ''' </summary>
    Dim mRec As GBO.GFALL_VORLAGE    'Master abgerufene Datensatz
    ''' <summary>
    ''' Activity row at position 1 for this template; it may be Nothing after a read when no such
    ''' row exists, which cmdOK_Click handles by creating one.
    ''' </summary>
    Dim nRec As GBO.GFALL_VORLAGE_AKT


    Public Sub GFALL_VORLAGE_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Any runtime error jumps to FEHLER, shows number and description, and leaves the form
        ' partly filled.
        On Error GoTo FEHLER
        GFALL_VORLAGE_DTL_colors()


        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GFALL_VORLAGE")
        ' Level "0" leaves without loading any data, and level "1" makes every editable field
        ' read-only and hides the save and document buttons. Any other value leaves the form fully
        ' editable.
        Select Case gSec
            Case "0"     'TEC
                Exit Sub
            Case "1"     'TEC
                txtGVLgfvorlagenr.Enabled = False
                txtGVLgfvorlagenr.Appearance = gAppDisabled
                txtGVLsort.Enabled = False
                txtGVLsort.Appearance = gAppDisabled
                txtGVLkategorie.Enabled = False
                txtGVLbezeichnung.Enabled = False
                txtGVLbezeichnung.Appearance = gAppDisabled
                txtGVLbemerkung.Enabled = False
                txtGVLbemerkung.Appearance = gAppDisabled
                chkGVLjournal.Enabled = False
                chkGVLjournal.Appearance = gAppDisabled
                txtGVLwvtage.Enabled = False
                txtGVLwvtage.Appearance = gAppDisabled
                chkGVLkzprog.Enabled = False
                chkGVLkzprog.Appearance = gAppDisabled
                txtGVLloek.Enabled = False
                txtGVLloek.Appearance = gAppDisabled
                cmdOK.Visible = False

                txtGVAart.Enabled = False
                txtGVAart.Appearance = gAppDisabled
                txtGVAvorlagedok.Enabled = False
                txtGVAvorlagedok.Appearance = gAppDisabled
                txtGVAsubdir_dokabl.Enabled = False
                txtGVAsubdir_dokabl.Appearance = gAppDisabled

                txtGVLbereich.Enabled = False
                txtGVLbereich.Appearance = gAppDisabled
                txtGVLprojektnr.Enabled = False
                txtGVLprojektnr.Appearance = gAppDisabled
                cmdDocEdit.Visible = False
                cmdDocTest.Visible = False
        End Select

        ' The event argument is expected to be a GFALL_VORLAGE_Args; if it is of another type, the
        ' conversion fails and the error handler reports it.
        Dim aTEXTTEIL_Args As GFALL_VORLAGE_Args = e

        'mDokateien Datensatz von übergebenen Argument holen
        mRec = aTEXTTEIL_Args.GFALL_VORLAGE_Get
        nRec = New GBO.GFALL_VORLAGE_AKT

        'Ende: mVertreter Datensatz von übergebenen Argument holen
        cmdDocEdit.Visible = False
        cmdDocTest.Visible = False
        If mRec Is Nothing Then  'Mutterdatensatz WD neu erfassen
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Geschäftsfall-Vorlage"
            ' A template number of 0 marks the record as unnumbered; cmdOK_Click replaces it with
            ' the next number from GFV_GetPosnr on save.
            txtGVLgfvorlagenr.Text = 0
            txtGVLsort.Text = Nothing
            txtGVLkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE")
            txtGVLkategorie.SelectedIndex = 0
            txtGVLbezeichnung.Text = Nothing
            txtGVLbemerkung.Text = Nothing
            txtGVLwvtage.Text = 0
            txtGVLbereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH")
            txtGVLbereich.SelectedIndex = 0
            txtGVLprojektnr.Value = 0
            txtGVLloek.Text = Nothing
            'create - Felder
            txtGVLaeda.Text = Nothing
            txtGVLaeuser.Text = gWinUser
            txtGVLerda.Text = Nothing
            txtGVLeruser.Text = gWinUser
            txtGVAart.DataSource = GBO.A_BO.LadeCodetabelle("AKTIVITÄTSART")
            txtGVAvorlagedok.Text = Nothing
            ' New activity rows default to the filing subdirectory "GF", the same default
            ' cmdOK_Click applies when the field is left empty.
            txtGVAsubdir_dokabl.Text = "GF"
        Else   'Mutterdatensatz GF nachführen
            Me.Tag = "UPD"
            ' The activity row is always read at position 1, the only position this form writes;
            ' the result may be Nothing.
            nRec = nRec.Read_GFALL_VORLAGE_AKT(mRec.GVLgfvorlagenr, 1)
            lblHeader.Text = "Geschäftsfall-Vorlage » " & mRec.GVLbezeichnung & " «"

            txtGVLgfvorlagenr.Enabled = False
            txtGVLgfvorlagenr.Appearance = gAppDisabled
            txtGVLgfvorlagenr.Text = mRec.GVLgfvorlagenr

            txtGVLkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE")
            txtGVLkategorie.Value = mRec.GVLkategorie

            txtGVLbereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH")
            txtGVLbereich.Value = mRec.GVLbereich

            txtGVLprojektnr.Value = mRec.GVLprojektnr
            txtGVLsort.Text = mRec.GVLsort
            txtGVLbezeichnung.Text = mRec.GVLbezeichnung
            txtGVLbemerkung.Text = mRec.GVLbemerkung
            chkGVLjournal.Checked = mRec.GVLjournal
            txtGVLwvtage.Text = mRec.GVLwvtage

            chkGVLkzprog.Checked = mRec.GVLkzprog

            txtGVLloek.Text = mRec.GVLloek
            'update - Felder
            If mRec.GVLaeda > DateSerial(1900, 1, 1) Then txtGVLaeda.Text = mRec.GVLaeda
            txtGVLaeuser.Text = mRec.GVLaeuser

            If mRec.GVLerda > DateSerial(1900, 1, 1) Then
                txtGVLerda.Text = mRec.GVLerda
            End If

            txtGVLeruser.Text = mRec.GVLeruser

            'Daten für Unterdatensatz laden

            txtGVAart.DataSource = GBO.A_BO.LadeCodetabelle("AKTIVITÄTSART")

            ' When the template has no activity row yet, the activity fields keep their empty
            ' state, and cmdOK_Click will insert a new row.
            If nRec IsNot Nothing Then
                txtGVAart.Text = nRec.GVAart
                txtGVAvorlagedok.Text = nRec.GVAvorlagedok
                txtGVAsubdir_dokabl.Text = nRec.GVAsubdir_dokabl
            End If


        End If

        ' Edit and test stay disabled until a template document is named;
        ' TxtGVAvorlagedok_ValueChanged keeps this rule when the text changes later.
        If Trim(txtGVAvorlagedok.Text).Length = 0 Then
            cmdDocEdit.Enabled = False
            cmdDocTest.Enabled = False
        End If


        Exit Sub
FEHLER:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical,
               "Fehler in GFALL_VORLAGE_DTL_show")
    End Sub
    ''' <summary>
    ''' Applies the shared appearance objects to the header, tab control and bottom bar; it runs
    ''' first in the show routine, before the security case may exit early.
    ''' </summary>
    Private Sub GFALL_VORLAGE_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub

    'Mutterdatensatz WD - Funktionsbuttons
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rMSG As String
        Dim aTEXTTEIL As New GBO.GFALL_VORLAGE()
        Dim bAktNeu As Boolean = False

        On Error GoTo FEHLER

        'Überprüfungen durchführen
        If Len(txtGVLbezeichnung.Text) = 0 Then
            If Len(rMSG) = 0 Then txtGVLbezeichnung.Focus()
            rMSG = rMSG & "- Bezeichnung fehlt" & vbLf
        End If
        If txtGVAart.SelectedItem Is Nothing Then
            If Len(rMSG) = 0 Then txtGVAart.Focus()
            rMSG = rMSG & "- Aktivitätsart ungültig" & vbLf
        End If

        If Len(rMSG) > 0 Then 'Es sind Fehler aufgetreten
            rMSG = "Folgende Fehler sind aufgetreten:" & vbLf & vbLf & rMSG
            MsgBox(rMSG, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Me.ParentForm.Text)
            Exit Sub
        End If

        ' In update mode the stored record is read again, so that properties this form does not
        ' edit keep their database values; the form fields below then overwrite the edited ones.
        If Me.Tag = "UPD" Then  'Update 
            'aRec füllen
            aTEXTTEIL = aTEXTTEIL.Read_GFALL_VORLAGE(txtGVLgfvorlagenr.Value)
        End If

        If aTEXTTEIL.GVLgfvorlagenr = 0 Then
            aTEXTTEIL.GVLgfvorlagenr = GBO.A_BO.GFV_GetPosnr()
            txtGVLgfvorlagenr.Value = aTEXTTEIL.GVLgfvorlagenr
        End If

        aTEXTTEIL.GVLkategorie = txtGVLkategorie.SelectedItem.DataValue
        aTEXTTEIL.GVLgfvorlagenr = txtGVLgfvorlagenr.Value
        aTEXTTEIL.GVLsort = txtGVLsort.Value
        aTEXTTEIL.GVLbezeichnung = txtGVLbezeichnung.Value
        aTEXTTEIL.GVLbemerkung = txtGVLbemerkung.Value
        aTEXTTEIL.GVLjournal = chkGVLjournal.Checked
        aTEXTTEIL.GVLwvtage = txtGVLwvtage.Value
        aTEXTTEIL.GVLkzprog = chkGVLkzprog.Checked
        aTEXTTEIL.GVLprojektnr = txtGVLprojektnr.Value
        aTEXTTEIL.GVLbereich = txtGVLbereich.SelectedItem.DataValue

        aTEXTTEIL.GVLloek = txtGVLloek.Value

        If Me.Tag = "NEU" Then  'Insert 
            'create - Felder

            If aTEXTTEIL.Insert_GFALL_VORLAGE(aTEXTTEIL) = False Then Exit Sub
        Else
            ' The change date is taken from the text field as loaded, not from the current time.
            aTEXTTEIL.GVLaeda = txtGVLaeda.Text
            If aTEXTTEIL.Update_GFALL_VORLAGE(aTEXTTEIL) = False Then Exit Sub
        End If


        ' In "NEU" mode nRec is still the empty object created in the show routine, so only update
        ' mode needs to decide between reading and creating.
        If Me.Tag = "UPD" Then 'Datensatz existiert
            ' No activity row existed for this template, so a fresh one is created and marked for
            ' insert. The row is then inserted below, although the master was updated above.
            If nRec Is Nothing Then
                nRec = New GBO.GFALL_VORLAGE_AKT
                bAktNeu = True
            Else
                nRec = nRec.Read_GFALL_VORLAGE_AKT(txtGVLgfvorlagenr.Value, 1)
            End If

        End If

        ' An empty filing subdirectory falls back to "GF" before it is copied into the activity
        ' row.
        If txtGVAsubdir_dokabl.Value = "" Then
            txtGVAsubdir_dokabl.Value = "GF"
        End If
        nRec.GVAgfvorlagenr = txtGVLgfvorlagenr.Value
        ' The activity row always uses position 1, matching the position used by both reads of it.
        nRec.GVApos = 1
        nRec.GVAbezeichnung = txtGVLbezeichnung.Value
        ' Description, journal flag and deletion mark are copied from the master fields, so the
        ' master record and its activity row stay in step.
        nRec.GVAart = txtGVAart.SelectedItem.DataValue
        nRec.GVAvorlagedok = txtGVAvorlagedok.Value
        nRec.GVAsubdir_dokabl = txtGVAsubdir_dokabl.Value
        nRec.GVAjournal = chkGVLjournal.Checked
        nRec.GVAloek = txtGVLloek.Value

        If Me.Tag = "NEU" Or bAktNeu Then  'Insert
            If nRec.Insert_GFALL_VORLAGE_AKT(nRec) = False Then
                ' Resetting nRec to Nothing after a failed insert means a second OK click takes
                ' the create-and-insert path again, rather than trying to update a row that was
                ' never written.
                If bAktNeu Then nRec = Nothing
                Exit Sub
            End If
        Else

            If nRec.Update_GFALL_VORLAGE_AKT(nRec) = False Then Exit Sub
        End If


        ' gCmdRC tells the caller the outcome ("ok" here, "exit" on cancel). The form is closed by
        ' disposing its parent container.
        gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub
FEHLER:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical,
               "Fehler in GFALL_VORLAGE_cmdOK_Click")
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    Private Sub cmdDocEdit_Click(sender As Object, e As EventArgs) Handles cmdDocEdit.Click
        ' gDokPath is the root for template documents, and txtGVAvorlagedok holds the path
        ' relative to it.
        Dim Datei As String = gDokPath & "\" & txtGVAvorlagedok.Text
        Dim rMSG As String = "VIEW"

        VELLENIA.syFunktionen.P_OpenFile(Datei, rMSG)

    End Sub
    Private Sub cmdDocTest_Click(sender As Object, e As EventArgs) Handles cmdDocTest.Click
        'Kopien ins Tempverzeichnis kopieren

        Dim Tempfile As String = txtGVAvorlagedok.Text.Substring(InStrRev(txtGVAvorlagedok.Text, "\"))
        ' The test always works on a copy in gTempPath, so filling in sample data never changes
        ' the stored template.
        FileSystem.FileCopy(gDokPath & "\" & txtGVAvorlagedok.Text, gTempPath & "\" & Tempfile)

        ' Type "E" is filled directly through Word automation; type "S" further below goes through
        ' a merge data table.
        If txtGVAart.Text = "E" Then

            Try

                If WordApp Is Nothing Then '--Starten, wenn nicht bereits aktiv
                    WordApp = CreateObject("Word.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Zahlungsfreigabe drucken")
                Exit Sub
            End Try

            ' Short pause after starting Word before the first call on the new instance.
            Threading.Thread.Sleep(300)

            'Testausgabe nur für bestimmte Benutzer
            If gWinUser = "testbenutzer1" Or gWinUser = "testbenutzer2" Then
                WordApp.Visible = True
            End If

            ' The Finally block closes a document left open by an error without saving it, and
            ' always releases Word through Word_Cleanup.
            Try
            WordDoc = WordApp.Documents.Open(gTempPath & "\" & Tempfile)

            'NEU 11.01.2005 hinzugefügt
            Try
                ' 3 is the value shown as wdPrintView in the existing comment; failures are
                ' ignored because the view does not affect the filled content.
                WordDoc.ActiveWindow.View.Type = 3 'wdPrintView
            Catch
            End Try
            'NEU Ende

            'Textmarken im Template aktualisieren
            Dim aBenutzer As New GBO.BENUTZER
            ' The signed-in user's record supplies the real values for the user bookmarks and the
            ' signature image; all other bookmarks get fixed sample text.
            aBenutzer = aBenutzer.Read_BENUTZER(gWinUser)

            Word_Textmarke("Projektnummer", "Projekt# 654321")
            Word_Textmarke("Projektcode", "ProjektKurzzeichen")
            Word_Textmarke("Projekt", "Projektname")
            Word_Textmarke("Name", "Herrn Dr. Max Mustermann")
            Word_Textmarke("NameKurz", "Max Mustermann")
            Word_Textmarke("NameFirma", "Musterfirma AG")
            Word_Textmarke("Anschrift", "An" & vbLf & "Musterfirma AG" & vbLf & "z.H. Herrn Dr. Max Mustermann" & vbLf & "Musterstrasse 4711" & vbLf & "4711 Musterstadt" & vbLf & "DEUTSCHLAND")
            Word_Textmarke("AnschriftFax", "An" & vbLf & "Musterfirma AG" & vbLf & "z.H. Herrn Dr. Max Mustermann")
            Word_Textmarke("AnschriftFaxOA", "Musterfirma AG" & vbLf & "z.H. Herrn Dr. Max Mustermann")
            Word_Textmarke("Faxnummer", "+00 0000 000000000")
            Word_Textmarke("Datum", Format(Now, gDatfmt))
            Word_Textmarke("GFnummer", "Geschäftsfall# 123456")
            Word_Textmarke("Betreff", "Muster-Geschäftsfall")
            Word_Textmarke("Briefanrede", "Sehr geehrter Hr. Dr. Mustermann,")
            Word_Textmarke("BenutzerKurz", aBenutzer.USRkurzz)
            Word_Textmarke("Benutzer", aBenutzer.USRname)
            Word_Textmarke("Benutzer2", aBenutzer.USRname)

            Word_Graphik("BenutzerUnterschrift", aBenutzer.USRunterschrift)

            Try
                ' Field update errors are ignored so the document can still be saved and shown.
                WordDoc.Fields.Update() 'This code updates the marcos in the document
            Catch
            End Try

            WordDoc.Save()
            WordDoc.Close()
            ' Clearing WordDoc after a normal close stops the Finally block from closing it a
            ' second time.
            WordDoc = Nothing
            Finally
                If WordDoc IsNot Nothing Then
                    Try
                        WordDoc.Close(False)
                    Catch
                    End Try
                    WordDoc = Nothing
                End If
                Word_Cleanup()
            End Try

            ' The filled temp copy is opened with the "VIEW" mode, the same way cmdDocEdit_Click
            ' opens the original.
            Dim Datei As String = gTempPath & "\" & Tempfile
            Dim rMSG As String = "VIEW"

            VELLENIA.syFunktionen.P_OpenFile(Datei, rMSG)

        End If

        If txtGVAart.Value = "S" Then

            Dim aMisc As New GBO.MISCHEN
            ' Delete_MISCHEN runs before the sample row is inserted, so the merge source holds
            ' this test row and not earlier data.
            aMisc.Delete_MISCHEN()


            aMisc._Adresse = "An" & vbLf & "Musterfirma AG" & vbLf & "z.H. Herrn Dr. Max Mustermann" & vbLf & "Musterstrasse 4711" & vbLf & "4711 Musterstadt" & vbLf & "DEUTSCHLAND"
            aMisc._AdresseFax = "An" & vbLf & "Musterfirma AG" & vbLf & "z.H. Herrn Dr. Max Mustermann"
            aMisc._NameFirma = "Musterfirma AG"
            aMisc._Faxnr = "+00 0000 000000000"
            aMisc._Anrede = "Sehr geehrter Hr. Dr. Mustermann,"
            aMisc._Benutzer = GBO.A_BO.gUSR.USRname
            aMisc._BenutzerKurz = GBO.A_BO.gUSR.USRkurzz
            aMisc._GFnummer = 123456
            aMisc._GFdatum = Format(Now, gDatfmt)
            aMisc._GFbezeichnung = "Muster-Geschäftsfall"
            aMisc._GFsort = "Mustermann Max"
            aMisc._GFprojektnummer = 654321
            aMisc._GFprojektcode = "Projekt-Kurzz"
            aMisc._GFprojekt = "Projektname"
            aMisc.ADadnr = 4711
            aMisc.ADadtype = ""
            aMisc.ADaeda = Now.ToShortDateString
            aMisc.ADaeuser = gWinUser
            aMisc.ADanrede = "2"
            aMisc.ADanredeText = GBO.A_BO.LadeCodebezeichnung("ANREDE", "2")
            aMisc.ADemail = "max.mustermann@musterfirma.example"
            aMisc.ADerda = Now.ToShortDateString
            aMisc.ADeruser = gWinUser
            aMisc.ADfadnr = 4712
            aMisc.ADfaxf = "Fax# Firma"
            aMisc.ADfaxp = "Fax# privat"
            aMisc.ADland = "A"
            aMisc.ADmobil1 = "Mobil# privat"
            aMisc.ADmobil2 = "Mobil# Firma"
            aMisc.ADort = "Muserstadt"
            aMisc.ADplz = "4711"
            aMisc.ADstrasse = "Musterstrasse 4711"
            aMisc.ADstrobjekt = ""
            aMisc.ADsube = "Mustermann Max"
            aMisc.ADtelf = "Tel# Firma"
            aMisc.ADtelp = "Tel# privat"
            aMisc.ADtitel = "1"
            aMisc.ADtitelText = "Dr."
            ' ADtitel and ADtitelText are assigned twice; only the second pair ("2", "Präsident")
            ' reaches the inserted row.
            aMisc.ADtitel = "2"
            aMisc.ADtitelText = "Präsident"
            aMisc.ADvnf2 = "Max"
            aMisc.ADznf1 = "Mustermann"
            aMisc.ADzuskennz = "H"
            aMisc.miUSER = gWinUser
            ' A failed insert stops the test before the temp document is linked to the merge
            ' source or opened.
            If aMisc.Insert_MISCHEN(aMisc) = False Then Exit Sub


            VELLENIA.syFunktionen.SetDataSource(gTempPath & "\" & Tempfile, "", "", "", PARSY5.x3, PARSY5.x1, PARSY5.x2, "Hr. Mustermann")

            Dim Datei As String = gTempPath & "\" & Tempfile
            Dim rMSG As String = "VIEW"

            VELLENIA.syFunktionen.P_OpenFile(Datei, rMSG)

        End If

    End Sub
    ''' <summary>
    ''' Sets field and button visibility from the selected activity type. Later blocks override
    ''' earlier ones. Example: "M" hides the document buttons and first hides the project fields in
    ''' the Else branch, then the final block shows them again. "F" relabels the document field as a
    ''' directory and hides the project fields.
    ''' </summary>
    Private Sub TxtGVAart_ValueChanged(sender As Object, e As EventArgs) Handles txtGVAart.ValueChanged
        If txtGVAart.SelectedItem Is Nothing Then
        Else
            lblGVAvorlagedok.Visible = True
            txtGVAvorlagedok.Visible = True
            lblGVAsubdir_dokabl.Visible = True
            txtGVAsubdir_dokabl.Visible = True

            lblGVAvorlagedok.Text = "Vorlagedokument"

            ' Only these document-producing types get the edit and test buttons, and never for
            ' read-only security level "1".
            If txtGVAart.Value = "E" Or txtGVAart.Value = "S" Or txtGVAart.Value = "EK" Or
                txtGVAart.Value = "EV" Or txtGVAart.Value = "EE" Or txtGVAart.Value = "EM" Or
                txtGVAart.Value = "ET" Or txtGVAart.Value = "EW" Then
                cmdDocEdit.Visible = (gSec <> "1")
                cmdDocTest.Visible = (gSec <> "1")
            Else
                cmdDocEdit.Visible = False
                cmdDocTest.Visible = False
            End If

            ' Types "EX" and "N" use no template, so both the document and the filing directory
            ' fields are hidden.
            If txtGVAart.Value = "EX" Or txtGVAart.Value = "N" Then
                lblGVAvorlagedok.Visible = False
                txtGVAvorlagedok.Visible = False
                lblGVAsubdir_dokabl.Visible = False
                txtGVAsubdir_dokabl.Visible = False
            End If

            If txtGVAart.Value = "F" Or txtGVAart.Value = "FE" Or txtGVAart.Value = "FS" Then
                lblGVAvorlagedok.Visible = True
                lblGVAvorlagedok.Text = "Vorlageverzeichnis"
                txtGVAvorlagedok.Visible = True
            End If
            If txtGVAart.Value = "EK" Or txtGVAart.Value = "EE" Or txtGVAart.Value = "EM" Or
               txtGVAart.Value = "ET" Or txtGVAart.Value = "EW" Or txtGVAart.Value = "EV" Then
                ' These types check the program flag but nothing here ever unchecks it, so
                ' switching to another type keeps the flag set.
                chkGVLkzprog.Checked = True
                lblGVLbereich.Visible = True
                txtGVLbereich.Visible = True
                lblGVLprojektnr.Visible = True
                txtGVLprojektnr.Visible = True
                txtPJNAME.Visible = True
            Else
                lblGVLbereich.Visible = False
                txtGVLbereich.Visible = False
                lblGVLprojektnr.Visible = False
                txtGVLprojektnr.Visible = False
                txtPJNAME.Visible = False
            End If
            If txtGVAart.Value = "M" Then
                lblGVLbereich.Visible = True
                txtGVLbereich.Visible = True
                lblGVLprojektnr.Visible = True
                txtGVLprojektnr.Visible = True
                txtPJNAME.Visible = True
            End If

        End If
    End Sub
    ''' <summary>
    ''' Blank text disables both buttons. For type "F" the field holds a directory, so the buttons
    ''' are not enabled and keep whatever state they had before.
    ''' </summary>
    Private Sub TxtGVAvorlagedok_ValueChanged(sender As Object, e As EventArgs) Handles txtGVAvorlagedok.ValueChanged
        If Trim(txtGVAvorlagedok.Text).Length = 0 Then
            cmdDocEdit.Enabled = False
            cmdDocTest.Enabled = False
            Exit Sub
        End If

        If txtGVAart.Value <> "F" Then
            cmdDocEdit.Enabled = True
            cmdDocTest.Enabled = True
        End If
    End Sub
    Private Sub txtGVLprojektnr_Leave(sender As Object, e As EventArgs) Handles txtGVLprojektnr.Leave
        ' Typing "0" is turned into the numeric value 0 before the project name is looked up.
        If txtGVLprojektnr.Text = "0" Then txtGVLprojektnr.Value = 0
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtGVLprojektnr.Value)
    End Sub

    ''' <summary>
    ''' F4 acts like the editor button of the focused picker field. Exit Function returns False
    ''' without passing the key to the base implementation; all other keys go through unchanged.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtGVAvorlagedok.Focused Then TxtGVAvorlagedok_EditorButtonClick("", Nothing)
            If txtGVAsubdir_dokabl.Focused Then TxtGVAsubdir_dokabl_EditorButtonClick("", Nothing)
            If txtGVLprojektnr.Focused Then txtGVLprojektnr_EditorButtonClick("", Nothing)
            Exit Function
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub TxtGVAvorlagedok_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGVAvorlagedok.EditorButtonClick
        ' Directory types use a folder browser. Choosing the base folder gFilePath itself clears
        ' the field; any other folder is stored as a UNC path from GetUNCPath.
        If txtGVAart.Value = "F" Or txtGVAart.Value = "FE" Or txtGVAart.Value = "FS" Then
            FolderBrowser.SelectedPath = txtGVAvorlagedok.Text
            FolderBrowser.Description = "Verzeichnis für Vorlagedokumente auswählen"
            FolderBrowser.ShowDialog()
            If FolderBrowser.SelectedPath = "" Then
                Exit Sub
            Else
                Dim dir As DirectoryInfo
                dir = New DirectoryInfo(FolderBrowser.SelectedPath.ToString)
                If dir.FullName.ToUpper <> gFilePath.ToUpper Then
                    txtGVAvorlagedok.Text = GetUNCPath(dir.FullName)
                Else
                    txtGVAvorlagedok.Text = ""
                End If
                Exit Sub
            End If
        End If


        OpenFileDialog.Title = "Vorlagedokument auswählen"
        OpenFileDialog.InitialDirectory = gDokPath
        ' For "SM" and "M" the file name is preset to the placeholder "Verzeichnis", so the user
        ' can confirm a folder. The placeholder is stripped from the result afterwards.
        If txtGVAart.Value = "SM" Or txtGVAart.Value = "M" Then
            OpenFileDialog.Title = "Vorlagedokument oder -verzeichnis auswählen"
            OpenFileDialog.FileName = "Verzeichnis"
        End If
        ' ShowDialog() zeigt einen Dialog zur Auswahl
        ' einer Datei an.
        OpenFileDialog.ShowDialog()
        If OpenFileDialog.FileName <> "" Then
            OpenFileDialog.FileName = OpenFileDialog.FileName.Replace("Verzeichnis", "").Trim

            Try
                Dim dir As FileInfo
                dir = New FileInfo(OpenFileDialog.FileName)
                ' Only files below gDokPath are accepted, and the stored value is relative to it.
                ' Example: with gDokPath "D:\Dok", "D:\Dok\Briefe\A.docx" is stored as
                ' "Briefe\A.docx".
                If Not dir.FullName.StartsWith(gDokPath & Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("Datei oder Verzeichnis ist ungültig", MsgBoxStyle.Critical, "Vorlage auswählen")
                    Exit Sub
                End If
                txtGVAvorlagedok.Text = dir.FullName.Substring(gDokPath.Length + 1)
            Catch ex As Exception
                ' When the name cannot be handled as a file, it is tried again as a directory and
                ' stored relative to gDokPath the same way.
                Try
                    Dim dir As DirectoryInfo
                    dir = New DirectoryInfo(OpenFileDialog.FileName)
                    txtGVAvorlagedok.Text = dir.FullName.Substring(gDokPath.Length + 1)
                Catch ex2 As Exception
                    MsgBox("Datei oder Verzeichnis ist ungültig", MsgBoxStyle.Critical, "Vorlage auswählen")
                End Try
            End Try

            Exit Sub
        End If
    End Sub
    Private Sub TxtGVAsubdir_dokabl_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGVAsubdir_dokabl.EditorButtonClick
' FEHLER acts here as a loop label: after an invalid choice the message is shown and the folder
' browser opens again. Cancel or an empty selection ends the loop.
FEHLER:
        FolderBrowser.SelectedPath = gFilePath
        FolderBrowser.Description = "Verzeichnis für Ablage der Dokumente auswählen" & vbCrLf & "(muss ein Unterverzeichnis von " & gFilePath.ToUpper & " sein)"
        If FolderBrowser.ShowDialog() <> DialogResult.OK Then Exit Sub
        If FolderBrowser.SelectedPath = "" Then
            Exit Sub
        Else
            Dim dir As DirectoryInfo
            dir = New DirectoryInfo(FolderBrowser.SelectedPath.ToString)
            If dir.FullName.ToUpper <> gFilePath.ToUpper Then
                ' Only the last folder name is kept, in upper case. Example: with gFilePath
                ' "X:\Ablage", choosing "X:\Ablage\Kunden" stores "KUNDEN", and the check then
                ' looks for "X:\Ablage\KUNDEN".
                txtGVAsubdir_dokabl.Text = dir.Name.ToUpper
            Else
                txtGVAsubdir_dokabl.Text = ""
            End If
            ' The check only tests whether a folder of that name exists directly under gFilePath,
            ' so a same-named folder chosen elsewhere also passes.
            If VELLENIA.syFunktionen.FolderExists(gFilePath & "\" & txtGVAsubdir_dokabl.Text) Then Exit Sub
            MsgBox("Verzeichnis muss ein Untervezeichnis von » " & gFilePath & " « sein", MsgBoxStyle.OkOnly, "Verzeichnisfehler")
            GoTo FEHLER
        End If
    End Sub
    Private Sub txtGVLprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGVLprojektnr.EditorButtonClick
        ' The mouse position is stored in the shared globals before the selection window is
        ' created.
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        Dim rProjekt As New Projekt_SEL_PJname_show
        ' A project number of 0 from the selection window means nothing was chosen, and the
        ' current value is kept.
        If rProjekt.ErgPJprojektnr <> 0 Then
            txtGVLprojektnr.Value = rProjekt.ErgPJprojektnr
            txtPJNAME.Text = rProjekt.ErgPJname
        End If
        Exit Sub

    End Sub
    Private Sub txtGVLgfvorlagenr_GotFocus(sender As Object, e As EventArgs) Handles txtGVLgfvorlagenr.GotFocus
        ' Selecting the whole content on focus lets typed input replace the old value.
        txtGVLgfvorlagenr.SelectAll()
    End Sub
    Private Sub txtGVLwvtage_GotFocus(sender As Object, e As EventArgs) Handles txtGVLwvtage.GotFocus
        txtGVLwvtage.SelectAll()
    End Sub
    Private Sub txtGvlprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtGVLprojektnr.GotFocus
        txtGVLprojektnr.SelectAll()
    End Sub
    ''' <summary>
    ''' Quits Word only if this form started it; an instance that was already held is made visible
    ''' instead. The cursor is reset in both cases.
    ''' </summary>
    Private Sub Word_Cleanup()

        'aufräumen
        If IstGeladen = False Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If

        WordApp = Nothing

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Setting a bookmark range's Text deletes the bookmark in Word, so it is added again around
    ''' the new text. The range is read from Word's active document, which must be the one opened in
    ''' WordDoc.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            With WordDoc
                If .Bookmarks.Exists(nBookmark) Then
                    Dim oRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    oRange.Text = nText
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, oRange)
                End If
            End With
        Catch ex As Exception
            ' Errors are shown but not passed on, so the remaining bookmarks are still filled.
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ' Word Textmarke mit Graphik belegen
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        ' An empty file name skips the bookmark. Otherwise the picture is inserted at the selected
        ' bookmark and embedded rather than linked (LinkToFile False, SaveWithDocument True).
        Try
            If nFile <> "" Then
                With WordDoc
                    If .Bookmarks.Exists(nBookmark) Then
                        Dim oRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                        WordApp.ActiveDocument.Bookmarks.Add(nBookmark, oRange)
                        WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                        WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the code-table editor for the focused control, placed at the mouse position, then
    ''' reloads the edited table. Only txtGVLkategorie is mapped; for any other control rCodetable
    ''' stays unset and the handler returns.
    ''' </summary>
    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup

        Dim rwindow As New FormWindow
        Dim aCODE As New Code_pos_LST_CTPcodename
        Dim cField As String
        Dim rCodetable As String
        Dim rCode As String
        cField = ActiveControl.Name
        Select Case cField
            Case "txtGVLkategorie"
                rCodetable = "KATEGORIE"
                rCode = txtGVLkategorie.Value
        End Select

        If rCodetable = "" Then Exit Sub

        aCODE.Code_pos_LST_CTPcodename_show(rCodetable)

        aCODE.Dock = DockStyle.Fill

        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        ' CalcWindowPos runs after the mouse position is stored in gMousePosX and gMousePosY, and
        ' the window is then placed at those globals.
        VELLENIA.syFunktionen.CalcWindowPos()

        rwindow.StartPosition = FormStartPosition.Manual
        rwindow.Top = gMousePosY
        rwindow.Left = gMousePosX

        rwindow.Controls.Add(aCODE)

        rwindow.Height = 488
        rwindow.Width = 384
        rwindow.Text = "   Codetabelle verwalten" & " - " & rCodetable
        rwindow.ShowDialog()

        ' The code table cache is refreshed after editing, and the combo is rebound with its
        ' previous value restored, so the current choice survives the reload.
        GBO.A_BO.RefreshCodetabelle(rCodetable)
        Select Case ActiveControl.Name
            Case "txtGVLkategorie"
                txtGVLkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE")
                txtGVLkategorie.Value = rCode
        End Select
    End Sub
End Class
