' Prepares the Mangel detail control for display, either for a new record or for editing a stored
' one. It first loads the project and applies the user's security level. It then branches on
' whether the event arguments carry a record: the new-record path fills defaults and sets Tag to
' "NEU", while the edit path copies every stored field into the controls and sets Tag to "UPD".
' After the branch, shared steps load buyers, attachments and contractors, and program options and
' record state decide which tabs and fields are shown. Class fields rPJ, cmbLagen, mRec, Tag,
' gSec, NGFnummer and xREoffen are set here, and any runtime error jumps to the message box at the
' end.
Imports System.ComponentModel
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports programmersdigest.MT940Parser
Imports GBO

Partial Public Class MAENGEL_DTLa
    Inherits UserControl

    ''' <summary>
    ''' The e argument must be a MAENGEL_Args, because it is assigned to one further down. sender is
    ''' not used. lMNGprojektnr preloads the project for a new record, and lMNGeinheitennr both
    ''' prefills the unit and decides which field gets focus at the end.
    ''' </summary>
    Public Sub MAENGEL_DTLa_show(sender As Object, e As EventArgs, lMNGprojektnr As Long, lMNGeinheitennr As String)
        '************************************************************************
        'Aktion ... Anzeigen des Mangel Fensters 
        'Datum .... 23.02.13
        '************************************************************************
        On Error GoTo L2

        ' The project is read here only for a positive number. The new-record branch relies on rPJ
        ' already holding a project, while the edit branch reads it again from the record's own
        ' project number.
        If lMNGprojektnr > 0 Then
            rPJ = rPJ.Read_PROJEKT(lMNGprojektnr)
            ' The project's Lagen text becomes one list entry per line: line feeds are removed and
            ' the text is split on carriage returns. For example "A\r\nB" gives {"A","B"}, and a
            ' trailing "\r\n" adds an empty last entry.
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(vbCr)
        End If

        ' The project number is locked for every user, whatever their security level, because it
        ' comes from the caller or from the record.
        TxtMNGprojektnr.Enabled = False
        TxtMNGprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TabControl.Tabs("unsichtbar").Visible = False

        Call MAENGEL_DTLa_colors()
        '*** Security **
        '              1       setzt alle Felder disabled
        '              0       alle Felder
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "MAENGEL")
        ' Level "0" leaves every field editable. Level "1" makes the form read-only by disabling
        ' the input fields and hiding cmdOK, so nothing can be saved. Any other value matches no
        ' case and changes nothing.
        Select Case gSec
            Case "0"
            Case "1"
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

                ' Only Enabled is switched for the contractor area; its appearance is left
                ' unchanged.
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
                txtMNGfd6.Enabled = False
                txtMNGfd6.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfd7.Enabled = False
                txtMNGfd7.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu1.Enabled = False
                txtMNGfu1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu2.Enabled = False
                txtMNGfu2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu6.Enabled = False
                txtMNGfu6.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfu7.Enabled = False
                txtMNGfu7.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfa7.Enabled = False
                txtMNGfa7.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtMNGfr1.Enabled = False
                txtMNGfr1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtMNGfr2.Enabled = False
                txtMNGfr2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtMNGgewerk.Enabled = False
                txtMNGgewerk.Appearance = VELLENIA.syKonstanten.gAppDisabled

                chkMNGvsfall.Enabled = False
                chkMNGvsfall.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkMNGbesicht.Enabled = False
                chkMNGbesicht.Appearance = VELLENIA.syKonstanten.gAppDisabled

                ' Hiding the OK button is what actually stops a read-only user from saving.
                cmdOK.Visible = False

        End Select
        '*** Security **
        Dim xParam As MAENGEL_Args
        ' An implicit conversion; if e is not a MAENGEL_Args, the error handler at L2 is reached.
        xParam = e
        ' A Nothing record from the arguments is what selects the new-record path below; any
        ' record selects the edit path.
        mRec = xParam.MAENGEL_Get
        If mRec Is Nothing Then
            '*****************************
            '*** NEuanlage Mangel
            '*****************************
            Tag = "NEU"
            ' Tag is set to "NEU" just above this line. It is read again further down for the
            ' checkbox label and the Formblatt button.
            lblHeader.Text = "Mangel erfassen"
            ' Unless option PARMNG.x2 is "J", the ID is generated and locked. With "J" the ID
            ' field stays as it is, so it can be typed in by hand.
            If GBO.Programmoptionen.PARMNG.x2 <> "J" Then
                TxtMNGid.Enabled = False
                TxtMNGid.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtMNGid.Text = GBO.A_BO.GetNewRecordID("MNG")
            End If

            '**** Archiviert 
            txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
            ' The status list is positioned by its text "0" rather than by index, unlike the
            ' Geschoss and Mangelart lists, which take their first entry.
            txtMNGarchiviert.Text = "0"


            '**** Geschoss 
            txtMNGgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.SelectedIndex = 0

            TxtMNGprojektnr.Text = lMNGprojektnr
            TxtMNGeinheitennr.Text = lMNGeinheitennr
            ' Numeric references start at 0, which is the value these fields use for no link.
            TxtMNGwvnr.Text = 0
            TxtMNGadnrWV.Text = 0
            TxtMNGadnrEH.Text = 0
            TxtMNGadnr2EH.Text = 0
            txtMNGadnr.Text = 0
            TxtMNGmangelart.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELART", "A")
            TxtMNGmangelart.SelectedIndex = 0
            txtMNGkurztext.Text = vbNullString
            txtMNGweiterv.Text = vbNullString
            txtMNGabrechnung.Text = vbNullString
            TxtMNGbeschreibung.Text = vbNullString

            TxtMNGfestgest_am.Text = vbNullString
            TxtMNGgemeldet_am.Text = vbNullString
            txtMNGweiterl_am.Text = vbNullString
            TxtMNGabnahmedatum.Text = vbNullString
            txtMNGfaellig.Text = vbNullString


            txtMNGgfnummer.Value = 0
            txtMNGgfnrpos.Value = 0
            txtMNGformblatt.Value = 0

            ' The responsible user defaults to the project's Mangel user. If that is empty, the
            ' current Windows user is used instead.
            txtMNGzustaendig.Text = rPJ.PJuserMNG
            If Len(rPJ.PJuserMNG) = 0 Then
                txtMNGzustaendig.Text = VELLENIA.syKonstanten.gWinUser
            End If
            txtMNGmailto.Text = vbNullString
            txtMNGadnrERL.Value = 0
            txtMNGzustbereich.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
            txtMNGzustbereich.SelectedIndex = 0
            txtMNGversnr.Text = vbNullString
            TxtMNGschaden.Value = 0
            txtMNGweitere.Value = vbNullString

            TxtMNGloek.Text = vbNullString
            TxtMNGaeda.Text = vbNullString
            ' Both the change user and the creation user are prefilled with the current user,
            ' while their dates stay empty.
            TxtMNGaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtMNGerda.Text = vbNullString
            TxtMNGeruser.Text = VELLENIA.syKonstanten.gWinUser

            txtPJNAME.Text = rPJ.PJname
            ' The address display button is hidden for a new record.
            cmdADshow.Visible = False
            ' Only the ARBEITEN code table is filtered by the project's country; the other code
            ' tables are loaded with "A".
            txtMNGarbeiten.DataSource = GBO.A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            txtMNGarbeiten.Text = "0"
            txtMNGraum.DataSource = GBO.A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = "0"
            txtMNGlage.DataSource = cmbLagen
            txtMNGlage.SelectedIndex = 0


            ' The Gewerk list depends on the project, so it must be loaded after rPJ is set.
            txtMNGgewerk.DataSource = GBO.A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)
            txtMNGgewerk.Text = "0"


            ' Geschäftsfälle
            TabControl.Tabs("Geschäftsfälle").Visible = False


            ' With option PARSY7.x2 = "J", the notify checkbox is shown and preset to checked for
            ' a new record; on edit it is preset to unchecked.
            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = True
            End If
            txtLIEF.Text = ""
            txtERL.Text = ""
            txtADNR.Text = ""

        Else
            '*****************************
            '*** Änderung Mangel
            '*****************************
            Tag = "UPD"
            lblHeader.Text = "Mangel ändern"
            ' The record's own project number takes precedence over the lMNGprojektnr passed in.
            rPJ = rPJ.Read_PROJEKT(mRec.MNGprojektnr)
            cmbLagen = rPJ.PJlagen.Replace(vbLf, "").Split(vbCr)

            ' An existing ID is always locked, whatever the value of option PARMNG.x2.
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

            '*** problem mit datum 
            If mRec.MNGfestgest_am > #1/1/1900# Then
                ' Only dates after 1/1/1900 are copied; earlier values count as no date, and this
                ' code does not write the field. The same guard is repeated for each date field
                ' below.
                TxtMNGfestgest_am.Text = mRec.MNGfestgest_am
            End If
            TxtMNGfestgest_von.Text = mRec.MNGfestgest_von
            If mRec.MNGgemeldet_am > #1/1/1900# Then TxtMNGgemeldet_am.Text = mRec.MNGgemeldet_am
            txtMNGgemeldet_von.Text = mRec.MNGgemeldet_von
            '*** problem mit datum 
            If mRec.MNGweiterl_am > #1/1/1900# Then
                txtMNGweiterl_am.Text = mRec.MNGweiterl_am
            End If
            txtMNGweiterl_an.Text = mRec.MNGweiterl_an

            If mRec.MNGabnahmedatum > #1/1/1900# Then
                TxtMNGabnahmedatum.Text = mRec.MNGabnahmedatum
            End If
            txtMNGabnahme_von.Text = mRec.MNGabnahme_von
            If mRec.MNGfaellig > #1/1/1900# Then
                txtMNGfaellig.Text = mRec.MNGfaellig
            End If
            ' Boolean record fields are bound directly to the checkboxes' Checked state.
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
            chkMNGvsfall.Checked = mRec.MNGvsfall
            chkMNGbesicht.Checked = mRec.MNGbesicht
            chkMNGgutachten.Checked = mRec.MNGgutachten

            txtMNGweitere.Value = mRec.MNGweitere
            chkMNGkdbrief.Checked = mRec.MNGkdbrief

            txtMNGarbeiten.DataSource = GBO.A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
            ' Code-table fields are selected by setting the control's text to the stored code
            ' after the DataSource has been assigned. The source must be assigned first.
            txtMNGarbeiten.Text = mRec.MNGarbeiten
            txtMNGraum.DataSource = GBO.A_BO.LadeCodetabelle("RAUM", "A")
            txtMNGraum.Text = mRec.MNGraum
            txtMNGgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtMNGgeschoss.Text = mRec.MNGgeschoss
            txtMNGlage.DataSource = cmbLagen
            txtMNGlage.Text = mRec.MNGlage

            '*** problem mit datum 
            If mRec.MNGfd1 > #1/1/1900# Then
                txtMNGfd1.Text = mRec.MNGfd1
            End If
            '*** problem mit datum 
            If mRec.MNGfd2 > #1/1/1900# Then
                txtMNGfd2.Text = mRec.MNGfd2
            End If
            '*** problem mit datum 
            If mRec.MNGfd6 > #1/1/1900# Then
                txtMNGfd6.Text = mRec.MNGfd6
            End If
            '*** problem mit datum 
            If mRec.MNGfd7 > #1/1/1900# Then
                txtMNGfd7.Text = mRec.MNGfd7
            End If
            txtMNGfu1.Text = mRec.MNGfu1
            txtMNGfu2.Text = mRec.MNGfu2
            txtMNGfu6.Text = mRec.MNGfu6
            txtMNGfu7.Text = mRec.MNGfu7
            txtMNGfa7.Text = mRec.MNGfa7
            '*** problem mit datum 
            If mRec.MNGfr1 > #1/1/1900# Then
                txtMNGfr1.Text = mRec.MNGfr1
            End If
            '*** problem mit datum 
            If mRec.MNGfr2 > #1/1/1900# Then
                txtMNGfr2.Text = mRec.MNGfr2
            End If
            TxtMNGloek.Text = mRec.MNGloek
            '*** problem mit datum 
            If mRec.MNGaeda > #1/1/1900# Then
                TxtMNGaeda.Text = mRec.MNGaeda
            End If
            TxtMNGaeuser.Text = mRec.MNGaeuser
            '*** problem mit datum 
            If mRec.MNGerda > #1/1/1900# Then
                TxtMNGerda.Text = mRec.MNGerda
            End If
            TxtMNGeruser.Text = mRec.MNGeruser

            txtMNGgewerk.DataSource = GBO.A_BO.LadeGewerkeMängel(rPJ.PJprojektnr)
            If mRec.MNGgewgruppe <> "" Then
                ' The Gewerk entry is addressed as group, dot, number; for example group "3" and
                ' number 12 give "3.12". An empty group selects "0".
                txtMNGgewerk.Text = mRec.MNGgewgruppe & "." & mRec.MNGgewerknr
            Else
                txtMNGgewerk.Text = "0"
            End If

            If GBO.Programmoptionen.PARSY7.x2 = "J" Then
                lblmsgzustaendig.Visible = True
                CHKmsgzustaendig.Visible = True
                CHKmsgzustaendig.Checked = False
            End If
            ' The Geschäftsfall number is also kept in the class field NGFnummer.
            NGFnummer = mRec.MNGgfnummer
            ' The three display boxes are filled from the record's underscore-prefixed address
            ' fields.
            txtLIEF.Text = mRec._ADsubeU
            txtERL.Text = mRec._ADsubeN
            txtADNR.Text = mRec._ADsubeKO

            '*** VS felder
            txtMNGvszust.Text = mRec.MNGvszust
            ' The insurance fields are filled only on edit; the new-record path does not set them.
            txtMNGvsan.Text = mRec.MNGvsan
            '*** problem mit datum 
            If mRec.MNGvsdat > #1/1/1900# Then
                ' The insurance date controls are set through Value, not Text, but use the same
                ' 1900 guard.
                txtMNGvsdat.Value = mRec.MNGvsdat
            End If
            txtMNGvssbh.Value = mRec.MNGvssbh
            txtMNGvserst.Value = mRec.MNGvserst
            '*** problem mit datum 
            If mRec.MNGvserstam > #1/1/1900# Then
                txtMNGvserstam.Value = mRec.MNGvserstam
            End If
            '*** problem mit datum 
            If mRec.MNGvsfreidat > #1/1/1900# Then
                txtMNGvsfreidat.Value = mRec.MNGvsfreidat
            End If
            txtMNGvsfreivon.Text = mRec.MNGvsfreivon
            txtMNGvstext.Text = mRec.MNGvstext
            txtMNGvsabger.Checked = mRec.MNGvsabger


        End If
        '*** Käufer
        Call GetKäufer()
        ' Focus is chosen by the unit number passed in, not by the record. When a unit is given,
        ' the cursor goes to the address field; otherwise it goes to the unit field.
        If lMNGeinheitennr <> "" Then
            txtMNGadnr.Focus()
        Else
            TxtMNGeinheitennr.Focus()
        End If

        '*** Dokument_Anhänge
        '---
        Dim lAnlagen As Long = Me.Dokument_Anhänge.Dokument_Anhänge_show("MG", TxtMNGprojektnr.Value, TxtMNGid.Value, "")
        ' The attachment control is loaded with type "MG", the project number and the ID. A
        ' positive count appears in the tab title, so 3 gives "Anlagen (3)".
        If lAnlagen > 0 Then
            TabControl.Tabs("Anlagen").Text = "Anlagen (" & lAnlagen & ")"
        End If
        '---
        If lAnlagen = 0 Then
            ' A count of 0 resets the title, so a count left over from an earlier display does not
            ' remain.
            TabControl.Tabs("Anlagen").Text = "Anlagen"
        End If


        If Tag = "NEU" Then
            ' The label of the follow-up checkbox depends on the mode stored in Tag.
            lblCHKweitere.Text = "Weiteren Mangel eingeben"
        Else
            lblCHKweitere.Text = "Ähnlichen Mangel erfassen"
        End If
        '*** Unternehmer 
        Call Unternehmer_einlesen()
        '******

        If GBO.Programmoptionen.PARMNG.x3 <> "J" Then
            ' Unless option PARMNG.x3 is "J", the location fields are hidden and the contractor
            ' area is resized to 500 by 76 to use the space.
            lblMNGlage.Visible = False
            txtMNGlage.Visible = False
            txtMNGgeschoss.Visible = False
            txtMNGraum.Visible = False
            Unternehmer.Size = New Size(500, 76)
        End If

        ' Only an exact "N" in option PARMNG.x5 hides the status field; any other value keeps it
        ' visible.
        If GBO.Programmoptionen.PARMNG.x5 = "N" Then
            lblCHKarchiviert.Visible = False
            txtMNGarchiviert.Visible = False
        End If

        '--- Versicherungstab einblenden
        If chkMNGvsfall.Checked = True Then
            ' The insurance tab follows chkMNGvsfall. Only the edit branch sets that checkbox
            ' above.
            TabControl.Tabs("Versicherung").Visible = True
        Else
            TabControl.Tabs("Versicherung").Visible = False
        End If
        If GBO.Programmoptionen.PARMNG.x6 = "J" Then
            ' With option PARMNG.x6 = "J", the billing list is initialised with type "3", the
            ' project and the ID. Item1 of the returned tuple is tested here, and Item2 is read
            ' below.
            Dim ret = ER_VERR_LST1.Initialisieren("3", TxtMNGprojektnr.Value, TxtMNGid.Value, 0)
            ' A zero in Item1 hides the billing tab. Any other value leaves the tab's visibility
            ' unchanged.
            If ret.Item1 = 0 Then
                TabControl.Tabs("Verrechnung").Visible = False
            End If
            xREoffen = ret.Item2
            ' After these two lines, xREoffen holds the value taken from the list control's own
            ' xREoffen property.
            xREoffen = ER_VERR_LST1.xREoffen
        Else
            TabControl.Tabs("Verrechnung").Visible = False
        End If

        '--- FOrmblatt button einblenden
        If Tag <> "NEU" Then
            ' The Formblatt button appears only for an existing record, and only when a template
            ' code "MGF" exists under "VORLAGEN".
            Dim xx As New CODE_POS
            xx = xx.Lade_CODE_POS("VORLAGEN", "MGF")
            If xx Is Nothing Then
            Else
                cmdFormblatt.Visible = True
            End If

        End If


        ' These three fields are disabled for every user and mode.
        xxxSchadenBrutto.Enabled = False
        xxxSchadenBrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        xxxVStabzf.Enabled = False
        xxxVStabzf.Appearance = VELLENIA.syKonstanten.gAppDisabled
        xxxErstfähig.Enabled = False
        xxxErstfähig.Appearance = VELLENIA.syKonstanten.gAppDisabled


        ' The project's completion year is shown only when the date is after 1/1/1901; for example
        ' 30/6/2015 shows 2015, and otherwise the label reads "offen".
        lblPJfertigjahr.Text = IIf(rPJ.PJfertigdat > #1/1/1901#, Year(rPJ.PJfertigdat), "offen")

        ' This exit keeps normal execution from falling into the error handler.
        Exit Sub
L2:
        ' After an error, the steps following the failing line are skipped, so the form can be
        ' left only partly filled.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler In MAENGEL_DTLa_show")
        Exit Sub

    End Sub

End Class
