' Fills the defect detail control for either a new or an existing defect record, and adapts it to
' the user's rights and to program options. MAENGEL_DTL_show is the single entry point. It loads
' the project, applies the security level from GBO.A_BO.GetSecurity, and then reads the record
' from the MAENGEL_Args passed as e. A missing record puts the control into new mode (Tag "NEU")
' with defaults; otherwise it goes to update mode (Tag "UPD") and copies the record's fields into
' the controls. Afterwards it shows the attachment count, toggles optional fields and tabs from
' GBO.Programmoptionen, and sets up the billing list, with rPJ and cmbLagen as shared state that
' the defaults and the location list read.
Imports GBO.Mängelart
Imports GBO.Zustaendig
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.IO.Compression
Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Takes the project number and unit number used to prefill a new defect, while e must carry a
    ''' MAENGEL_Args whose record decides between new and update mode. The unit number also decides
    ''' where the initial focus lands.
    ''' </summary>
    Public Sub MAENGEL_DTL_show(sender As Object, e As EventArgs, lMNGprojektnr As Long, lMNGeinheitennr As String)
        ' Any runtime error in the steps below jumps to L2, which shows its number and text in a
        ' message box and ends the method, so every later step is skipped.
        On Error GoTo L2

        ' The project is read only for a positive number; otherwise rPJ keeps whatever it held
        ' before this call, and new mode takes its defaults from that object.
        If lMNGprojektnr > 0 Then
            rPJ = rPJ.Read_PROJEKT(lMNGprojektnr)
            ' Builds the location list from the project's multi-line text: "A" CR LF "B" becomes
            ' "A" CR "B" once LF is removed, then splits into {"A", "B"}. An empty text still
            ' yields one empty entry, so SelectedIndex 0 below has an item to select.
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(Chr(13))
        End If
        ' The project number field is locked at every security level, since the project is fixed
        ' by the caller or by the record.
        TxtMNGprojektnr.Enabled = False
        TxtMNGprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TabControl.Tabs("unsichtbar").Visible = False
        MAENGEL_DTL_colors()
        ' Security levels are strings. "0" leaves at once, "1" locks every input and hides OK, and
        ' "2" changes nothing; any other value also falls through the Select unchanged.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "MAENGEL")


        Dim mArgs As MAENGEL_Args
        Select Case gSec
            Case "0"
                ' Leaving here skips loading the record, so the control keeps its colours and
                ' project but shows no defect data.
                Exit Sub

            Case "1"
                '---------------------- LESEN
                TxtMNGid.Enabled = False
                TxtMNGid.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGprojektnr.Enabled = False
                TxtMNGprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGeinheitennr.Enabled = False
                TxtMNGeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGwvnr.Enabled = False
                TxtMNGwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGadnrWV.Enabled = False
                TxtMNGadnrWV.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGadnrEH.Enabled = False
                TxtMNGadnrEH.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGadnr2EH.Enabled = False
                TxtMNGadnr2EH.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGadnr.Enabled = False
                txtMNGadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGmangelart.Enabled = False
                TxtMNGmangelart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGkurztext.Enabled = False
                txtMNGkurztext.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGweiterv.Enabled = False
                txtMNGweiterv.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGabrechnung.Enabled = False
                txtMNGabrechnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGbeschreibung.Enabled = False
                TxtMNGbeschreibung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGfestgest_am.Enabled = False
                TxtMNGfestgest_am.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGfestgest_von.Enabled = False
                TxtMNGfestgest_von.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGgemeldet_am.Enabled = False
                TxtMNGgemeldet_am.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGgemeldet_von.Enabled = False
                txtMNGgemeldet_von.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfaellig.Enabled = False
                txtMNGfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGabnahmedatum.Enabled = False
                TxtMNGabnahmedatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGabnahme_von.Enabled = False
                txtMNGabnahme_von.Appearance = VELLENIA.syKonstanten.gAppDisabled
                ChkMNGerledigt.Enabled = False
                ChkMNGerledigt.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGloek.Enabled = False
                TxtMNGloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGzustaendig.Enabled = False
                txtMNGzustaendig.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGmailto.Enabled = False
                txtMNGmailto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGadnrERL.Enabled = False
                txtMNGadnrERL.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGversnr.Enabled = False
                txtMNGversnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGschaden.Enabled = False
                TxtMNGschaden.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGweitere.Enabled = False
                txtMNGweitere.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGzustbereich.Enabled = False
                txtMNGzustbereich.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkMNGgutachten.Enabled = False
                chkMNGgutachten.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGarchiviert.Enabled = False
                txtMNGarchiviert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkMNGkdbrief.Enabled = False
                chkMNGkdbrief.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGweiterl_am.Enabled = False
                txtMNGweiterl_am.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGweiterl_an.Enabled = False
                txtMNGweiterl_an.Appearance = VELLENIA.syKonstanten.gAppDisabled
                ' The Unternehmer control is only disabled, with no appearance change, unlike the
                ' fields around it.
                Unternehmer.Enabled = False
                txtMNGlage.Enabled = False
                txtMNGlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGgeschoss.Enabled = False
                txtMNGgeschoss.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGraum.Enabled = False
                txtMNGraum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGarbeiten.Enabled = False
                txtMNGarbeiten.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd1.Enabled = False
                txtMNGfd1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd2.Enabled = False
                txtMNGfd2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd3.Enabled = False
                txtMNGfd3.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd4.Enabled = False
                txtMNGfd4.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd5.Enabled = False
                txtMNGfd5.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd6.Enabled = False
                txtMNGfd6.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd7.Enabled = False
                txtMNGfd7.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd8.Enabled = False
                txtMNGfd8.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu1.Enabled = False
                txtMNGfu1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu2.Enabled = False
                txtMNGfu2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu3.Enabled = False
                txtMNGfu3.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu4.Enabled = False
                txtMNGfu4.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu5.Enabled = False
                txtMNGfu5.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu6.Enabled = False
                txtMNGfu6.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu7.Enabled = False
                txtMNGfu7.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu8.Enabled = False
                txtMNGfu8.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfa7.Enabled = False
                txtMNGfa7.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfr1.Enabled = False
                txtMNGfr1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfr2.Enabled = False
                txtMNGfr2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGgwl.Enabled = False
                txtMNGgwl.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGgewerk.Enabled = False
                txtMNGgewerk.Appearance = VELLENIA.syKonstanten.gAppDisabled

                ' With OK hidden, a read-only user has no button here to save changes.
                cmdOK.Visible = False


            Case "2"
                '--------- Uneingeschänkt - nichts tun
                Exit Select
        End Select
        ' The conversion from EventArgs is implicit; if e is not a MAENGEL_Args it raises an error
        ' and control passes to L2.
        mArgs = e
        mRec = mArgs.MAENGEL_Get
        ' No record means new mode; the Tag value "NEU" or "UPD" is checked again further down to
        ' choose captions and whether the form-sheet button may appear.
        If mRec Is Nothing Then
            Tag = "NEU" '--- Neu
            lblHeader.Text = "Mangel erfassen"
            ' Unless option x2 is "J", the ID is locked and drawn from GBO.A_BO.GetNewRecordID for
            ' "MNG"; with "J" no ID is generated here and the field stays as the security step
            ' left it.
            If GBO.Programmoptionen.PARMNG.x2 <> "J" Then
                TxtMNGid.Enabled = False
                TxtMNGid.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGid.Text = GBO.A_BO.GetNewRecordID("MNG")   '--- Neuer Eintrag
            End If
            ' Each code table is bound before its value is set, so that "0" or index 0 can select
            ' an entry from the loaded list.
            txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            txtMNGarchiviert.Text = "0"
            txtMNGgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.SelectedIndex = 0
            '--- Felder in Defaultwerte stellen
            TxtMNGprojektnr.Text = lMNGprojektnr
            TxtMNGeinheitennr.Text = lMNGeinheitennr
            TxtMNGwvnr.Text = 0
            TxtMNGadnrWV.Text = 0
            TxtMNGadnrEH.Text = 0
            TxtMNGadnr2EH.Text = 0
            txtMNGadnr.Text = "0"
            TxtMNGmangelart.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELART", "A")
            TxtMNGmangelart.SelectedIndex = 0
            txtMNGkurztext.Text = Nothing
            txtMNGweiterv.Text = Nothing
            txtMNGabrechnung.Text = Nothing
            TxtMNGbeschreibung.Text = Nothing
            TxtMNGfestgest_am.Text = Nothing
            TxtMNGgemeldet_am.Text = Nothing
            txtMNGweiterl_am.Text = Nothing
            TxtMNGabnahmedatum.Text = Nothing
            txtMNGfaellig.Text = Nothing
            txtMNGgfnummer.Value = 0
            txtMNGgfnrpos.Value = 0
            txtMNGformblatt.Value = 0

            ' The responsible user defaults to the project's defect user; when that is empty, for
            ' example PJuserMNG = "", the current Windows user is used instead.
            txtMNGzustaendig.Text = rPJ.PJuserMNG
            If Len(rPJ.PJuserMNG) = 0 Then txtMNGzustaendig.Text = VELLENIA.syKonstanten.gWinUser
            txtMNGmailto.Text = Nothing
            txtMNGadnrERL.Value = 0
            txtMNGzustbereich.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
            txtMNGzustbereich.SelectedIndex = 0
            txtMNGversnr.Text = Nothing
            TxtMNGschaden.Value = 0
            txtMNGweitere.Value = Nothing
            TxtMNGloek.Text = Nothing
            TxtMNGaeda.Text = Nothing
            ' Both the changed-by and created-by user show the current Windows user, while their
            ' dates stay empty for a record not yet saved.
            TxtMNGaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtMNGerda.Text = Nothing
            TxtMNGeruser.Text = VELLENIA.syKonstanten.gWinUser
            txtPJNAME.Text = rPJ.PJname
            cmdADshow.Visible = False
            ' The work list is loaded per country of the project (rPJ.PJland), unlike the other
            ' code tables, which all use "A".
            txtMNGarbeiten.DataSource = GBO.A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            txtMNGarbeiten.Text = "0"

            txtMNGraum.DataSource = GBO.A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = "0"

            ' The location combo is fed from cmbLagen as split above, starting on its first entry.
            txtMNGlage.DataSource = cmbLagen
            txtMNGlage.SelectedIndex = 0
            ' The trade list comes from the project; "0" is the neutral choice, the same value
            ' update mode writes when the record has no trade group.
            txtMNGgewerk.DataSource = GBO.A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)
            txtMNGgewerk.Text = "0"

            Gfall_LST_GFmngid2.Visible = False

            ' When option PARSY7.x2 is "J", the notify-responsible checkbox is shown and preset to
            ' checked for a new defect; update mode below shows it unchecked.
            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = True
            End If
            ' These three texts start empty; update mode fills them from the record's _ADsubeU,
            ' _ADsubeN and _ADsubeKO values.
            txtLIEF.Text = ""
            txtERL.Text = ""
            txtADNR.Text = ""

        Else
            ' Update mode reloads the project from the record's own project number, so the record
            ' overrides the number passed in, and cmbLagen is rebuilt for that project.
            Tag = "UPD" '--- Daten wurden übergeben
            lblHeader.Text = "Mangel ändern"
            rPJ = rPJ.Read_PROJEKT(mRec.MNGprojektnr)
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(Chr(13))
            TxtMNGid.Enabled = False
            TxtMNGid.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtMNGid.Text = mRec.MNGid
            txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            txtMNGarchiviert.Text = mRec.MNGarchiviert
            TxtMNGprojektnr.Text = mRec.MNGprojektnr
            txtPJNAME.Text = rPJ.PJname
            TxtMNGeinheitennr.Text = mRec.MNGeinheitennr
            TxtMNGwvnr.Text = mRec.MNGwvnr
            TxtMNGadnrWV.Text = mRec.MNGadnrWV
            TxtMNGadnrEH.Text = mRec.MNGadnrEH
            TxtMNGadnr2EH.Text = mRec.MNGadnr2EH
            txtMNGadnr.Text = mRec.MNGadnr
            TxtMNGmangelart.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELART", "A")
            TxtMNGmangelart.Text = mRec.MNGmangelart
            TxtMNGbeschreibung.Text = mRec.MNGbeschreibung
            txtMNGkurztext.Text = mRec.MNGkurztext
            txtMNGweiterv.Text = mRec.MNGweiterv
            txtMNGabrechnung.Text = mRec.MNGabrechnung
            ' A date field is written only when the stored date is later than 1/1/1900; a record
            ' holding 1/1/1900 or earlier leaves the field's current text untouched, so such a
            ' date counts as no date.
            If mRec.MNGfestgest_am > #1/1/1900# Then TxtMNGfestgest_am.Text = mRec.MNGfestgest_am
            TxtMNGfestgest_von.Text = mRec.MNGfestgest_von
            If mRec.MNGgemeldet_am > #1/1/1900# Then TxtMNGgemeldet_am.Text = mRec.MNGgemeldet_am
            txtMNGgemeldet_von.Text = mRec.MNGgemeldet_von

            If mRec.MNGweiterl_am > #1/1/1900# Then txtMNGweiterl_am.Text = mRec.MNGweiterl_am
            txtMNGweiterl_an.Text = mRec.MNGweiterl_an
            If mRec.MNGabnahmedatum > #1/1/1900# Then TxtMNGabnahmedatum.Text = mRec.MNGabnahmedatum
            txtMNGabnahme_von.Text = mRec.MNGabnahme_von
            If mRec.MNGfaellig > #1/1/1900# Then txtMNGfaellig.Text = mRec.MNGfaellig
            ' The check and numeric fields are copied directly, with no date-style filter.
            ChkMNGerledigt.Checked = mRec.MNGerledigt
            txtMNGgfnummer.Value = mRec.MNGgfnummer
            txtMNGgfnrpos.Value = mRec.MNGgfnrpos
            txtMNGformblatt.Value = mRec.MNGformblatt

            txtMNGzustaendig.Text = mRec.MNGzustaendig
            txtMNGmailto.Text = mRec.MNGmailto
            txtMNGadnrERL.Value = mRec.MNGadnrERL
            txtMNGzustbereich.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
            txtMNGzustbereich.Text = mRec.MNGzustbereich
            txtMNGversnr.Text = mRec.MNGversnr
            TxtMNGschaden.Value = mRec.MNGschaden
            chkMNGgutachten.Checked = mRec.MNGgutachten

            txtMNGweitere.Value = mRec.MNGweitere
            chkMNGkdbrief.Checked = mRec.MNGkdbrief
            txtMNGarbeiten.DataSource = GBO.A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            txtMNGarbeiten.Text = mRec.MNGarbeiten
            txtMNGraum.DataSource = GBO.A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = mRec.MNGraum

            txtMNGgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.Text = mRec.MNGgeschoss

            txtMNGlage.DataSource = cmbLagen
            ' The stored location is set as text on the rebuilt location list, after its
            ' DataSource is assigned.
            txtMNGlage.Text = mRec.MNGlage


            If mRec.MNGfd1 > #1/1/1900# Then txtMNGfd1.Text = mRec.MNGfd1
            If mRec.MNGfd2 > #1/1/1900# Then txtMNGfd2.Text = mRec.MNGfd2
            If mRec.MNGfd3 > #1/1/1900# Then txtMNGfd3.Text = mRec.MNGfd3
            If mRec.MNGfd4 > #1/1/1900# Then txtMNGfd4.Text = mRec.MNGfd4
            If mRec.MNGfd5 > #1/1/1900# Then txtMNGfd5.Text = mRec.MNGfd5
            If mRec.MNGfd6 > #1/1/1900# Then txtMNGfd6.Text = mRec.MNGfd6
            If mRec.MNGfd7 > #1/1/1900# Then txtMNGfd7.Text = mRec.MNGfd7
            If mRec.MNGfd8 > #1/1/1900# Then txtMNGfd8.Text = mRec.MNGfd8


            ' The fu and fa7 fields are copied without any date check, unlike fd1 to fd8, fr1, fr2
            ' and gwl.
            txtMNGfu1.Text = mRec.MNGfu1
            txtMNGfu2.Text = mRec.MNGfu2
            txtMNGfu3.Text = mRec.MNGfu3
            txtMNGfu4.Text = mRec.MNGfu4
            txtMNGfu5.Text = mRec.MNGfu5
            txtMNGfu6.Text = mRec.MNGfu6
            txtMNGfu7.Text = mRec.MNGfu7
            txtMNGfa7.Text = mRec.MNGfa7
            txtMNGfu8.Text = mRec.MNGfu8

            If mRec.MNGfr1 > #1/1/1900# Then txtMNGfr1.Text = mRec.MNGfr1
            If mRec.MNGfr2 > #1/1/1900# Then txtMNGfr2.Text = mRec.MNGfr2
            If mRec.MNGgwl > #1/1/1900# Then txtMNGgwl.Text = mRec.MNGgwl

            TxtMNGloek.Text = mRec.MNGloek
            If mRec.MNGaeda > #1/1/1900# Then TxtMNGaeda.Text = mRec.MNGaeda
            TxtMNGaeuser.Text = mRec.MNGaeuser
            If mRec.MNGerda > #1/1/1900# Then TxtMNGerda.Text = mRec.MNGerda
            TxtMNGeruser.Text = mRec.MNGeruser
            txtMNGgewerk.DataSource = GBO.A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)

            ' The trade combo value joins group and number with a dot, for example group "03" and
            ' number "12" give "03.12"; an empty group falls back to "0".
            If mRec.MNGgewgruppe <> "" Then
                txtMNGgewerk.Text = mRec.MNGgewgruppe & "." & mRec.MNGgewerknr
            Else
                txtMNGgewerk.Text = "0"
            End If

            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = False
            End If

            ' nGFnummer keeps the record's reference number in a field for use outside this
            ' method.
            nGFnummer = mRec.MNGgfnummer

            txtLIEF.Text = mRec._ADsubeU
            txtERL.Text = mRec._ADsubeN
            txtADNR.Text = mRec._ADsubeKO
        End If

        ' GetKäufer and, further down, Unternehmer_einlesen run after both branches, once the
        ' project, unit and ID fields hold their final values.
        Call GetKäufer()

        ' When a unit number was passed, focus goes straight to the address field; otherwise the
        ' user starts at the unit number.
        If lMNGeinheitennr <> "" Then
            txtMNGadnr.Focus()
        Else
            TxtMNGeinheitennr.Focus()
        End If

        '--- Alle Dokumente zum Objekt anzeigen

        Dim lAnz As Long = Dokument_Anhänge.Dokument_Anhänge_show("MG", TxtMNGprojektnr.Value, TxtMNGid.Value, "")
        ' The attachment count for type "MG", project and defect ID goes into the tab caption, for
        ' example 3 gives "Anlagen (3)" and 0 gives plain "Anlagen"; a negative count leaves the
        ' caption as it was.
        If lAnz > 0 Then TabControl.Tabs("Anlagen").Text = String.Concat("Anlagen (", lAnz, ")")
        If lAnz = 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen"

        ' The caption of the follow-up checkbox depends on the mode chosen above.
        If Me.Tag = "NEU" Then
            lblCHKweitere.Text = "Weiteren Mangel eingeben"

        Else
            lblCHKweitere.Text = "Ähnlichen Mangel erfassen"
        End If
        Call Unternehmer_einlesen()

        ' Unless option x3 is "J", the location, floor and room inputs are hidden and Unternehmer
        ' is resized to 500 by 76.
        If GBO.Programmoptionen.PARMNG.x3 <> "J" Then
            lblMNGlage.Visible = False
            txtMNGlage.Visible = False
            txtMNGgeschoss.Visible = False
            txtMNGraum.Visible = False
            Unternehmer.Size = New System.Drawing.Size(500, 76)

        End If

        ' The archive status is hidden only when x5 is exactly "N"; any other value keeps it
        ' visible.
        If GBO.Programmoptionen.PARMNG.x5 = "N" Then
            lblCHKarchiviert.Visible = False
            txtMNGarchiviert.Visible = False
        End If
        '---------------- Verrechnung
        If GBO.Programmoptionen.PARMNG.x6 = "J" Then
            ' With option x6 set to "J", the Bearbeitung tab is shown and the forwarding, due and
            ' acceptance fields on the main page are hidden; otherwise that tab is hidden.
            TabControl.Tabs("Bearbeitung").Visible = True
            lblMNGweiterl_am.Visible = False
            txtMNGweiterl_am.Visible = False
            lblMNGweiterl_an.Visible = False
            txtMNGweiterl_an.Visible = False
            lblMNGfaellig.Visible = False
            txtMNGfaellig.Visible = False
            LblMNGabnahmedatum.Visible = False
            TxtMNGabnahmedatum.Visible = False
            lblMNGabnahme_von.Visible = False
            txtMNGabnahme_von.Visible = False


        Else
            TabControl.Tabs("Bearbeitung").Visible = False

        End If

        If GBO.Programmoptionen.PARMNG.x6 = "J" Then
            ' The billing list is initialised for type "3", the project and the defect ID; a first
            ' result of 0 hides the Verrechnung tab. xREoffen ends up holding the list's own
            ' xREoffen property, read after this initialisation, because that second assignment
            ' replaces the value from Item2.
            Dim _LeistDetails = ER_VERR_LST1.Initialisieren("3", lMNGprojektnr, TxtMNGid.Value, 0)
            If _LeistDetails.Item1 = 0 Then
                TabControl.Tabs("Verrechnung").Visible = False
            End If
            xREoffen = _LeistDetails.Item2
            xREoffen = ER_VERR_LST1.xREoffen
        Else
            TabControl.Tabs("Verrechnung").Visible = False
        End If

        ' The form-sheet button is made visible only for an existing defect and only when a
        ' "VORLAGEN" code entry "MGF" is found; nothing here hides it again.
        If Me.Tag <> "NEU" Then
            Dim Formblatt As New GBO.CODE_POS
            Formblatt = Formblatt.Lade_CODE_POS("VORLAGEN", "MGF")

            If Not Formblatt Is Nothing Then
                cmdFormblatt.Visible = True
            End If

        End If


        ' Leaving here keeps the normal path from running into the error handler below.
        Exit Sub

L2:
        ' The message names the method, so the error can be traced to this setup step.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler In MAENGEL_DTL_show")
    End Sub

End Class
