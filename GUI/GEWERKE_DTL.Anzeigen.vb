' Fills the Gewerk detail control for either a new or an existing record, then locks, hides and
' arranges its fields. The show method reads the user's security level and takes the record from
' the event args, where Nothing means a new entry. It loads the project into rPJ and derives the
' lock code GKsperre before filling the fields. After that, rules driven by program options, the
' project, the user and the record's own values disable single amount fields. No step sets Enabled
' back to True, so every lock, including the read-only security level, adds up. Finally the layout
' is shifted by option, and the GEWHST list control is placed in a tab page and loaded when the
' option is on.
Imports GBO
Imports VELLENIA

Partial Public Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Entry point for showing the control. e must be a GEWERKE_Args carrying the record to edit,
    ''' or Nothing for a new one. The four lGEW parameters are used only to read the project and to
    ''' load the GEWHST list, never to fill the edit fields.
    ''' </summary>
    Public Sub GEWERKE_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, _
                        ByVal lGEWprojektnr As Long, ByVal lGEWgewbaulos As String, ByVal lGEWgewgruppe As String, _
                        ByVal lGEWgewerknr As String)
        Try
            ' Colors are applied first. The group box back colors set near the end of the method
            ' overwrite whatever this call gave those boxes.
            GEWERKE_DTL_colors()

            TabControl.Tabs.Item("unsichtbar").Visible = False
            ' The amount headers get the text of the global gPJwcd appended, e.g. "Netto " plus
            ' its value.
            xxxNettoText.Text = "Netto " & gPJwcd
            xxxBruttoText.Text = "Brutto " & gPJwcd

            ' Both cost column captions come from program option texts rather than fixed strings,
            ' and the same option text x3 is reused in the two change-list labels below.
            lblVorkalkulation.Text = Programmoptionen.PARKM9.x1
            lblKostenschätzung.Text = Programmoptionen.PARKM9.x3

            lblGEWHSTpage1.Text = "Änderungen " & Programmoptionen.PARKM9.x3
            lblGEWHSTpage2.Text = "Änderungen " & Programmoptionen.PARKM9.x3

            ' The caption of the award checkbox depends on option PARKM8.x4; only the value "J"
            ' selects the first wording.
            If Programmoptionen.PARKM8.x4 = "J" Then
                lblGEWkzvergeben.Text = "Vergabe abgeschlossen"
            Else
                lblGEWkzvergeben.Text = "Vergabe erfolgt"
            End If

            ' The level returned for the Windows user and the "GEWERKE" area is stored in the
            ' shared gSec. Any value other than "0" or "1" falls through the Select and leaves all
            ' fields editable.
            gSec = A_BO.GetSecurity(gWinUser, "GEWERKE")
            Select Case gSec
                ' Level "0" leaves the method before the record, the project or any field values
                ' are loaded, so the control keeps only the captions set above.
                Case "0" : Return
                ' Level "1" makes the form read-only by disabling the input fields and hiding
                ' cmdOK. Because nothing later re-enables a control, the population code below
                ' cannot undo this.
                Case "1"
                    txtGEWprojektnr.Enabled = False
                    txtGEWprojektnr.Appearance = gAppDisabled
                    txtGEWbaulos.Enabled = False
                    txtGEWbaulos.Appearance = gAppDisabled
                    txtGEWgewgruppe.Enabled = False
                    txtGEWgewgruppe.Appearance = gAppDisabled
                    txtGEWgewgruppeU.Enabled = False
                    txtGEWgewgruppeU.Appearance = gAppDisabled
                    txtGEWgewerknr.Enabled = False
                    txtGEWgewerknr.Appearance = gAppDisabled
                    txtGEWgwvorlage.Enabled = False
                    txtGEWgwvorlage.Appearance = gAppDisabled
                    txtGEWbezeichnung.Enabled = False
                    txtGEWbezeichnung.Appearance = gAppDisabled
                    txtGEWwert.Enabled = False
                    txtGEWwert.Appearance = gAppDisabled
                    txtGEWberechnung.Enabled = False
                    txtGEWberechnung.Appearance = gAppDisabled
                    txtGEWkostenart.Enabled = False
                    txtGEWkostenart.Appearance = gAppDisabled
                    txtGEWustproz.Enabled = False
                    txtGEWustproz.Appearance = gAppDisabled
                    txtGEWka_netto.Enabled = False
                    txtGEWka_netto.Appearance = gAppDisabled
                    txtGEWps_netto.Enabled = False
                    txtGEWps_netto.Appearance = gAppDisabled
                    txtGEWks_netto.Enabled = False
                    txtGEWks_netto.Appearance = gAppDisabled
                    txtGEWvs_netto.Enabled = False
                    txtGEWvs_netto.Appearance = gAppDisabled
                    txtGEWpr_netto.Enabled = False
                    txtGEWpr_netto.Appearance = gAppDisabled
                    txtGEWre_netto.Enabled = False
                    txtGEWre_netto.Appearance = gAppDisabled
                    txtGEWza_netto.Enabled = False
                    txtGEWza_netto.Appearance = gAppDisabled
                    txtGEWka_ust.Enabled = False
                    txtGEWka_ust.Appearance = gAppDisabled
                    txtGEWks_ust.Enabled = False
                    txtGEWks_ust.Appearance = gAppDisabled
                    txtGEWps_ust.Enabled = False
                    txtGEWps_ust.Appearance = gAppDisabled
                    txtGEWvs_ust.Enabled = False
                    txtGEWvs_ust.Appearance = gAppDisabled
                    txtGEWpr_ust.Enabled = False
                    txtGEWpr_ust.Appearance = gAppDisabled
                    txtGEWre_ust.Enabled = False
                    txtGEWre_ust.Appearance = gAppDisabled
                    txtGEWza_ust.Enabled = False
                    txtGEWza_ust.Appearance = gAppDisabled
                    txtGEWka_brutto.Enabled = False
                    txtGEWka_brutto.Appearance = gAppDisabled
                    txtGEWks_brutto.Enabled = False
                    txtGEWks_brutto.Appearance = gAppDisabled
                    txtGEWps_brutto.Enabled = False
                    txtGEWps_brutto.Appearance = gAppDisabled
                    txtGEWvs_brutto.Enabled = False
                    txtGEWvs_brutto.Appearance = gAppDisabled
                    txtGEWpr_brutto.Enabled = False
                    txtGEWpr_brutto.Appearance = gAppDisabled
                    txtGEWre_brutto.Enabled = False
                    txtGEWre_brutto.Appearance = gAppDisabled
                    txtGEWza_brutto.Enabled = False
                    txtGEWza_brutto.Appearance = gAppDisabled
                    txtGEWbemerkung.Enabled = False
                    txtGEWbemerkung.Appearance = gAppDisabled
                    txtGEWstoreid.Enabled = False
                    txtGEWstoreid.Appearance = gAppDisabled
                    chkGEWkzvergeben.Enabled = False
                    chkGEWkzvergeben.Appearance = gAppDisabled
                    chkGEWkzprks.Enabled = False
                    chkGEWkzprks.Appearance = gAppDisabled
                    chkGEWkzabgerechnet.Enabled = False
                    chkGEWkzabgerechnet.Appearance = gAppDisabled
                    txtGEWloek.Enabled = False
                    txtGEWloek.Appearance = gAppDisabled
                    txtGEWaufschlag.Enabled = False
                    txtGEWaufschlag.Appearance = gAppDisabled
                    txtGEWsolldb.Enabled = False
                    txtGEWsolldb.Appearance = gAppDisabled
                    chkGEWintern.Enabled = False
                    chkGEWintern.Appearance = gAppDisabled
                    txtGEWkonto.Enabled = False
                    txtGEWkonto.Appearance = gAppDisabled
                    txtGEWkostst.Enabled = False
                    txtGEWkostst.Appearance = gAppDisabled
                    txtGEWkosttr.Enabled = False
                    txtGEWkosttr.Appearance = gAppDisabled
                    chkGEWangebot.Enabled = False
                    chkGEWangebot.Appearance = gAppDisabled
                    cmdOK.Visible = False
            End Select
            ' The cast throws if e is not a GEWERKE_Args. The Catch at the end then reports it,
            ' and nothing below this point runs.
            Dim o As GEWERKE_Args = CType(e, GEWERKE_Args)
            mRec = o.GEWERKE_Get

            ' The project record is needed for the country codes, the name, PJvksperre and
            ' PJvbkbmd used throughout the rest of the method.
            rPJ = rPJ.Read_PROJEKT(lGEWprojektnr)

            ' GKsperre stays empty unless option PARSY7.x5 is "J", the project passes
            ' TOP_übergeben_Check and PJland is not "IT". Example: with the option on and the
            ' check true, PJland "DE" gives "1" and any other allowed country gives "0". Because
            ' VB's And does not short-circuit, TOP_übergeben_Check is called even when the option
            ' is off.
            GKsperre = ""
            If Programmoptionen.PARSY7.x5 = "J" And A_BO.TOP_übergeben_Check(lGEWprojektnr) And rPJ.PJland <> "IT" Then
                GKsperre = "0"
                If rPJ.PJland = "DE" Then GKsperre = "1"
            End If

            ' Mode is stored in Me.Tag. "NEU" is read again near the end to load the GEWHST list
            ' with wildcards.
            If mRec Is Nothing Then                         ' Neuanlage
                Me.Tag = "NEU"
                lblHeader.Text = "Neues Gewerk"
                txtGEWprojektnr.Enabled = False
                txtGEWprojektnr.Appearance = gAppDisabled
                txtGEWprojektnr.Text = CStr(lGEWprojektnr)
                ' New entries get the full construction lot list from LadeBaulose_alle with the
                ' flag False, while editing uses LadeBaulose. If either returns Nothing, the lot
                ' field is hidden further down.
                txtGEWbaulos.DataSource = A_BO.LadeBaulose_alle(lGEWprojektnr, False)
                txtGEWbaulos.Text = Nothing
                ' Trade groups are loaded from the code table filtered by the project's PJland3,
                ' so the choices depend on the project's country.
                txtGEWgewgruppe.DataSource = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                txtGEWgewgruppeU.Text = Nothing
                txtGEWgewerknr.Text = Nothing
                txtGEWgwvorlage.Text = Nothing
                txtGEWbezeichnung.Text = Nothing
                ' Numeric zeros assigned to Text are converted to the string "0" by VB's implicit
                ' conversion.
                txtGEWwert.Text = 0
                txtGEWberechnung.DataSource = A_BO.LadeCodetabelle("BERECHNUNG", "A")
                txtGEWkostenart.DataSource = A_BO.LadeCodetabelle("KOSTENART", "A")
                txtGEWustproz.Text = 0
                txtGEWka_netto.Value = 0
                txtGEWps_netto.Value = 0
                txtGEWks_netto.Value = 0
                txtGEWvs_netto.Value = 0
                txtGEWvp_netto.Value = 0
                txtGEWpr_netto.Value = 0
                txtGEWre_netto.Value = 0
                txtGEWza_netto.Value = 0
                txtGEWnt_netto.Value = 0
                txtGEWka_ust.Value = 0
                txtGEWps_ust.Value = 0
                txtGEWks_ust.Value = 0
                txtGEWvs_ust.Value = 0
                txtGEWvp_ust.Value = 0
                txtGEWpr_ust.Value = 0
                txtGEWre_ust.Value = 0
                txtGEWza_ust.Value = 0
                txtGEWnt_ust.Value = 0
                txtGEWka_brutto.Value = 0
                txtGEWps_brutto.Value = 0
                txtGEWks_brutto.Value = 0
                txtGEWvs_brutto.Value = 0
                txtGEWvp_brutto.Value = 0
                txtGEWpr_brutto.Value = 0
                txtGEWre_brutto.Value = 0
                txtGEWza_brutto.Value = 0
                txtGEWnt_brutto.Value = 0
                txtGEWaufschlag.Value = 0
                txtGEWsolldb.Value = 0
                txtGEWbemerkung.Text = Nothing
                txtGEWstoreid.Text = 0
                txtGEWkonto.Text = Nothing
                txtGEWkostst.Text = Nothing
                txtGEWkosttr.Text = 0
                txtGEWloek.Text = Nothing
                txtGEWaeda.Text = Nothing
                ' For a new record, both the changed-by and created-by fields show the current
                ' Windows user, while both date fields stay empty.
                txtGEWaeuser.Text = gWinUser
                txtGEWerda.Text = Nothing
                txtGEWeruser.Text = gWinUser

                ' Record navigation buttons are hidden for a new entry and shown again only in the
                ' edit branch.
                cmdLast.Visible = False
                cmdNext.Visible = False
            Else
                ' In edit mode, the key fields (project, lot, group, sub-group, trade number) are
                ' disabled so the record's identity cannot change. The record values are written
                ' into the Text properties.
                Me.Tag = "UPD"
                lblHeader.Text = "Gewerk ändern"
                txtGEWprojektnr.Enabled = False
                txtGEWprojektnr.Appearance = gAppDisabled
                txtGEWprojektnr.Text = CStr(mRec.GEWprojektnr)
                txtGEWbaulos.Enabled = False
                txtGEWbaulos.Appearance = gAppDisabled
                txtGEWbaulos.DataSource = A_BO.LadeBaulose(lGEWprojektnr)
                txtGEWbaulos.Text = mRec.GEWbaulos
                txtGEWgewgruppe.Enabled = False
                txtGEWgewgruppe.Appearance = gAppDisabled
                txtGEWgewgruppe.DataSource = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
                txtGEWgewgruppe.Text = mRec.GEWgewgruppe
                txtGEWgewgruppeU.Enabled = False
                txtGEWgewgruppeU.Appearance = gAppDisabled
                txtGEWgewgruppeU.Text = mRec.GEWgewgruppeU
                txtGEWgewerknr.Enabled = False
                txtGEWgewerknr.Appearance = gAppDisabled
                txtGEWgewerknr.Text = mRec.GEWgewerknr
                txtGEWgwvorlage.Text = mRec.GEWgwvorlage
                txtGEWbezeichnung.Text = mRec.GEWbezeichnung
                txtGEWwert.Text = mRec.GEWwert
                txtGEWberechnung.DataSource = A_BO.LadeCodetabelle("BERECHNUNG", "A")
                txtGEWberechnung.Text = mRec.GEWberechnung
                txtGEWkostenart.DataSource = A_BO.LadeCodetabelle("KOSTENART", "A")
                txtGEWkostenart.Text = mRec.GEWkostenart
                txtGEWustproz.Text = mRec.GEWustproz
                txtGEWka_netto.Text = mRec.GEWka_netto
                txtGEWps_netto.Text = mRec.GEWps_netto
                txtGEWks_netto.Text = mRec.GEWks_netto
                txtGEWvs_netto.Text = mRec.GEWvs_netto
                txtGEWvp_netto.Text = mRec.GEWvp_netto
                txtGEWpr_netto.Text = mRec.GEWpr_netto
                txtGEWre_netto.Text = mRec.GEWre_netto
                txtGEWza_netto.Text = mRec.GEWza_netto
                txtGEWfb_netto.Text = mRec.GEWfb_netto
                txtGEWnt_netto.Text = mRec.GEWnt_netto
                txtGEWka_ust.Text = mRec.GEWka_ust
                txtGEWps_ust.Text = mRec.GEWps_ust
                txtGEWks_ust.Text = mRec.GEWks_ust
                txtGEWvs_ust.Text = mRec.GEWvs_ust
                txtGEWvp_ust.Text = mRec.GEWvp_ust
                txtGEWpr_ust.Text = mRec.GEWpr_ust
                txtGEWre_ust.Text = mRec.GEWre_ust
                txtGEWza_ust.Text = mRec.GEWza_ust
                txtGEWfb_ust.Text = mRec.GEWfb_ust
                txtGEWnt_ust.Text = mRec.GEWnt_ust
                txtGEWka_brutto.Text = mRec.GEWka_brutto
                txtGEWps_brutto.Text = mRec.GEWps_brutto
                txtGEWks_brutto.Text = mRec.GEWks_brutto
                txtGEWvs_brutto.Text = mRec.GEWvs_brutto
                txtGEWvp_brutto.Text = mRec.GEWvp_brutto
                txtGEWpr_brutto.Text = mRec.GEWpr_brutto
                txtGEWre_brutto.Text = mRec.GEWre_brutto
                txtGEWza_brutto.Text = mRec.GEWza_brutto
                txtGEWfb_brutto.Text = mRec.GEWfb_brutto
                txtGEWnt_brutto.Text = mRec.GEWnt_brutto

                txtGEWaufschlag.Text = mRec.GEWaufschlag

                txtGEWsolldb.Text = mRec.GEWsolldb
                txtGEWbemerkung.Text = mRec.GEWbemerkung
                txtGEWstoreid.Text = mRec.GEWstoreid
                ' The flag fields are turned into checkbox states with CBool, so their stored
                ' values must be convertible to Boolean or the Catch is reached.
                chkGEWkzvergeben.Checked = CBool(mRec.GEWkzvergeben)
                chkGEWkzabgerechnet.Checked = CBool(mRec.GEWkzabgerechnet)
                chkGEWkzprks.Checked = CBool(mRec.GEWkzprks)
                chkGEWintern.Checked = CBool(mRec.GEWintern)
                chkGEWangebot.Checked = CBool(mRec.GEWangebot)
                txtGEWkonto.Text = mRec.GEWkonto
                txtGEWkostst.Text = mRec.GEWkostSt
                ' Cost unit text defaults to "0" and is replaced only when the record holds a
                ' non-empty value. VB's Len returns 0 for Nothing, so a Nothing value also keeps
                ' "0".
                txtGEWkosttr.Text = 0
                If Len(mRec.GEWkostTr) > 0 Then txtGEWkosttr.Text = mRec.GEWkostTr
                txtGEWloek.Text = mRec.GEWloek
                ' Change and creation dates are shown only when they are later than the fixed
                ' sentinel date in the code. Older or default dates leave the field as it was.
                If mRec.GEWaeda > #1/1/1900# Then txtGEWaeda.Text = mRec.GEWaeda
                txtGEWaeuser.Text = mRec.GEWaeuser
                If mRec.GEWerda > #1/1/1900# Then txtGEWerda.Text = mRec.GEWerda
                txtGEWeruser.Text = mRec.GEWeruser
                ' A record marked as settled locks the first three netto input amounts (ka, ps,
                ' ks).
                If chkGEWkzabgerechnet.Checked Then
                    txtGEWka_netto.Enabled = False
                    txtGEWka_netto.Appearance = gAppDisabled
                    txtGEWps_netto.Enabled = False
                    txtGEWps_netto.Appearance = gAppDisabled
                    txtGEWks_netto.Enabled = False
                    txtGEWks_netto.Appearance = gAppDisabled
                End If

                ' With option PARKM4.x3 set to "J", the ka netto amount is locked when
                ' WVERTRAG_Check reports a contract for the project.
                If Programmoptionen.PARKM4.x3 = "J" Then
                    If A_BO.WVERTRAG_Check(txtGEWprojektnr.Value, uBaulos) Then
                        txtGEWka_netto.Enabled = False
                        txtGEWka_netto.Appearance = gAppDisabled
                    End If
                End If
                ' With option "P", the ka amount is locked instead by the project's own PJvksperre
                ' flag.
                If Programmoptionen.PARKM4.x3 = "P" And rPJ.PJvksperre = "J" Then
                    txtGEWka_netto.Enabled = False
                    txtGEWka_netto.Appearance = gAppDisabled
                End If
                ' A non-zero markup locks ps netto, and a non-zero target margin in the next rule
                ' locks ks netto. Each value locks only its own amount.
                If txtGEWaufschlag.Value <> 0 Then
                    txtGEWps_netto.Enabled = False
                    txtGEWps_netto.Appearance = gAppDisabled
                End If
                If txtGEWsolldb.Value <> 0 Then
                    txtGEWks_netto.Enabled = False
                    txtGEWks_netto.Appearance = gAppDisabled
                End If
                ' When the trade group text equals the lock code derived above, the ka, ps and ks
                ' netto amounts are all locked. Example: GKsperre "1" and group "1" locks all
                ' three.
                If txtGEWgewgruppe.Text = GKsperre Then
                    txtGEWka_netto.Enabled = False
                    txtGEWka_netto.Appearance = gAppDisabled
                    txtGEWps_netto.Enabled = False
                    txtGEWps_netto.Appearance = gAppDisabled
                    txtGEWks_netto.Enabled = False
                    txtGEWks_netto.Appearance = gAppDisabled
                End If
                cmdLast.Visible = True
                cmdNext.Visible = True
            End If
            ' A lot list of Nothing hides both the lot label and the lot field.
            If txtGEWbaulos.DataSource Is Nothing Then
                lblGEWbaulos.Visible = False
                txtGEWbaulos.Visible = False
            End If

            txtPJNAME.Text = rPJ.PJname

            ' Whatever the mode or the security level, the remaining netto columns and every ust
            ' and brutto field are made read-only here. Only ka, ps and ks netto can still be
            ' edited, unless an earlier rule locked them.
            txtGEWpr_netto.Enabled = False
            txtGEWpr_netto.Appearance = gAppDisabled
            txtGEWvs_netto.Enabled = False
            txtGEWvs_netto.Appearance = gAppDisabled
            txtGEWvp_netto.Enabled = False
            txtGEWvp_netto.Appearance = gAppDisabled
            txtGEWre_netto.Enabled = False
            txtGEWre_netto.Appearance = gAppDisabled
            txtGEWza_netto.Enabled = False
            txtGEWza_netto.Appearance = gAppDisabled
            txtGEWfb_netto.Enabled = False
            txtGEWfb_netto.Appearance = gAppDisabled
            txtGEWka_ust.Enabled = False
            txtGEWka_ust.Appearance = gAppDisabled
            txtGEWps_ust.Enabled = False
            txtGEWps_ust.Appearance = gAppDisabled
            txtGEWks_ust.Enabled = False
            txtGEWks_ust.Appearance = gAppDisabled
            txtGEWpr_ust.Enabled = False
            txtGEWpr_ust.Appearance = gAppDisabled
            txtGEWvs_ust.Enabled = False
            txtGEWvs_ust.Appearance = gAppDisabled
            txtGEWvp_ust.Enabled = False
            txtGEWvp_ust.Appearance = gAppDisabled
            txtGEWre_ust.Enabled = False
            txtGEWre_ust.Appearance = gAppDisabled
            txtGEWza_ust.Enabled = False
            txtGEWza_ust.Appearance = gAppDisabled
            txtGEWfb_ust.Enabled = False
            txtGEWfb_ust.Appearance = gAppDisabled
            txtGEWka_brutto.Enabled = False
            txtGEWka_brutto.Appearance = gAppDisabled
            txtGEWps_brutto.Enabled = False
            txtGEWps_brutto.Appearance = gAppDisabled
            txtGEWks_brutto.Enabled = False
            txtGEWks_brutto.Appearance = gAppDisabled
            txtGEWpr_brutto.Enabled = False
            txtGEWpr_brutto.Appearance = gAppDisabled
            txtGEWvs_brutto.Enabled = False
            txtGEWvs_brutto.Appearance = gAppDisabled
            txtGEWvp_brutto.Enabled = False
            txtGEWvp_brutto.Appearance = gAppDisabled
            txtGEWre_brutto.Enabled = False
            txtGEWre_brutto.Appearance = gAppDisabled
            txtGEWza_brutto.Enabled = False
            txtGEWza_brutto.Appearance = gAppDisabled
            txtGEWfb_brutto.Enabled = False
            txtGEWfb_brutto.Appearance = gAppDisabled

            ' Option PARKM7.x3 chooses the group box layout. Any value other than "N", "P" or "J"
            ' keeps the designer positions. When PARKM1.z2 is 1, each branch also moves the GEWHST
            ' list into a tab page, with the size and position for that layout.
            Select Case Programmoptionen.PARKM7.x3                   ' KAPAZTIA
                Case "N"
                    boxKAPS.Visible = True
                    boxREST.Location = New System.Drawing.Point(9, 325)
                    boxKZ1.Location = New System.Drawing.Point(9, 475)
                    boxKZ2.Location = New System.Drawing.Point(172, 475)
                    If Programmoptionen.PARKM1.z2 = 1 Then
                        ' In this layout the list goes to the second tab page with its own label,
                        ' and the KZ boxes keep the positions set just above.
                        Me.UltraTabPageControl2.Controls.Add(Gewhst_LST_GWHprojektnr1)
                        Gewhst_LST_GWHprojektnr1.Location = New System.Drawing.Point(9, 440)
                        Gewhst_LST_GWHprojektnr1.Name = "Gewhst_LST_GWHprojektnr1"
                        Gewhst_LST_GWHprojektnr1.Size = New System.Drawing.Size(695, 110)
                        Gewhst_LST_GWHprojektnr1.TabStop = False
                        lblGEWHSTpage2.Visible = True
                    End If
                Case "P"                                            ' * Privat *********
                    boxKAPS.Visible = True
                    boxREST.Location = New System.Drawing.Point(9, 242)
                    boxREST.BringToFront()
                    boxKZ1.Location = New System.Drawing.Point(9, 392)
                    boxKZ2.Location = New System.Drawing.Point(172, 392)
                    If Programmoptionen.PARKM1.z2 = 1 Then
                        ' Here the list shares the first tab page, so the KZ boxes are moved to
                        ' the right of it and the page-one label is placed above it.
                        boxKZ1.Location = New System.Drawing.Point(526, 417)
                        boxKZ2.Location = New System.Drawing.Point(664, 417)
                        lblGEWHSTpage1.Location = New System.Drawing.Point(9, 392)
                        lblGEWHSTpage1.Visible = True
                        Me.TabPage1.Controls.Add(Gewhst_LST_GWHprojektnr1)
                        Gewhst_LST_GWHprojektnr1.Location = New System.Drawing.Point(9, 417)
                        Gewhst_LST_GWHprojektnr1.Name = "Gewhst_LST_GWHprojektnr1"
                        Gewhst_LST_GWHprojektnr1.Size = New System.Drawing.Size(495, 130)
                        Gewhst_LST_GWHprojektnr1.TabStop = False
                    End If
                Case "J"                                            ' * VDB *********
                    ' This layout hides the capacity box and moves everything up by 28 pixels
                    ' compared with the "P" layout. The list is given extra height to fill the
                    ' space gained.
                    boxKAPS.Visible = False
                    boxREST.Location = New System.Drawing.Point(9, 214)
                    boxREST.BringToFront()
                    boxKZ1.Location = New System.Drawing.Point(9, 364)
                    boxKZ2.Location = New System.Drawing.Point(172, 364)
                    If Programmoptionen.PARKM1.z2 = 1 Then
                        boxKZ1.Location = New System.Drawing.Point(526, 389)
                        boxKZ2.Location = New System.Drawing.Point(664, 389)
                        lblGEWHSTpage1.Location = New System.Drawing.Point(9, 364)
                        lblGEWHSTpage1.Visible = True
                        Me.TabPage1.Controls.Add(Gewhst_LST_GWHprojektnr1)
                        Gewhst_LST_GWHprojektnr1.Location = New System.Drawing.Point(9, 389)
                        Gewhst_LST_GWHprojektnr1.Name = "Gewhst_LST_GWHprojektnr1"
                        Gewhst_LST_GWHprojektnr1.Size = New System.Drawing.Size(495, 168)
                        Gewhst_LST_GWHprojektnr1.TabStop = False
                    End If
            End Select

            ' Option PARKM1.x2 chooses which forecast column set (vs or vp) is visible. Any other
            ' value leaves visibility as designed.
            Select Case Programmoptionen.PARKM1.x2
                Case "N"                                            ' * Notlösung ******
                    txtGEWvs_netto.Visible = True
                    txtGEWvs_ust.Visible = True
                    txtGEWvs_brutto.Visible = True
                    txtGEWvp_netto.Visible = False
                    txtGEWvp_ust.Visible = False
                    txtGEWvp_brutto.Visible = False
                    lblPrognose.Visible = True
                Case "J"                                            ' * KAPAZTIV *******
                    txtGEWvs_netto.Visible = False
                    txtGEWvs_ust.Visible = False
                    txtGEWvs_brutto.Visible = False
                    txtGEWvp_netto.Visible = True
                    txtGEWvp_ust.Visible = True
                    txtGEWvp_brutto.Visible = True
                    lblPrognose.Visible = True
                Case "A"                                            ' * Abrechnung *****
                    txtGEWvs_netto.Visible = False
                    txtGEWvs_ust.Visible = False
                    txtGEWvs_brutto.Visible = False
                    txtGEWvp_netto.Visible = False
                    txtGEWvp_ust.Visible = False
                    txtGEWvp_brutto.Visible = False
                    lblPrognose.Visible = False
                    ' With both forecast sets hidden, the pr fields are moved to the top row at y
                    ' 28 to fill the gap.
                    txtGEWpr_netto.Location = New System.Drawing.Point(167, 28)
                    txtGEWpr_ust.Location = New System.Drawing.Point(281, 28)
                    txtGEWpr_brutto.Location = New System.Drawing.Point(395, 28)
            End Select
            ' "F" shows the fb columns in place of za. For a project with PJvbkbmd "MELLATRA", the za
            ' label is renamed even though za is hidden in this branch.
            If Programmoptionen.PARKM2.x6 = "F" Then
                txtGEWfb_netto.Visible = True
                txtGEWfb_ust.Visible = True
                txtGEWfb_brutto.Visible = True
                txtGEWza_netto.Visible = False
                txtGEWza_ust.Visible = False
                txtGEWza_brutto.Visible = False
                If rPJ.PJvbkbmd = "MELLATRA" Then
                    lblGEWza_netto.Text = "Gebucht"
                End If
            Else
                ' Any value of PARKM2.x6 other than "F" shows the za columns and hides fb.
                txtGEWfb_netto.Visible = False
                txtGEWfb_ust.Visible = False
                txtGEWfb_brutto.Visible = False
                txtGEWza_netto.Visible = True
                txtGEWza_ust.Visible = True
                txtGEWza_brutto.Visible = True
            End If

            ' Option PARFB1.x1 "N" hides the cost unit field and its label.
            If Programmoptionen.PARFB1.x1 = "N" Then
                lblGEWkosttr.Visible = False
                txtGEWkosttr.Visible = False
            End If

            ' Unless the current user's USRbersperrePR is "2", the ks netto amount is locked, no
            ' matter what any option above decided.
            If A_BO.gUSR.USRbersperrePR <> "2" Then
                txtGEWks_netto.Enabled = False
                txtGEWks_netto.Appearance = gAppDisabled
            End If

            ' A value of 0 for PARKM9.z2 hides the internal checkbox and its label.
            If Programmoptionen.PARKM9.z2 = 0 Then
                lblGEWintern.Visible = False
                chkGEWintern.Visible = False
            End If

            ' ----------------------------------------------------------------------------
            ' BACKCOLOR das ganze andere Controls überlappt durch die color des Gewerkes
            ' leider geht es nicht über die Ultra-Appearances in: GEWERKE_DTL_colors
            ' ----------------------------------------------------------------------------
            boxKAPS.Appearance.BackColor = Color.Transparent
            ' Both the frame and the content area of each box are set transparent so the Gewerk
            ' color shows through.
            boxREST.Appearance.BackColor = Color.Transparent
            boxKZ1.Appearance.BackColor = Color.Transparent
            boxKZ2.Appearance.BackColor = Color.Transparent
            boxKAPS.ContentAreaAppearance.BackColor = Color.Transparent
            boxREST.ContentAreaAppearance.BackColor = Color.Transparent
            boxKZ1.ContentAreaAppearance.BackColor = Color.Transparent
            boxKZ2.ContentAreaAppearance.BackColor = Color.Transparent
            ' The list is loaded with the parameters passed in, not with the record's values. Any
            ' GEWHST entry for the trade locks ks netto.
            If Programmoptionen.PARKM1.z2 = 1 Then
                Gewhst_LST_GWHprojektnr1.Gewhst_LST_GWHprojektnr_show(lGEWprojektnr, lGEWgewbaulos, lGEWgewgruppe, lGEWgewerknr)
                If Gewhst_LST_GWHprojektnr1.mGWHListe.Count_GEWHST > 0 Then
                    txtGEWks_netto.Enabled = False
                    txtGEWks_netto.Appearance = gAppDisabled
                End If
            End If
            ' For a new entry the list is loaded with "*" for group and trade number and then
            ' disabled so it cannot be used. With PARKM1.z2 set to 1, this is a second load that
            ' replaces the one above.
            If Me.Tag = "NEU" Then
                Gewhst_LST_GWHprojektnr1.Gewhst_LST_GWHprojektnr_show(lGEWprojektnr, lGEWgewbaulos, "*", "*")
                Gewhst_LST_GWHprojektnr1.Enabled = False
            End If

            ' The global gCustOpt17 only ever shows the kzprks checkbox and label; it never hides
            ' them.
            If gCustOpt17 = "J" Then
                lblGEWkzprks.Visible = True
                chkGEWkzprks.Visible = True
            End If

        Catch ex As Exception
            ' Any exception shows its full text in a critical message box and ends the method,
            ' leaving the control only partly filled and locked.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GEWERKE_DTL_show")
            Exit Sub
        End Try
    End Sub

End Class
