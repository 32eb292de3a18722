' Fills the Er_DTL detail control for one ER record and decides which fields may be edited, either
' leaving it blank for a new entry or loading an existing record. ER_DTL_show takes the record
' from the ER_Args argument and derives an access level from GBO.A_BO.GetSecurity and the record's
' own flags. It then takes one of three paths: new with a WVERTRAG record (recWV found for
' lERwvnr), new without one, or existing record. After that, shared steps load related lists and
' subtract ER_EINBEHALTE amounts from the second net amount. They also apply layout rules from the
' project type and adjust menus and buttons. State is carried in class fields such as mRec, recWV,
' rPJ, nELO, gSec, ReverseCharge and LoadData, and in globals of syKonstanten such as gSQLwhere
' and gPJwcd.
Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' lERprojektnr and lERwvnr choose the project and WVERTRAG to read. lERbaulos, lERgewgruppe
    ''' and lERgewerknr only prefill the selection boxes of a new record without a WVERTRAG record,
    ''' and lELO only prefills a new record. e must be an ER_Args: any other type makes the cast
    ''' below fail, and the Catch at the end reports it.
    ''' </summary>
    Sub ER_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lERprojektnr As Long, ByVal lERwvnr As Long, Optional ByVal lERbaulos As String = "", Optional ByVal lERgewgruppe As String = "", Optional ByVal lERgewerknr As String = "", Optional ByVal lELO As GBO.ER_ELO = Nothing)

        ' Stored in the class field so the new-record prefill further down can read it; passing
        ' Nothing skips that prefill.
        nELO = lELO

        Try

            ' Routes clicks in the embedded Er_einbehalte list to Einbehalte_Update.
            AddHandler Er_einbehalte_LST_EREwvnr2.Er_einbehalte_LST_EREwvnr_Click, AddressOf Einbehalte_Update

            ' ER_Get supplies the existing record; mRec being Nothing is what selects the
            ' new-record path below.
            Dim Args As ER_Args = CType(e, ER_Args)
            mRec = Args.ER_Get
            ' LoadData stays False while all fields are filled and is set True only near the end,
            ' just before the ValueChanged handlers are called explicitly; an early Exit Sub or an
            ' exception leaves it False.
            LoadData = False

            ER_DTL_colors()

            'Projektnummer aus Eingangrechnung
            If lERprojektnr <> 0 Then
                ' Read only when a project number is passed. The new-record branches use
                ' rPJ.PJland3 and rPJ's user fields, so they depend on this read, while the
                ' existing-record branch reads the project again from mRec. gPJwcd is a global
                ' that the branch without a WVERTRAG later copies into the currency box.
                rPJ = rPJ.Read_PROJEKT(lERprojektnr)
                VELLENIA.syKonstanten.gPJwcd = rPJ.PJwcd
            End If

            ' The "unsichtbar" and "NEWS" tabs are hidden on every call; the "NEW" tab is shown
            ' only in the new-record branch without a WVERTRAG.
            TabControl.Tabs("unsichtbar").Visible = False
            TabControl.Tabs("NEWS").Visible = False

            Dim ua, ub As String
            ' Access level for gWinUser in area "ER": "0" leaves the control unfilled, "1" makes
            ' it read-only, and any other value keeps the fields editable.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ER")

            lblCHKweitere.Visible = False
            CHKweitere.Visible = False

            ' An existing record is forced to read-only when ERbuchkz is "2" or ERarknr is
            ' positive, whatever GetSecurity returned. For ERarknr > 0 some approval fields are
            ' enabled again later in the existing-record branch.
            If Not (mRec Is Nothing) Then
                If mRec.ERbuchkz = "2" Then
                    gSec = "1"
                End If
                If mRec.ERarknr > 0 Then
                    gSec = 1
                End If
            End If


            Select Case gSec
                Case "0"
                    ' Leaves before any data is loaded, so the fields keep what they showed
                    ' before, LoadData stays False and the click handler added above stays
                    ' attached.
                    Exit Sub
                ' Read-only mode: each input box is disabled and given gAppDisabled, and cmdOK,
                ' both Betrag show controls and the zahlziel pair are hidden. Later steps can
                ' still change single fields, for example the ERarknr branch enables the approval
                ' fields again and WVdgnrchk "J" enables chkERdgnrchk.
                Case "1"

                    txtERwvnr.Enabled = False
                    txtERwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERposnr.Enabled = False
                    txtERposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERprojektnr.Enabled = False
                    txtERprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtERbaulos.Enabled = False
                    txtERbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERgewgruppe.Enabled = False
                    txtERgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtERgewerknr.Enabled = False
                    txtERgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERprojektlfd.Enabled = False
                    txtERprojektlfd.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERadnr.Enabled = False
                    txtERadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    ' Removing the right-side buttons of txtERadnr and shrinking it to 52 x 20
                    ' pixels is the locked form of the address box; the same three steps recur
                    ' wherever the address number is locked.
                    txtERadnr.ButtonsRight.Clear()
                    txtERadnr.Size = New System.Drawing.Size(52, 20)

                    txtERrechnungsart.Enabled = False
                    txtERrechnungsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtEReavorlagennr.Enabled = False
                    txtEReavorlagennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERerechnungsnr.Enabled = False
                    txtERerechnungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERdatum.Enabled = False
                    txtERdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERnetto.Enabled = False
                    txtERnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERustproz.Enabled = False
                    txtERustproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERust.Enabled = False
                    txtERust.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERbrutto.Enabled = False
                    txtERbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERskontotage1.Enabled = False
                    txtERskontotage1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERskonto1.Enabled = False
                    txtERskonto1.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERskontotage2.Enabled = False
                    txtERskontotage2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERskonto2.Enabled = False
                    txtERskonto2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtERfaellig.Enabled = False
                    txtERfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfaellig2.Enabled = False
                    txtERfaellig2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtERnetto2.Enabled = False
                    txtERnetto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERust2.Enabled = False
                    txtERust2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERbrutto2.Enabled = False
                    txtERbrutto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfbUser2.Enabled = False
                    txtERfbUser2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfbDatum2.Enabled = False
                    txtERfbDatum2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERgeprueft.Enabled = False
                    txtERgeprueft.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERgeprueftam.Enabled = False
                    txtERgeprueftam.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfbDatum.Enabled = False
                    txtERfbDatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfbUser.Enabled = False
                    txtERfbUser.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfreivon.Enabled = False
                    txtERfreivon.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERfreidat.Enabled = False
                    txtERfreidat.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERrueckbehalt.Enabled = False
                    txtERrueckbehalt.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERverrechnbetr.Enabled = False
                    txtERverrechnbetr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERverrechnwv.Enabled = False
                    txtERverrechnwv.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERzahlbetrag.Enabled = False
                    txtERzahlbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERdatbezahlt.Enabled = False
                    txtERdatbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERloek.Enabled = False
                    txtERloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtERnetto5.Enabled = False
                    txtERnetto5.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERust5.Enabled = False
                    txtERust5.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERbrutto5.Enabled = False
                    txtERbrutto5.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERstoreid.Enabled = False
                    txtERstoreid.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtEReindat.Enabled = False
                    txtEReindat.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERbuchmon.Enabled = False
                    txtERbuchmon.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    ChkERbezahlt.Enabled = False
                    ChkERbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtER1net.Enabled = False
                    txtER1net.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtER1ust.Enabled = False
                    txtER1ust.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtER1bru.Enabled = False
                    txtER1bru.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    txtER2net.Enabled = False
                    txtER2net.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtER2ust.Enabled = False
                    txtER2ust.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtER2bru.Enabled = False
                    txtER2bru.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    cmdOK.Visible = False
                    Betrag1show.Visible = False
                    Betrag2show.Visible = False
                    txtERzahlziel.Visible = False
                    lblERzahlziel.Visible = False

            End Select


            'nur einmal laden (12-2016)
            recWV = recWV.Read_WVERTRAG(lERwvnr)

            ' recWV decides the mode below: found means the record belongs to a WVERTRAG, not
            ' found means a record without one. Its currency code fills all three xxxWcode labels,
            ' and WVintern is kept in Konzernauftrag for the copy into the VU fields later.
            If Not (recWV Is Nothing) Then
                xxxWcode1.Text = recWV.WVwcode
                xxxWcode2.Text = recWV.WVwcode
                xxxWcode3.Text = recWV.WVwcode
                Konzernauftrag = recWV.WVintern
            End If

            ' New record; both sub-branches set Me.Tag to "NEU", while the existing-record branch
            ' sets "UPD".
            If mRec Is Nothing Then     'neuer Satz

                If Not (recWV Is Nothing) Then

                    'entsprechend dem WV-Satz stellen, wenn WV-Nr übergeben wird (01.07.2013)
                    xxxERzahlziel.Value = recWV.WVzahlziel
                    ' The currency box is loaded from the WÄHRUNG code table and then set to the
                    ' WVERTRAG currency.
                    xxxERustproz.Value = recWV.WVustproz
                    xxxERwcode.DataSource = GBO.A_BO.LadeCodetabelle("WÄHRUNG", "A")
                    xxxERwcode.Text = recWV.WVwcode

                    'Aufbauende Rechnung
                    If recWV.WVreermittlung = "A" Then  'A = Aufbauende Rechnung
                        txtRechnungsermittlung.Text = "(aufbauende Rechnung)"
                    Else
                        txtRechnungsermittlung.Text = ""
                    End If

                    Dim rec As New GBO.WVERTRAG_BG
                    ' Reads the WVERTRAG_BG row with index 1 for lERwvnr. For a new record
                    ' HaftbriefVorhanden gets Date.MinValue for both dates, while the
                    ' existing-record branch passes the record's EReindat and ERfreidat.
                    rec = rec.Read_WVERTRAG_BG(lERwvnr, 1)
                    txtBankgarantie.Text = HaftbriefVorhanden(rec, Date.MinValue, Date.MinValue)

                    '   /neuen Eingangsrechnung erfassen 
                    TabControl.Tabs("NEW").Visible = False

                    Me.Tag = "NEU"
                    lblHeader.Text = "Eingangsrechnung erfassen"

                    txtERwvnr.Enabled = False
                    txtERwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERwvnr.Text = lERwvnr
                    txtERposnr.Enabled = False
                    txtERposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    ' The position number comes from ER_GetPosnr for this WVERTRAG, and then every
                    ' ER_EINBEHALTE row with the same wvnr and posnr is deleted so the new record
                    ' starts without entries. The delete filter reads txtERposnr.Value, so it has
                    ' to follow this assignment.
                    txtERposnr.Text = GBO.A_BO.ER_GetPosnr(recWV.WVwvnr)
                    'Einbehalte löschen 
                    GBO.A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value)

                    txtERprojektnr.Value = recWV.WVprojektnr
                    txtERprojektnr.Enabled = False
                    txtERprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    ' The baulos list depends on the project number set just above, and the gewerk
                    ' list depends on project, baulos and gewgruppe, so these assignments must
                    ' keep this order.
                    txtERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtERprojektnr.Value)
                    txtERbaulos.Text = recWV.WVbaulos

                    txtERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                    txtERgewgruppe.Text = recWV.WVgewgruppe

                    ' With no baulos text, the gewerk list is loaded with Nothing as the baulos
                    ' filter; otherwise it is filtered by the chosen baulos.
                    If txtERbaulos.Text Is Nothing Then
                        txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, Nothing, txtERgewgruppe.Value)
                    Else
                        txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, txtERbaulos.Text, txtERgewgruppe.Value)
                    End If

                    txtERgewerknr.Text = recWV.WVgewerknr

                    txtERadnr.Enabled = False
                    txtERadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERadnr.Text = recWV.WVadnr
                    txtERadnr.ButtonsRight.Clear()
                    txtERadnr.Size = New System.Drawing.Size(52, 20)

                    ' A new record with a WVERTRAG gets the unfiltered rechnungsart list and takes
                    ' eavorlagennr from the WVERTRAG.
                    txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("")
                    txtEReavorlagennr.Text = recWV.WVeavorlagenr

                    ' Amounts start at 0 and date and user fields start empty. The exceptions are
                    ' ustproz, skontotage1, skonto1 and zahlziel, which come from recWV, and both
                    ' user fields, which get gWinUser.
                    txtERerechnungsnr.Text = Nothing
                    txtERdatum.Text = Nothing
                    txtERnetto.Text = 0
                    txtERustproz.Text = recWV.WVustproz
                    txtERust.Text = 0
                    txtERbrutto.Text = 0
                    txtERskontotage1.Text = recWV.WVskontotage1
                    txtERskonto1.Text = recWV.WVskonto1
                    txtERskontotage2.Text = 0
                    txtERskonto2.Text = 0
                    txtERzahlziel.Value = recWV.WVzahlziel
                    txtERfaellig.Text = Nothing
                    txtERfaellig2.Text = Nothing
                    txtERnetto2.Text = 0
                    txtERust2.Text = 0
                    txtERbrutto2.Text = 0
                    txtERfbUser2.Text = Nothing
                    txtERfbDatum2.Text = Nothing
                    txtERgeprueft.Text = Nothing
                    txtERgeprueftam.Text = Nothing
                    txtERfreivon.Text = Nothing
                    txtERfreidat.Text = Nothing
                    txtERfbDatum.Text = Nothing
                    txtERfbUser.Text = Nothing
                    txtERrueckbehalt.Text = 0
                    txtERverrechnbetr.Text = 0
                    txtERverrechnwv.Text = 0

                    txtERnetto3.Text = 0    'da Felder nicht zu sehen sind, automatisch auf 0 stellen, damit Auftrag UST der Auszahlung reduziert
                    txtERust3.Text = 0
                    txtERbrutto3.Text = 0
                    txtERnetto4.Text = 0
                    txtERust4.Text = 0
                    txtERbrutto4.Text = 0

                    txtERzahlbetrag.Text = 0
                    txtERdatbezahlt.Text = Nothing
                    txtERbemerkung.Text = Nothing
                    txtERverrechnBem.Text = Nothing
                    txtERgfnummer.Value = 0
                    txtERgfnrpos.Value = 0
                    txtERstoreid.Value = 0
                    txtERgfnummer2.Value = 0
                    txtERgfnrpos2.Value = 0
                    txtERstoreid2.Value = 0
                    txtERprojektlfd.Value = 0
                    txtEReindat.Text = Nothing
                    txtERbuchmon.Text = Nothing
                    txtERloek.Text = Nothing
                    txtERaeda.Text = Nothing
                    txtERaeuser.Text = VELLENIA.syKonstanten.gWinUser
                    txtERerda.Text = Nothing
                    txtEReruser.Text = VELLENIA.syKonstanten.gWinUser
                    xxxERzahlbetrag.Text = 0
                    xxxERdatbezahlt.Text = Nothing
                    txtERnetto5.Text = 0
                    txtERust5.Text = 0
                    txtERbrutto5.Text = 0
                    txtERnetto6.Text = 0
                    txtERust6.Text = 0
                    txtERbrutto6.Text = 0
                    txtERnetto7.Text = 0
                    txtERust7.Text = 0
                    txtERbrutto7.Text = 0

                    txtER1net.Text = 0
                    txtER1ust.Text = 0
                    txtER1bru.Text = 0
                    txtER2net.Text = 0
                    txtER2ust.Text = 0
                    txtER2bru.Text = 0

                    ' chkERdgnrchk and its button are usable only when the WVERTRAG has WVdgnrchk
                    ' "J".
                    If recWV.WVdgnrchk <> "J" Then
                        chkERdgnrchk.Enabled = False
                        cmdDGNRchk.Enabled = False
                    Else
                        chkERdgnrchk.Enabled = True
                        cmdDGNRchk.Enabled = True
                    End If
                    txtERzahlziel.Visible = False
                    lblERzahlziel.Visible = False



                    ' ReverseCharge is reset on each call. Only WVrevCharge "J" sets it, shows the
                    ' label and stores "J" in txtERrevCharge; otherwise the label keeps its
                    ' previous visibility here.
                    ReverseCharge = False
                    If recWV.WVrevCharge = "J" Then
                        ReverseCharge = True
                        LabelReverseCharge.Visible = True
                        txtERrevCharge.Text = "J"
                    End If

                    ' The third code-table description of the chosen gewgruppe decides which pair
                    ' of project users is prefilled: "B" takes PJuserfibu and PJuserZF, and any
                    ' other value takes PJuserfibu2 and PJuserZF2.
                    If GBO.A_BO.LadeCodebezeichnung_3("GEWGRUPPE", txtERgewgruppe.Value, rPJ.PJland3) = "B" Then
                        txtERfbUser.Text = rPJ.PJuserfibu
                        txtERfbUser2.Text = rPJ.PJuserZF
                    Else
                        txtERfbUser.Text = rPJ.PJuserfibu2
                        txtERfbUser2.Text = rPJ.PJuserZF2
                    End If


                Else    '   /ohne Werkvertrag 

                    ' No WVERTRAG record: baulos, gewgruppe and gewerk are chosen in the xxx boxes
                    ' of the NEW tab, prefilled from the optional arguments, and the rechnungsart
                    ' list is loaded for "ER" and set to it.
                    Me.Tag = "NEU"

                    lblHeader.Text = "Eingangsrechnung ohne Werkvertrag"

                    cmdWVshow.Visible = False
                    cmdERdoc.Visible = False
                    cmdZFdoc.Visible = False

                    TabControl.Tabs("NEW").Visible = True
                    TabControl.Tabs("ER").Visible = False
                    TabControl.Tabs("ZF").Visible = False

                    txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("ER")
                    txtERrechnungsart.Text = "ER"
                    txtERprojektnr.Value = lERprojektnr
                    txtERprojektnr.Enabled = False
                    txtERprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

                    xxxERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtERprojektnr.Value)
                    xxxERbaulos.Text = lERbaulos
                    xxxERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                    xxxERgewgruppe.Text = lERgewgruppe
                    ' VB string comparison treats Nothing and "" as equal, so the default ""
                    ' argument also takes the branch without a baulos filter.
                    If lERbaulos = Nothing Then
                        xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, Nothing, xxxERgewgruppe.Text)
                    Else
                        xxxERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, xxxERbaulos.Text, xxxERgewgruppe.Text)
                    End If

                    xxxERgewerknr.Text = lERgewerknr
                    ' LadeEinbehalte(False) fills the eavorlagennr list, and its first entry is
                    ' preselected.
                    xxxEReavorlagennr.DataSource = GBO.A_BO.LadeEinbehalte(False)
                    xxxEReavorlagennr.SelectedIndex = 0


                    txtERadnr.Text = 0
                    xxxERwcode.DataSource = GBO.A_BO.LadeCodetabelle("WÄHRUNG", "A")
                    ' Defaults to the project currency read at the start; if no project number was
                    ' passed, gPJwcd still holds the value from an earlier read.
                    xxxERwcode.Text = VELLENIA.syKonstanten.gPJwcd

                    ' For any option value other than "J", the box is locked to that project
                    ' currency and its dropdown button is still drawn.
                    If GBO.Programmoptionen.PARKM5.x1 <> "J" Then                   'PARKM5.1 = "J" (Default)  ...  Währung manuell eingeben
                        xxxERwcode.Enabled = False
                        xxxERwcode.Appearance = VELLENIA.syKonstanten.gAppDisabled
                        xxxERwcode.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
                        xxxERwcode.Size = New System.Drawing.Size(36, 20)
                    End If

                    txtERskontotage1.Value = 0
                    txtERskonto1.Value = 0
                    txtERstoreid.Value = 0
                    txtERgfnummer.Value = 0
                    txtERgfnrpos.Value = 0
                    txtERstoreid2.Value = 0
                    txtERgfnummer2.Value = 0
                    txtERgfnrpos2.Value = 0
                    txtERprojektlfd.Value = 0

                    ' No WVERTRAG_BG row is read on this path, so the HaftbriefVorhanden result is
                    ' not shown.
                    lblBankgarantie.Visible = False
                    txtBankgarantie.Visible = False

                    txtRechnungsermittlung.Text = ""

                    chkERdgnrchk.Enabled = True
                    cmdDGNRchk.Enabled = True

                    Betrag2MwstSatz.Visible = False

                End If

                ' Prefill from lELO; it runs after either kind of new record has been set up. The
                ' address is locked to ELOadnr, and the two dates are taken only when past the
                ' cut-off literal, so unset dates are ignored.
                If Not nELO Is Nothing Then
                    With nELO
                        xxxERadnr.Value = .ELOadnr
                        xxxERadnr.Enabled = False
                        xxxERadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                        xxxSUBE1.Text = GBO.ADRESSE.GetF_ADsube(.ELOadnr, False)
                        If .ELOdatum > #1/1/2000# Then txtEReindat.Value = .ELOdatum
                        If .ELOredat > #1/1/2000# Then txtERdatum.Value = .ELOredat
                        txtERerechnungsnr.Value = .ELOrenr
                        txtERnetto.Value = .ELOnetto
                        txtERnetto2.Value = .ELOnetto
                        txtERprojektlfd.Value = .ELObarcode
                        ' Brutto is netto plus MathRound(netto × ustproz / 100, 2), passed through
                        ' Runden, and ust is then brutto minus netto, so any change made by Runden
                        ' lands in ust. For example, netto 1000 at 19 gives 1000 + 190.00 = 1190
                        ' before Runden. The second amounts are computed the same way.
                        txtERbrutto.Value = Runden(CDbl(txtERnetto.Value + VELLENIA.syFunktionen.MathRound(txtERnetto.Value * txtERustproz.Value / 100, 2)))
                        txtERust.Value = txtERbrutto.Value - txtERnetto.Value
                        txtERbrutto2.Value = Runden(CDbl(txtERnetto2.Value + VELLENIA.syFunktionen.MathRound(txtERnetto2.Value * txtERustproz.Value / 100, 2)))
                        txtERust2.Value = txtERbrutto2.Value - txtERnetto2.Value
                        txtERbemerkung.Text = .ELOkommentar
                        cmdERdoc.ContextMenu = Nothing
                        ' Calls the Leave handler directly with Nothing for sender and e, so
                        ' whatever it does for a typed address number also runs for the prefilled
                        ' one.
                        xxxERadnr_Leave(Nothing, Nothing)
                    End With
                End If


                ' A new record always starts unchecked here, whatever the box showed before.
                ChkERbezahlt.Checked = False

            Else     'nicht neu 

                ' Existing record with a WVERTRAG: the rechnungsart list is unfiltered and the
                ' address is locked to mRec.ERadnr.
                If Not recWV Is Nothing Then
                    'entsprechend dem WV-Satz stellen, wenn WV-Nr übergeben wird (02.11.2013)
                    txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("")

                    'Aufbauende Rechnung
                    If recWV.WVreermittlung = "A" Then  'A = Aufbauende Rechnung
                        txtRechnungsermittlung.Text = "(aufbauende Rechnung)"
                    Else
                        txtRechnungsermittlung.Text = ""
                    End If

                    Dim rec As New GBO.WVERTRAG_BG
                    rec = rec.Read_WVERTRAG_BG(lERwvnr, 1)
                    ' Unlike the new case, the record's EReindat and ERfreidat are passed to
                    ' HaftbriefVorhanden.
                    txtBankgarantie.Text = HaftbriefVorhanden(rec, mRec.EReindat, mRec.ERfreidat)

                    If recWV.WVdgnrchk <> "J" Then
                        chkERdgnrchk.Enabled = False
                        cmdDGNRchk.Enabled = False
                    Else
                        chkERdgnrchk.Enabled = True
                        cmdDGNRchk.Enabled = True
                    End If
                    txtERzahlziel.Visible = False
                    lblERzahlziel.Visible = False

                    txtERadnr.Enabled = False
                    txtERadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERadnr.ButtonsRight.Clear()
                    txtERadnr.Size = New System.Drawing.Size(52, 20)
                    txtERadnr.Text = mRec.ERadnr

                Else
                    ' Existing record without a WVERTRAG: the currency labels come from
                    ' mRec.ERwcode, because recWV did not set them.
                    txtERrechnungsart.DataSource = GBO.A_BO.LadeCodetabelle_RECHNUNGSART("ER")
                    cmdWVshow.Visible = False
                    txtRechnungsermittlung.Visible = False
                    lblBankgarantie.Visible = False
                    txtBankgarantie.Visible = False
                    chkERdgnrchk.Enabled = True
                    cmdDGNRchk.Enabled = True

                    xxxWcode1.Text = mRec.ERwcode
                    xxxWcode2.Text = mRec.ERwcode
                    xxxWcode3.Text = mRec.ERwcode


                    txtERadnr.Text = mRec.ERadnr
                    ' The address stays editable only while both ERgfnummer and ERgfnummer2 are 0;
                    ' once either is set, it is locked.
                    If mRec.ERgfnummer <> 0 Or mRec.ERgfnummer2 <> 0 Then
                        txtERadnr.Enabled = False
                        txtERadnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                        txtERadnr.ButtonsRight.Clear()
                        txtERadnr.Size = New System.Drawing.Size(52, 20)
                    End If
                End If

                ' Applies to every existing record: wvnr, posnr, projekt, baulos, gewgruppe,
                ' gewerk and rechnungsart are shown but locked.
                TabControl.Tabs("NEW").Visible = False
                Me.Tag = "UPD"

                lblHeader.Text = "Eingangsrechnung ändern"

                'verrechneter WV, es soll auch keine Änderung vorgenommen werden können (27.05.2013)
                txtERwvnr.Enabled = False
                txtERwvnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERwvnr.Text = mRec.ERwvnr
                txtERposnr.Enabled = False
                txtERposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERposnr.Text = mRec.ERposnr
                txtERprojektnr.Enabled = False
                txtERprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERprojektnr.Value = mRec.ERprojektnr

                ' The project is read again from the record itself, so PJland3 for the gewgruppe
                ' list and the global currency match the stored record even when lERprojektnr was
                ' 0 or different.
                rPJ = rPJ.Read_PROJEKT(mRec.ERprojektnr)
                VELLENIA.syKonstanten.gPJwcd = rPJ.PJwcd
                txtERbaulos.Enabled = False
                txtERbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERbaulos.DataSource = GBO.A_BO.LadeBaulose(txtERprojektnr.Value)
                txtERbaulos.Text = mRec.ERbaulos
                txtERgewgruppe.Enabled = False
                txtERgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled

                txtERgewgruppe.DataSource = GBO.A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                txtERgewgruppe.Text = mRec.ERgewgruppe
                txtERgewerknr.Enabled = False
                txtERgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                If txtERbaulos.Text Is Nothing Then
                    txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, Nothing, txtERgewgruppe.Value)
                Else
                    txtERgewerknr.DataSource = GBO.A_BO.LadeGewerke(txtERprojektnr.Text, txtERbaulos.Text, txtERgewgruppe.Value)
                End If
                txtERgewerknr.Text = mRec.ERgewerknr
                txtERrechnungsart.Enabled = False
                txtERrechnungsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERrechnungsart.Text = mRec.ERrechnungsart
                txtEReavorlagennr.Text = mRec.EReavorlagennr
                txtERerechnungsnr.Text = mRec.ERerechnungsnr
                ' Date boxes are written only for values past the cut-off literal, so unset stored
                ' dates leave the boxes empty; the same guard is used for every date below.
                If mRec.ERdatum > #1/1/1900# Then txtERdatum.Text = mRec.ERdatum
                txtERnetto.Text = mRec.ERnetto
                txtERustproz.Text = mRec.ERustproz
                txtERust.Text = mRec.ERust
                txtERbrutto.Text = mRec.ERbrutto
                txtERskontotage1.Text = mRec.ERskontotage1
                txtERskonto1.Text = mRec.ERskonto1
                txtERskontotage2.Text = mRec.ERskontotage2
                txtERskonto2.Text = mRec.ERskonto2

                txtERzahlziel.Value = mRec.ERzahlziel       'immer anzeigen
                txtERprfrist.Value = mRec.ERprfrist         'immer anzeigen

                If mRec.ERfaellig > #1/1/1900# Then txtERfaellig.Text = mRec.ERfaellig
                If mRec.ERfaellig2 > #1/1/1900# Then txtERfaellig2.Text = mRec.ERfaellig2
                txtERnetto2.Text = mRec.ERnetto2
                txtERust2.Text = mRec.ERust2
                txtERbrutto2.Text = mRec.ERbrutto2
                txtER1net.Value = mRec.ER1net
                txtER1ust.Value = mRec.ER1ust
                txtER2net.Value = mRec.ER2net
                txtER2ust.Value = mRec.ER2ust

                txtERnavs.Value = mRec.ERnavs
                txtERrrBrutto.Value = mRec.ERrrBrutto
                txtERrlnetto.Value = mRec.ERrlNetto
                txtERrlUst.Value = mRec.ERrlUst
                txtERrlBrutto.Value = mRec.ERrlBrutto
                txtERskNetto.Value = mRec.ERskNetto
                txtERskUst.Value = mRec.ERskUst
                txtERskBrutto.Value = mRec.ERskBrutto
                txtERhrBrutto.Value = mRec.ERhrBrutto


                ' Me.Tag is always "UPD" at this point, so the copy into the VU fields depends
                ' only on WVintern being "J" and rechnungsart being SR, TR, ER or RR.
                If (Konzernauftrag = "J" And Me.Tag = "UPD") And (txtERrechnungsart.Text = "SR" Or txtERrechnungsart.Text = "TR" Or txtERrechnungsart.Text = "ER" Or txtERrechnungsart.Text = "RR") Then
                    txtERnetto2VU.Text = mRec.ERnetto2
                    txtERust2VU.Text = mRec.ERust2
                    txtERbrutto2VU.Text = mRec.ERbrutto2
                End If

                If mRec.EReindat > #1/1/1900# Then txtEReindat.Text = mRec.EReindat
                If mRec.ERbuchmon > #1/1/1900# Then txtERbuchmon.Text = mRec.ERbuchmon

                txtERfbUser2.Text = mRec.ERfbUser2
                If mRec.ERfbDatum2 > #1/1/1900# Then txtERfbDatum2.Text = mRec.ERfbDatum2

                txtERgeprueft.Text = mRec.ERgeprueft
                txtERfreivon.Text = mRec.ERfreivon
                If mRec.ERfreidat > #1/1/1900# Then txtERfreidat.Text = mRec.ERfreidat

                txtERfbUser.Text = mRec.ERfbUser
                If mRec.ERfbDatum > #1/1/1900# Then txtERfbDatum.Text = mRec.ERfbDatum

                If mRec.ERdgnrchk = "J" Then
                    chkERdgnrchk.Checked = True
                Else
                    chkERdgnrchk.Checked = False
                End If

                txtERrueckbehalt.Text = mRec.ERrueckbehalt
                txtERverrechnbetr.Text = mRec.ERverrechnbetr
                txtERverrechnwv.Text = mRec.ERverrechnwv
                txtERnetto3.Text = mRec.ERnetto3
                txtERust3.Text = mRec.ERust3
                txtERbrutto3.Text = mRec.ERbrutto3
                txtERnetto4.Text = mRec.ERnetto4
                txtERust4.Text = mRec.ERust4
                txtERbrutto4.Text = mRec.ERbrutto4

                If mRec.ERdatbezahlt > #1/1/1900# Then txtERdatbezahlt.Text = mRec.ERdatbezahlt
                txtERzahlbetrag.Text = mRec.ERzahlbetrag
                txtERbemerkung.Text = mRec.ERbemerkung
                txtERverrechnBem.Text = mRec.ERverrechnBem

                'ER_nn
                txtERgfnummer.Value = mRec.ERgfnummer
                txtERgfnrpos.Value = mRec.ERgfnrpos
                txtERstoreid.Value = mRec.ERstoreid
                txtERgfnummer2.Value = mRec.ERgfnummer2
                txtERgfnrpos2.Value = mRec.ERgfnrpos2
                txtERstoreid2.Value = mRec.ERstoreid2
                txtERprojektlfd.Value = mRec.ERprojektlfd
                txtERloek.Text = mRec.ERloek

                If mRec.ERaeda > #1/1/1900# Then txtERaeda.Text = mRec.ERaeda
                txtERaeuser.Text = mRec.ERaeuser

                If mRec.ERerda > #1/1/1900# Then txtERerda.Text = mRec.ERerda
                txtEReruser.Text = mRec.EReruser

                txtERnetto5.Text = mRec.ERnetto5
                txtERust5.Text = mRec.ERust5
                txtERbrutto5.Text = mRec.ERbrutto5
                txtERnetto6.Text = mRec.ERnetto6
                txtERust6.Text = mRec.ERust6
                txtERbrutto6.Text = mRec.ERbrutto6
                txtERnetto7.Text = mRec.ERnetto7
                txtERust7.Text = mRec.ERust7
                txtERbrutto7.Text = mRec.ERbrutto7

                ReverseCharge = False
                ' Both the flag and the label follow ERrevCharge: any value other than "J" hides
                ' the label.
                If mRec.ERrevCharge = "J" Then ReverseCharge = True
                LabelReverseCharge.Visible = ReverseCharge
                txtERrevCharge.Text = mRec.ERrevCharge

                ChkERbezahlt.Checked = mRec.Erbezahlt

                ' ERarknr > 0 forced read-only mode above. These approval boxes are enabled again,
                ' and setting Appearance to Nothing drops the disabled look. The
                ' ERPrüfenUndFreigeben rules further down can lock the date and user fields again.
                If mRec.ERarknr > 0 Then                                'mit Rechnung in Fibukreis
                    txtERfbUser2.Enabled = True                         'Freigabe ZF
                    txtERfbUser2.Appearance = Nothing
                    txtERfbDatum2.Enabled = True
                    txtERfbDatum2.Appearance = Nothing

                    txtERgeprueft.Enabled = True                       'Freigabe Buchhaltung
                    txtERgeprueft.Appearance = Nothing
                    txtERgeprueftam.Enabled = True
                    txtERgeprueftam.Appearance = Nothing
                    txtERfbDatum.Enabled = True
                    txtERfbDatum.Appearance = Nothing
                    txtERfbUser.Enabled = True
                    txtERfbUser.Appearance = Nothing
                End If


            End If       'nicht neu


            ' Only with a WVERTRAG number: three lists of the same WVERTRAG's earlier positions
            ' (ERposnr below this one) are loaded, sorted by ERdatum and position. lERr and lERz
            ' leave out rechnungsart ER and RR, while lERza takes every kind. Each load reads the
            ' global gSQLwhere, so the filter has to be set right before each call. For example,
            ' wvnr 500 with posnr 4 selects positions 1 to 3.
            If lERwvnr <> 0 Then

                VELLENIA.syKonstanten.gSQLwhere = "WHERE ERwvnr = " & txtERwvnr.Value & " AND ERposnr < " & txtERposnr.Value & " AND ERrechnungsart <> 'ER' AND ERrechnungsart <> 'RR' ORDER BY ERdatum, ERposnr"
                lERr.Load_ER_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

                VELLENIA.syKonstanten.gSQLwhere = "WHERE ERwvnr = " & txtERwvnr.Value & " AND ERposnr < " & txtERposnr.Value & " AND ERrechnungsart <> 'ER' AND ERrechnungsart <> 'RR' ORDER BY ERdatum, ERPOSNR"
                lERz.Load_ER_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

                VELLENIA.syKonstanten.gSQLwhere = "WHERE ERwvnr = " & txtERwvnr.Value & " AND ERposnr < " & txtERposnr.Value & " ORDER BY ERdatum, ERPOSNR"
                lERza.Load_ER_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)

            End If

            ' The names are looked up from the box values, so they match whichever branch filled
            ' them.
            xxxPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtERprojektnr.Value)
            txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(txtERadnr.Value, False)
            VELLENIA.syKonstanten.gSQLlimit = ""
            ' Selects ER_EINBEHALTE rows of this wvnr and posnr with EREabzugsart '1'; gSQLlimit
            ' was cleared just before, after the loads above had used it.
            VELLENIA.syKonstanten.gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart ='1'"
            mER_EINBEHALTEListe.Load_ER_EINBEHALTE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

            ' When at least one such row exists, txtERnetto2 becomes derived: it is locked, reset
            ' to txtERnetto and reduced by each EREbetrag. For example, netto 1000 with rows of 50
            ' and 30 gives 920. This replaces both the stored ERnetto2 and any lELO prefill; the
            ' loop reads the list with indexes starting at 1.
            If mER_EINBEHALTEListe.Count_ER_EINBEHALTE > 0 Then
                txtERnetto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtERnetto2.Enabled = False

                txtERnetto2.Value = txtERnetto.Value    'Betragswert einsetzen und den Einbehalt abziehen

                For lx As Long = 1 To mER_EINBEHALTEListe.Count_ER_EINBEHALTE
                    Dim ER_EINBEHALTE As New GBO.ER_EINBEHALTE
                    ER_EINBEHALTE = mER_EINBEHALTEListe.Get_ER_EINBEHALTE(lx)
                    txtERnetto2.Value = txtERnetto2.Value - ER_EINBEHALTE.EREbetrag
                Next

            End If

            ' Whatever the mode, baulos, gewgruppe and gewerk end up locked, which also covers the
            ' new-record path with a WVERTRAG, where they were only filled.
            txtERbaulos.Enabled = False
            txtERbaulos.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtERgewgruppe.Enabled = False
            txtERgewgruppe.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtERgewerknr.Enabled = False
            txtERgewerknr.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' With a non-zero WVERTRAG rate both brutto boxes are locked; a rate of 0 or no
            ' WVERTRAG keeps them editable.
            If Not (recWV Is Nothing) Then
                If recWV.WVustproz <> 0 Then
                    txtERbrutto.Enabled = False
                    txtERbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    txtERbrutto2.Enabled = False
                    txtERbrutto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                End If
            End If

            ' Due dates are always read-only here. The paid amount and date are mirrored into
            ' locked xxx copies of txtERzahlbetrag and txtERdatbezahlt.
            txtERfaellig.Enabled = False
            txtERfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtERfaellig2.Enabled = False
            txtERfaellig2.Appearance = VELLENIA.syKonstanten.gAppDisabled

            xxxERzahlbetrag.Enabled = False
            xxxERzahlbetrag.Appearance = VELLENIA.syKonstanten.gAppDisabled
            xxxERzahlbetrag.Text = txtERzahlbetrag.Text

            xxxERdatbezahlt.Enabled = False
            xxxERdatbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled
            xxxERdatbezahlt.Text = txtERdatbezahlt.Text

            Dim ks As String
            ' ks comes from the PROJEKTART code table for the project type. When it is not exactly
            ' 2 characters, the fallback is PARKM6.x4 followed by "N", and only the first
            ' character becomes ERPrüfenUndFreigeben. For example, "JN" gives "J", and a fallback
            ' with PARKM6.x4 "2" gives "2N", so "2".
            ks = GBO.A_BO.LadeCodebezeichnung_2("PROJEKTART", rPJ.PJprojektart, "A")
            If Len(ks) <> 2 Then
                ks = GBO.Programmoptionen.PARKM6.x4 + "N"
            End If
            ERPrüfenUndFreigeben = ks.Substring(0, 1)

            ' Mode "N": the fbUser row is hidden, and the freivon, fbUser2, faellig and paid rows
            ' move up to fixed pixel positions with a new tab order.
            If ERPrüfenUndFreigeben = "N" Then
                lblERfreivon.Location = New Point(9, 405)
                txtERfreivon.Location = New Point(176, 405)
                txtERfreidat.Location = New Point(424, 405)
                txtERfreivon.TabIndex = 10
                txtERfreidat.TabIndex = 11

                lblERfbuser2.Location = New Point(9, 431)
                txtERfbUser2.Location = New Point(176, 431)
                txtERfbDatum2.Location = New Point(424, 431)
                txtERfbUser2.TabIndex = 12
                txtERfbDatum2.TabIndex = 13

                lblERfbuser.Visible = False
                txtERfbUser.Visible = False
                txtERfbDatum.Visible = False

                lblERfaellig.Location = New Point(9, 460)
                txtERfaellig2.Location = New Point(176, 460)
                txtERfaellig.Location = New Point(298, 460)
                txtERzahlziel.Location = New Point(424, 460)
                lblERzahlziel.Location = New Point(460, 460)

                lblERdatbezahlt.Location = New Point(9, 486)
                xxxERdatbezahlt.Location = New Point(176, 486)
                xxxERzahlbetrag.Location = New Point(298, 486)
                lblERbezahlt.Location = New Point(424, 486)
                ChkERbezahlt.Location = New Point(505, 486)

            End If

            ' Mode "J": fbDatum is locked, and fbUser is locked too once a date past the cut-off
            ' is present, so a dated approval cannot be changed in this control.
            If ERPrüfenUndFreigeben = "J" Then
                txtERfbDatum.Enabled = False
                txtERfbDatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                If txtERfbDatum.Value > #1/1/1900# Then
                    txtERfbUser.Enabled = False
                    txtERfbUser.Appearance = VELLENIA.syKonstanten.gAppDisabled
                End If
            End If

            ' Mode "2" applies the same rule to both approval pairs.
            If ERPrüfenUndFreigeben = "2" Then
                txtERfbDatum.Enabled = False
                txtERfbDatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                If txtERfbDatum.Value > #1/1/1900# Then
                    txtERfbUser.Enabled = False
                    txtERfbUser.Appearance = VELLENIA.syKonstanten.gAppDisabled
                End If

                txtERfbDatum2.Enabled = False
                txtERfbDatum2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                If txtERfbDatum2.Value > #1/1/1900# Then
                    txtERfbUser2.Enabled = False
                    txtERfbUser2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                End If
            End If

            ' The brutto boxes of both amount rows are always locked.
            txtER1bru.Enabled = False
            txtER1bru.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtER2bru.Enabled = False
            txtER2bru.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' Records with a WVERTRAG hide both Betrag show controls and the second rate. Without
            ' one, if both txtER1net and txtER2net are non-zero, Betrag1MwstSatz and Betrag2show
            ' are hidden; otherwise Betrag2MwstSatz and Betrag1show are hidden.
            If txtERwvnr.Value > 0 Then
                Betrag1show.Visible = False
                Betrag2show.Visible = False
                Betrag2MwstSatz.Visible = False
            Else
                If txtER1net.Value <> 0 And txtER2net.Value <> 0 Then
                    Betrag1MwstSatz.Visible = False
                    Betrag2show.Visible = False
                Else
                    Betrag2MwstSatz.Visible = False
                    Betrag1show.Visible = False
                End If
            End If


            ' The embedded list is filled for this wvnr and posnr and receives gSec, so it follows
            ' the same access level.
            Er_einbehalte_LST_EREwvnr2.Er_einbehalte_LST_EREwvnr_show(txtERwvnr.Value, txtERposnr.Value, gSec)

            ' For rechnungsart "HR", the two netto ValueChanged handlers are run once with Nothing
            ' arguments, after LoadData has turned True.
            LoadData = True
            If txtERrechnungsart.Text = "HR" Then
                txtERnetto_ValueChanged(Nothing, Nothing)
                txtERnetto2_ValueChanged(Nothing, Nothing)
            End If


            '   BEZEICHNUNGEN
            If GBO.Programmoptionen.PARKM5.x5 <> "" Then lblERbezahlt.Text = GBO.Programmoptionen.PARKM5.x5

            ' When PARKM8.x6 is "J", the first item of context_cmdER is shown and the projektlfd
            ' box is labelled Barcode; a positive value gets the ###-#### format unless gELO is
            ' set.
            If GBO.Programmoptionen.PARKM8.x6 = "J" Then
                context_cmdER.MenuItems(0).Visible = True   'ELO-Menü
                lblERprojektlfd.Text = "Barcode"
                If txtERprojektlfd.Value > 0 And Not VELLENIA.syKonstanten.gELO Then
                    txtERprojektlfd.FormatString = "###-####"
                End If
            End If

            ' With gELO set, a matching ER_ELO row for this wvnr and posnr removes cmdERdoc's
            ' context menu.
            If VELLENIA.syKonstanten.gELO Then  'wenn zentrale Verwaltung und ein Barcode von ELO gedruckt da
                lblERprojektlfd.Text = "Barcode"
                Dim rec_ELO As New GBO.ER_ELO
                rec_ELO = rec_ELO.Read_ER_ELO_ER(txtERwvnr.Value, txtERposnr.Value)
                If Not rec_ELO Is Nothing Then
                    cmdERdoc.ContextMenu = Nothing
                End If
            End If

            'Scancenter löschen, kein Zugriff auf ELO
            If gSec = 1 Then
                ' In read-only mode, the context menus of the address button and both document
                ' buttons are removed.
                cmdADshow.ContextMenu = Nothing
                cmdERdoc.ContextMenu = Nothing
                cmdZFdoc.ContextMenu = Nothing
            End If

            'Zusatzfreigabe über CustomerOptions35 J
            If txtERfbUser2.Enabled = False And VELLENIA.syKonstanten.gCustOpt35 <> "J" Then
                ' cmdERdoc's menu is also dropped when txtERfbUser2 ended up disabled, unless
                ' gCustOpt35 is "J".
                cmdERdoc.ContextMenu = Nothing
            End If

            ' cmdOK is shown only outside read-only mode, and this method always hides cmdOKSE.
            cmdOK.Visible = (gSec <> "1")
            cmdOKSE.Visible = False

        Catch ex As Exception
            ' Any exception stops the remaining setup and is shown with its full text; fields set
            ' before it keep their values.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ER_DTL_show")
        End Try

    End Sub

End Class
