' Fills the detail form for one MVERTRAG record belonging to a project: it applies the user's
' security level, loads the project, and then either prepares a blank record with defaults or
' copies every field of an existing record into the controls. Whether the record is new or
' existing is decided by the record carried in the event arguments. The method keeps class-level
' state in step with the controls (gSec, rPJ, mRec, xStatus, xAdnr1 to xAdnr4, Länderversion,
' dxMV, LoadData). After either branch it loads the related list, the attachment count and the
' document template menu. It then shows or hides controls according to the country code and
' program options.
Imports GBO
Imports VELLENIA
Imports Infragistics
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Vintasoft
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.Codecs.Decoders
Imports Vintasoft.Imaging.UI
Imports Vintasoft.Imaging.UI.VisualTools
Imports Vintasoft.Imaging.ImageTools
Imports Vintasoft.Imaging.UI.Annotation
Imports Vintasoft.Imaging.Annotation
Imports Vintasoft.Imaging.Annotation.Comments


Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Shows the record passed in e for project nProjektnr; sender is not used. The order matters:
    ''' security is checked first so a level of "0" leaves before anything is loaded, and the
    ''' project is read before either branch because both use its name, country and bank data.
    ''' </summary>
    Public Sub MVERTRAG_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nProjektnr As Long)

        ' Any runtime error jumps to Err_, which shows a message box and ends the method. LoadData
        ' is then not set here, and the controls stay as far as they were filled.
        On Error GoTo Err_

        MVERTRAG_DTL_colors()

        ' The security level for the current Windows user decides editing. "0" leaves at once, so
        ' nothing is shown and LoadData stays unset. "1" makes the form read-only by disabling the
        ' edit fields and hiding the OK and edit buttons. Any other value leaves the controls as
        ' they are.
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "MVERTRAG")
        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"
                txtMVKtopstatus.Enabled = False
                txtMVKtopstatus.Appearance = syKonstanten.gAppDisabled
                txtMVKadnr.Enabled = False
                txtMVKadnr.Appearance = syKonstanten.gAppDisabled

                txtMVKadnr2.Enabled = False
                txtMVKadnr2.Appearance = syKonstanten.gAppDisabled

                txtMVKadnr3.Enabled = False
                txtMVKadnr3.Appearance = syKonstanten.gAppDisabled

                txtMVKadnr4.Enabled = False
                txtMVKadnr4.Appearance = syKonstanten.gAppDisabled

                txtMVKkuendigung.Enabled = False
                txtMVKkuendigung.Appearance = syKonstanten.gAppDisabled
                txtMVKkuendigung1.Enabled = False
                txtMVKkuendigung1.Appearance = syKonstanten.gAppDisabled
                txtMVKkuendigung2.Enabled = False
                txtMVKkuendigung2.Appearance = syKonstanten.gAppDisabled

                txtMVKdatum.Enabled = False
                txtMVKdatum.Appearance = syKonstanten.gAppDisabled
                txtMVKbeginn.Enabled = False
                txtMVKbeginn.Appearance = syKonstanten.gAppDisabled
                txtMVKlaufzeit.Enabled = False
                txtMVKlaufzeit.Appearance = syKonstanten.gAppDisabled
                txtMVKende.Enabled = False
                txtMVKende.Appearance = syKonstanten.gAppDisabled
                txtMVKkaution.Enabled = False
                txtMVKkaution.Appearance = syKonstanten.gAppDisabled
                txtMVKkautionart.Enabled = False
                txtMVKkautionart.Appearance = syKonstanten.gAppDisabled
                txtMVKkautionlfz.Enabled = False
                txtMVKkautionlfz.Appearance = syKonstanten.gAppDisabled

                txtMVKvpi.Enabled = False
                txtMVKvpi.Appearance = syKonstanten.gAppDisabled
                txtMVKvpidatum.Enabled = False
                txtMVKvpidatum.Appearance = syKonstanten.gAppDisabled
                txtMVKvpitoleranz.Enabled = False
                txtMVKvpitoleranz.Appearance = syKonstanten.gAppDisabled
                txtMVKindexanp0.Enabled = False
                txtMVKindexanp0.Appearance = syKonstanten.gAppDisabled
                txtMVKindexanp1.Enabled = False
                txtMVKindexanp1.Appearance = syKonstanten.gAppDisabled
                txtMVKindexanp2.Enabled = False
                txtMVKindexanp2.Appearance = syKonstanten.gAppDisabled

                txtMVKbkabgerechnet.Enabled = False
                txtMVKbkabgerechnet.Appearance = syKonstanten.gAppDisabled
                txtMVKmietfaelligkeit.Enabled = False
                txtMVKmietfaelligkeit.Appearance = syKonstanten.gAppDisabled
                txtMVKgfnummer.Enabled = False
                txtMVKgfnummer.Appearance = syKonstanten.gAppDisabled
                txtMVKgfnrpos.Enabled = False
                txtMVKgfnrpos.Appearance = syKonstanten.gAppDisabled
                txtMVKkonto.Enabled = False
                txtMVKkonto.Appearance = syKonstanten.gAppDisabled
                txtMVKbank.Enabled = False
                txtMVKbank.Appearance = syKonstanten.gAppDisabled
                txtMVKbankbic.Enabled = False
                txtMVKbankbic.Appearance = syKonstanten.gAppDisabled
                txtMVKbankIBAN.Enabled = False
                txtMVKbankIBAN.Appearance = syKonstanten.gAppDisabled
                txtMVKbankkonto.Enabled = False
                txtMVKbankkonto.Appearance = syKonstanten.gAppDisabled
                txtMVKloek.Enabled = False
                txtMVKloek.Appearance = syKonstanten.gAppDisabled
                txtMVKbemerkungen.Enabled = False
                txtMVKbemerkungen.Appearance = syKonstanten.gAppDisabled
                txtMVKzahlref.Enabled = False
                txtMVKzahlref.Appearance = syKonstanten.gAppDisabled
                txtMVKvertkost.Enabled = False
                txtMVKvertkost.Appearance = syKonstanten.gAppDisabled
                txtMVKstrom.Enabled = False
                txtMVKstrom.Appearance = syKonstanten.gAppDisabled
                txtMVKbenber.Enabled = False
                txtMVKbenber.Appearance = syKonstanten.gAppDisabled
                txtMVKintervall.Enabled = False
                txtMVKintervall.Appearance = syKonstanten.gAppDisabled
                cmdOK.Visible = False
                cmdVertragEdit.Visible = False
        End Select

        ' rPJ is replaced by the project read for nProjektnr. The header, the country code, the
        ' default bank data and the default address below all come from it.
        rPJ = rPJ.Read_PROJEKT(nProjektnr)

        ' This country code later decides, near the end of the method, whether the Minderung tab
        ' and the tenant list stay visible.
        Länderversion = rPJ.PJland


        ' e is narrowed implicitly to MVERTRAG_Args. If the caller passes another EventArgs type,
        ' the conversion fails at runtime and control goes to Err_.
        Dim args As MVERTRAG_Args = e
        mRec = args.MVERTRAG_Get()

        ' No record in the arguments means a new entry: the fields get defaults. Otherwise every
        ' field is copied from mRec.
        If mRec Is Nothing Then

            ' Me.Tag records the mode, "NEU" for a new record or "UPD" for an existing one.
            Me.Tag = "NEU"
            txtMVKprojektnr.Text = nProjektnr
            ' A new number is drawn from A_BO under the key "KVK". The field is then disabled so
            ' the number cannot be edited.
            txtMVKvertragsnr.Text = A_BO.GetNewRecordID("KVK")
            lblHeader.Text = rPJ.PJname
            txtMVKvertragsnr.Enabled = False
            txtMVKvertragsnr.Appearance = syKonstanten.gAppDisabled
            txtMVKbenber.Text = "0"
            txtMVKtopstatus.Text = "0"
            ' xStatus and xAdnr1 to xAdnr4 mirror the status and address numbers shown in the text
            ' boxes, starting at 0 for a new record.
            xStatus = "0"
            txtMVKadnr.Text = 0
            xAdnr1 = 0

            txtMVKadnr2.Text = 0
            xAdnr2 = 0

            txtMVKadnr3.Text = 0
            xAdnr3 = 0

            txtMVKadnr4.Text = 0
            xAdnr4 = 0

            ' When the project has a non-zero PJadbauherr, it becomes the default third address,
            ' and its display text is fetched into txtSUBE3.
            If rPJ.PJadbauherr <> 0 Then
                txtMVKadnr3.Text = rPJ.PJadbauherr
                xAdnr3 = rPJ.PJadbauherr
                txtSUBE3.Text = ADRESSE.GetF_ADsube(xAdnr3, False)
            End If

            txtMVKdatum.Text = Nothing
            txtMVKbeginn.Text = Nothing
            txtMVKlaufzeit.Text = 0
            txtMVKende.Text = Nothing
            txtMVKkuendigung.Text = 0
            txtMVKkuendigung1.Text = Nothing
            txtMVKkuendigung2.Text = Nothing
            txtMVKbemerkungen.Text = Nothing
            txtMVKkaution.Text = 0
            txtMVKkautionart.Text = "0"
            txtMVKkautionlfz.Text = Nothing
            txtMVKanderkonto.Text = Nothing
            txtMVKkautionBei.Text = Nothing
            ' The index code list is loaded for the project's country, and its first entry is
            ' preselected.
            txtMVKvpi.DataSource = A_BO.LadeCodetabelle_MVINDEX(rPJ.PJland)
            txtMVKvpi.SelectedIndex = 0
            txtMVKvpidatum.Text = Nothing
            txtMVKvpiwert.Text = 0
            txtMVKvpitoleranz.Text = 0
            txtMVKindexanp0.Text = Nothing
            txtMVKindexanp1.Text = Nothing
            txtMVKindexanp2.Text = Nothing
            txtMVKbkabgerechnet.Text = Nothing
            txtMVKmietfaelligkeit.Value = 0
            txtMVKintervall.Text = "M"
            txtMVKvertkost.Value = 0
            txtMVKstrom.Value = 0
            txtMVKkonto.Text = Nothing
            ' The bank fields default to the project's bank data rather than staying empty.
            txtMVKbank.Text = rPJ.PJbankMV
            txtMVKbankbic.Text = rPJ.PJbankbicMV
            txtMVKbankIBAN.Text = rPJ.PJbankibanMV
            txtMVKbankkonto.Text = rPJ.PJbankWortlautMV
            txtMVKgfnummer.Text = 0
            txtMVKgfnrpos.Text = 0
            ' The fee defaults to the program option PARSY8.z1. The same option decides at the end
            ' whether the fee controls become visible.
            txtMVKhonorar.Value = Programmoptionen.PARSY8.z1
            txtMVKmm1p.Value = 0
            txtMVKmm2p.Value = 0
            txtMVKmm3p.Value = 0
            txtMVKmm1b.Value = 0
            txtMVKmm2b.Value = 0
            txtMVKmm3b.Value = 0
            txtMVKmm1k.Value = Nothing
            txtMVKmm2k.Value = Nothing
            txtMVKmm3k.Value = Nothing
            txtMVKmm1vd.Value = Nothing
            txtMVKmm2vd.Value = Nothing
            txtMVKmm3vd.Value = Nothing
            txtMVKmm1bd.Value = Nothing
            txtMVKmm2bd.Value = Nothing
            txtMVKmm3bd.Value = Nothing

            ' For a new record all four address view buttons are hidden, even when the third
            ' address was defaulted from the project above.
            cmdADshow.Visible = False
            cmdADshow2.Visible = False
            cmdADshow3.Visible = False
            cmdADshow4.Visible = False

            ' The attachment count is looked up with the newly drawn number. The tab caption then
            ' shows the count: for example, 3 gives "Anlagen (3)" and 0 gives "Anlagen". A
            ' negative result matches neither check, so the caption is left unchanged.
            Dim rAnz As Long = Dokument_Anhänge.Dokument_Anhänge_show("MV", nProjektnr, txtMVKvertragsnr.Value, "")

            If rAnz > 0 Then
                TabControl.Tabs("Anlagen").Text = "Anlagen (" & rAnz & ")"
            End If
            If rAnz = 0 Then
                TabControl.Tabs("Anlagen").Text = "Anlagen"
            End If


        Else

            Me.Tag = "UPD"
            lblHeader.Text = rPJ.PJname
            txtMVKprojektnr.Text = mRec.MVKprojektnr
            txtMVKvertragsnr.Enabled = False
            txtMVKvertragsnr.Appearance = syKonstanten.gAppDisabled
            txtMVKvertragsnr.Text = mRec.MVKvertragsnr
            txtMVKbenber.Text = mRec.MVKbenber
            txtMVKtopstatus.Text = mRec.MVKtopstatus
            xStatus = mRec.MVKtopstatus
            txtMVKadnr.Text = mRec.MVKadnr
            xAdnr1 = mRec.MVKadnr
            txtMVKadnr2.Text = mRec.MVKadnr2
            xAdnr2 = mRec.MVKadnr2
            txtMVKadnr3.Text = mRec.MVKadnr3
            xAdnr3 = mRec.MVKadnr3
            txtMVKadnr4.Text = mRec.MVKadnr4
            xAdnr4 = mRec.MVKadnr4
            ' Dates on or before 1 January 1900 count as empty and are not written, so the control
            ' keeps its current text.
            If mRec.MVKdatum > New Date(1900, 1, 1) Then
                txtMVKdatum.Text = mRec.MVKdatum
            End If
            If mRec.MVKbeginn > New Date(1900, 1, 1) Then
                txtMVKbeginn.Text = mRec.MVKbeginn
            End If
            If mRec.MVKende > New Date(1900, 1, 1) Then
                txtMVKende.Text = mRec.MVKende
            End If
            txtMVKkuendigung.Text = mRec.MVKkuendigung
            If mRec.MVKkuendigung1 > New Date(1900, 1, 1) Then
                txtMVKkuendigung1.Text = mRec.MVKkuendigung1
            End If
            If mRec.MVKkuendigung2 > New Date(1900, 1, 1) Then
                txtMVKkuendigung2.Text = mRec.MVKkuendigung2
            End If
            txtMVKbemerkungen.Text = mRec.MVKbemerkungen
            txtMVKlaufzeit.Text = mRec.MVKlaufzeit
            txtMVKkaution.Text = mRec.MVKkaution
            txtMVKkautionart.Text = mRec.MVKkautionArt
            If mRec.MVKkautionLfz > New Date(1900, 1, 1) Then
                txtMVKkautionlfz.Text = mRec.MVKkautionLfz
            End If
            txtMVKanderkonto.Text = mRec.MVKanderkonto
            txtMVKkautionBei.Text = mRec.MVKkautionBei
            txtMVKvpi.DataSource = A_BO.LadeCodetabelle_MVINDEX(rPJ.PJland)
            ' The index list is loaded first so that setting Text can select the stored entry.
            txtMVKvpi.Text = mRec.MVKvpi
            If mRec.MVKvpidatum > New Date(1900, 1, 1) Then
                txtMVKvpidatum.Text = mRec.MVKvpidatum
            End If
            txtMVKvpiwert.Text = mRec.MVKvpiwert
            txtMVKvpitoleranz.Text = mRec.MVKvpitoleranz
            If mRec.MVKindexanp0 > New Date(1900, 1, 1) Then
                txtMVKindexanp0.Text = mRec.MVKindexanp0
            End If
            If mRec.MVKindexanp1 > New Date(1900, 1, 1) Then
                txtMVKindexanp1.Text = mRec.MVKindexanp1
            End If
            If mRec.MVKindexanp2 > New Date(1900, 1, 1) Then
                txtMVKindexanp2.Text = mRec.MVKindexanp2
            End If
            If mRec.MVKbkabgerechnet > New Date(1900, 1, 1) Then
                txtMVKbkabgerechnet.Text = mRec.MVKbkabgerechnet
            End If
            txtMVKmietfaelligkeit.Value = mRec.MVKmietfaelligkeit
            txtMVKkonto.Text = mRec.MVKkonto
            txtMVKbank.Text = mRec.MVKbank
            txtMVKbankbic.Text = mRec.MVKbankbic
            txtMVKbankIBAN.Text = mRec.MVKbankIBAN
            txtMVKbankkonto.Text = mRec.MVKbankkonto
            txtMVKgfnummer.Text = mRec.MVKgfnummer
            txtMVKgfnrpos.Text = mRec.MVKgfnrpos
            txtMVKmm1p.Value = mRec.MVKmm1p
            txtMVKmm2p.Value = mRec.MVKmm2p
            txtMVKmm3p.Value = mRec.MVKmm3p
            txtMVKmm1b.Value = mRec.MVKmm1b
            txtMVKmm2b.Value = mRec.MVKmm2b
            txtMVKmm3b.Value = mRec.MVKmm3b
            txtMVKmm1k.Value = mRec.MVKmm1k
            txtMVKmm2k.Value = mRec.MVKmm2k
            txtMVKmm3k.Value = mRec.MVKmm3k
            ' These six dates use a threshold of 1 January 2000, not 1900. A stored date between
            ' 1900 and 2000 is therefore not shown in these fields.
            If mRec.MVKmm1vd > New Date(2000, 1, 1) Then txtMVKmm1vd.Value = mRec.MVKmm1vd
            If mRec.MVKmm2vd > New Date(2000, 1, 1) Then txtMVKmm2vd.Value = mRec.MVKmm2vd
            If mRec.MVKmm3vd > New Date(2000, 1, 1) Then txtMVKmm3vd.Value = mRec.MVKmm3vd
            If mRec.MVKmm1bd > New Date(2000, 1, 1) Then txtMVKmm1bd.Value = mRec.MVKmm1bd
            If mRec.MVKmm2bd > New Date(2000, 1, 1) Then txtMVKmm2bd.Value = mRec.MVKmm2bd
            If mRec.MVKmm3bd > New Date(2000, 1, 1) Then txtMVKmm3bd.Value = mRec.MVKmm3bd
            txtMVKzahlref.Text = mRec.MVKzahlref
            txtMVKvertkost.Value = mRec.MVKvertkost
            txtMVKstrom.Value = mRec.MVKstrom
            txtMVKintervall.Text = mRec.MVKintervall
            txtMVKloek.Text = mRec.MVKloek
            txtMVKloek.Text = mRec.MVKloek
            ' The change and creation dates and users are shown as stored, with the same 1900 rule
            ' applied to the dates.
            If mRec.MVKaeda > New Date(1900, 1, 1) Then txtMVKaeda.Text = mRec.MVKaeda
            txtMVKaeuser.Text = mRec.MVKaeuser

            If mRec.MVKerda > New Date(1900, 1, 1) Then txtMVKerda.Text = mRec.MVKerda
            txtMVKeruser.Text = mRec.MVKeruser

            ' When a third index adjustment date exists, the label reads "neue Werte ab" followed
            ' by the short date. Otherwise the label is hidden.
            If mRec.MVKindexanp2 > New Date(1900, 1, 1) Then
                lblMVKindexanp2.Text = "neue Werte ab " & mRec.MVKindexanp2.ToShortDateString
                lblMVKindexanp2.Visible = True
            Else
                lblMVKindexanp2.Visible = False
            End If

            txtMVKhonorar.Value = mRec.MVKhonorar

            ' The four address texts come from the record itself, not from a new lookup.
            txtSUBE1.Text = mRec._ADsube
            txtSUBE2.Text = mRec._ADsube2
            txtSUBE3.Text = mRec._ADsube3
            txtSUBE4.Text = mRec._ADsube4

            ' A view button is hidden when its address number is 0. A non-zero number does not
            ' make the button visible here; it keeps its current visibility.
            If txtMVKadnr.Value = 0 Then cmdADshow.Visible = False
            If txtMVKadnr2.Value = 0 Then cmdADshow2.Visible = False
            If txtMVKadnr3.Value = 0 Then cmdADshow3.Visible = False
            If txtMVKadnr4.Value = 0 Then cmdADshow4.Visible = False

            ' The attachment count here is keyed by the stored project and record numbers, and the
            ' caption follows the same rule as for a new record.
            Dim rAnz As Long = Dokument_Anhänge.Dokument_Anhänge_show("MV", mRec.MVKprojektnr, mRec.MVKvertragsnr, "")

            If rAnz > 0 Then
                TabControl.Tabs("Anlagen").Text = "Anlagen (" & rAnz & ")"
            End If
            If rAnz = 0 Then
                TabControl.Tabs("Anlagen").Text = "Anlagen"
            End If
        End If

        ' From here on, both branches continue. The index value field is always read-only.
        txtMVKvpiwert.Enabled = False
        txtMVKvpiwert.Appearance = syKonstanten.gAppDisabled

        ' The value is filled in by LesenVPIwert only when it is still 0 and an index entry is
        ' selected. This covers a new record, where the first entry was preselected and the value
        ' set to 0.
        If txtMVKvpiwert.Value = 0 And txtMVKvpi.SelectedItem IsNot Nothing Then
            LesenVPIwert()
        End If

        ' The third index adjustment date is always read-only, whatever the security level.
        txtMVKindexanp2.Enabled = False
        txtMVKindexanp2.Appearance = syKonstanten.gAppDisabled

        ' The related list is loaded using the project and record numbers now in the controls.
        ' This works for both a new and an existing record.
        Mvertrag_top_LST_MVTvertragsnr1.Mvertrag_top_LST_MVTvertragsnr_show(txtMVKprojektnr.Value, txtMVKvertragsnr.Value)

        TabControl.Tabs("MVK").Selected = True

        ' Only the country codes "DE" and "D" keep the Minderung tab and the tenant list visible.
        ' For any other code they are hidden, and this method never makes them visible again.
        If Länderversion <> "DE" And Länderversion <> "D" Then
            TabControl.Tabs("Minderung").Visible = False
            lblMieter.Visible = False
            Mvertrag_ad_LST2.Visible = False
        End If

        ' The document template list is loaded for the project, limited to entries whose
        ' DVLbereich is 'MVT'. The project number is placed directly into the WHERE text.
        dlMV.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & txtMVKprojektnr.Value & " AND DVLbereich = 'MVT'")

        ' With no templates, nothing changes. With at least one, dxMV is set to 1. The menu is
        ' rebuilt only when there are two or more.
        If dlMV.Count_DOKVL = 0 Then
        Else
            dxMV = 1
            If dlMV.Count_DOKVL > 1 Then
                cmdVertragNeu.MenuItems.Clear()
                Dim x As Integer
                ' Items are read with 1-based positions, and each title becomes a menu item
                ' handled by cmdVertragNeu_Sub_Click. For example, three templates give three
                ' items in list order.
                For x = 1 To dlMV.Count_DOKVL
                    Dim rDVL As New DOKVL
                    rDVL = dlMV.Get_DOKVL(x)
                    cmdVertragNeu.MenuItems.Add(rDVL.DVLbezeichnung, AddressOf cmdVertragNeu_Sub_Click)
                Next
            End If
        End If

        ' The fee controls are only made visible when the option is above 0. They are never hidden
        ' here.
        If Programmoptionen.PARSY8.z1 > 0 Then
            lblMVKhonorar1.Visible = True
            lblMVKhonorar2.Visible = True
            txtMVKhonorar.Visible = True
        End If

        ' The customer option value "J" shows the extra fields and their labels. Any other value
        ' leaves their visibility unchanged.
        If syKonstanten.gCustOpt46 = "J" Then
            lblMVKbenber.Visible = True
            txtMVKbenber.Visible = True
            lblMVKvertkost.Visible = True
            txtMVKvertkost.Visible = True
            lb2MVKvertkost.Visible = True
            lblMVKstrom.Visible = True
            txtMVKstrom.Visible = True
            lb2MVKstrom.Visible = True
        End If
        ' LoadData is set only when the whole method finishes without an error and the security
        ' level is not "0".
        LoadData = True

        Exit Sub
Err_:
        ' The error number and description are shown in a critical message box titled with the
        ' method name, and the method then ends.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_DTL_show")
    End Sub

End Class
