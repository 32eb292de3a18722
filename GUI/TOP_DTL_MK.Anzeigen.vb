' Loads one unit of a project into this detail form, either blank with defaults for a new record
' or from the record carried in the event arguments. Control passes in a fixed order: colours,
' project lookup, permission lock-down, record-to-control mapping, derived display fields, tab
' visibility, web texts, and finally enabling and focus. The method shares state with the rest of
' the class through rPJ, mRec, gSec, aEinheit, LoadData and Me.Tag, which holds "NEU" or "UPD".
' Any runtime error jumps to one handler that shows a message box, so LoadData is only set to True
' when every step completes.
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Documents.Excel
Imports GBO.ADRESSE
Imports VELLENIA.syKonstanten
Imports Vintasoft.Imaging.Annotation
Imports Vintasoft.Imaging

Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' e must be a TOP_Args, because the cast below fails for any other type and goes to the error
    ''' handler. lTOPprojektnr picks the project and becomes the project number of a new unit.
    ''' xPortal opens the Portal tab at the end.
    ''' </summary>
    Public Sub TOP_DTL_MK_show(sender As Object, e As System.EventArgs, lTOPprojektnr As Int64, Optional xPortal As Boolean = False)
        Dim s As TOP_Args

        ' From here on, any error, including a failed cast or read, skips all remaining setup and
        ' the LoadData assignment and goes straight to L2.
        On Error GoTo L2
        TOP_DTL_MK_colors()
        ' The project is read from the parameter first. In update mode it is read again from the
        ' record's own project number, so for existing units txtPJNAME shows the record's project.
        rPJ = rPJ.Read_PROJEKT(lTOPprojektnr)
        TabControl.Tabs("unsichtbar").Visible = False

        ' gSec is kept in a field and tested again when ChkTOPmiete is enabled. "0" leaves at once
        ' without loading anything or setting LoadData. "1" makes every edit control read-only and
        ' hides OK. Any other value leaves the controls as they are.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "TOP")
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                txtTOPprojektnr.Enabled = False
                txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitennr.Enabled = False
                txtTOPeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPparifizierung.Enabled = False
                txtTOPparifizierung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPbezeichnung.Enabled = False
                txtTOPbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitenart.Enabled = False
                txtTOPeinheitenart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPobjektart.Enabled = False
                txtTOPobjektart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPgeschoss.Enabled = False
                txtTOPgeschoss.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPzimmer.Enabled = False
                txtTOPzimmer.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPnutzwert.Enabled = False
                txtTOPnutzwert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPgrundbuchsanteil.Enabled = False
                txtTOPgrundbuchsanteil.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPwohnflaeche.Enabled = False
                txtTOPwohnflaeche.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPnutzflaeche.Enabled = False
                txtTOPnutzflaeche.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPterasse.Enabled = False
                txtTOPterasse.Appearance = VELLENIA.syKonstanten.gAppDisabled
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
                txtTOPsonstige.Enabled = False
                txtTOPsonstige.Appearance = VELLENIA.syKonstanten.gAppDisabled
                ChkTOPwbf.Enabled = False
                txtTOPwbfB.Enabled = False
                txtTOPwbfB.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPehstatus.Enabled = False
                txtTOPehstatus.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPhwbwert.Enabled = False
                txtTOPhwbwert.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPhwbklasse.Enabled = False
                txtTOPhwbklasse.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkpreisbrutto.Enabled = False
                txtTOPvkpreisbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkpreisnetto.Enabled = False
                txtTOPvkpreisnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkISTbrutto.Enabled = False
                txtTOPvkISTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkISTnetto.Enabled = False
                txtTOPvkISTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPmieteMwstP.Enabled = False
                txtTOPmieteMwstP.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPbkMwstP.Enabled = False
                txtTOPbkMwstP.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkbemnetto.Enabled = False
                txtTOPvkbemnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkbembrutto.Enabled = False
                txtTOPvkbembrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPeinheitennrTG.Enabled = False
                txtTOPeinheitennrTG.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPobjekt.Enabled = False
                txtTOPobjekt.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPobjektKurz.Enabled = False
                txtTOPobjektKurz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPausstattung.Enabled = False
                txtTOPausstattung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPvkadnr.Enabled = False
                txtTOPvkadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPregion.Enabled = False
                txtTOPregion.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPstrasse.Enabled = False
                txtTOPstrasse.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPhnr.Enabled = False
                txtTOPhnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPland.Enabled = False
                txtTOPland.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPplz.Enabled = False
                txtTOPplz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPort.Enabled = False
                txtTOPort.Appearance = VELLENIA.syKonstanten.gAppDisabled
                ChkTOPweb.Enabled = False
                ChkTOPmiete.Enabled = False
                txtTOPloek.Enabled = False
                txtTOPloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtTOPausrichtung.Enabled = False
                txtTOPausrichtung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                chkArchiviert.Enabled = False
                cmdOK.Visible = False
        End Select

        ' TOP_Get returns the record to edit. Nothing means a new unit is being created.
        s = CType(e, TOP_Args)
        mRec = s.TOP_Get()
        If mRec Is Nothing Then
            ' The mode is stored in Tag and tested near the end to decide focus and tab order.
            Me.Tag = "NEU"
            lblHeader.Text = "Neues Objekt"
            txtTOPprojektnr.Enabled = False
            txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtTOPprojektnr.Text = lTOPprojektnr
            txtTOPeinheitennr.Text = Nothing
            ' When option PARVK1.x6 is "J", the unit number is pre-filled with a new ID. The
            ' "####" format gives no leading zeros, so 42 becomes "42".
            If GBO.Programmoptionen.PARVK1.x6 = "J" Then
                txtTOPeinheitennr.Text = GBO.A_BO.GetNewRecordID("TOP").ToString("####")
            End If
            txtTOPparifizierung.Text = Nothing
            txtTOPbezeichnung.Text = Nothing
            ' Each combo gets its code table from LadeCodetabelle before its value is set. This
            ' lets a default such as "W", "0", "K" or "A" be set against the loaded list.
            txtTOPeinheitenart.DataSource = GBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            txtTOPeinheitenart.Text = "W"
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
            txtTOPsonstflaeche.DataSource = GBO.A_BO.LadeCodetabelle("SONSTFLAECHE", "A")
            txtTOPsonstflaeche.Text = "0"
            txtTOPsonstige.Text = 0
            txtTOPwbfB.Value = 0
            txtTOPvkpreisbrutto.Value = 0
            txtTOPvkpreisnetto.Value = 0
            txtTOPvkISTbrutto.Value = 0
            txtTOPvkISTnetto.Value = 0
            txtTOPobjektart.DataSource = GBO.A_BO.LadeCodetabelle("OBJEKTART", "A")
            txtTOPobjektart.Text = "K"
            txtTOPobjekt.Value = ""
            txtTOPobjektKurz.Value = ""
            txtTOPausstattung.Value = ""
            txtTOPvkadnr.Value = 0
            txtTOPregion.DataSource = GBO.A_BO.LadeCodetabelle("REGION", "A")
            txtTOPregion.Value = "0"

            txtTOPland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            txtTOPland.Value = "A"

            ' Only new units get these labels set, and their actual-price fields are hidden.
            lbl1Preis1.Text = "VK-Preis Netto PLAN"
            lbl1Preis2.Text = "VK-Preis Netto IST"

            txtTOPvkISTbrutto.Visible = False
            txtTOPvkISTnetto.Visible = False

            ' The status list is loaded but no status is chosen for a new unit.
            txtTOPehstatus.DataSource = GBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            chkArchiviert.Checked = False
            lblArchiviert.Visible = False
            chkArchiviert.Visible = False
            txtTOPhwbwert.Value = 0
            txtTOPhwbklasse.Value = " "

            txtTOPloek.Text = Nothing
            txtTOPaeda.Text = Nothing
            ' Both user fields start as the current Windows user, and both date fields start
            ' blank.
            txtTOPaeuser.Text = gWinUser
            txtTOPerda.Text = Nothing
            txtTOPeruser.Text = gWinUser
        Else
            ' Update mode. The header shows the unit number of the loaded record.
            Me.Tag = "UPD"
            lblHeader.Text = "Objekt » " & mRec.TOPeinheitennr & " «"
            txtTOPprojektnr.Enabled = False
            txtTOPprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtTOPprojektnr.Text = mRec.TOPprojektnr
            rPJ = rPJ.Read_PROJEKT(mRec.TOPprojektnr)
            txtTOPeinheitennr.Text = mRec.TOPeinheitennr
            ' aEinheit keeps the unit number as it was loaded, separately from the editable text
            ' box.
            aEinheit = mRec.TOPeinheitennr
            txtTOPparifizierung.Text = mRec.TOPparifizierung
            txtTOPbezeichnung.Text = mRec.TOPbezeichnung
            txtTOPeinheitenart.DataSource = GBO.A_BO.LadeCodetabelle("EINHEITENART", "A")
            txtTOPeinheitenart.Text = mRec.TOPeinheitenart
            txtTOPgeschoss.DataSource = GBO.A_BO.LadeCodetabelle("GESCHOSS", "A")
            txtTOPgeschoss.Text = mRec.TOPgeschoss
            txtTOPausrichtung.Text = mRec.TOPausrichtung
            txtTOPzimmer.Text = mRec.TOPzimmer
            txtTOPnutzwert.Text = mRec.TOPnutzwert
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
            txtTOPobjektart.DataSource = GBO.A_BO.LadeCodetabelle("OBJEKTART", "A")
            txtTOPobjektart.Text = mRec.TOPobjektart
            ' For object type "M", the four price fields show TOPmieteB/N and TOPbkB/N instead of
            ' the plan and actual sale prices. The same controls therefore carry different values
            ' depending on this type.
            If mRec.TOPobjektart <> "M" Then
                txtTOPvkpreisbrutto.Value = mRec.TOPvkpreisbrutto
                txtTOPvkpreisnetto.Value = mRec.TOPvkpreisnetto
                txtTOPvkISTbrutto.Value = mRec.TOPvkISTbrutto
                txtTOPvkISTnetto.Value = mRec.TOPvkISTnetto
            Else
                txtTOPvkpreisbrutto.Value = mRec.TOPmieteB
                txtTOPvkpreisnetto.Value = mRec.TOPmieteN
                txtTOPvkISTbrutto.Value = mRec.TOPbkB
                txtTOPvkISTnetto.Value = mRec.TOPbkN
            End If
            txtTOPmieteMwstP.Value = mRec.TOPmieteMwstP
            txtTOPbkMwstP.Value = mRec.TOPbkMwstP
            txtTOPvkbemnetto.Text = mRec.TOPvkbemnetto
            txtTOPvkbembrutto.Text = mRec.TOPvkbembrutto
            txtTOPeinheitennrTG.Text = mRec.TOPeinheitennrTG
            ' Flags are numeric, so any non-zero value checks the box: 0 leaves it clear, and 1 or
            ' -1 checks it.
            ChkTOPwbf.Checked = (mRec.TOPwbf <> 0)
            txtTOPwbfB.Value = mRec.TOPwbfB
            txtTOPehstatus.DataSource = GBO.A_BO.LadeCodetabelle("EHSTATUS", "A")
            txtTOPehstatus.Text = mRec.TOPehstatus
            txtTOPobjekt.Value = mRec.TOPobjekt
            txtTOPobjektKurz.Value = mRec.TOPobjektKurz
            txtTOPausstattung.Value = mRec.TOPausstattung
            txtTOPvkadnr.Value = mRec.TOPvkadnr
            txtTOPregion.DataSource = GBO.A_BO.LadeCodetabelle("REGION", "A")
            txtTOPregion.Text = mRec.TOPregion

            txtTOPland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
            txtTOPstrasse.Text = mRec.TOPstrasse
            txtTOPhnr.Text = mRec.TOPhnr
            txtTOPland.Value = mRec.TOPland
            txtTOPplz.Text = mRec.TOPplz
            txtTOPort.Text = mRec.TOPort
            ChkTOPweb.Checked = (mRec.TOPweb <> 0)
            ChkTOPmiete.Checked = (mRec.TOPmiete <> 0)
            txtTOPhwbwert.Value = mRec.TOPhwbwert
            txtTOPhwbklasse.Text = mRec.TOPhwbklasse

            chkArchiviert.Checked = False
            ' Only the deletion marker "A" checks the archive box. Any other marker leaves it
            ' clear.
            If mRec.TOPloek = "A" Then
                chkArchiviert.Checked = True
            End If
            txtTOPloek.Text = mRec.TOPloek
            ' Dates not later than the cutoff in the code count as unset, and their fields keep
            ' their designer content.
            If mRec.TOPaeda > #1/1/1900# Then
                txtTOPaeda.Text = mRec.TOPaeda
            End If
            txtTOPaeuser.Text = mRec.TOPaeuser
            If mRec.TOPerda > #1/1/1900# Then
                txtTOPerda.Text = mRec.TOPerda
            End If
            txtTOPeruser.Text = mRec.TOPeruser
        End If

        ' The status field is read-only in both modes, whatever permission the user has.
        txtTOPehstatus.Enabled = False
        txtTOPehstatus.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtPJNAME.Text = rPJ.PJname

        ' When an address number is set, txtSUBE shows what GetF_ADsube returns for it. Zero
        ' leaves the field untouched.
        If txtTOPvkadnr.Value <> 0 Then
            txtSUBE.Text = GetF_ADsube(txtTOPvkadnr.Value, False)
        End If

        ' These are string comparisons, so a status of "10" also passes the "1" to "4" range
        ' because it sorts between them. Status "5" does not pass. Matching statuses fill
        ' txtADSUBE from TOPS_ReadInteressent.
        If (txtTOPehstatus.Text >= "1" And txtTOPehstatus.Text <= "4") Or
           txtTOPehstatus.Text = "6" Then
            txtADSUBE.Text = GBO.A_BO.TOPS_ReadInteressent(txtTOPprojektnr.Value, txtTOPeinheitennr.Value, txtTOPehstatus.Text)
        End If

        ' This runs after the security block, so gPgmWW alone decides whether the web checkbox can
        ' be edited. The Internet tab follows the checkbox.
        ChkTOPweb.Enabled = gPgmWW
        If ChkTOPweb.Checked = True Then
            TabControl.Tabs("Internet").Visible = True
        Else
            TabControl.Tabs("Internet").Visible = False
        End If

        ' With portal licensing (gPgmIP > 0) and the web flag set, the Portal tab replaces the
        ' Internet tab. In every other case Portal is hidden and Internet keeps the setting from
        ' above.
        If ChkTOPweb.Checked = True And gPgmIP > 0 Then 'für Immobilienportal
            TabControl.Tabs("Portal").Visible = True
            TabControl.Tabs("Internet").Visible = False
        Else
            TabControl.Tabs("Portal").Visible = False
        End If

        ' The second permission, USRberportal, disables the web checkbox and the Portal tab when
        ' it is "0". Any other value shows OK, whatever was decided for gSec above.
        If GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberportal") = "0" Then
            ChkTOPweb.Enabled = False
            ChkTOPweb.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TabControl.Tabs("Portal").Enabled = False
        Else
            cmdOK.Visible = True
        End If

        ' The web record is keyed by "T", project number and unit number. The instance created
        ' here only serves to call Read_WWW, whose result replaces it.
        Dim x As New GBO.WWW

        x = x.Read_WWW("T", txtTOPprojektnr.Value, txtTOPeinheitennr.Value)
        If x IsNot Nothing Then
            ' Each of the five texts fills two controls, the plain one and its "a" counterpart.
            txtWWtext1.Text = x.WWtext1
            txtWWtext2.Text = x.WWtext2
            txtWWtext3.Text = x.WWtext3
            txtWWtext4.Text = x.WWtext4
            txtWWtext5.Text = x.WWtext5
            txtWWtext1a.Text = x.WWtext1
            txtWWtext2a.Text = x.WWtext2
            txtWWtext3a.Text = x.WWtext3
            txtWWtext4a.Text = x.WWtext4
            txtWWtext5a.Text = x.WWtext5

            txtWWvktop.Text = x.WWvktop
            txtWWvktopz.Value = x.WWvktopz

            txtWWsorta.Text = x.WWsort

            txtWWbes.Value = x.WWbes
            txtWWhaus.Text = x.WWhaus

            txtWWgeob.Value = x.WWgeob
            txtWWgeol.Value = x.WWgeol

            ' WWlink holds up to two links separated by "|". "a|b" gives link1 "a" and link2 "b",
            ' "a|b|c" drops "c", and a value with no "|" goes whole into link1.
            If x.WWlink.Split("|").Length > 1 Then
                txtWWlink1.Text = x.WWlink.Split("|")(0)
                txtWWlink2.Text = x.WWlink.Split("|")(1)
            Else
                txtWWlink1.Text = x.WWlink
            End If

        Else
            ' With no web record, these two fields get defaults and every other web field keeps
            ' its current content.
            txtWWvktop.Text = "N"
            txtWWhaus.Text = "0"

        End If

        ' The button next to the second "a" text is only shown while that text is empty.
        If Len(txtWWtext2a.Text) > 0 Then
            cmdWWtext2a.Visible = False
        Else
            cmdWWtext2a.Visible = True
        End If


        ' Rent can only be toggled when gPgmMV is set and the user is not read-only.
        ChkTOPmiete.Enabled = gPgmMV AndAlso gSec <> "1"
        ' Both gross price fields are always disabled, in either mode.
        txtTOPvkpreisbrutto.Enabled = False
        txtTOPvkpreisbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtTOPvkISTbrutto.Enabled = False
        txtTOPvkISTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled

        ' The form opens on the Einheit tab unless xPortal overrides this below.
        TabControl.Tabs("Einheit").Active = True
        TabControl.Tabs("Einheit").Selected = True

        ' xPortal forces the Portal tab visible and selected, even when it was hidden or disabled
        ' above.
        If xPortal Then
            TabControl.Tabs("Portal").Active = True
            TabControl.Tabs("Portal").Selected = True
            TabControl.Tabs("Portal").Visible = True
        End If

        ' For existing units, the unit number is skipped in the tab order and focus starts at the
        ' object type. The unit number field itself stays enabled.
        If Me.Tag = "UPD" Then
            txtTOPeinheitennr.TabStop = False
            txtTOPobjektart.Focus()
        End If

        ' LoadData is set only on the success path. Exit Sub keeps execution from running into the
        ' error handler.
        LoadData = True
        Exit Sub
L2:
        ' The error is shown and not raised again, so the caller continues with a partly filled
        ' form and LoadData not set by this call.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in TOP_DTL_MK_show")
    End Sub
End Class
