' Fills the invoice detail control from the record carried in the event arguments, then enables or
' locks its controls according to the user's rights, the record's booking flag, a linked ER
' record, the project and the contract. The record goes into mRec and the project into rPJ, and
' the rest of the class shares both. The order is: read the record, set the tab visibility and the
' rights level, look up the project, prepare the ER drop-downs or show the linked ER values, copy
' the fields, load the positions and the totals, then set the templates, VAT list, attachments and
' contract. The order matters because later steps undo or override locks set earlier.
Imports VELLENIA.syKonstanten
Imports OleDb
Imports GUI.Utilities
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Vintasoft.Imaging
Imports GBO
Imports GBO.AR

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl


#Region "AR_DTL_direkt_show"
    ''' <summary>
    ''' Receives the record through AR_Args. The conversion from e relies on implicit late binding,
    ''' so arguments of any other type fail into the error handler.
    ''' </summary>
    Public Sub AR_DTL_direkt_show(sender As Object, e As EventArgs)
        ' Any runtime error jumps to Err_ at the end. The control is then left with only the steps
        ' completed before the error.
        On Error GoTo Err_
        Dim s As AR_Args
        s = e
        mRec = s.AR_Get

        AR_DTL_direkt_colors()

        ' The "unsichtbar" tab is hidden on every call, whatever the record or the rights.
        TabControl.Tabs("unsichtbar").Visible = False

        ' The WV tab is shown only when customer option 24 is "J". A linked ER record further down
        ' can still make it visible.
        If VELLENIA.syKonstanten.gCustOpt24 <> "J" Then TabControl.Tabs("WV").Visible = False

        ' A record whose ARKbuchkz is "2" is always treated as read-only, whatever rights
        ' GetSecurity returns.
        gSec = GBO.A_BO.GetSecurity(gWinUser, "AR")
        If mRec IsNot Nothing Then
            If mRec.ARKbuchkz = "2" Then gSec = "1"
        End If
        Select Case gSec
            ' With "0" the method returns here, so none of the later steps run for that value.
            ' Only "1" locks the controls. Any other value falls through with everything left
            ' editable.
            Case "0" ' Schreibzugriff
                Exit Sub
            Case "1"
                txtARKarechnungsnr.Enabled = False : txtARKarechnungsnr.Appearance = gAppDisabled
                txtARKvertragsnr.Enabled = False : txtARKvertragsnr.Appearance = gAppDisabled
                txtARKadnr.Enabled = False : txtARKadnr.Appearance = gAppDisabled
                txtARKadnr2.Enabled = False : txtARKadnr2.Appearance = gAppDisabled
                txtARKprojektnr.Enabled = False : txtARKprojektnr.Appearance = gAppDisabled
                txtARKvertragsart.Enabled = False : txtARKvertragsart.Appearance = gAppDisabled
                txtARKsteuertyp.Enabled = False : txtARKsteuertyp.Appearance = gAppDisabled
                txtARKbelegnummer.Enabled = False : txtARKbelegnummer.Appearance = gAppDisabled
                txtARKdatum.Enabled = False : txtARKdatum.Appearance = gAppDisabled
                txtARKnetto.Enabled = False : txtARKnetto.Appearance = gAppDisabled
                txtARKmwstproz.Enabled = False : txtARKmwstproz.Appearance = gAppDisabled
                txtARKmwst.Enabled = False : txtARKmwst.Appearance = gAppDisabled
                txtARKbrutto.Enabled = False : txtARKbrutto.Appearance = gAppDisabled
                txtARKfaelligkeit.Enabled = False : txtARKfaelligkeit.Appearance = gAppDisabled
                txtARKfaellig.Enabled = False : txtARKfaellig.Appearance = gAppDisabled
                txtARKbezahlt.Enabled = False : txtARKbezahlt.Appearance = gAppDisabled
                txtARKdatbezahlt.Enabled = False : txtARKdatbezahlt.Appearance = gAppDisabled
                txtARKoffen.Enabled = False : txtARKoffen.Appearance = gAppDisabled
                chkARKausbuchkz.Enabled = False : chkARKausbuchkz.Appearance = gAppDisabled
                chkARKpm.Enabled = False : chkARKpm.Appearance = gAppDisabled
                chkARKmahnsperre.Enabled = False : chkARKmahnsperre.Appearance = gAppDisabled
                txtARKmahnstufe.Enabled = False : txtARKmahnstufe.Appearance = gAppDisabled
                txtARKmahndatum.Enabled = False : txtARKmahndatum.Appearance = gAppDisabled
                txtARKstoreid.Enabled = False : txtARKstoreid.Appearance = gAppDisabled
                txtARKstatus.Enabled = False : txtARKstatus.Appearance = gAppDisabled
                txtARKloek.Enabled = False : txtARKloek.Appearance = gAppDisabled
                txtARKleistungszeitraum.Enabled = False : txtARKleistungszeitraum.Appearance = gAppDisabled

                ' Read-only mode also removes saving: OK is hidden and both document buttons lose
                ' their context menus.
                cmdOK.Visible = False
                cmdAR.ContextMenu = Nothing
                cmdARdoc.ContextMenu = Nothing

                txtARKktext.Enabled = False : txtARKktext.Appearance = gAppDisabled
                Positionen.Enabled = False : Positionen.DisplayLayout.Appearance = gAppDisabled
                txtARKftext.Enabled = False : txtARKftext.Appearance = gAppDisabled
        End Select

        ' Without a project there is nothing for the WV tab to refer to, so it is disabled. When
        ' the project lookup finds nothing, an empty PROJEKT is used so that rPJ.PJland3 and
        ' rPJ.PJland can still be read below.
        If mRec.ARKprojektnr = 0 Then
            TabControl.Tabs("WV").Enabled = False
        Else
            rPJ = rPJ.Read_PROJEKT(mRec.ARKprojektnr)
            If rPJ Is Nothing Then rPJ = New GBO.PROJEKT
        End If

        ' A new record is recognised only by the exact parent caption "   Neu", including its
        ' three leading spaces. The Gewerke list is filtered by the current Gewerkgruppe text, so
        ' the group source must be loaded before it.
        If Me.ParentForm.Text = "   Neu" Then
            xxxERbaulos.DataSource = GBO.A_BO.LadeBaulose(mRec.ARKprojektnr)
            xxxERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(mRec.ARKprojektnr, Nothing, xxxERgewgruppe.Text)
            cmdERlinkDel.Visible = False
        Else
            ' An existing record linked to an ER record shows that record's Baulos, Gewerkgruppe
            ' and Gewerk as plain text, without list sources. It then locks the header, the amount
            ' fields, the positions grid and those three fields. Only cmdERlinkDel is left to act
            ' on the link.
            If mRec.ARKernr > 0 Then
                TabControl.Tabs("WV").Visible = True
                Dim rER As New GBO.ER
                rER = rER.Read_ER(0, mRec.ARKernr)
                xxxERbaulos.Text = rER.ERbaulos
                xxxERgewgruppe.Text = rER.ERgewgruppe
                xxxERgewerknr.Text = rER.ERgewerknr

                txtARKarechnungsnr.Enabled = False : txtARKarechnungsnr.Appearance = gAppDisabled
                txtARKvertragsnr.Enabled = False : txtARKvertragsnr.Appearance = gAppDisabled
                txtARKadnr.Enabled = False : txtARKadnr.Appearance = gAppDisabled
                txtARKadnr2.Enabled = False : txtARKadnr2.Appearance = gAppDisabled
                txtARKprojektnr.Enabled = False : txtARKprojektnr.Appearance = gAppDisabled
                txtARKvertragsart.Enabled = False : txtARKvertragsart.Appearance = gAppDisabled
                txtARKsteuertyp.Enabled = False : txtARKsteuertyp.Appearance = gAppDisabled
                txtARKbelegnummer.Enabled = False : txtARKbelegnummer.Appearance = gAppDisabled
                txtARKdatum.Enabled = False : txtARKdatum.Appearance = gAppDisabled
                txtARKfaelligkeit.Enabled = False : txtARKfaelligkeit.Appearance = gAppDisabled
                txtARKfaellig.Enabled = False : txtARKfaellig.Appearance = gAppDisabled
                txtARKnetto.Enabled = False : txtARKnetto.Appearance = gAppDisabled
                txtARKmwstproz.Enabled = False : txtARKmwstproz.Appearance = gAppDisabled
                txtARKmwst.Enabled = False : txtARKmwst.Appearance = gAppDisabled
                txtARKbrutto.Enabled = False : txtARKbrutto.Appearance = gAppDisabled
                Positionen.Enabled = False : Positionen.DisplayLayout.Appearance = gAppDisabled
                xxxERbaulos.Enabled = False : xxxERbaulos.Appearance = gAppDisabled
                xxxERgewgruppe.Enabled = False : xxxERgewgruppe.Appearance = gAppDisabled
                xxxERgewerknr.Enabled = False : xxxERgewerknr.Appearance = gAppDisabled
                cmdERlinkDel.Visible = True
            Else
                ' An unlinked existing record gets the same list sources as a new one, so a link
                ' can still be entered.
                xxxERbaulos.DataSource = GBO.A_BO.LadeBaulose(mRec.ARKprojektnr)
                xxxERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(mRec.ARKprojektnr, Nothing, xxxERgewgruppe.Text)
                cmdERlinkDel.Visible = False
            End If
        End If

        ' The Tag "UPD" marks the control as editing an existing record, even when it was reached
        ' through the "   Neu" path.
        Tag = "UPD"
        lblHeader.Text = "Rechnung » " & mRec.ARKarechnungsnr & " «"
        ' The invoice number is locked on every path, because it identifies the record.
        txtARKarechnungsnr.Enabled = False : txtARKarechnungsnr.Appearance = gAppDisabled : txtARKarechnungsnr.Text = mRec.ARKarechnungsnr

        ' The document number is locked for project invoices unless PARVK1.x1 is "M". For projects
        ' whose PJland is "IT", the next block enables it again, and this also overrides the
        ' read-only and ER locks set above.
        If PARVK1.x1 <> "M" And mRec.ARKprojektnr > 0 Then
            txtARKbelegnummer.Enabled = False : txtARKbelegnummer.Appearance = gAppDisabled
        End If

        If mRec.ARKprojektnr > 0 Then
            If rPJ.PJland = "IT" Then
                txtARKbelegnummer.Enabled = True : txtARKbelegnummer.Appearance = Nothing
            End If
        End If
        txtARKbelegnummer.Text = mRec.ARKbelegnummer
        txtARKrekreis.Text = mRec.ARKrekreis
        txtARKmandant.Text = mRec.ARKmandant
        txtARKvbkSF.Text = mRec.ARKvbkSF

        txtARKvertragsnr.Text = mRec.ARKvertragsnr
        txtARKadnr.Text = mRec.ARKadnr
        txtARKadnr2.Text = mRec.ARKadnr2

        If PARVK1.x1 <> "M" And txtARKbelegnummer.Value <> "" Then
            txtARKprojektnr.Enabled = False : txtARKprojektnr.Appearance = gAppDisabled
        End If
        txtARKprojektnr.Text = mRec.ARKprojektnr

        txtARKvertragsart.DataSource = GBO.A_BO.LadeCodetabelle("RECHNUNGSTYP", "A")
        txtARKvertragsart.Text = mRec.ARKvertragsart

        txtARKbenutzerfuer.Text = mRec.ARKbenutzerfuer
        txtARKsteuertyp.DataSource = GBO.A_BO.LadeCodetabelle("STEUERTYP", "A")
        txtARKsteuertyp.Text = mRec.ARKsteuertyp
        ' Dates on or before 1/1/1900 count as unset and leave the field empty. The same rule
        ' applies to every date below.
        If mRec.ARKdatum > #1/1/1900# Then txtARKdatum.Text = mRec.ARKdatum

        txtARKnetto.Text = mRec.ARKnetto
        txtARKrabatt.Value = mRec.ARKrabatt
        txtARKktext.Text = mRec.ARKktext
        txtARKftext.Text = mRec.ARKftext
        txtARKmwstproz.Text = mRec.ARKmwstproz
        txtARKmwst.Text = mRec.ARKmwst
        txtARKbrutto.Text = mRec.ARKbrutto
        txtARKfaelligkeit.DataSource = GBO.A_BO.LadeCodetabelle("FÄLLIGKEIT", "A")
        txtARKfaelligkeit.Text = mRec.ARKfaelligtext
        ' An invoice without stored due-date terms gets the default from PARSTD.x2.
        If txtARKfaelligkeit.Text = "" Then txtARKfaelligkeit.Text = PARSTD.x2
        If mRec.ARKfaellig > #1/1/1900# Then txtARKfaellig.Text = mRec.ARKfaellig

        txtARKbezahlt.Text = mRec.ARKbezahlt
        If mRec.ARKdatbezahlt > #1/1/1900# Then txtARKdatbezahlt.Text = mRec.ARKdatbezahlt
        txtARKoffen.Text = mRec.ARKoffen
        chkARKausbuchkz.Checked = mRec.ARKausbuchkz
        chkARKpm.Checked = mRec.ARKpm
        chkARKmahnsperre.Checked = mRec.ARKmahnsperre
        txtARKmahnstufe.Text = mRec.ARKmahnstufe
        If mRec.ARKmahndatum > #1/1/1900# Then txtARKmahndatum.Text = mRec.ARKmahndatum
        txtARKstoreid.Text = mRec.ARKstoreid
        txtARKstoreid2.Text = mRec.ARKstoreid2
        txtARKgfnummer.Value = mRec.ARKgfnummer
        txtARKgfnrpos.Value = mRec.ARKgfnrpos
        txtARKstatus.Text = mRec.ARKstatus
        txtARKloek.Text = mRec.ARKloek
        txtARKaeuser.Text = mRec.ARKaeuser
        txtARKeruser.Text = mRec.ARKeruser
        If mRec.ARKaeda > #1/1/1900# Then txtARKaeda.Text = mRec.ARKaeda
        If mRec.ARKerda > #1/1/1900# Then txtARKerda.Text = mRec.ARKerda
        txtARKlzr.Text = mRec.ARKlzr
        txtARKleistungszeitraum.Text = mRec.ARKleistungszeitraum
        txtARKernr.Value = mRec.ARKernr


        txtSUBE1.Text = mRec._ADsube
        txtSUBE2.Text = mRec._ADsube2
        txtPJNAME.Text = mRec._PJname

        Positionen_laden()

        ' pNetto, pMwStProz, pMwSt and pBrutto are read after Positionen_laden has run. A nonzero
        ' pNetto replaces the stored net, VAT and gross amounts and locks net and VAT percent. For
        ' example, pNetto 100 with pMwStProz 19 shows net 100 locked, whatever ARKnetto held.
        If pNetto <> 0 Then
            txtARKnetto.Value = pNetto
            txtARKnetto.Enabled = False : txtARKnetto.Appearance = gAppDisabled
            txtARKmwstproz.Value = pMwStProz
            txtARKmwstproz.Enabled = False : txtARKmwstproz.Appearance = gAppDisabled
            txtARKmwst.Value = pMwSt
            txtARKbrutto.Value = pBrutto
        End If

        ' VAT amount and gross are locked on every path, because they are never typed in directly.
        txtARKmwst.Enabled = False : txtARKmwst.Appearance = gAppDisabled
        txtARKbrutto.Enabled = False : txtARKbrutto.Appearance = gAppDisabled
        ' Without an address number (0) there is no address to open.
        If txtARKadnr.Value = 0 Then cmdADshow.Visible = False

        lblARKmwst.Text = gMwStTextKurz

        ' dxRE8 is set to 1 before RE8_Vorlagen runs with the project number taken from the text
        ' field, not from mRec.
        dxRE8 = 1
        RE8_Vorlagen(txtARKprojektnr.Value)
        lMwSt = GBO.A_BO.LadeCodetabelle_MWST
        ec_mwst.DataSource = lMwSt
        ' The attachment count is shown in the tab caption. For example, 3 gives "Anlagen (3)" and
        ' 0 gives "Anlagen". A negative result leaves the caption as it was.
        Dim x As Long = Dokument_Anhänge.Dokument_Anhänge_show("AR", 0, txtARKarechnungsnr.Value, "")
        If x > 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen (" & x.ToString & ")"
        If x = 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen"


        ' An invoice tied to a rental contract keeps its project fixed, and the prepared contract
        ' data is stored in xMV.
        If mRec.ARKvertragsnr > 0 Then
            txtARKprojektnr.Enabled = False : txtARKprojektnr.Appearance = gAppDisabled
            xMV = New GBO.Mietvertrag_aufbereitet(mRec.ARKvertragsnr)
        End If
        ' gSec is a string here, so the comparison with 1 depends on implicit conversion.
        If gSec = 1 Then cmdOK.Visible = False

        ' This return keeps normal execution from running into the error handler below.
        Exit Sub
Err_:
        ' Shows the error number and text. Nothing is rolled back, and the caller gets no error
        ' code.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_DTL_direkt_show")
    End Sub
#End Region

End Class
