' Fills the unit detail control, either with defaults for a new unit or from an existing unit
' record passed in the event arguments, and applies the user's permissions to it. The "TOP"
' security level is checked first: "0" leaves the method before any field is filled, and "1"
' disables the editable fields and hides the OK button. Then the record from the arguments decides
' between new mode (Tag "NEU", defaults) and update mode (Tag "UPD", record values). The shared
' tail shows address and project labels, decides portal tab visibility, loads web texts through
' Read_WWW, selects the start tab and sets LoadData to True. The fields mRec, rPJ, xAdnr1, xAdnr2
' and LoadData are class state written here.
Imports System.Data.SqlClient
Imports VELLENIA.syKonstanten
Imports GCON.GlobalModule
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel


Partial Public Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' sender is not read; e must be a TOP_Args, and xPortal opens the control on the Portal tab
    ''' instead of the Einheit tab.
    ''' </summary>
    Public Sub TOP_DTL_MV_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lTOPprojektnr As Long, Optional ByVal xPortal As Boolean = False)

        ' Any runtime error jumps to the handler at the end, so later steps are skipped and
        ' LoadData stays unchanged.
        On Error GoTo ErrorHandler
        TOP_DTL_MV_colors()
        ' Project record for the passed number; in update mode it is read again from the record's
        ' own project number.
        rPJ = rPJ.Read_PROJEKT(lTOPprojektnr)
        Me.TabControl.Tabs("unsichtbar").Visible = False
        gSec = GBO.A_BO.GetSecurity(gWinUser, "TOP")
        ' Security level "0" returns here with nothing filled and LoadData untouched; "1" is
        ' read-only mode.
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                txtTOPprojektnr.Enabled = False : txtTOPprojektnr.Appearance = gAppDisabled

                txtTOPvkadnr.Enabled = False : txtTOPvkadnr.Appearance = gAppDisabled

                txtTOPvkadnr2.Enabled = False : txtTOPvkadnr2.Appearance = gAppDisabled

                txtTOPeinheitennr.Enabled = False : txtTOPeinheitennr.Appearance = gAppDisabled

                txtTOPparifizierung.Enabled = False : txtTOPparifizierung.Appearance = gAppDisabled

                txtTOPbezeichnung.Enabled = False : txtTOPbezeichnung.Appearance = gAppDisabled

                txtTOPeinheitenart.Enabled = False : txtTOPeinheitenart.Appearance = gAppDisabled

                txtTOPgeschoss.Enabled = False : txtTOPgeschoss.Appearance = gAppDisabled

                txtTOPzimmer.Enabled = False : txtTOPzimmer.Appearance = gAppDisabled

                txtTOPnutzwert.Enabled = False : txtTOPnutzwert.Appearance = gAppDisabled

                txtTOPgrundbuchsanteil.Enabled = False : txtTOPgrundbuchsanteil.Appearance = gAppDisabled

                txtTOPwohnflaeche.Enabled = False : txtTOPwohnflaeche.Appearance = gAppDisabled

                txtTOPnutzflaeche.Enabled = False : txtTOPnutzflaeche.Appearance = gAppDisabled

                txtTOPterasse.Enabled = False : txtTOPterasse.Appearance = gAppDisabled

                txtTOPbalkon.Enabled = False : txtTOPbalkon.Appearance = gAppDisabled

                txtTOPloggia.Enabled = False : txtTOPloggia.Appearance = gAppDisabled

                txtTOPgarten.Enabled = False : txtTOPgarten.Appearance = gAppDisabled

                txtTOPkellerabteil.Enabled = False : txtTOPkellerabteil.Appearance = gAppDisabled

                txtTOPsonstflaeche.Enabled = False : txtTOPsonstflaeche.Appearance = gAppDisabled

                txtTOPsonstige.Enabled = False : txtTOPsonstige.Appearance = gAppDisabled

                txtTOPmieteB.Enabled = False : txtTOPmieteB.Appearance = gAppDisabled

                txtTOPmieteN.Enabled = False : txtTOPmieteN.Appearance = gAppDisabled

                txtTOPmieteMwstP.Enabled = False : txtTOPmieteMwstP.Appearance = gAppDisabled

                chkTOPwbf.Enabled = False : chkTOPwbf.Appearance = gAppDisabled

                txttopEHstatus2.Enabled = False : txttopEHstatus2.Appearance = gAppDisabled

                txtTOPbkB.Enabled = False : txtTOPbkB.Appearance = gAppDisabled

                txtTOPbkN.Enabled = False : txtTOPbkN.Appearance = gAppDisabled

                txtTOPbkMwstP.Enabled = False : txtTOPbkMwstP.Appearance = gAppDisabled

                txtTOPvkbemnetto.Enabled = False : txtTOPvkbemnetto.Appearance = gAppDisabled

                txtTOPeinheitennrTG.Enabled = False : txtTOPeinheitennrTG.Appearance = gAppDisabled

                txtTOPeinheitennrKE.Enabled = False : txtTOPeinheitennrKE.Appearance = gAppDisabled

                txtTOPobjekt.Enabled = False : txtTOPobjekt.Appearance = gAppDisabled

                txtTOPausstattung.Enabled = False : txtTOPausstattung.Appearance = gAppDisabled

                txtTOPschluessel.Enabled = False : txtTOPschluessel.Appearance = gAppDisabled

                txtTOPkostst.Enabled = False : txtTOPkostst.Appearance = gAppDisabled

                txtTOPloek.Enabled = False : txtTOPloek.Appearance = gAppDisabled

                txtTOPtgsuv.Enabled = False

                ' The OK button can be made visible again further down when the "USRberportal"
                ' security is not "0".
                cmdOK.Visible = False
        End Select

        ' CType throws if e is not a TOP_Args, which ends up in the error handler.
        Dim args As TOP_Args = CType(e, TOP_Args)
        mRec = args.TOP_Get
        ' A missing record means a new unit; Tag keeps the mode for the rest of the control.
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Neue Einheit"
            txtTOPprojektnr.Enabled = False : txtTOPprojektnr.Appearance = gAppDisabled
            txtTOPprojektnr.Text = lTOPprojektnr
            txtTOPvkadnr.Value = 0
            txtTOPvkadnr2.Value = 0
            txtTOPeinheitennr.Text = Nothing
            txtTOPparifizierung.Text = Nothing
            txtTOPbezeichnung.Text = Nothing
            ' The code table is bound before Text is assigned, so the default "W" is set on a
            ' filled list.
            txtTOPeinheitenart.DataSource = GBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            txtTOPeinheitenart.Text = "W"
            txtTOPtgsuv.Checked = False
            txtTOPgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtTOPgeschoss.Text = "0"
            txtTOPzimmer.Text = 0
            txtTOPnutzwert.Text = 0
            txtTOPgrundbuchsanteil.Text = 0
            txtTOPwohnflaeche.Text = 0
            txtTOPnutzflaeche.Text = 0
            txtTOPterasse.Text = 0
            txtTOPbalkon.Text = 0
            txtTOPloggia.Text = 0
            txtTOPgarten.Text = 0
            txtTOPkellerabteil.Text = 0
            ' Two statements on one line: bind the list, then default to "0".
            txtTOPsonstflaeche.DataSource = GBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A") : txtTOPsonstflaeche.Text = "0"

            txtTOPsonstige.Text = 0
            txtTOPmieteB.Value = 0
            txtTOPmieteN.Value = 0
            txtTOPbkB.Value = 0
            txtTOPbkN.Value = 0

            txtTOPobjekt.Value = ""
            txtTOPausstattung.Value = ""
            txtTOPschluessel.Value = ""
            txtTOPkostst.Value = ""
            lbl1Preis1.Text = "Miete Netto"
            lbl1Preis2.Text = "Betriebskosten Netto"
            txtTOPbkB.Visible = True
            txtTOPbkN.Visible = True
            ' New units default to rent mode, and the labels are set to the rent wording to match.
            chkTOPmiete.Checked = True

            ' Only the list is bound and no status is chosen, so the status "6" check below does
            ' not match for a new unit.
            txttopEHstatus2.DataSource = GBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPloek.Text = Nothing

            txtTOPaeda.Text = Nothing
            ' Both user fields are prefilled with the current Windows user while both dates stay
            ' empty.
            txtTOPaeuser.Text = gWinUser
            txtTOPerda.Text = Nothing
            txtTOPeruser.Text = gWinUser

            ' Address numbers are 0 for a new unit, so there is no address to open.
            cmdADshow.Visible = False
            cmdADshow2.Visible = False
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Einheit » " + mRec.TOPeinheitennr + " «"
            txtTOPprojektnr.Enabled = False : txtTOPprojektnr.Appearance = gAppDisabled
            txtTOPprojektnr.Text = mRec.TOPprojektnr
            '*** am Form vorhalten
            rPJ = rPJ.Read_PROJEKT(mRec.TOPprojektnr)

            ' Keeps the loaded address numbers in class fields next to the editable values.
            xAdnr1 = mRec.TOPvkadnr
            xAdnr2 = mRec.TOPvkadnr2
            txtTOPvkadnr.Value = mRec.TOPvkadnr
            txtTOPvkadnr2.Value = mRec.TOPvkadnr2
            ' The unit number is locked in update mode; with the project number it is the key
            ' passed to Read_WWW and TOPS_ReadInteressent below.
            txtTOPeinheitennr.Enabled = False : txtTOPeinheitennr.Appearance = gAppDisabled
            txtTOPeinheitennr.Text = mRec.TOPeinheitennr
            txtTOPparifizierung.Text = mRec.TOPparifizierung
            txtTOPbezeichnung.Text = mRec.TOPbezeichnung
            txtTOPeinheitenart.DataSource = GBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            txtTOPeinheitenart.Text = mRec.TOPeinheitenart
            txtTOPtgsuv.Checked = False
            ' Only "J" checks the box; any other value leaves it unchecked.
            If mRec.TOPtgsuv = "J" Then txtTOPtgsuv.Checked = True
            txtTOPgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtTOPgeschoss.Text = mRec.TOPgeschoss
            txtTOPzimmer.Text = mRec.TOPzimmer
            txtTOPnutzwert.Text = mRec.TOPnutzwert 'Wohneinheit - Nutzwert 
            txtTOPgrundbuchsanteil.Text = mRec.TOPgrundbuchsanteil
            txtTOPwohnflaeche.Text = mRec.TOPwohnflaeche
            txtTOPnutzflaeche.Text = mRec.TOPnutzflaeche
            txtTOPterasse.Text = mRec.TOPterasse
            txtTOPbalkon.Text = mRec.TOPbalkon
            txtTOPloggia.Text = mRec.TOPloggia
            txtTOPgarten.Text = mRec.TOPgarten
            txtTOPkellerabteil.Text = mRec.TOPkellerabteil
            txtTOPsonstflaeche.DataSource = GBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
            txtTOPsonstflaeche.Text = mRec.TOPsonstflaeche
            txtTOPsonstige.Text = mRec.TOPsonstige

            txtTOPmieteB.Value = mRec.TOPmieteB
            txtTOPmieteMwstP.Value = mRec.TOPmieteMwstP
            txtTOPmieteN.Value = mRec.TOPmieteN
            txtTOPbkB.Value = mRec.TOPbkB
            txtTOPbkMwstP.Value = mRec.TOPbkMwstP
            txtTOPbkN.Value = mRec.TOPbkN

            txtTOPvkbemnetto.Text = mRec.TOPvkbemnetto
            txtTOPeinheitennrTG.Text = mRec.TOPeinheitennrTG
            txtTOPeinheitennrKE.Text = mRec.TOPeinheitennrKE
            chkTOPwbf.Checked = mRec.TOPwbf
            txttopEHstatus2.DataSource = GBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txttopEHstatus2.Text = mRec.TOPehstatus2

            txtTOPobjekt.Value = mRec.TOPobjekt
            txtTOPausstattung.Value = mRec.TOPausstattung
            txtTOPschluessel.Value = mRec.TOPschluessel
            txtTOPkostst.Value = mRec.TOPkostst
            chkTOPweb.Checked = mRec.TOPweb
            chkTOPmiete.Checked = mRec.TOPmiete
            txtTOPloek.Text = mRec.TOPloek

            ' Dates on or before 1900-01-01 are left blank, e.g. a record holding 0001-01-01 shows
            ' an empty field.
            If mRec.TOPaeda > CDate("1900-01-01") Then txtTOPaeda.Text = mRec.TOPaeda
            txtTOPaeuser.Text = mRec.TOPaeuser
            If mRec.TOPerda > CDate("1900-01-01") Then txtTOPerda.Text = mRec.TOPerda
            txtTOPeruser.Text = mRec.TOPeruser

            ' Hides the buttons for 0; the common part below shows them for non-zero numbers, so
            ' visibility is set both ways.
            If txtTOPvkadnr.Value = 0 Then
                cmdADshow.Visible = False
            End If

            If txtTOPvkadnr2.Value = 0 Then
                cmdADshow2.Visible = False
            End If

        End If
        ' The status field is locked in every mode, whatever the security level.
        txttopEHstatus2.Enabled = False : txttopEHstatus2.Appearance = gAppDisabled
        txtPJNAME.Text = rPJ.PJname
        ' For a non-zero address the button is shown and the label is filled from GetF_ADsube.
        If txtTOPvkadnr.Value <> 0 Then
            cmdADshow.Visible = True
            txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr.Value, False)
        End If
        If txtTOPvkadnr2.Value <> 0 Then
            cmdADshow2.Visible = True
            txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtTOPvkadnr2.Value, False)
        End If
        'Interessent des Verkäufers holen

        If txttopEHstatus2.Text = "6" Then
            ' Only for status "6" is the interested party read, using project number, unit number
            ' and status.
            txtADSUBE.Text = GBO.A_BO.TOPS_ReadInteressent(txtTOPprojektnr.Value, txtTOPeinheitennr.Value, txttopEHstatus2.Text)
        End If

        'Internet Portal sichtbar
        chkTOPweb.Enabled = gPgmWW
        ' The portal tab needs both the web flag on the unit and gPgmIP above 0; the checkbox
        ' itself is enabled only when gPgmWW is set.
        If chkTOPweb.Checked And gPgmIP > 0 Then
            Me.TabControl.Tabs("Portal").Visible = True
        Else
            Me.TabControl.Tabs("Portal").Visible = False
        End If

        ' Portal permission "0" locks the web flag and the portal tab; any other value shows OK,
        ' even after level "1" hid it.
        If GBO.A_BO.GetSecurity(gWinUser, "USRberportal") = "0" Then
            chkTOPweb.Enabled = False : chkTOPweb.Appearance = gAppDisabled
            Me.TabControl.Tabs("Portal").Enabled = False
        Else
            cmdOK.Visible = True
        End If
        '*** Webdaten anzeigen
        Dim rW As New GBO.WWW
        ' Web data is keyed by "T" plus project and unit number.
        rW = rW.Read_WWW("T", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
        If rW IsNot Nothing Then
            ' Each text goes to two controls, one plain and one with the "a" suffix.
            txtWWtext1.Text = rW.WWtext1
            txtWWtext2.Text = rW.WWtext2
            txtWWtext3.Text = rW.WWtext3
            txtWWtext4.Text = rW.WWtext4
            txtWWtext5.Text = rW.WWtext5
            txtWWsort.Text = rW.WWsort
            txtWWtext1a.Text = rW.WWtext1
            txtWWtext2a.Text = rW.WWtext2
            txtWWtext3a.Text = rW.WWtext3
            txtWWtext4a.Text = rW.WWtext4
            txtWWtext5a.Text = rW.WWtext5
            txtWWvktop.Text = rW.WWvktop
            txtWWvktopz.Value = rW.WWvktopz
            txtWWsorta.Text = rW.WWsort
            txtWWbes.Text = rW.WWbes

            txtWWhaus.Text = rW.WWhaus
            ' A link such as "a|b" gives "a" and "b"; parts after the second are dropped, and a
            ' value with no "|" goes wholly into the first field.
            If rW.WWlink.Split(CChar("|")).Length > 1 Then
                txtWWlink1.Text = rW.WWlink.Split(CChar("|"))(0)
                txtWWlink2.Text = rW.WWlink.Split(CChar("|"))(1)
            Else
                txtWWlink1.Text = rW.WWlink
            End If
        Else
            ' Without a web record the defaults are "N" for the top flag and "0" for the house.
            txtWWvktop.Text = "N"
            txtWWhaus.Text = "0"
        End If


        ' The button is shown only while the second "a" text is empty.
        If Len(txtWWtext2a.Text) > 0 Then cmdWWtext2a.Visible = False Else cmdWWtext2a.Visible = True

        '** Umbuchung > dann nicht anzeigen
        txtTOPmieteB.Enabled = False : txtTOPmieteB.Appearance = gAppDisabled
        ' Gross rent and gross operating costs are locked in every mode at this point.
        txtTOPbkB.Enabled = False : txtTOPbkB.Appearance = gAppDisabled
        Me.TabControl.Tabs("Einheit").Active = True
        Me.TabControl.Tabs("Einheit").Selected = True
        ' xPortal selects the portal tab and also shows it, even if the web flag check above hid
        ' it.
        If xPortal Then
            Me.TabControl.Tabs("Portal").Active = True
            Me.TabControl.Tabs("Portal").Selected = True
            Me.TabControl.Tabs("Portal").Visible = True
        End If
        boxDetail.Appearance.BackColor = Color.Transparent
        boxDetail.ContentAreaAppearance.BackColor = Color.Transparent
        ' Reached only when every step succeeded; an early exit or an error leaves LoadData
        ' unchanged.
        LoadData = True

        Exit Sub
ErrorHandler:
        ' Shows the error number and text; the error is not rethrown and the method ends here.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_DTL_MV_show")

    End Sub


End Class
