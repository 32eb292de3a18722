' Fills the work-contract detail form for a new contract or an existing one, chosen by whether the
' record carried in the event arguments is Nothing. It reads the project first and then applies
' the user's security level. Next it fills the combo boxes from A_BO and either writes defaults or
' copies the record's fields. Further locks depend on how many invoices exist and on program
' options. Finally it loads the child lists, the attachment count, the bank guarantee and the
' document-template menus, and sets LoadData back to True only if every step succeeded.
Imports GBO
Imports System.Windows.Forms
Imports System.Net.Mail
Imports VELLENIA.syKonstanten
Imports TelsaLio.Models
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class WVERTRAG_DTL
    Inherits UserControl

    '================================================
    ' Auswählen WERKVERTRAGs
    '================================================
    Public Sub WVERTRAG_DTL_show(ByVal sender As System.Object, e As EventArgs, ByVal lWVprojektnr As Long, ByVal lWVbaulos As String, ByVal lWVgewgruppe As String, ByVal lWVgewerknr As String)
        ' Receives the attachment count further down and sets the caption of the "Anlagen" tab.
        Dim s As Long = 0L

        ' Stays False while the controls are being filled. It is only set True at the very end of
        ' the Try block, so an exception or the early exit for security level "0" leaves it False.
        LoadData = False

        ' Projektdaten holen  
        rPJ = rPJ.Read_PROJEKT(lWVprojektnr)
        ' The project's currency code goes into a global, and new contracts use it as their
        ' default currency. The project read above runs outside the Try, so a failure there is not
        ' caught by this method's handler.
        VELLENIA.syKonstanten.gPJwcd = rPJ.PJwcd

        ' *** HEADER Angeben 
        txtPJNAME.Text = rPJ.PJname

        ' Every step from here on is covered by the handler at the end, which shows the exception
        ' and leaves LoadData False.
        Try
            WVERTRAG_DTL_colors()
            TabControl.Tabs("unsichtbar").Visible = False

            ' The security level is a string for the current Windows user and the area "WVERTRAG".
            ' Only "0" and "1" are handled below; any other value leaves the controls editable as
            ' designed.
            gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WVERTRAG")
            ' This is set before the security check, so it already holds "exit" when level "0"
            ' leaves the method early.
            VELLENIA.syKonstanten.gCmdRC = "exit"

            ' CType throws if e is not a WVERTRAG_Args; the handler below catches that. A Nothing
            ' result from WVERTRAG_Get selects the new-record branch.
            Dim args As WVERTRAG_Args = CType(e, WVERTRAG_Args)
            mRec = args.WVERTRAG_Get()

            ' Level "0" leaves at once: no field is filled, the OK button keeps its design state,
            ' and LoadData stays False.
            Select Case gSec
                Case "0"
                    ' GUI sperren
                    Exit Sub
                ' Read-only mode disables every input and gives it the disabled appearance, but
                ' the fields are still filled below so the user can view them. Nothing later in
                ' this method sets Enabled back to True, so these locks hold for the whole load.
                Case "1"
                    ' ReadOnly
                    ' GUI sperren
                    txtWVwvnr.Enabled = False
                    txtWVwvnr.Appearance = gAppDisabled
                    txtWVprojektnr.Enabled = False
                    txtWVprojektnr.Appearance = gAppDisabled
                    txtWVbaulos.Enabled = False
                    txtWVbaulos.Appearance = gAppDisabled
                    txtWVgewgruppe.Enabled = False
                    txtWVgewgruppe.Appearance = gAppDisabled
                    txtWVgewerknr.Enabled = False
                    txtWVgewerknr.Appearance = gAppDisabled
                    txtWVadnr.Enabled = False
                    txtWVadnr.Appearance = gAppDisabled
                    txtWVvertragsnr.Enabled = False
                    txtWVvertragsnr.Appearance = gAppDisabled
                    txtWVvertragsdat.Enabled = False
                    txtWVvertragsdat.Appearance = gAppDisabled
                    txtWVangebotnr.Enabled = False
                    txtWVangebotnr.Appearance = gAppDisabled
                    txtWVangebotdat.Enabled = False
                    txtWVangebotdat.Appearance = gAppDisabled
                    txtWVvs_netto.Enabled = False
                    txtWVvs_netto.Appearance = gAppDisabled
                    txtWVustproz.Enabled = False
                    txtWVustproz.Appearance = gAppDisabled
                    txtWVvs_brutto.Enabled = False
                    txtWVvs_brutto.Appearance = gAppDisabled
                    txtWVreermittlung.Enabled = False
                    txtWVreermittlung.Appearance = gAppDisabled
                    txtWVskontotage1.Enabled = False
                    txtWVskontotage1.Appearance = gAppDisabled
                    txtWVskonto1.Enabled = False
                    txtWVskonto1.Appearance = gAppDisabled
                    txtWVskontotage2.Enabled = False
                    txtWVskontotage2.Appearance = gAppDisabled
                    txtWVskonto2.Enabled = False
                    txtWVskonto2.Appearance = gAppDisabled
                    txtWVzahlziel.Enabled = False
                    txtWVzahlziel.Appearance = gAppDisabled
                    txtWVzahlzielTR.Enabled = False
                    txtWVzahlzielTR.Appearance = gAppDisabled
                    txtWVeavorlagenr.Enabled = False
                    txtWVeavorlagenr.Appearance = gAppDisabled
                    txtWVabnahmedatum.Enabled = False
                    txtWVabnahmedatum.Appearance = gAppDisabled
                    txtWVgarantie.Enabled = False
                    txtWVgarantie.Appearance = gAppDisabled
                    txtWVnt_netto.Enabled = False
                    txtWVnt_netto.Appearance = gAppDisabled
                    txtWVnt_brutto.Enabled = False
                    txtWVnt_brutto.Appearance = gAppDisabled
                    txtWVgfnummer.Enabled = False
                    txtWVgfnummer.Appearance = gAppDisabled
                    txtWVgfnrpos.Enabled = False
                    txtWVgfnrpos.Appearance = gAppDisabled
                    txtWVgfnummer2.Enabled = False
                    txtWVgfnummer2.Appearance = gAppDisabled
                    txtWVgfnrpos2.Enabled = False
                    txtWVgfnrpos2.Appearance = gAppDisabled
                    txtWVloek.Enabled = False
                    txtWVloek.Appearance = gAppDisabled
                    txtWVbemerkung.Enabled = False
                    txtWVbemerkung.Appearance = gAppDisabled
                    txtWVarbeiten.Enabled = False
                    txtWVarbeiten.Appearance = gAppDisabled
                    txtWVarbeitenCode.Enabled = False
                    txtWVarbeitenCode.Appearance = gAppDisabled
                    txtWVvergabe.Enabled = False
                    txtWVvergabe.Appearance = gAppDisabled
                    txtWVtrfrist.Enabled = False
                    txtWVtrfrist.Appearance = gAppDisabled
                    txtWVsrfrist.Enabled = False
                    txtWVsrfrist.Appearance = gAppDisabled
                    txtWVarbbeginn.Enabled = False
                    txtWVarbbeginn.Appearance = gAppDisabled
                    txtWVfertigstellung.Enabled = False
                    txtWVfertigstellung.Appearance = gAppDisabled
                    txtWVmemo1.Enabled = False
                    txtWVmemo1.Appearance = gAppDisabled
                    txtWVmemo2.Enabled = False
                    txtWVmemo2.Appearance = gAppDisabled
                    txtWVbauleiter.Enabled = False
                    txtWVbauleiter.Appearance = gAppDisabled
                    ChkWVstatus.Enabled = False
                    ChkWVstatus.Appearance = gAppDisabled
                    txtWVBadnrbank.Enabled = False
                    txtWVBadnrbank.Appearance = gAppDisabled
                    txtWVBadnrbankP.Enabled = False
                    txtWVBadnrbankP.Appearance = gAppDisabled
                    txtWVBbetrag.Enabled = False
                    txtWVBbetrag.Appearance = gAppDisabled
                    txtWVBdatausgestellt.Enabled = False
                    txtWVBdatausgestellt.Appearance = gAppDisabled
                    txtWVBdatablauf.Enabled = False
                    txtWVBdatablauf.Appearance = gAppDisabled
                    txtWVBdatrueckgabe.Enabled = False
                    txtWVBdatrueckgabe.Appearance = gAppDisabled
                    txtWVhaftrl.Enabled = False
                    txtWVhaftrl.Appearance = gAppDisabled
                    txtWVhaftrlbez.Enabled = False
                    txtWVhaftrlbez.Appearance = gAppDisabled
                    txtWVeinbehalte.Enabled = False
                    txtWVeinbehalte.Appearance = gAppDisabled
                    chkWVintern.Enabled = False
                    chkWVintern.Appearance = gAppDisabled
                    chkWVrevCharge.Enabled = False
                    chkWVrevCharge.Appearance = gAppDisabled
                    chkWVdgnrchk.Enabled = False
                    chkWVdgnrchk.Appearance = gAppDisabled
                    txtWVwcode.Enabled = False
                    txtWVwcode.Appearance = gAppDisabled
                    txtWVhaftrldat.Enabled = False
                    txtWVhaftrldat.Appearance = gAppDisabled
                    ' Hiding OK is what actually stops a save in read-only mode.
                    cmdOK.Visible = False ' Kein Save
            End Select

            ' Marks a new record; the "NEU" tag is checked again near the end to hide the WV3 tab.
            If mRec Is Nothing Then
                ' Neuer Eintrag 
                Tag = "NEU"

                ' *** HEADER Angeben 
                lblHeader.Text = rPJ.PJname

                ' neue wvnr holen
                txtWVwvnr.Text = A_BO.GetNewRecordID("WV")
                ' The new number comes from A_BO.GetNewRecordID("WV") and can never be edited by
                ' the user.
                txtWVwvnr.Enabled = False
                txtWVwvnr.Appearance = gAppDisabled

                txtWVprojektnr.Text = lWVprojektnr
                ' A project number of 0 means the caller gave none, so the field stays editable;
                ' any other value is fixed.
                If lWVprojektnr <> 0 Then
                    txtWVprojektnr.Enabled = False
                    txtWVprojektnr.Appearance = gAppDisabled
                End If

                ' *** Baulose laden 
                txtWVbaulos.DataSource = A_BO.LadeBaulose(lWVprojektnr)
                ' Cleared after the data source is bound so that no list entry is preselected.
                txtWVbaulos.Text = Nothing
                ' A given trade group fixes the Baulos too, even an empty one.
                If lWVbaulos <> "" Or lWVgewgruppe <> "" Then
                    txtWVbaulos.Enabled = False
                    txtWVbaulos.Appearance = gAppDisabled
                    txtWVbaulos.Value = lWVbaulos
                End If

                '  *** Gewerke laden 
                txtWVgewgruppe.DataSource = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                txtWVgewgruppe.Text = Nothing
                ' A given trade group also loads the Gewerk list, filtered by project, Baulos and
                ' the group's DataValue. The value must match an entry of the group list so that
                ' SelectedItem is set.
                If lWVgewgruppe <> "" Then
                    txtWVgewgruppe.Enabled = False
                    txtWVgewgruppe.Appearance = gAppDisabled
                    txtWVgewgruppe.Value = lWVgewgruppe
                    txtWVgewerknr.DataSource = A_BO.LadeGewerke(txtWVprojektnr.Text, txtWVbaulos.Text, txtWVgewgruppe.SelectedItem.DataValue)
                End If
                ' Without a trade group the Gewerk list gets no data source here, so a Gewerk
                ' passed in on its own only sets the text.
                txtWVgewerknr.Text = Nothing
                If lWVgewerknr <> "" Then
                    txtWVgewerknr.Enabled = False
                    txtWVgewerknr.Appearance = gAppDisabled
                    txtWVgewerknr.Text = lWVgewerknr
                End If

                ' *** Stammdaten Vertragspartner 
                txtWVadnr.Text = 0
                txtWVvertragsnr.Text = Nothing
                txtWVvertragsdat.Text = Nothing
                ' *** Stammdaten Angebotsdaten 
                txtWVangebotnr.Text = Nothing
                txtWVangebotdat.Text = Nothing
                ' *** Summen
                txtWVvs_netto.Value = 0
                txtWVustproz.Value = 0
                txtWVvs_brutto.Value = 0
                ' *** Rechnungsermittlung
                txtWVreermittlung.DataSource = A_BO.LadeCodetabelle("RECHNUNGSERMITTLUNG", "A")
                ' The first entry of the loaded code table becomes the default.
                txtWVreermittlung.SelectedIndex = 0
                ' *** Zahlungsbedingungen
                txtWVskontotage1.Text = 0
                txtWVskonto1.Text = 0
                txtWVskontotage2.Text = 0
                txtWVskonto2.Text = 0
                txtWVzahlziel.Text = 0
                txtWVzahlzielTR.Text = 0
                ' *** Einbehalte
                txtWVeavorlagenr.DataSource = A_BO.LadeEinbehalte(False)
                ' The first Einbehalte template is preselected. Note that new records load the
                ' list with False and existing records with True.
                txtWVeavorlagenr.SelectedIndex = 0
                ' *** Abnahme/Garantie
                txtWVabnahmedatum.Text = Nothing
                txtWVgarantie.Text = Nothing
                txtWVhaftrldat.Text = Nothing
                ' *** Allg. Bestimmungen
                txtWVbemerkung.Text = Nothing
                ' *** Ausführung 
                txtWVarbeitenCode.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
                txtWVarbeitenCode.Text = "0" ' KEIN Code
                txtWVarbeiten.Text = Nothing
                ' *** Nachträge
                txtWVnt_netto.Text = 0
                txtWVnt_brutto.Text = 0
                ' *** Fremdnummern
                txtWVgfnummer.Text = 0
                txtWVgfnrpos.Text = 0
                txtWVgfnummer2.Text = 0
                txtWVgfnrpos2.Text = 0
                ' *** VergabeNo/Frist
                txtWVvergabe.Text = Nothing
                txtWVtrfrist.Text = 0
                txtWVsrfrist.Text = 0
                ' *** Kommentare 
                txtWVarbbeginn.Text = Nothing
                txtWVfertigstellung.Text = Nothing
                txtWVmemo1.Text = Nothing
                txtWVmemo2.Text = Nothing
                '*** Bauleiter
                txtWVbauleiter.Text = 0
                ' *** Sonderfunktionen
                txtWVhaftrl.Value = 0
                ' A new contract starts with the entry at index 1 preselected.
                txtWVhaftrlbez.SelectedIndex = 1
                txtWVeinbehalte.Value = 0
                chkWVrevCharge.Checked = False
                ' New contracts start with this box checked, while existing ones take it from
                ' WVdgnrchk.
                chkWVdgnrchk.Checked = True
                ' *** System
                txtWVwcode.DataSource = A_BO.LadeCodetabelle("WÄHRUNG", "A")
                ' The default currency is the project currency stored in gPJwcd at the start.
                txtWVwcode.Text = VELLENIA.syKonstanten.gPJwcd
                txtWVloek.Text = Nothing
                txtWVaeda.Text = Nothing
                ' Both the change user and the creation user show the current Windows user; the
                ' two date fields stay empty until the record is saved.
                txtWVaeuser.Text = VELLENIA.syKonstanten.gWinUser
                txtWVerda.Text = Nothing
                txtWVeruser.Text = VELLENIA.syKonstanten.gWinUser
                txtWVre_netto.Value = 0
                txtWVre_brutto.Value = 0

                ' Unless option PARKM5.x1 is "J", the currency is locked and its dropdown button
                ' is hidden. The control is also shrunk to 36x20 at (133,250); the edit branch
                ' uses the same geometry.
                If Programmoptionen.PARKM5.x1 <> "J" Then
                    txtWVwcode.Enabled = False
                    txtWVwcode.Appearance = gAppDisabled
                    txtWVwcode.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
                    txtWVwcode.Size = New System.Drawing.Size(36, 20)
                    txtWVwcode.Location = New System.Drawing.Point(133, 250)
                End If

                ' The Nachträge tab stays disabled until the contract exists.
                TabControl2.Tabs("NT").Enabled = False

                ' The Gewerk is only read when both a trade group and a Gewerk number were passed
                ' in. VB's And evaluates both sides, which is harmless here.
                If lWVgewgruppe <> "" And lWVgewerknr <> "" Then
                    Gewerk_lesen(True)
                End If

                ' Projects whose PJland is "CH" keep the 0 deadlines set above; all other projects
                ' take the defaults from PARKM3.
                If Not rPJ.PJland = "CH" Then
                    txtWVtrfrist.Value = Programmoptionen.PARKM3.x1
                    txtWVsrfrist.Value = Programmoptionen.PARKM3.x2
                End If
                ' These overwrite the zeros written earlier, so the option values win for every
                ' new contract.
                txtWVzahlzielTR.Value = Programmoptionen.PARKM4.z1
                txtWVzahlziel.Value = Programmoptionen.PARKM4.z2

                ' The planned completion date is only copied if it is later than 1 Jan 1901;
                ' earlier values count as unset. The edit branch compares against 1 Jan 1900
                ' instead.
                If rPJ.PJfertigplan > #1/1/1901# Then
                    txtWVabnahmedatum.Value = rPJ.PJfertigplan
                End If

                cmdADshow.Visible = False
            Else
                ' Editeintrag 
                Tag = "UPD"

                '  *** HEADER Angeben 
                lblHeader.Text = rPJ.PJname

                txtWVwvnr.Enabled = False
                txtWVwvnr.Appearance = gAppDisabled
                txtWVwvnr.Text = mRec.WVwvnr

                txtWVprojektnr.Text = mRec.WVprojektnr
                txtWVprojektnr.Enabled = False
                txtWVprojektnr.Appearance = gAppDisabled

                '  *** Baulose laden 
                txtWVbaulos.DataSource = A_BO.LadeBaulose(mRec.WVprojektnr)
                ' The data source is bound before Text is set so that the stored value can match a
                ' list entry.
                txtWVbaulos.Text = mRec.WVbaulos
                txtWVbaulos.Enabled = False
                txtWVbaulos.Appearance = gAppDisabled

                ' *** Gewerke laden
                txtWVgewgruppe.DataSource = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                txtWVgewgruppe.Text = mRec.WVgewgruppe
                txtWVgewgruppe.Enabled = False
                txtWVgewgruppe.Appearance = gAppDisabled

                ' The Gewerk list is built from the project, Baulos and group values just written
                ' into the controls, so it must come after them. CLng will throw if the project
                ' text is not numeric.
                txtWVgewerknr.DataSource = A_BO.LadeGewerke(CLng(txtWVprojektnr.Text), txtWVbaulos.Text, txtWVgewgruppe.Value)
                txtWVgewerknr.Text = mRec.WVgewerknr
                txtWVgewerknr.Enabled = False
                txtWVgewerknr.Appearance = gAppDisabled

                ' *** Stammdaten Vertragspartner 

                txtWVadnr.Text = mRec.WVadnr
                txtWVvertragsnr.Text = mRec.WVvertragsnr
                ' Date fields are only filled when later than 1 Jan 1900; earlier values count as
                ' empty. Every date check below uses the same rule.
                If mRec.WVvertragsdat > #1/1/1900# Then txtWVvertragsdat.Text = mRec.WVvertragsdat
                ' *** Stammdaten Angebotsdaten 
                txtWVangebotnr.Text = mRec.WVangebotnr
                If mRec.WVangebotdat > #1/1/1900# Then txtWVangebotdat.Text = mRec.WVangebotdat
                ' *** Summen
                txtWVvs_netto.Text = mRec.WVvs_netto
                txtWVustproz.Text = mRec.WVustproz
                txtWVvs_brutto.Text = mRec.WVvs_brutto
                ' *** Rechnungsermittlung
                txtWVreermittlung.DataSource = A_BO.LadeCodetabelle("RECHNUNGSERMITTLUNG", "A")
                txtWVreermittlung.Text = mRec.WVreermittlung

                ' Rechnungen zum Werkvertrag vorhanden ?
                RechnungenVorhanden = A_BO.ER_WVERTRAG_Check(mRec.WVprojektnr, mRec.WVwvnr)

                ' A value above 0 locks the internal flag, the currency and the Einbehalte
                ' template; above 1 it also locks the Rechnungsermittlung. For example, a value of
                ' 1 locks the internal flag and the currency but leaves Rechnungsermittlung
                ' editable, while 2 locks that too.
                If RechnungenVorhanden > 0 Then
                    chkWVintern.Enabled = False
                    chkWVintern.Appearance = gAppDisabled
                End If

                ' The currency is locked either when invoices exist or when the option forbids
                ' changing it, using the same shrink-and-move layout as for new records.
                If RechnungenVorhanden > 0 Or Programmoptionen.PARKM5.x1 <> "J" Then
                    txtWVwcode.Enabled = False
                    txtWVwcode.Appearance = gAppDisabled
                    txtWVwcode.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
                    txtWVwcode.Size = New System.Drawing.Size(36, 20)
                    txtWVwcode.Location = New System.Drawing.Point(133, 250)
                End If

                If RechnungenVorhanden > 1 Then
                    txtWVreermittlung.Enabled = False
                    txtWVreermittlung.Appearance = gAppDisabled
                End If

                ' Deadlines and payment targets are only frozen when invoices exist and option
                ' PARKM4.x4 is "J" together.
                If RechnungenVorhanden > 0 And Programmoptionen.PARKM4.x4 = "J" Then
                    txtWVtrfrist.Enabled = False
                    txtWVtrfrist.Appearance = gAppDisabled
                    txtWVsrfrist.Enabled = False
                    txtWVsrfrist.Appearance = gAppDisabled
                    txtWVzahlzielTR.Enabled = False
                    txtWVzahlzielTR.Appearance = gAppDisabled
                    txtWVzahlziel.Enabled = False
                    txtWVzahlziel.Appearance = gAppDisabled
                End If

                ' *** Zahlungsbedingungen
                txtWVskontotage1.Text = mRec.WVskontotage1
                txtWVskonto1.Text = mRec.WVskonto1
                txtWVskontotage2.Text = mRec.WVskontotage2
                txtWVskonto2.Text = mRec.WVskonto2
                txtWVzahlziel.Text = mRec.WVzahlziel
                txtWVzahlzielTR.Text = mRec.WVzahlzielTR
                ' *** Allg. Bestimmungen
                txtWVbemerkung.Text = mRec.WVbemerkung
                ' *** Ausführung
                txtWVarbeitenCode.DataSource = A_BO.LadeCodetabelle("ARBEITEN", rPJ.PJland)
                txtWVarbeitenCode.Text = mRec.WVarbeitenCode
                txtWVarbeiten.Text = mRec.WVarbeiten
                ' *** VergabeNo/Frist
                If mRec.WVvergabe > #1/1/1900# Then txtWVvergabe.Text = mRec.WVvergabe
                txtWVtrfrist.Text = mRec.WVtrfrist
                txtWVsrfrist.Text = mRec.WVsrfrist
                ' *** Kommentare 
                txtWVarbbeginn.Text = mRec.WVarbbeginn
                txtWVfertigstellung.Text = mRec.WVfertigstellung
                txtWVmemo1.Text = mRec.WVmemo1
                txtWVmemo2.Text = mRec.WVmemo2
                '*** Bauleiter
                txtWVbauleiter.Text = mRec.WVbauleiter

                ' *** Einbehalte
                If RechnungenVorhanden > 0 Then
                    ' This lock can come before the data source is bound because it does not
                    ' depend on the list.
                    txtWVeavorlagenr.Enabled = False
                    txtWVeavorlagenr.Appearance = gAppDisabled
                End If
                txtWVeavorlagenr.DataSource = A_BO.LadeEinbehalte(True)
                txtWVeavorlagenr.Text = mRec.WVeavorlagenr

                ' *** Abnahme/Garantie
                If mRec.WVabnahmedatum > #1/1/1900# Then txtWVabnahmedatum.Text = mRec.WVabnahmedatum
                If mRec.WVgarantie > #1/1/1900# Then txtWVgarantie.Text = mRec.WVgarantie
                If mRec.WVhaftrldat > #1/1/1900# Then txtWVhaftrldat.Text = mRec.WVhaftrldat
                ' *** Nachträge 
                txtWVnt_netto.Text = mRec.WVnt_netto
                txtWVnt_brutto.Text = mRec.WVnt_brutto
                ' *** Fremdnummern
                txtWVgfnummer.Text = mRec.WVgfnummer
                txtWVgfnrpos.Text = mRec.WVgfnrpos
                txtWVgfnummer2.Text = mRec.WVgfnummer2
                txtWVgfnrpos2.Text = mRec.WVgfnrpos2
                ' *** Sonderfunktionen
                txtWVhaftrl.Value = mRec.WVhaftrl
                txtWVhaftrlbez.Text = mRec.WVhaftrlbez
                txtWVeinbehalte.Value = mRec.WVeinbehalte
                ' *** System
                txtWVloek.Text = mRec.WVloek
                If mRec.WVaeda > #1/1/1900# Then txtWVaeda.Text = mRec.WVaeda
                txtWVaeuser.Text = mRec.WVaeuser
                If mRec.WVerda > #1/1/1900# Then txtWVerda.Text = mRec.WVerda
                txtWVeruser.Text = mRec.WVeruser

                ' Only an exact "*" checks the status box; any other value, including empty,
                ' leaves it unchecked. The three flags below need "J" in the same way.
                If mRec.WVstatus = "*" Then
                    ChkWVstatus.Checked = True
                Else
                    ChkWVstatus.Checked = False
                End If

                If mRec.WVintern = "J" Then
                    chkWVintern.Checked = True
                Else
                    chkWVintern.Checked = False
                End If

                If mRec.WVrevCharge = "J" Then
                    chkWVrevCharge.Checked = True
                Else
                    chkWVrevCharge.Checked = False
                End If

                If mRec.WVdgnrchk = "J" Then
                    chkWVdgnrchk.Checked = True
                Else
                    chkWVdgnrchk.Checked = False
                End If

                ' The code table is bound before the stored currency code is written so that the
                ' text can match an entry.
                txtWVwcode.DataSource = A_BO.LadeCodetabelle("WÄHRUNG", "A")
                txtWVwcode.Text = mRec.WVwcode

                ' The Nachträge totals are recomputed from Werkvertrag_Nachträge for this contract
                ' number. They overwrite the values copied from the record a few lines earlier.
                Dim gr As New Werkvertrag_Nachträge(txtWVwvnr.Value, False, 0, False)
                txtWVnt_netto.Value = gr.nt_netto
                txtWVnt_brutto.Value = gr.nt_brutto

                txtWVre_netto.Value = mRec.WVre_netto
                txtWVre_brutto.Value = mRec.WVre_brutto

                ' Existing contracts read the Gewerk with False, whereas new ones read it with
                ' True.
                Gewerk_lesen(False)
            End If

            ' This runs for both branches. For a new record the address number is 0 and the
            ' Bauleiter is 0, so the lookups use 0.
            txtSUBE.Text = ADRESSE.GetF_ADsube(txtWVadnr.Value, False)
            txtSUBE2.Text = ADRESSE.GetF_ADsube(txtWVbauleiter.Value, False)

            LblGEWks_netto.Text = Programmoptionen.PARKM9.x3

            ' Both labels show the project currency, not the contract's own currency code.
            xxxWcode1.Text = rPJ.PJwcd
            xxxWcode2.Text = rPJ.PJwcd

            ' The computed totals are always read-only, whatever the security level or branch.
            txtWVvs_brutto.Enabled = False
            txtWVvs_brutto.Appearance = gAppDisabled
            txtWVnt_netto.Enabled = False
            txtWVnt_netto.Appearance = gAppDisabled
            txtWVnt_brutto.Enabled = False
            txtWVnt_brutto.Appearance = gAppDisabled
            TxtGEWks_netto.Enabled = False
            TxtGEWks_netto.Appearance = gAppDisabled
            TxtGEWks_brutto.Enabled = False
            TxtGEWks_brutto.Appearance = gAppDisabled
            TxtGEWvs_netto.Enabled = False
            TxtGEWvs_netto.Appearance = gAppDisabled
            TxtGEWvs_brutto.Enabled = False
            TxtGEWvs_brutto.Appearance = gAppDisabled
            TxtGEWpr_netto.Enabled = False
            TxtGEWpr_netto.Appearance = gAppDisabled
            TxtGEWpr_brutto.Enabled = False
            TxtGEWpr_brutto.Appearance = gAppDisabled

            ' *** Bankgarantie 
            txtWVBadnrbank.Enabled = False
            ' The bank-guarantee fields are only displayed here and are disabled in every case.
            txtWVBadnrbank.Appearance = gAppDisabled
            txtWVBadnrbankP.Enabled = False
            txtWVBadnrbankP.Appearance = gAppDisabled
            txtWVBbetrag.Enabled = False
            txtWVBbetrag.Appearance = gAppDisabled
            txtWVBdatausgestellt.Enabled = False
            txtWVBdatausgestellt.Appearance = gAppDisabled
            txtWVBdatablauf.Enabled = False
            txtWVBdatablauf.Appearance = gAppDisabled
            txtWVBdatrueckgabe.Enabled = False
            txtWVBdatrueckgabe.Appearance = gAppDisabled

            ' PARKM5.x4 picks between free text and code: "C" shows only the code, "T" shows only
            ' the text, and "A" shows the text read-only. Any other value keeps the design-time
            ' visibility.
            Select Case Programmoptionen.PARKM5.x4
                Case "C"
                    txtWVarbeiten.Visible = False
                    txtWVarbeitenCode.Visible = True
                Case "T"
                    txtWVarbeiten.Visible = True
                    txtWVarbeitenCode.Visible = False
                Case "A"
                    txtWVarbeiten.Visible = True
                    txtWVarbeiten.Enabled = False
                    txtWVarbeiten.Appearance = gAppDisabled
                    txtWVarbeitenCode.Visible = False
            End Select

            ' The child lists get the contract number and status. For a new record that is the
            ' freshly issued number, which has no rows yet.
            Wvertrag_ea_LST_WVEwvnr2.Wvertrag_ea_LST_WVEwvnr_show(txtWVwvnr.Value, ChkWVstatus.Checked)
            Wvertrag_nachtrag_LST_WVNwvnr2.Wvertrag_nachtrag_LST_WVNwvnr_show(txtWVwvnr.Value, txtWVustproz.Value, txtWVwcode.Text, ChkWVstatus.Checked)

            ' Anlagen anzeigen
            s = Dokument_Anhänge.Dokument_Anhänge_show("WV", txtWVprojektnr.Value, txtWVwvnr.Value, "")
            ' A positive count is added to the caption, for example 3 gives "Anlagen (3)"; 0
            ' resets it to the plain caption. A negative value leaves the caption unchanged.
            If s > 0 Then TabControl2.Tabs("Anlagen").Text = "Anlagen (" & s.ToString & ")"
            If s = 0 Then TabControl2.Tabs("Anlagen").Text = "Anlagen"

            'Bankgarantie (WVERTRAG_BG laden)
            Dim ldWVERTRAG_BG As New WVERTRAG_BG

            ' The guarantee is read with the contract number and 1. The empty object created above
            ' is discarded by this assignment.
            ldWVERTRAG_BG = ldWVERTRAG_BG.Read_WVERTRAG_BG(txtWVwvnr.Value, 1)

            ' A missing guarantee is replaced by an empty object so the field assignments below do
            ' not fail on Nothing.
            If ldWVERTRAG_BG Is Nothing Then
                ldWVERTRAG_BG = New WVERTRAG_BG
            End If

            txtWVBadnrbank.Text = ldWVERTRAG_BG.WVBadnrbank
            txtWVBadnrbankP.Text = ldWVERTRAG_BG.WVBadnrbankP
            txtWVBbetrag.Text = ldWVERTRAG_BG.WVBbetrag
            If ldWVERTRAG_BG.WVBdatausgestellt > #1/1/1900# Then txtWVBdatausgestellt.Text = ldWVERTRAG_BG.WVBdatausgestellt
            If ldWVERTRAG_BG.WVBdatablauf > #1/1/1900# Then txtWVBdatablauf.Text = ldWVERTRAG_BG.WVBdatablauf
            If ldWVERTRAG_BG.WVBdatrueckgabe > #1/1/1900# Then txtWVBdatrueckgabe.Text = ldWVERTRAG_BG.WVBdatrueckgabe

            ' The two bank lookups use the text just written, which for an empty guarantee is
            ' whatever WVERTRAG_BG holds by default.
            txtSUBEbank.Text = ADRESSE.GetF_ADsube(txtWVBadnrbank.Text, False)
            txtSUBEbankP.Text = ADRESSE.GetF_ADsube(txtWVBadnrbankP.Text, False)

            ' *** Dokumentenvorlagen
            dlWV.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & txtWVprojektnr.Value & " AND DVLbereich = 'WVW'")
            ' The filter is built by concatenating the project number. Area 'WVW' supplies the
            ' contract templates and 'WVN' the Nachtrag templates.
            dlNT.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & txtWVprojektnr.Value & " AND DVLbereich = 'WVN'")

            ' With no templates nothing changes; with at least one, dxWV becomes 1. With more than
            ' one, the menu is rebuilt with one item per template, indexed 1 to Count, so 3
            ' templates give 3 items that all go to cmdVertragNeu_Sub_Click.
            If dlWV.Count_DOKVL = 0 Then
            Else
                dxWV = 1
                If dlWV.Count_DOKVL > 1 Then
                    cmdVertragNeu.MenuItems.Clear()
                    For j As Integer = 1 To dlWV.Count_DOKVL
                        Dim rDOKVL As New DOKVL
                        rDOKVL = dlWV.Get_DOKVL(j)
                        cmdVertragNeu.MenuItems.Add(rDOKVL.DVLbezeichnung, New System.EventHandler(AddressOf cmdVertragNeu_Sub_Click))
                    Next
                End If
            End If

            ' Stores whether the contract edit command is enabled at the end of loading.
            cmdWVstatus = cmdVertragEdit.Enabled

            ' This follows the same pattern for Nachtrag templates: dxNT becomes 1, and more than
            ' one template rebuilds the menu for cmdNachtragNeu_Sub_Click.
            If dlNT.Count_DOKVL = 0 Then
            Else
                dxNT = 1
                If dlNT.Count_DOKVL > 1 Then
                    cmdNachtragNeu.MenuItems.Clear()
                    For j As Integer = 1 To dlNT.Count_DOKVL
                        Dim rDOKVL As New DOKVL
                        rDOKVL = dlNT.Get_DOKVL(j)
                        cmdNachtragNeu.MenuItems.Add(rDOKVL.DVLbezeichnung, New System.EventHandler(AddressOf cmdNachtragNeu_Sub_Click))
                    Next
                End If
            End If

            ' Stores whether the Nachtrag edit command is enabled at the end of loading.
            cmdNTstatus = cmdNachtragEdit.Enabled

            ' The WV3 tab is hidden for new contracts or when PARKM4.x6 is not "J". Otherwise the
            ' list is initialised with the project number passed in, not the record's own project
            ' number.
            If Programmoptionen.PARKM4.x6 <> "J" Or Me.Tag = "NEU" Then
                TabControl.Tabs("WV3").Visible = False
            Else
                ER_VERR_LST2.Initialisieren("2", lWVprojektnr, txtWVwvnr.Value, 0)
            End If


            ' This is reached only if every step above succeeded without an exception.
            LoadData = True

        Catch ex As Exception
            ' The full exception text is shown and the method returns normally, leaving the form
            ' partly filled.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in WVERTRAG_DTL_show")
        End Try

    End Sub

End Class
