' Fills the detail form for one building unit, either with defaults for a new unit or with the
' values of an existing record passed in through the event arguments. The single routine
' TOP_DTL_show reads the project into rPJ and turns a program option into the rounding pair
' nRunden/nFaktor. It applies the user's security level, loads the code tables behind the combo
' boxes and copies field values. It then adjusts labels, tabs and price fields by customer
' options, unit status, project country and web settings, and fills the portal texts from a WWW
' record. The fields rPJ, mRec, nRunden, nFaktor, nMwstEnthalten, gSec, Me.Tag and LoadData are
' left set for the rest of the class to use.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Imports System.Data.SqlClient

Imports GBO
Imports VELLENIA

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

#Region " View Manipulation "


#Region " Edit "

#End Region

#Region " Show "

#Region "TOP_DTL_show"

    ''' <summary>
    ''' Expects e to be a TOP_Args; the cast to it fails for any other type and lands in the error
    ''' handler. sender is not used. lTOPprojektnr supplies the project for a new unit and the lot
    ''' list in both modes. xPortal opens the form on the Portal tab instead of the unit tab.
    ''' </summary>
    Sub TOP_DTL_show(ByVal sender As Object, ByVal e As EventArgs, ByVal lTOPprojektnr As Long, Optional ByVal xPortal As Boolean = False)

        ' Any runtime error from here on jumps to ERRident, so the remaining steps are skipped and
        ' LoadData is not set to True.
        On Error GoTo ERRident

        ' Colours are applied before any control is disabled, so the disabled appearance set
        ' further down takes precedence.
        TOP_DTL_colors()

        ' Reads the project from the passed number first, so rPJ is set even for a new unit; an
        ' existing record re-reads it from its own project number.
        rPJ = rPJ.Read_PROJEKT(lTOPprojektnr)

        ' Splits one option code into a digit count (nRunden) and a factor (nFaktor); for example
        ' 12 gives nFaktor 0.5 with nRunden 2, and 21 gives nFaktor -5 with nRunden 1. Codes 0, 1,
        ' 2 and 4 keep the code as nRunden with nFaktor 0. Codes 3 and 5 to 9, and any unlisted
        ' code, leave nFaktor at its previous value and nRunden at the code itself.
        nRunden = GBO.Programmoptionen.PARVK3.z2
        Select Case nRunden
            Case 0, 1, 2, 4
                nFaktor = 0
            Case 12
                nFaktor = 0.5
                nRunden = 2
            Case 11
                nFaktor = 5
                nRunden = 1
            Case 10
                nFaktor = 50
                nRunden = 0
            Case 22
                nFaktor = -0.5
                nRunden = 2
            Case 21
                nFaktor = -5
                nRunden = 1
            Case 20
                nFaktor = -50
                nRunden = 0
            Case 3
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select

        ' An empty option value is treated as "J".
        nMwstEnthalten = GBO.Programmoptionen.PARVK4.x3
        If nMwstEnthalten = "" Then nMwstEnthalten = "J"

        ' Level "0" leaves the form unfilled and LoadData unset. Level "1" makes every editable
        ' field read-only and hides cmdOK. Any other level changes nothing here.
        gSec = gBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "TOP")
        Select Case True
            Case gSec = "0"
                Exit Sub
            Case gSec = "1"
                '------------------
                txtTOPprojektnr.Enabled = False
                txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitennr.Enabled = False
                txtTOPeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPparifizierung.Enabled = False
                txtTOPparifizierung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPbaueinheit.Enabled = False
                txtTOPbaueinheit.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitenart.Enabled = False
                txtTOPeinheitenart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPgeschoss.Enabled = False
                txtTOPgeschoss.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPzimmer.Enabled = False
                txtTOPzimmer.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPnutzwert.Enabled = False
                txtTOPnutzwert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPgrundbuchsanteil.Enabled = False
                txtTOPgrundbuchsanteil.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPnutzflaeche.Enabled = False
                txtTOPnutzflaeche.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPwohnflaeche.Enabled = False
                txtTOPwohnflaeche.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPterasse.Enabled = False
                txtTOPterasse.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPterrbox.Enabled = False
                txtTOPterrbox.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPbalkon.Enabled = False
                txtTOPbalkon.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPloggia.Enabled = False
                txtTOPloggia.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPgarten.Enabled = False
                txtTOPgarten.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPkellerabteil.Enabled = False
                txtTOPkellerabteil.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPsonstflaeche.Enabled = False
                txtTOPsonstflaeche.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPausführung.Enabled = False
                txtTOPausführung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPsonstige.Enabled = False
                txtTOPsonstige.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkpreisbrutto.Enabled = False
                txtTOPvkpreisbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkpreisnetto.Enabled = False
                txtTOPvkpreisnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkTOPwbf.Enabled = False
                txtTOPwbfB.Enabled = False
                txtTOPwbfB.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPrzrate.Enabled = False
                txtTOPrzrate.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPausrichtung.Enabled = False
                txtTOPausrichtung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPehstatus.Enabled = False
                txtTOPehstatus.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPehstatus2.Enabled = False
                txtTOPehstatus2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkISTbrutto.Enabled = False
                txtTOPvkISTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkISTnetto.Enabled = False
                txtTOPvkISTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkMODbrutto.Enabled = False
                txtTOPvkMODbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkSOLbrutto.Enabled = False
                txtTOPvkSOLbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkZUBbrutto.Enabled = False
                txtTOPvkZUBbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkMODnetto.Enabled = False
                txtTOPvkMODnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkSOLnetto.Enabled = False
                txtTOPvkSOLnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkZUBnetto.Enabled = False
                txtTOPvkZUBnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkbemnetto.Enabled = False
                txtTOPvkbemnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitennrTG.Enabled = False
                txtTOPeinheitennrTG.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitennrKE.Enabled = False
                txtTOPeinheitennrKE.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkTOPweb.Enabled = False
                chkTOPmiete.Enabled = False
                txtTOPloek.Enabled = False
                txtTOPloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPbaulos.Enabled = False
                txtTOPbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPuegabe.Enabled = False
                txtTOPuegabe.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPtgsuv.Enabled = False
                ' Disabling the group box also disables every control inside it.
                boxKonfigurator.Enabled = False
                ' This can be undone further down, where cmdOK is shown again if the portal
                ' permission is not "0".
                cmdOK.Visible = False
                '------------------
        End Select

        ' A Nothing record from TOP_Get means a new unit; anything else is edited in place.
        Dim args As TOP_Args = e
        mRec = args.TOP_Get

        If mRec Is Nothing Then

            ' The tag marks the mode; it is read again below to hide the defects tab for new
            ' units.
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Einheit"

            txtTOPprojektnr.Enabled = False
            txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            ' A new unit always belongs to the project passed in, and that number cannot be
            ' edited.
            txtTOPprojektnr.Text = lTOPprojektnr
            txtTOPeinheitennr.Text = Nothing
            txtTOPparifizierung.Text = Nothing
            txtTOPbaueinheit.Text = Nothing
            ' Each combo gets its code table before its text is assigned, so the text is set
            ' against the loaded list.
            txtTOPeinheitenart.DataSource = gBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            ' New units default to unit type "W".
            txtTOPeinheitenart.Text = "W"
            txtTOPtgsuv.Checked = False
            txtTOPgeschoss.DataSource = gBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtTOPzimmer.Text = 0
            txtTOPnutzwert.Text = 0
            txtTOPgrundbuchsanteil.Text = 0
            txtTOPnutzflaeche.Text = 0
            txtTOPwohnflaeche.Text = 0
            txtTOPterasse.Text = 0
            txtTOPterrbox.Text = 0
            txtTOPbalkon.Text = 0
            txtTOPloggia.Text = 0
            txtTOPgarten.Text = 0
            txtTOPkellerabteil.Text = 0
            txtTOPsonstflaeche.DataSource = gBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
            txtTOPsonstflaeche.Text = "0"
            txtTOPausführung.DataSource = gBO.A_BO.LadeCodetabelle("AUSFÜHRUNG", "A")
            txtTOPausführung.Text = "0"
            txtTOPsonstige.Text = 0
            txtTOPwbfB.Value = 0
            txtTOPrzrate.Value = 0
            txtTOPvkpreisbrutto.Value = 0
            txtTOPvkpreisnetto.Value = 0
            txtTOPvkMODbrutto.Value = 0
            txtTOPvkSOLbrutto.Value = 0
            txtTOPvkISTbrutto.Value = 0
            txtTOPvkZUBbrutto.Value = 0
            txtTOPvkISTnetto.Value = 0
            txtTOPvkMODnetto.Value = 0
            txtTOPvkSOLnetto.Value = 0
            txtTOPvkZUBnetto.Value = 0
            txtTOPehstatus.DataSource = gBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPehstatus2.DataSource = gBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPschluessel.Text = Nothing
            txtTOPausstattung.Text = Nothing
            ' The lot list is loaded for the project passed in, and no lot is preselected.
            txtTOPbaulos.DataSource = gBO.A_BO.LadeBaulose_alle(lTOPprojektnr, False)
            txtTOPbaulos.Text = Nothing
            txtTOPuegabe.Value = Nothing
            lblTOPuegabeProjekt.Text = Nothing
            txtTOPparkett.Value = 0
            txtTOPfliesenb.Value = 0
            txtTOPfliesenw.Value = 0
            txtTOPtüren.Value = 0
            txtTOPbäder.Value = 0
            txtTOPwannen.Value = 0
            txtTOPwc.Value = 0
            txtTOPwcraum.Value = 0
            txtTOPduschen.Value = 0
            txtTOPloek.Text = Nothing
            txtTOPaeda.Text = Nothing
            ' Both user fields start as the current Windows user, and both date fields stay empty.
            txtTOPaeuser.Text = VELLENIA.syKonstanten.gWinUser
            txtTOPerda.Text = Nothing
            txtTOPeruser.Text = VELLENIA.syKonstanten.gWinUser

        Else

            ' Existing unit: the project and unit number are shown locked, since they identify the
            ' record.
            Me.Tag = "UPD"
            lblHeader.Text = "Einheit » " & mRec.TOPeinheitennr & " «"

            txtTOPprojektnr.Enabled = False
            txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPprojektnr.Text = mRec.TOPprojektnr
            ' Replaces the project read at the top with the record's own project; name, country,
            ' price lock and web flag below all come from this read.
            rPJ = rPJ.Read_PROJEKT(mRec.TOPprojektnr)

            txtTOPeinheitennr.Enabled = False
            txtTOPeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPeinheitennr.Text = mRec.TOPeinheitennr

            ' Lots are still loaded for the project number passed in, not for mRec.TOPprojektnr.
            txtTOPbaulos.DataSource = gBO.A_BO.LadeBaulose_alle(lTOPprojektnr, False)
            txtTOPbaulos.Text = mRec.TOPbaulos

            txtTOPparifizierung.Text = mRec.TOPparifizierung

            txtTOPbaueinheit.Text = mRec.TOPbaueinheit

            txtTOPeinheitenart.DataSource = gBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            txtTOPeinheitenart.Text = mRec.TOPeinheitenart

            ' The flag is checked only for exactly "J"; any other value, including empty, leaves
            ' it unchecked.
            txtTOPtgsuv.Checked = False
            If mRec.TOPtgsuv = "J" Then txtTOPtgsuv.Checked = True

            txtTOPgeschoss.DataSource = gBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            ' The floor is assigned through Value as a string so it is compared with the code
            ' table's values.
            txtTOPgeschoss.Value = CType(mRec.TOPgeschoss, String)

            txtTOPzimmer.Text = mRec.TOPzimmer
            txtTOPnutzwert.Text = mRec.TOPnutzwert
            txtTOPgrundbuchsanteil.Text = mRec.TOPgrundbuchsanteil
            txtTOPnutzflaeche.Text = mRec.TOPnutzflaeche
            txtTOPwohnflaeche.Text = mRec.TOPwohnflaeche
            txtTOPterasse.Text = mRec.TOPterasse
            txtTOPterrbox.Text = mRec.TOPterrbox
            txtTOPbalkon.Text = mRec.TOPbalkon
            txtTOPloggia.Text = mRec.TOPloggia
            txtTOPgarten.Text = mRec.TOPgarten
            txtTOPkellerabteil.Text = mRec.TOPkellerabteil

            txtTOPsonstflaeche.DataSource = gBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
            txtTOPsonstflaeche.Text = mRec.TOPsonstflaeche

            txtTOPausführung.DataSource = gBO.A_BO.LadeCodetabelle("AUSFÜHRUNG", "A")
            txtTOPausführung.Text = mRec.TOPausführung

            txtTOPsonstige.Text = mRec.TOPsonstige
            txtTOPvkpreisbrutto.Value = mRec.TOPvkpreisbrutto
            txtTOPvkpreisnetto.Value = mRec.TOPvkpreisnetto
            txtTOPvkMODbrutto.Value = mRec.TOPvkMODbrutto
            txtTOPvkSOLbrutto.Value = mRec.TOPvkSOLbrutto
            txtTOPvkMODnetto.Value = mRec.TOPvkMODnetto
            txtTOPvkSOLnetto.Value = mRec.TOPvkSOLnetto
            txtTOPvkISTbrutto.Value = mRec.TOPvkISTbrutto
            txtTOPvkISTnetto.Value = mRec.TOPvkISTnetto
            txtTOPvkZUBbrutto.Value = mRec.TOPvkZUBbrutto
            txtTOPvkZUBnetto.Value = mRec.TOPvkZUBnetto
            txtTOPvkbemnetto.Text = mRec.TOPvkbemnetto

            txtTOPeinheitennrTG.Text = mRec.TOPeinheitennrTG
            txtTOPeinheitennrKE.Text = mRec.TOPeinheitennrKE
            txtTOPwbfauto.Value = mRec.TOPwbfauto
            ' Any nonzero number counts as checked; the same rule applies to the web and rent
            ' flags below.
            chkTOPwbf.Checked = If(mRec.TOPwbf = 0, False, True)
            txtTOPwbfB.Value = mRec.TOPwbfB
            txtTOPrzrate.Value = mRec.TOPrzrate

            txtTOPehstatus.DataSource = gBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPehstatus.Text = mRec.TOPehstatus
            txtTOPehstatus2.DataSource = gBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPehstatus2.Text = mRec.TOPehstatus2

            chkTOPweb.Checked = If(mRec.TOPweb = 0, False, True)
            chkTOPmiete.Checked = If(mRec.TOPmiete = 0, False, True)

            txtTOPschluessel.Text = mRec.TOPschluessel
            txtTOPausstattung.Text = mRec.TOPausstattung
            txtTOPausrichtung.Text = mRec.TOPausrichtung
            txtTOPuegabe.Value = mRec.TOPuegabe

            ' Dates at or before the cutoff count as unset; a set project date adds only its year
            ' to the label, e.g. "(Projekt: 2031)".
            If rPJ.PJuegabe > #1/1/1901# Then
                lblTOPuegabeProjekt.Text = "(Projekt: " & rPJ.PJuegabe.Year.ToString & ")"
            End If

            ' A handover date on the record's _KVKuebergabe field replaces the unit's own value
            ' with that date's year as text.
            If mRec._KVKuebergabe > #1/1/1901# Then
                txtTOPuegabe.Value = mRec._KVKuebergabe.Year.ToString
            End If

            txtTOPparkett.Value = mRec.TOPparkett
            txtTOPfliesenb.Value = mRec.TOPfliesenb
            txtTOPfliesenw.Value = mRec.TOPfliesenw
            txtTOPtüren.Value = mRec.TOPtüren
            txtTOPbäder.Value = mRec.TOPbäder
            txtTOPwannen.Value = mRec.TOPwannen
            txtTOPwc.Value = mRec.TOPwc
            txtTOPwcraum.Value = mRec.TOPwcraum
            txtTOPduschen.Value = mRec.TOPduschen

            txtTOPloek.Text = mRec.TOPloek
            ' Change and creation dates at or below the cutoff are not written, so the text boxes
            ' keep their previous contents.
            If mRec.TOPaeda > #1/1/1900# Then txtTOPaeda.Text = mRec.TOPaeda
            txtTOPaeuser.Text = mRec.TOPaeuser
            If mRec.TOPerda > #1/1/1900# Then txtTOPerda.Text = mRec.TOPerda
            txtTOPeruser.Text = mRec.TOPeruser

        End If

        ' The first status field is locked in every mode and for every security level.
        txtTOPehstatus.Enabled = False
        txtTOPehstatus.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtPJNAME.Text = rPJ.PJname
        lblPJwcd.Text = rPJ.PJwcd

        '#### CHECK INTERESSENTNAME & KÄUFERNAME
        If gCustOpt11 = "1" Or gCustOpt11 = "2" Then            '-- gCustOpt11 "Separat ISTMOD, MODSOL & SOLVKP"
            ' With option "1" or "2" the MOD and SOL price rows are shown and the rows are
            ' rearranged as MOD, IST, SOL, and the IST fields become read-only. Option "2" also
            ' adds a ZUB row at 351 and moves the note box from 354 to 377. Shrinking its height
            ' from 56 to 32 keeps its bottom edge near 410 (354+56=410, 377+32=409).
            lblTOPvkMODbrutto.Visible = True : txtTOPvkMODbrutto.Visible = True
            lblTOPvkMODnetto.Visible = True : txtTOPvkMODnetto.Visible = True
            lblTOPvkSOLbrutto.Visible = True : txtTOPvkSOLbrutto.Visible = True
            lblTOPvkSOLnetto.Visible = True : txtTOPvkSOLnetto.Visible = True
            lblTOPvkMODbrutto.Location = New Point(9, 282) : txtTOPvkMODbrutto.Location = New Point(176, 282)
            lblTOPvkMODnetto.Location = New Point(300, 282) : txtTOPvkMODnetto.Location = New Point(434, 282)
            lblTOPvkISTbrutto.Location = New Point(9, 305) : txtTOPvkISTbrutto.Location = New Point(176, 305)
            lblTOPvkISTnetto.Location = New Point(300, 305) : txtTOPvkISTnetto.Location = New Point(434, 305)
            lblTOPvkSOLbrutto.Location = New Point(9, 328) : txtTOPvkSOLbrutto.Location = New Point(176, 328)
            lblTOPvkSOLnetto.Location = New Point(300, 328) : txtTOPvkSOLnetto.Location = New Point(434, 328)
            '---
            lblTOPvkbemnetto.Location = New Point(9, 354) : txtTOPvkbemnetto.Location = New Point(176, 354)
            txtTOPvkbemnetto.Size = New Drawing.Size(520, 56)
            '---
            txtTOPvkISTbrutto.Enabled = False : txtTOPvkISTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkISTnetto.Enabled = False : txtTOPvkISTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            If gCustOpt11 = "2" Then                            '-- gCustOpt11 "Separat ISTMOD, MODSOL & SOLVKP + ZUB"
                lblTOPvkZUBbrutto.Visible = True : txtTOPvkZUBbrutto.Visible = True
                lblTOPvkZUBnetto.Visible = True : txtTOPvkZUBnetto.Visible = True
                lblTOPvkZUBbrutto.Location = New Point(9, 351) : txtTOPvkZUBbrutto.Location = New Point(176, 351)
                lblTOPvkZUBnetto.Location = New Point(300, 351) : txtTOPvkZUBnetto.Location = New Point(434, 351)
                '---
                lblTOPvkbemnetto.Location = New Point(9, 377) : txtTOPvkbemnetto.Location = New Point(176, 377)
                txtTOPvkbemnetto.Size = New Drawing.Size(520, 32)
            End If
            '---
            txtWWvktop.Items.Clear()
            ' In this mode the list offers exactly these three values; outside it the list's
            ' existing items are left unchanged.
            txtWWvktop.Items.Add(New ValueListItem("N", "lt.Stammdaten brutto"))
            txtWWvktop.Items.Add(New ValueListItem("I", "lt.Stammdaten netto"))
            txtWWvktop.Items.Add(New ValueListItem("A", "auf Anfrage"))
        End If

        ' Status "4" loads the buyer into txtADSUBE and locks every price field. Tax type "2" on
        ' the record leaves only the net fields visible; any other type leaves only the gross
        ' ones.
        If txtTOPehstatus.Text = "4" Then
            txtADSUBE.Text = gBO.A_BO.TOPS_ReadKäufer(txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
            '---
            txtTOPvkpreisbrutto.Enabled = False : txtTOPvkpreisbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkMODbrutto.Enabled = False : txtTOPvkMODbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkSOLbrutto.Enabled = False : txtTOPvkSOLbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkISTbrutto.Enabled = False : txtTOPvkISTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkZUBbrutto.Enabled = False : txtTOPvkZUBbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            '---
            txtTOPvkpreisnetto.Enabled = False : txtTOPvkpreisnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkMODnetto.Enabled = False : txtTOPvkMODnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkSOLnetto.Enabled = False : txtTOPvkSOLnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkISTnetto.Enabled = False : txtTOPvkISTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkZUBnetto.Enabled = False : txtTOPvkZUBnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            '---
            If mRec._KVKsteuertyp <> "2" Then
                lblTOPvkMODnetto.Visible = False : txtTOPvkMODnetto.Visible = False
                lblTOPvkSOLnetto.Visible = False : txtTOPvkSOLnetto.Visible = False
                lblTOPvkISTnetto.Visible = False : txtTOPvkISTnetto.Visible = False
                lblTOPvkZUBnetto.Visible = False : txtTOPvkZUBnetto.Visible = False
            Else
                lblTOPvkMODbrutto.Visible = False : txtTOPvkMODbrutto.Visible = False
                lblTOPvkSOLbrutto.Visible = False : txtTOPvkSOLbrutto.Visible = False
                lblTOPvkISTbrutto.Visible = False : txtTOPvkISTbrutto.Visible = False
                lblTOPvkZUBbrutto.Visible = False : txtTOPvkZUBbrutto.Visible = False
            End If
        End If

        ' A price lock "J" on the project locks only the two list prices; the MOD, SOL, IST and
        ' ZUB fields keep their state.
        If rPJ.PJprsperre = "J" Then
            txtTOPvkpreisbrutto.Enabled = False : txtTOPvkpreisbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtTOPvkpreisnetto.Enabled = False : txtTOPvkpreisnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        ' The status text is compared as a string, so the codes "1", "2", "3" and "6" fill
        ' txtADSUBE with the interested party for that status.
        If (txtTOPehstatus.Text >= "1" And txtTOPehstatus.Text < "4") Or txtTOPehstatus.Text = "6" Then
            txtADSUBE.Text = gBO.A_BO.TOPS_ReadInteressent(txtTOPprojektnr.Value, txtTOPeinheitennr.Value, txtTOPehstatus.Text)
        End If

        ' When the project is not published on the web, the unit's web flag cannot be changed
        ' here.
        If rPJ.PJweb = 0 Then
            chkTOPweb.Enabled = False : chkTOPweb.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        ' A checked web flag shows the Internet tab. If gPgmIP is above zero, the Portal tab
        ' replaces it, so at most one of the two is visible.
        If chkTOPweb.Checked Then
            TabControl.Tabs("Internet").Visible = True
        Else
            TabControl.Tabs("Internet").Visible = False
        End If
        If chkTOPweb.Checked And gPgmIP > 0 Then
            TabControl.Tabs("Portal").Visible = True
            TabControl.Tabs("Internet").Visible = False
        Else
            TabControl.Tabs("Portal").Visible = False
        End If

        ' Without the portal permission the web flag and the Portal tab are disabled. With it,
        ' cmdOK is shown again, even after read-only level "1" hid it.
        If gBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberportal") = "0" Then
            chkTOPweb.Enabled = False : chkTOPweb.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TabControl.Tabs("Portal").Enabled = False
        Else
            cmdOK.Visible = True
        End If

        Dim rWW As New WWW

        ' Reads the web record of type "T" for this project and unit; a new unit has an empty unit
        ' number at this point.
        rWW = rWW.Read_WWW("T", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)

        If Not rWW Is Nothing Then
            ' The same texts go into both the plain and the "a" field sets, so both tabs start
            ' from identical values.
            txtWWtext1.Text = rWW.WWtext1
            txtWWtext2.Text = rWW.WWtext2
            txtWWtext3.Text = rWW.WWtext3
            txtWWtext4.Text = rWW.WWtext4
            txtWWtext5.Text = rWW.WWtext5
            txtWWsort.Text = rWW.WWsort
            txtWWtext1a.Text = rWW.WWtext1
            txtWWtext2a.Text = rWW.WWtext2
            txtWWtext3a.Text = rWW.WWtext3
            txtWWtext4a.Text = rWW.WWtext4
            txtWWtext5a.Text = rWW.WWtext5
            txtWWvktop.Text = rWW.WWvktop
            txtWWvktopz.Value = rWW.WWvktopz
            txtWWsorta.Text = rWW.WWsort
            txtWWbes.Text = rWW.WWbes
            txtWWhaus.Text = rWW.WWhaus
            ' The link is stored pipe-separated: "a|b" puts "a" in the first box and "b" in the
            ' second. Parts after the second are not shown, and a value without a pipe goes wholly
            ' into the first box.
            If rWW.WWlink.Split("|").Length > 1 Then
                txtWWlink1.Text = rWW.WWlink.Split("|")(0)
                txtWWlink2.Text = rWW.WWlink.Split("|")(1)
            Else
                txtWWlink1.Text = rWW.WWlink
            End If
        Else
            ' Without a web record the price display defaults to "N" and the house field to "0".
            txtWWvktop.Text = "N"
            txtWWhaus.Text = "0"
        End If
        ' The button for the second text is offered only while that text is empty.
        If Len(txtWWtext2a.Text) > 0 Then
            cmdWWtext2a.Visible = False
        Else
            cmdWWtext2a.Visible = True
        End If

        ' The rent tab is hidden on every call; only the checkbox below depends on settings.
        TabControl.Tabs("Miete").Visible = False

        ' Re-evaluated after the security block, so at level "1" the rent flag stays locked, and
        ' otherwise it depends on gPgmMV alone.
        chkTOPmiete.Enabled = gPgmMV AndAlso gSec <> "1"

        ' Not binds tighter than Or: the defects tab stays visible only when option x5 is "J" and
        ' an existing unit is shown.
        If Not GBO.Programmoptionen.PARVK0.x5 = "J" Or Me.Tag = "NEU" Then
            TabControl.Tabs("Mängel").Visible = False
        End If

        '----------------------------------------------------------------------------------

        txtTOPwbfauto.Enabled = False : txtTOPwbfauto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        ' The automatic value is editable only while its checkbox is ticked.
        If chkTOPwbf.Checked Then
            txtTOPwbfauto.Enabled = True : txtTOPwbfauto.Appearance = Nothing
        End If

        ' The extra unit field is hidden by default and shown only for country "IT", where the
        ' parification label is also renamed; "CH" renames that label only.
        lblTOPbaueinheit.Visible = False
        txtTOPbaueinheit.Visible = False
        Select Case rPJ.PJland
            Case "CH" : lblTOPparifizierung.Text = "STWEG-Nr."
            Case "IT"
                lblTOPparifizierung.Text = "Parifizierung / Baueinheit"
                lblTOPbaueinheit.Visible = True
                txtTOPbaueinheit.Visible = True
        End Select
        ' For these four countries the label is renamed, the first value box and its second label
        ' are hidden, and the land-register share box is moved to 176,204.
        If rPJ.PJland = "D" Or rPJ.PJland = "DE" Or rPJ.PJland = "IT" Or rPJ.PJland = "CH" Then
            If rPJ.PJland = "D" Then lblTOPnutzwert.Text = "Miteigentumsanteile"
            If rPJ.PJland = "DE" Then lblTOPnutzwert.Text = "Miteigentumsanteile"
            If rPJ.PJland = "IT" Then lblTOPnutzwert.Text = "Tausendsteltabelle"
            If rPJ.PJland = "CH" Then lblTOPnutzwert.Text = "Tausendstel StwE"
            txtTOPnutzwert.Visible = False
            lblTOPnutzwert2.Visible = False
            txtTOPgrundbuchsanteil.Location = New System.Drawing.Point(176, 204)
        End If

        ' The unit tab is preselected on every call; xPortal overrides this just below.
        TabControl.Tabs("Einheit").Active = True
        TabControl.Tabs("Einheit").Selected = True

        ' Portal mode forces the Portal tab visible and selected and hides the defects and rent
        ' tabs. This happens even when the web flag is unchecked; a Portal tab disabled above
        ' stays disabled.
        If xPortal Then
            TabControl.Tabs("Portal").Active = True
            TabControl.Tabs("Portal").Selected = True
            TabControl.Tabs("Portal").Visible = True
            TabControl.Tabs("Mängel").Visible = False
            TabControl.Tabs("Miete").Visible = False
        End If

        '------------------------
        '--- SECURITY CHECKS ----
        '------------------------

        If gSecVKpreise Then
            ' Runs after the option and status rules, so when gSecVKpreise is set it hides every
            ' price label and box regardless of what those rules made visible.
            lblTOPvkpreisnetto.Visible = False : txtTOPvkpreisnetto.Visible = False
            lblTOPvkMODnetto.Visible = False : txtTOPvkMODnetto.Visible = False
            lblTOPvkSOLnetto.Visible = False : txtTOPvkSOLnetto.Visible = False
            lblTOPvkISTnetto.Visible = False : txtTOPvkISTnetto.Visible = False
            lblTOPvkZUBnetto.Visible = False : txtTOPvkZUBnetto.Visible = False
            lblTOPvkpreisbrutto.Visible = False : txtTOPvkpreisbrutto.Visible = False
            lblTOPvkMODbrutto.Visible = False : txtTOPvkMODbrutto.Visible = False
            lblTOPvkSOLbrutto.Visible = False : txtTOPvkSOLbrutto.Visible = False
            lblTOPvkISTbrutto.Visible = False : txtTOPvkISTbrutto.Visible = False
            lblTOPvkZUBbrutto.Visible = False : txtTOPvkZUBbrutto.Visible = False
        End If

        If gCustOpt22 <> "" Then
            ' A non-empty customer option replaces the caption of the terrace-box field.
            lblTOPterrbox.Text = gCustOpt22
        End If

        If gCustOpt33 <> "J" Then
            ' The configurator group is hidden unless the option is exactly "J"; at level "1" it
            ' was already disabled.
            boxKonfigurator.Visible = False
        End If

        ' Set only when every step has finished; an early exit for level "0" or any error leaves
        ' it unchanged.
        LoadData = True

        Exit Sub

ERRident:
        ' Shows the error number and text and ends the routine, leaving the form filled only up to
        ' the failing step.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_DTL_show")

    End Sub

#End Region

#End Region

#End Region

End Class
