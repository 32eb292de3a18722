' Fills a detail form for a single defect entry, either blank for a new entry or from an existing
' record passed in the event arguments. MAENGEL_DTL_show loads the project, applies colours, reads
' the user's security level, fills every control from defaults or from the record, then shows or
' hides fields by option flags. The project in rPJ, the lines in cmbLagen, the record in mRec and
' nGFnummer are class fields shared with the rest of the control. Me.Tag records which mode was
' chosen. Any runtime error ends setup with one message box.
Imports GBO
Imports GBO.Programmoptionen
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Controls"
#Region "Class"
    ''' <summary>
    ''' The mode depends on the record in e, which must convert to MAENGEL_Args. A failed conversion
    ''' jumps to ErrHandler. lMNGprojektnr only matters for new entries, because an existing record
    ''' reloads its own project.
    ''' </summary>
    Public Sub MAENGEL_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lMNGprojektnr As Long)
        ' After any runtime error, the remaining steps are skipped. The form can then be left
        ' partly filled.
        On Error GoTo ErrHandler

        ' A project number of 0 or less skips loading, so rPJ keeps whatever project it held
        ' before.
        If lMNGprojektnr > 0 Then
            rPJ = rPJ.Read_PROJEKT(lMNGprojektnr)
            ' The project's location text is split into lines. Line feeds are dropped and the text
            ' is split on carriage returns, so "EG" CR LF "OG" gives {"EG","OG"}. A trailing CR LF
            ' leaves one empty entry at the end.
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(vbCr)
        End If

        'Primary Key
        TxtMNGprojektnr.Enabled = False
        ' Wherever a field is locked, Enabled and the shared disabled appearance are set together,
        ' so locked fields look alike.
        TxtMNGprojektnr.Appearance = gAppDisabled

        ' The tab keyed "unsichtbar" is always hidden from the user.
        TabControl.Tabs("unsichtbar").Visible = False

        'colors
        '----------------------------------------------------------------------------------------------------
        Call MAENGEL_DTL_colors()

        'WINsecurity
        '----------------------------------------------------------------------------------------------------
        gSec = A_BO.GetSecurity(gWinUser, "MAENGEL")
        ' "0" leaves before any field is filled. "1" locks the listed fields and hides cmdOK. Any
        ' other value leaves the fields editable.
        Select Case gSec
            Case "0"
                ' Returning here skips everything below, so Me.Tag, mRec and the field contents
                ' stay as they were.
                Exit Sub
            Case "1"
                'Keinerlei Schreibberechtigung
                'Primarys
                TxtMNGid.Enabled = False
                TxtMNGid.Appearance = gAppDisabled

                TxtMNGprojektnr.Enabled = False
                TxtMNGprojektnr.Appearance = gAppDisabled

                TxtMNGeinheitennr.Enabled = False
                TxtMNGeinheitennr.Appearance = gAppDisabled

                TxtMNGwvnr.Enabled = False
                TxtMNGwvnr.Appearance = gAppDisabled

                TxtMNGadnrWV.Enabled = False
                TxtMNGadnrWV.Appearance = gAppDisabled

                TxtMNGadnrEH.Enabled = False
                TxtMNGadnrEH.Appearance = gAppDisabled

                TxtMNGadnr2EH.Enabled = False
                TxtMNGadnr2EH.Appearance = gAppDisabled

                txtMNGadnr.Enabled = False
                txtMNGadnr.Appearance = gAppDisabled

                TxtMNGmangelart.Enabled = False
                TxtMNGmangelart.Appearance = gAppDisabled

                txtMNGkurztext.Enabled = False
                txtMNGkurztext.Appearance = gAppDisabled

                txtMNGweiterv.Enabled = False
                txtMNGweiterv.Appearance = gAppDisabled

                TxtMNGbeschreibung.Enabled = False
                TxtMNGbeschreibung.Appearance = gAppDisabled

                TxtMNGfestgest_am.Enabled = False
                TxtMNGfestgest_am.Appearance = gAppDisabled

                TxtMNGfestgest_von.Enabled = False
                TxtMNGfestgest_von.Appearance = gAppDisabled

                TxtMNGgemeldet_am.Enabled = False
                TxtMNGgemeldet_am.Appearance = gAppDisabled

                txtMNGgemeldet_von.Enabled = False
                txtMNGgemeldet_von.Appearance = gAppDisabled

                txtMNGfaellig.Enabled = False
                txtMNGfaellig.Appearance = gAppDisabled

                TxtMNGabnahmedatum.Enabled = False
                TxtMNGabnahmedatum.Appearance = gAppDisabled

                txtMNGabnahme_von.Enabled = False
                txtMNGabnahme_von.Appearance = gAppDisabled

                ChkMNGerledigt.Enabled = False
                ChkMNGerledigt.Appearance = gAppDisabled

                TxtMNGloek.Enabled = False
                TxtMNGloek.Appearance = gAppDisabled

                txtMNGzustaendig.Enabled = False
                txtMNGzustaendig.Appearance = gAppDisabled

                txtMNGmailto.Enabled = False
                txtMNGmailto.Appearance = gAppDisabled

                txtMNGadnrERL.Enabled = False
                txtMNGadnrERL.Appearance = gAppDisabled

                txtMNGversnr.Enabled = False
                txtMNGversnr.Appearance = gAppDisabled

                TxtMNGschaden.Enabled = False
                TxtMNGschaden.Appearance = gAppDisabled

                txtMNGweitere.Enabled = False
                txtMNGweitere.Appearance = gAppDisabled

                txtMNGzustbereich.Enabled = False
                txtMNGzustbereich.Appearance = gAppDisabled

                chkMNGgutachten.Enabled = False
                chkMNGgutachten.Appearance = gAppDisabled

                txtMNGarchiviert.Enabled = False
                txtMNGarchiviert.Appearance = gAppDisabled

                chkMNGkdbrief.Enabled = False
                chkMNGkdbrief.Appearance = gAppDisabled

                ' Without cmdOK, a read-only user has no button on this form to save changes.
                cmdOK.Visible = False

        End Select

        'Initialisierung
        '----------------------------------------------------------------------------------------------------
        Dim args As MAENGEL_Args = e
        ' A record of Nothing means a new entry; otherwise the existing record is edited.
        mRec = args.MAENGEL_Get

        'vorbelegen
        If mRec Is Nothing Then
            ' "NEU" marks a new entry; the update branch sets "UPD" instead.
            Me.Tag = "NEU"
            lblHeader.Text = "Mangel erfassen"

            ' Unless option x2 is "J", the ID is generated by A_BO.GetNewRecordID("MNG") and
            ' locked. With "J", the field stays editable and keeps its current text.
            If PARMNG.x2 <> "J" Then
                TxtMNGid.Enabled = False
                TxtMNGid.Appearance = gAppDisabled
                TxtMNGid.Text = A_BO.GetNewRecordID("MNG")
            End If

            'no more "nicht abgenommen"
            txtMNGarchiviert.DataSource = A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            ' Each code-table list is bound first and then preset. A new entry starts on code "0"
            ' or on the first list entry.
            txtMNGarchiviert.Text = "0"

            txtMNGgeschoss.DataSource = A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.SelectedIndex = 0

            TxtMNGprojektnr.Text = lMNGprojektnr
            TxtMNGeinheitennr.Text = Nothing
            TxtMNGwvnr.Text = 0
            TxtMNGadnrWV.Text = 0
            TxtMNGadnrEH.Text = 0
            TxtMNGadnr2EH.Text = 0
            txtMNGadnr.Text = 0
            TxtMNGmangelart.DataSource = A_BO.LadeCodetabelle("MÄNGELART", "A")
            TxtMNGmangelart.SelectedIndex = 0
            txtMNGkurztext.Text = Nothing
            txtMNGweiterv.Text = Nothing
            TxtMNGbeschreibung.Text = Nothing
            TxtMNGfestgest_am.Text = Nothing
            TxtMNGfestgest_von.Text = Nothing
            TxtMNGgemeldet_am.Text = Nothing
            txtMNGgemeldet_von.Text = Nothing
            txtMNGabnahme_von.Text = Nothing
            ChkMNGerledigt.Checked = False
            chkMNGgutachten.Checked = False
            chkMNGkdbrief.Checked = False
            txtMNGweiterl_am.Text = Nothing
            txtMNGweiterl_an.Text = Nothing
            TxtMNGabnahmedatum.Text = Nothing
            txtMNGfaellig.Text = Nothing
            txtMNGgfnummer.Value = 0
            txtMNGgfnrpos.Value = 0
            ' The current Windows user is preset as the responsible person and as both the
            ' creating and changing user. The dates stay blank.
            txtMNGzustaendig.Text = gWinUser
            txtMNGmailto.Text = Nothing
            txtMNGadnrERL.Value = 0
            txtMNGzustbereich.DataSource = A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
            txtMNGzustbereich.SelectedIndex = 0
            txtMNGversnr.Text = Nothing
            TxtMNGschaden.Value = 0
            txtMNGweitere.Value = Nothing
            TxtMNGloek.Text = Nothing
            TxtMNGaeda.Text = Nothing
            TxtMNGaeuser.Text = gWinUser
            TxtMNGerda.Text = Nothing
            TxtMNGeruser.Text = gWinUser

            txtPJNAME.Text = rPJ.PJname
            cmdADshow.Visible = False
            ' Unlike the other code tables, which are loaded with "A", the work list is keyed by
            ' the project's country.
            txtMNGarbeiten.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            txtMNGarbeiten.Text = "0"
            txtMNGraum.DataSource = A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = "0"

            ' The location list comes from the project's own line-split text rather than from a
            ' code table.
            txtMNGlage.DataSource = cmbLagen
            txtMNGlage.SelectedIndex = 0

            ' The trade list is loaded for this project's number, and "0" presets no trade.
            txtMNGgewerk.DataSource = A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)
            txtMNGgewerk.Text = "0"

            ' user msg
            If PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = True
            End If

            'Weiterqualifizierten auslesen
            txtLIEF.Text = ""
            txtERL.Text = ""
            txtADNR.Text = ""

        Else
            Me.Tag = "UPD"
            ' The project is reloaded from the record's own project number, replacing any project
            ' loaded from lMNGprojektnr.
            rPJ = rPJ.Read_PROJEKT(mRec.MNGprojektnr)
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(vbCr)

            lblHeader.Text = "Mangel ändern"
            TxtMNGid.Enabled = False
            TxtMNGid.Appearance = gAppDisabled
            TxtMNGid.Text = mRec.MNGid

            'no more "nicht abgenommen"
            txtMNGarchiviert.DataSource = A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            txtMNGarchiviert.Text = mRec.MNGarchiviert

            TxtMNGprojektnr.Text = mRec.MNGprojektnr
            ' The project name is fetched through GBO.PROJEKT.GetF_PJname here, while a new entry
            ' uses rPJ.PJname.
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(mRec.MNGprojektnr)
            TxtMNGeinheitennr.Text = mRec.MNGeinheitennr
            TxtMNGwvnr.Text = mRec.MNGwvnr
            TxtMNGadnrWV.Text = mRec.MNGadnrWV
            TxtMNGadnrEH.Text = mRec.MNGadnrEH
            TxtMNGadnr2EH.Text = mRec.MNGadnr2EH
            txtMNGadnr.Text = mRec.MNGadnr
            TxtMNGmangelart.DataSource = A_BO.LadeCodetabelle("MÄNGELART", "A")
            TxtMNGmangelart.Text = mRec.MNGmangelart
            TxtMNGbeschreibung.Text = mRec.MNGbeschreibung
            txtMNGkurztext.Text = mRec.MNGkurztext
            txtMNGweiterv.Text = mRec.MNGweiterv
            ' Dates on or before 1/1/1900 count as unset and show blank. An uninitialised Date
            ' (1/1/0001) shows blank, while 2/1/1900 is displayed.
            If mRec.MNGfestgest_am > #1/1/1900# Then TxtMNGfestgest_am.Text = mRec.MNGfestgest_am Else TxtMNGfestgest_am.Text = Nothing
            TxtMNGfestgest_von.Text = mRec.MNGfestgest_von
            If mRec.MNGgemeldet_am > #1/1/1900# Then TxtMNGgemeldet_am.Text = mRec.MNGgemeldet_am Else TxtMNGgemeldet_am.Text = Nothing
            txtMNGgemeldet_von.Text = mRec.MNGgemeldet_von
            If mRec.MNGweiterl_am > #1/1/1900# Then txtMNGweiterl_am.Text = mRec.MNGweiterl_am Else txtMNGweiterl_am.Text = Nothing
            txtMNGweiterl_an.Text = mRec.MNGweiterl_an
            If mRec.MNGabnahmedatum > #1/1/1900# Then TxtMNGabnahmedatum.Text = mRec.MNGabnahmedatum Else TxtMNGabnahmedatum.Text = Nothing
            txtMNGabnahme_von.Text = mRec.MNGabnahme_von
            If mRec.MNGfaellig > #1/1/1900# Then txtMNGfaellig.Text = mRec.MNGfaellig Else txtMNGfaellig.Text = Nothing
            ChkMNGerledigt.Checked = mRec.MNGerledigt
            txtMNGgfnummer.Value = mRec.MNGgfnummer
            txtMNGgfnrpos.Value = mRec.MNGgfnrpos
            txtMNGzustaendig.Text = mRec.MNGzustaendig
            txtMNGmailto.Text = mRec.MNGmailto
            txtMNGadnrERL.Value = mRec.MNGadnrERL
            txtMNGzustbereich.DataSource = A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
            txtMNGzustbereich.Text = mRec.MNGzustbereich
            txtMNGversnr.Text = mRec.MNGversnr
            TxtMNGschaden.Value = mRec.MNGschaden
            chkMNGgutachten.Checked = mRec.MNGgutachten
            txtMNGweitere.Value = mRec.MNGweitere
            chkMNGkdbrief.Checked = mRec.MNGkdbrief
            txtMNGarbeiten.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            txtMNGarbeiten.Text = mRec.MNGarbeiten
            txtMNGraum.DataSource = A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = mRec.MNGraum
            txtMNGgeschoss.DataSource = A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.Text = mRec.MNGgeschoss

            txtMNGlage.DataSource = cmbLagen
            txtMNGlage.Text = mRec.MNGlage

            TxtMNGloek.Text = mRec.MNGloek
            ' These two lines have no Else branch. When the date is unset, the box keeps the text
            ' it had before.
            If mRec.MNGaeda > #1/1/1900# Then TxtMNGaeda.Text = mRec.MNGaeda
            TxtMNGaeuser.Text = mRec.MNGaeuser
            If mRec.MNGerda > #1/1/1900# Then TxtMNGerda.Text = mRec.MNGerda
            TxtMNGeruser.Text = mRec.MNGeruser

            txtMNGgewerk.DataSource = A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)
            ' The trade key is built as group, dot, number. For example, group "03" with number 12
            ' selects "03.12", and an empty group falls back to "0".
            If mRec.MNGgewgruppe <> "" Then
                txtMNGgewerk.Text = mRec.MNGgewgruppe & "." & mRec.MNGgewerknr
            Else
                txtMNGgewerk.Text = "0"
            End If

            ' user msg
            If PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = False
            End If
            ' Only the update branch sets nGFnummer, so it holds the record's value as loaded.
            nGFnummer = mRec.MNGgfnummer

            'get empfänger
            txtLIEF.Text = mRec._ADsubeU
            txtERL.Text = mRec._ADsubeN
            txtADNR.Text = mRec._ADsubeKO

        End If

        ' get Käufer
        GetKäufer()

        ' A new entry clears the unit number, so focus lands there. An existing entry with a unit
        ' number focuses txtMNGadnr instead.
        If TxtMNGeinheitennr.Text <> "" Then
            txtMNGadnr.Focus()
        Else
            TxtMNGeinheitennr.Focus()
        End If

        ' check options
        If PARMNG.x1 = "N" Then
            LblMNGerledigt.Text = "benachrichtigen"
            txtMNGadnrERL.Location = New Point(176, 536)
        End If
        ' CHKweitere and its label are hidden in every mode.
        lblCHKweitere.Visible = False
        CHKweitere.Visible = False

        'Anzeige neu füllen
        Call Unternehmer_einlesen()

        'Lage/Raum ausblenden
        If PARMNG.x3 <> "J" Then
            lblMNGlage.Visible = False
            txtMNGlage.Visible = False
            txtMNGgeschoss.Visible = False
            txtMNGraum.Visible = False
            'mehr Platz für Unternehmer
            Unternehmer.Size = New Size(500, 76)
        End If

        ' Option x5 "N" hides the status list. Its value set above stays in the control.
        If PARMNG.x5 = "N" Then
            lblCHKarchiviert.Visible = False
            txtMNGarchiviert.Visible = False
        End If

        'Bei Wegfall vom Weiterleiten Datenfelder ausblenden bzw. deaktivieren 13.09.2023
        If PARMNG.x6 = "J" Then
            lblMNGweiterl_am.Visible = False : txtMNGweiterl_am.Visible = False
            lblMNGweiterl_an.Visible = False : txtMNGweiterl_an.Visible = False
            lblMNGfaellig.Visible = False : txtMNGfaellig.Visible = False
            LblMNGabnahmedatum.Visible = False : TxtMNGabnahmedatum.Visible = False
            lblMNGabnahme_von.Visible = False : txtMNGabnahme_von.Visible = False
            LblMNGerledigt.Visible = False : ChkMNGerledigt.Visible = False
            txtMNGadnrERL.Visible = False
            txtERL.Visible = False
        End If

        ' Normal completion leaves here so the handler below runs only after an error.
        Exit Sub
ErrHandler:
        ' The error is shown and the method ends without rethrowing, so the caller carries on with
        ' the form in its current state.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MAENGEL_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared appearance objects to the header, the tab control (normal, active tab and
    ''' client area) and the bottom group. It runs before the security check.
    ''' </summary>
    Private Sub MAENGEL_DTL_colors()
        Me.grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom

    End Sub

#End Region
#End Region

End Class
