''' <summary>
''' A user-control detail view of one business-case record, shown inside a host window, for
''' reviewing the case and passing it on to an external processing step. GFALL_DTLinfina_show must
''' run first: it applies the user's security level, loads the record through its event args, fills
''' and locks the fields, and builds a contact block from the case's first distribution entry.
''' cmdOK_Click then saves the record and calls GFALL_durchführen, whose gOK and gEXIT flags decide
''' whether the host window closes. xClose and the Tag value tell the Disposed handler whether
''' closing the window without a button should delete the case's rows.
''' </summary>
Public Class GFALL_DTLinfina

    ''' <summary>
    ''' Security level from GetSecurity, kept so cmdADshow_Click can pass the same level to the
    ''' address view.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record received in GFALL_DTLinfina_show. Its fields fill the controls; cmdOK_Click rereads
    ''' the record from the database rather than using this copy.
    ''' </summary>
    Private mRec As GBO.GFALL
    Private lAbgesagt As Boolean

    ''' <summary>
    ''' Outcome flags written by GFALL_durchführen and read by cmdOK_Click right after that call.
    ''' gOK False keeps the form open, and gEXIT selects between the normal close and the
    ''' delete-and-exit path.
    ''' </summary>
    Private gOK, gEXIT As Boolean

    ''' <summary>
    ''' Stays True until a button handler takes over closing. While True, the Disposed handler may
    ''' delete the rows of a new case.
    ''' </summary>
    Dim xClose As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' Keeps the attachment count in the Anlagen tab caption current whenever the attachment
        ' list raises its click event.
        AddHandler Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
    End Sub

    Public Sub GFALL_DTLinfina_show(ByVal sender As Object, ByVal e As EventArgs, Optional ByVal nAbgesagt As Boolean = False)
        ' Any runtime error jumps to L2, which shows the error number and description and leaves
        ' the form as far as it was filled.
        On Error GoTo L2


        Dim wT1 As Long
        Dim gListeGFs As New GBO.GFALL_VTLListe
        lAbgesagt = nAbgesagt

        GFALL_DTLinfina_colors()

        TabControl.Tabs("unsichtbar").Visible = False

        ' Level "0" leaves before anything is loaded, so the form stays empty. Level "1" disables
        ' the main fields and hides cmdOK, so the case can only be viewed. Any other level leaves
        ' the controls as designed, although many of them are disabled further down anyway.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GFALL")
        Select Case gSec
            Case "0"
                'No Access
                Exit Sub
            Case "1"
                'Full Access

                TxtGFgfnummer.Enabled = False
                TxtGFgfnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFprojektnr.Enabled = False
                TxtGFprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                '--------------------------
                TxtGFeinheitennr.Enabled = False
                TxtGFeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFgfvorlagenr.Enabled = False
                TxtGFgfvorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFbezeichnung.Enabled = False
                TxtGFbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFbemerkung.Enabled = False
                TxtGFbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFdatum.Enabled = False
                TxtGFdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                '--------------------------
                TxtGFloek.Enabled = False
                TxtGFloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFwvdatum.Enabled = False
                TxtGFwvdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtGFsortierung.Enabled = False
                TxtGFsortierung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtGFkategorie.Enabled = False
                txtGFkategorie.Appearance = VELLENIA.syKonstanten.gAppDisabled
                '--------------------------
                cmdOK.Visible = False
            Case Else
        End Select


        ' The event args must be a GFALL_Args. Any other type raises an error, and control goes to
        ' L2 before any field is filled.
        Dim args As GFALL_Args = (e)

        mRec = args.GFALL_Get()

        TxtGFeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        '----------- Nur im Update
        Me.Tag = "UPD"

        txtGFAart.Text = mRec.GFAart
        txtGFAvorlage.Text = mRec.GFAvorlage
        txtGFApgm.Text = mRec.GFApgm
        txtGFAstoreid.Value = mRec.GFAstoreid
        txtGFAjournal.Value = mRec.GFAjournal
        txtGFstatus.Text = mRec.GFstatus
        txtGFlink.Text = mRec.GFlink

        '------------------------------

        'vorerst Disabled
        TxtGFgfnummer.Enabled = False
        TxtGFgfnummer.Appearance = VELLENIA.syKonstanten.gAppDisabled

        TxtGFgfnummer.Text = mRec.GFgfnummer
        TxtGFprojektnr.Text = mRec.GFprojektnr
        TxtGFprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGFprojektnr.Enabled = False

        '----------- Codetabelle Kategorie
        txtGFkategorie.Enabled = False ', read-only

        txtGFkategorie.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtGFkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE", "A")
        txtGFkategorie.Text = mRec.GFkategorie
        ' In VB, comparing a String with Nothing is also true for "", so an empty category shows
        ' as "0".
        If mRec.GFkategorie = Nothing Then txtGFkategorie.Text = "0"

        'Disabled
        TxtGFgfvorlagenr.Enabled = False
        TxtGFgfvorlagenr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        ' The template list is filtered by the record's category, so the stored template number
        ' can be matched against that list.
        TxtGFgfvorlagenr.DataSource = GBO.A_BO.LadeGeschäftsfälle("ALLE", mRec.GFkategorie)

        TxtGFgfvorlagenr.Text = mRec.GFgfvorlagenr

        TxtGFeinheitennr.Value = mRec.GFeinheitennr
        TxtGFeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGFeinheitennr.Enabled = False


        'Preis
        txtPreis.Enabled = False
        txtPreis.Appearance = VELLENIA.syKonstanten.gAppDisabled

        chkADdsgvo.Enabled = False
        chkADdsgvo.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtKontakt.Enabled = False
        txtKontakt.Appearance.BackColorDisabled = System.Drawing.Color.White
        txtKontakt.Appearance.ForeColorDisabled = System.Drawing.Color.Black

        TxtGFbezeichnung.Text = mRec.GFbezeichnung

        TxtGFbemerkung.Text = mRec.GFbemerkung


        TxtGFdatum.Text = mRec.GFdatum
        ' Dates on or before 1 Jan 1900 count as unset and leave the text box blank. The same rule
        ' applies to the change and creation dates below.
        If mRec.GFwvdatum > #1/1/1900# Then
            TxtGFwvdatum.Text = mRec.GFwvdatum
        End If

        TxtGFsortierung.DataSource = GBO.A_BO.LadeCodetabelle("SORTIERUNG", "A")
        TxtGFsortierung.Text = mRec.GFsortierung


        TxtGFloek.Text = mRec.GFloek

        If mRec.GFaeda > #1/1/1900# Then
            TxtGFaeda.Text = mRec.GFaeda
        End If
        TxtGFaeuser.Text = mRec.GFaeuser
        If mRec.GFerda > #1/1/1900# Then
            TxtGFerda.Text = mRec.GFerda
        End If
        txtGFeruser.Text = mRec.GFeruser

        ' A template value of -1 also locks the description field.
        If TxtGFgfvorlagenr.Value = -1 Then
            TxtGFbezeichnung.Enabled = False
            TxtGFbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Text)

        'Anlagen
        wT1 = Dokument_Anhänge.Dokument_Anhänge_show("GF", 0, TxtGFgfnummer.Value, "")

        TabControl.Tabs("Anlagen").Text = "Anlagen (" & wT1 & ")"

        If GBO.Programmoptionen.PARSY3.x6 = "N" Then ' für die Kategorie "Sonstige" etc die Beschriftung ändern
            lblKategorie.Text = "Kategorie"
        End If


        ' Only distribution entries with GFVkopie = 0 are read. The first of them (index 1)
        ' supplies the address that is used for the contact block and the DSGVO checkbox.
        gListeGFs.Load_GFALL_VTL_Liste_OL("", "WHERE GFVgfnummer =" & mRec.GFgfnummer & " And GFVkopie = 0")

        If gListeGFs.Count_GFALL_VTL > 0 Then

            txtADNR.Value = gListeGFs.Get_GFALL_VTL(1).GFVadnr

            Dim tmpAD As New GBO.Adresse_aufbereitet(txtADNR.Value, "P", True, True)

            ' The DSGVO box is disabled for the user and only becomes checked when the address
            ' flag is "J". cmdOK_Click refuses to save without it, so saving depends on this flag.
            If tmpAD._AD.ADdsgvo = "J" Then chkADdsgvo.Checked = True

            With tmpAD
                ' Builds a name line, then the street and town (LF turned into CRLF so the
                ' multiline box breaks lines), then a dashed separator. Phone, company phone,
                ' e-mail and UID lines follow, and each one is added only if its value is
                ' non-empty. An address with only an e-mail therefore gets one line after the
                ' separator.
                txtKontakt.Text = String.Format("{0}{1}{2}{3}-----------------------------------------------{4}", .aaNameoA2, vbCrLf, .aaStrasseOrt.Replace(vbLf, vbCrLf), vbCrLf, vbCrLf)
                If Len(.aaTelefon) > 0 Then
                    txtKontakt.Text = txtKontakt.Text & String.Format("Tel-Privat: {0}{1}{2}", vbTab, .aaTelefon, vbCrLf)
                End If
                If Len(.aaTelefonFirma) > 0 Then
                    txtKontakt.Text = txtKontakt.Text & String.Format("Tel-Firma: {0}{1}{2}", vbTab, .aaTelefonFirma, vbCrLf)
                End If
                If Len(.aaEmail) > 0 Then
                    txtKontakt.Text = txtKontakt.Text & String.Format("eMail:{0}{1}{2}{3}", vbTab, vbTab, .aaEmail, vbCrLf)
                End If
                If Len(.aaUID) > 0 Then
                    txtKontakt.Text = txtKontakt.Text & String.Format("UID-Nr.: {0}{1}", vbTab, .aaUID)
                End If
            End With
        End If

        If mRec.GFeinheitennr <> "" Then
            Dim tmpTOP As New GBO.TOPS
            tmpTOP = tmpTOP.Read_TOPS(mRec.GFprojektnr, mRec.GFeinheitennr, "")
            ' The price shown is the sum of the two gross amounts for the unit. It stays empty
            ' when the unit number is blank or no unit record is found.
            If tmpTOP IsNot Nothing Then txtPreis.Value = tmpTOP.TOPvkSOLbrutto + tmpTOP.TOPvkZUBbrutto
        End If

        With TxtGFbemerkung
            ' Replaces the note loaded above with a header of the form "... | project name | Top
            ' unit" and a line of dashes below it. For example, a 30-character header gets 30
            ' dashes. The caret is then placed at the end so typing starts under the header.
            .Text = "PELLEVIK | " & Trim(New GBO.PROJEKT().Read_PROJEKT(mRec.GFprojektnr).PJname) & " | Top " & mRec.GFeinheitennr
            .Text = .Text & vbCrLf & New String("–"c, .Text.Length) & vbCrLf
            .Focus()
            .Select()
            .SelectionStart = .Text.Length
            .ScrollToCaret()
        End With

Ende:
        Exit Sub

L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_DTLinfina_show")
    End Sub

    Private Sub GFALL_DTLinfina_colors()


        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub
    Public Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim mG As New GBO.GFALL
        Dim s As String
        Dim gKV As New GBO.KVERTRAG
        Dim gWV As New GBO.WVERTRAG
        Dim wER As New GBO.ER
        Dim gTO As New GBO.TOPS
        Dim gMN As New GBO.MAENGEL
        Dim gMV As New GBO.MVERTRAG
        Dim gGFALL_VTLListe As New GBO.GFALL_VTLListe


        'DSGVO
        If Not chkADdsgvo.Checked Then
            ' The checkbox can only be set by loading an address flagged "J", in show or through
            ' cmdADshow_Click.
            MsgBox("Erklärug DSGVO fehlt", MsgBoxStyle.Critical, Me.ParentForm.Text)
            Exit Sub
        End If

        Try
            ' Starts from the stored record, so columns not on this form keep their database
            ' values. Only the fields assigned below are overwritten.
            mG = mG.Read_GFALL(TxtGFgfnummer.Value)

            ' A template must be selected. Errors are collected in s and shown together, and focus
            ' goes to the first faulty field.
            If TxtGFgfvorlagenr.SelectedItem Is Nothing Then
                If Len(s) = 0 Then TxtGFgfvorlagenr.Focus()
                s = s & "- Vorlage wurde nicht ausgewählt" & vbCrLf
            End If

            If Len(s) > 0 Then
                s = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & s
                MsgBox(s, MsgBoxStyle.OkOnly, Me.ParentForm.Text)

                Exit Sub
            End If

            mG.GFgfnummer = TxtGFgfnummer.Value
            mG.GFprojektnr = TxtGFprojektnr.Value
            mG.GFgfvorlagenr = TxtGFgfvorlagenr.Value
            mG.GFeinheitennr = TxtGFeinheitennr.Value

            mG.GFbezeichnung = TxtGFbezeichnung.Value
            mG.GFbemerkung = TxtGFbemerkung.Value

            mG.GFdatum = TxtGFdatum.Value

            ' Show disables the template combo, so on this form the stored template text is kept.
            If TxtGFgfvorlagenr.Enabled Then mG.GFvbez = TxtGFgfvorlagenr.SelectedItem.DisplayText

            mG.GFloek = TxtGFloek.Value
            mG.GFwvdatum = TxtGFwvdatum.Value
            mG.GFsortierung = TxtGFsortierung.SelectedItem.DataValue
            If txtGFkategorie.SelectedItem IsNot Nothing Then
                mG.GFkategorie = txtGFkategorie.SelectedItem.DataValue
            Else
                mG.GFkategorie = Nothing
            End If

            ' Class, confidentiality and status are always reset to these fixed values on save,
            ' whatever the record held.
            mG.GFklasse = "0"
            mG.GFvertraulich = "0"

            mG.GFstatus = ""


            ' The change date is only written back when show displayed one, meaning the stored
            ' date was after 1900.
            If TxtGFaeda.Text <> "" Then
                mG.GFaeda = TxtGFaeda.Text
            End If

            mG.GFAart = txtGFAart.Text
            mG.GFAvorlage = txtGFAvorlage.Text
            mG.GFApgm = txtGFApgm.Text
            mG.GFAstoreid = txtGFAstoreid.Value
            mG.GFAjournal = txtGFAjournal.Value


            ' Processing runs only after a successful update. xClose is cleared first so disposing
            ' the host window does not trigger the Disposed handler's delete.
            If mG.Update_GFALL(mG) Then
                xClose = False
                GFALL_durchführen(TxtGFgfnummer.Value)
                ' A failure or exception inside GFALL_durchführen leaves gOK False, and the form
                ' stays open with the saved data.
                If Not gOK Then Exit Sub

                If gEXIT = True Then

                Else

                    ' "ok" tells the caller the case was saved and processed. Disposing the parent
                    ' window also disposes this control.
                    VELLENIA.syKonstanten.gCmdRC = "ok"
                    Me.Parent.Dispose()
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            'Lead löschen
            GBO.A_BO.Geschäftsfall_löschen(TxtGFgfnummer.Text, Nothing)

            GBO.A_BO.Delete_ALL("GFALL", "GFgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & TxtGFgfnummer.Text)

            VELLENIA.syKonstanten.gCmdRC = "exit"
            Me.Parent.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_cmdOK_Click")

        End Try

    End Sub


    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Cleared so the Disposed handler does not repeat the cleanup done here.
        xClose = False

        ' Only a case marked "NEU" is deleted on cancel. Show sets "UPD", so a case opened through
        ' show is kept and the window just closes.
        If Me.Tag = "NEU" Then
            'Lead löschen
            GBO.A_BO.Geschäftsfall_löschen(TxtGFgfnummer.Text, Nothing)

            GBO.A_BO.Delete_ALL("GFALL", "GFgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & TxtGFgfnummer.Text)
            GBO.A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & TxtGFgfnummer.Text)
        End If

        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    Private Sub cmdWVcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWVcreate.Click

        Dim gADNR As Integer
        Dim gSUBJECT, gTEXT As String
        Dim gGFALL_VTLliste As New GBO.GFALL_VTLListe


        ' Reads at most two distribution rows, ordered by GFVkopie descending. Only exactly one
        ' row gives a contact address and a subject prefix. With zero or two rows, the follow-up
        ' gets no address and the subject is just the description.
        gGFALL_VTLliste.Load_GFALL_VTL_Liste_kurz(" TOP 2 ", "WHERE GFVgfnummer = " & TxtGFgfnummer.Value & " ORDER BY GFVkopie DESC", False)
        If gGFALL_VTLliste.Count_GFALL_VTL = 1 Then
            gADNR = gGFALL_VTLliste.Get_GFALL_VTL(1).GFVadnr
            gSUBJECT = GBO.ADRESSE.GetF_ADsube(gADNR, False) & " | " & TxtGFbezeichnung.Text
        Else
            gADNR = Nothing
            gSUBJECT = TxtGFbezeichnung.Text
        End If
        gTEXT = TxtGFbemerkung.Text

        Dim Args As New WIEDERVORLAGE_Args(Nothing)

        Dim window As New FormWindow
        Dim wvDTL As New WIEDERVORLAGE_DTL
        ' Pre-fills a follow-up entry with the user, the follow-up date, the subject, the note
        ' text as body, and the case, project and address numbers. The modal dialog is disposed
        ' once it closes.
        wvDTL.WIEDERVORLAGE_DTL_show("", Args, "G", VELLENIA.syKonstanten.gWinUser, TxtGFwvdatum.Value, gSUBJECT, gTEXT, TxtGFgfnummer.Value, Nothing, TxtGFprojektnr.Value, "", gADNR, 0, Nothing)
        window.Controls.Add(wvDTL)
        window.Text = "   Wiedervorlage"
        window.ShowDialog()
        window.Dispose()
    End Sub

    Private Sub cmdADshow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        ' Opens the address view at the mouse position with this form's security level. The
        ' contact block and DSGVO box are then rebuilt from the address, so they reflect any
        ' change made there.
        Dim tmpADresse As New Adresse_DTL_show(txtADNR.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y, False)


        Dim tmpAD As New GBO.Adresse_aufbereitet(txtADNR.Value, "P", True, True)
        With tmpAD
            txtKontakt.Text = String.Format("{0}{1}{2}{3}-----------------------------------------------{4}", .aaNameoA2, vbCrLf, .aaStrasseOrt.Replace(vbLf, vbCrLf), vbCrLf, vbCrLf)
            If Len(.aaTelefon) > 0 Then
                txtKontakt.Text = txtKontakt.Text & String.Format("Tel-Privat: {0}{1}{2}", vbTab, .aaTelefon, vbCrLf)
            End If
            If Len(.aaTelefonFirma) > 0 Then
                txtKontakt.Text = txtKontakt.Text & String.Format("Tel-Firma: {0}{1}{2}", vbTab, .aaTelefonFirma, vbCrLf)
            End If
            If Len(.aaEmail) > 0 Then
                txtKontakt.Text = txtKontakt.Text & String.Format("eMail:{0}{1}{2}{3}", vbTab, vbTab, .aaEmail, vbCrLf)
            End If
            If Len(.aaUID) > 0 Then
                txtKontakt.Text = txtKontakt.Text & String.Format("UID-Nr.: {0}{1}", vbTab, .aaUID)
            End If
        End With

        ' Cleared first so an address without the "J" flag unchecks the box, which blocks saving
        ' again.
        chkADdsgvo.Checked = False
        If tmpAD._AD.ADdsgvo = "J" Then chkADdsgvo.Checked = True
    End Sub

    ''' <summary>
    ''' Runs on every disposal. Only when no button handled closing (xClose still True) and the case
    ''' is marked "NEU" are its rows removed. Errors are ignored because the control is already
    ''' going away.
    ''' </summary>
    Private Sub GFALL_DTLinfina_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Trace.WriteLine("Disposed")
        Try
            If xClose Then
                If Me.Tag = "NEU" Then
                    GBO.A_BO.Delete_ALL("GFALL", "GFgfnummer = " & TxtGFgfnummer.Text)
                    GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & TxtGFgfnummer.Text)
                    GBO.A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & TxtGFgfnummer.Text)
                    GBO.A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & TxtGFgfnummer.Text)
                End If
            End If
        Catch ex As Exception
            'NIX
        End Try
    End Sub

    ''' <summary>
    ''' Resets both outcome flags, reads the case, the project's country data and the ordered
    ''' distribution list, shows a message, and then sets gOK. Any exception leaves gOK False for
    ''' cmdOK_Click.
    ''' </summary>
    Private Sub GFALL_durchführen(ByVal nGFgfnummer As Long)

        Dim gRecGF As New GBO.GFALL, gRecGFVTL As New GBO.GFALL_VTL, gListVTL As New GBO.GFALL_VTLListe
        Dim gMIVILOR As New GBO.MIVILOR, gTOP As New GBO.TOPS, gKV_TOP As New GBO.KVERTRAG_TOP, gKV_POS As New GBO.KVERTRAG_POS, gCodePOS As New GBO.CODE_POS, gAD As New GBO.ADRESSE, gPR As New GBO.MISCHEN,
                    gMVTOP As New GBO.MVERTRAG_TOP
        Dim gLand2, gLand As String


        gOK = False
        gEXIT = False

        Me.Cursor = Cursors.WaitCursor
        Trace.WriteLine(Now.TimeOfDay.ToString & " GFALL: Start Verarbeitung")

        Try

            gRecGF = gRecGF.Read_GFALL(nGFgfnummer)

            'Stammdaten einlesen
            Dim tmpPJ As New GBO.PROJEKT
            ' Project data is read only for a project number above 0. Otherwise gLand2 and gLand
            ' stay unset.
            If gRecGF.GFprojektnr > 0 Then
                tmpPJ = tmpPJ.Read_PROJEKT(gRecGF.GFprojektnr)
                gLand2 = GBO.A_BO.LadeCodebezeichnung_3("VERKAUFSSTEUERUNG", tmpPJ.PJland2, "A")
                gLand = tmpPJ.PJland
            End If

            Trace.WriteLine(Now.TimeOfDay.ToString & " GFALL: Verteiler einlesen")

            ' Writes the shared SQL limit and filter values before loading, so the list contains
            ' every distribution row of this case in GFVsort order.
            VELLENIA.syKonstanten.gSQLlimit = ""
            VELLENIA.syKonstanten.gSQLwhere = "WHERE GFVgfnummer = " & nGFgfnummer & " ORDER BY GFVsort"
            gListVTL.Load_GFALL_VTL_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

            MsgBox("Die Schnittstelle ist noch nicht implementiert", MsgBoxStyle.OkOnly, "Lead-Meldung INFINA")

            ' The wait cursor is reset both here and in the Catch, so it is restored on success
            ' and on error.
            Me.Cursor = Cursors.Default
            gOK = True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_durchführen")
        End Try
        Exit Sub
L2:
        'Fehlermeldung
    End Sub

    Public Sub Anlagen_Update(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim arg As Dokument_Anhänge_Args = e

        Dim wAnz As Long

        ' The attachment count comes from the event args, which keeps the tab caption in step with
        ' the attachment list.
        wAnz = arg.MIVILOR_Count_Get

        TabControl.Tabs("Anlagen").Text = "Anlagen (" & wAnz & ")"
    End Sub

End Class
