' Fills the sales-contract position detail control for a new or an existing position and decides
' which fields may be edited. The show method takes the position record from the event arguments
' and combines the user's rights with the position's invoice state. It then reads the contract
' header and project and builds the payment-term choice table from the contract's payment plan
' plus configured extra terms. Finally it fills the fields in new or update mode and applies
' further locks. Its results stay in class fields: the record, tax type and rate, country version,
' sales-control flags and standard tax code.
Option Explicit On

Imports GBO
Imports GBO.Programmoptionen

Partial Public Class KVERTRAG_POS_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Expects e to be a KVERTRAG_POS_Args; the assignment to args converts it at run time, so any
    ''' other argument type ends in the catch. lKVKvertragsnr selects the contract whose header,
    ''' project and payment plan are read, and it becomes the contract number of a new position.
    ''' sender is not used.
    ''' </summary>
    Public Sub KVERTRAG_POS_DTL_show(ByVal sender As System.Object, ByVal e As System.EventArgs, ByVal lKVKvertragsnr As Int64)

        ' Anzeige Daten
        Dim args As KVERTRAG_POS_Args
        Dim sTermin As String

        ' Any exception during setup is shown as a critical message box with the full exception
        ' text, leaving the control partly filled.
        Try

            ' Farbanpassung da AutoloadControls = True
            Call KVERTRAG_POS_DTL_colors()

            ' Parameter aufbereiten
            args = e
            ' Record holen ...
            mRec = args.KVERTRAG_POS_Get()

            ' gSec is a rights code string: "0" means no access, "1" read only, and any other
            ' value full editing, as decided by the Select Case below.
            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG_POS")
            ' wenn bereits einer Rechnung zugeordnet, dann nur anzeigen
            If Not IsNothing(mRec) Then
                ' Any invoice number other than 0 and 999999 forces view-only, overriding even
                ' full rights from GetSecurity; "0" stays "0". A line with 999999 keeps the user's rights.
                If (mRec.KVParechnungsnr <> 0 And mRec.KVParechnungsnr <> 999999) And gSec <> "0" Then
                    gSec = "1"
                End If
            End If

            Dim lPZAnr As Int64
            Dim rZPP As GBO.ZAHLPLAN_POS
            Dim Slayout As String

            ' Example: rights "2" on a line with invoice number 0 jumps to Lesen, and every field
            ' keeps its designer state. The same line opened with rights "1" runs the locking
            ' block below.
            Select Case gSec
                Case "0"
                    ' kein Zugriff
                    Exit Sub
                ' Falls through into the locking block.
                Case "1"
                    ' nur anzeigen ...
                Case Else
                    GoTo Lesen
            End Select

            ' Locking block, reached only for rights "1", including lines forced to "1" because an
            ' invoice is assigned.
            Me.TxtKVPvertragsnr.Enabled = False
            Me.TxtKVPvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPposnr.Enabled = False
            Me.TxtKVPposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPpositionsart.Enabled = False
            Me.TxtKVPpositionsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPtext.Enabled = False
            Me.TxtKVPtext.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.cmdOK.Visible = True

            ' While the invoice number is 0, the payment term and OK button stay usable even in
            ' read-only mode. Example: rights "1" and invoice 0 keep TxtKVPzahlung enabled and
            ' cmdOK visible. A line with 999999 under rights "1" loses both, because only 0 is
            ' exempt here.
            If Not IsNothing(mRec) AndAlso mRec.KVParechnungsnr <> 0 Then
                Me.TxtKVPzahlung.Enabled = False
                Me.TxtKVPzahlung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.cmdOK.Visible = False
            End If

            Me.TxtKVPanteilproz.Enabled = False
            Me.TxtKVPanteilproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.ChkKVPmwstkz.Enabled = False
            Me.TxtKVPmwstproz.Enabled = False
            Me.TxtKVPmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPnetto.Enabled = False
            Me.TxtKVPnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPmwst.Enabled = False
            Me.TxtKVPmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPbrutto.Enabled = False
            Me.TxtKVPbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPangefordert.Enabled = False
            Me.TxtKVPangefordert.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVParechnungsnr.Enabled = False
            Me.TxtKVParechnungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVParechnungspos.Enabled = False
            Me.TxtKVParechnungspos.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPfaellig.Enabled = False
            Me.TxtKVPfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPzahlungerwartet.Enabled = False
            Me.TxtKVPzahlungerwartet.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPdatbezahlt.Enabled = False
            Me.TxtKVPdatbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.chkKVPthz.Enabled = False
            Me.chkKVPaufZA.Enabled = False
            Me.TxtKVPloek.Enabled = False
            Me.TxtKVPloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

' Full-rights users arrive here directly, skipping the locks above.
Lesen:

            ' Kopfdaten lesen
            rKVK = rKVK.Read_KVERTRAG(lKVKvertragsnr)
            ' Tax type and rate from the contract header are kept in fields. The rate becomes the
            ' default for a new position, and type "1" locks the tax fields further down.
            mSteuertyp = rKVK.KVKsteuertyp
            mSteuerProz = CDbl(rKVK.KVKmwstproz)
            ' Projekt
            rPJ = rPJ.Read_PROJEKT(rKVK.KVKprojektnr)
            ' The project's country decides below whether the extra configured payment terms are
            ' offered; "IT" skips them.
            Länderversion = rPJ.PJland


            ' zT is the choice table bound to the payment-term field. Code is the stored term,
            ' CodeText its description, and CodeSort the ordering key: 0 for extra terms, the plan
            ' position otherwise.
            zT.Columns.Add("Code", GetType(String))
            zT.Columns.Add("CodeText", GetType(String))
            zT.Columns.Add("CodeSort", GetType(Int64))
            zT.Columns.Add("CodeText2", GetType(String))

            ' Zahlungstermine aus Zahlungsplan in Codetabelle aufnehmen
            VELLENIA.syKonstanten.gSQLwhere = "WHERE ZPPzpname = '" & Replace(rKVK.KVKzpname, "'", "''") & "' ORDER BY ZPPposnr"
            mZAHLPLAN_POSListe.Load_ZAHLPLAN_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

            rZPP = New GBO.ZAHLPLAN_POS
            ' erste Zahlung aus Zahlungsplan für "bei Angebotsannahme" auslesen

            If Not Länderversion = "IT" Then
                ' The list is indexed from 1, as in the loop below, so this is the plan's first
                ' term. An extra term equal to it is not added again, and its country is used for
                ' the description lookups.
                rZPP = mZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(1)
                ' bei Angebotsannahme
                If PARVK2.x3 <> rZPP.ZPPzahlungstermin And PARVK2.x3 <> "" Then
                    Dim dt As DataRow = zT.NewRow
                    dt("Code") = PARVK2.x3
                    dt("CodeText") = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", PARVK2.x3, rZPP._ZPKland)
                    dt("Codesort") = 0
                    dt("CodeText2") = ""
                    zT.Rows.Add(dt)
                End If
                ' bei Bestellung MFU
                If PARVK2.x4 <> rZPP.ZPPzahlungstermin And PARVK2.x4 <> "" And PARVK2.x4 <> PARVK2.x3 Then
                    Dim dtA As DataRow = zT.NewRow
                    dtA("Code") = PARVK2.x4
                    dtA("CodeText") = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", PARVK2.x4, rZPP._ZPKland)
                    dtA("Codesort") = 0
                    dtA("CodeText2") = ""
                    zT.Rows.Add(dtA)
                End If
                ' bei Baubeginn
                If PARVK3.x2 <> rZPP.ZPPzahlungstermin And PARVK3.x2 <> "" And PARVK3.x2 <> PARVK2.x4 And PARVK3.x2 <> PARVK2.x3 Then
                    Dim dtB As DataRow = zT.NewRow
                    dtB("Code") = PARVK3.x2
                    dtB("CodeText") = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", PARVK3.x2, rZPP._ZPKland)
                    dtB("Codesort") = 0
                    dtB("CodeText2") = ""
                    zT.Rows.Add(dtB)
                End If

            End If

            ' und die anderen
            For lPZAnr = 1 To mZAHLPLAN_POSListe.Count_ZAHLPLAN_POS
                rZPP = mZAHLPLAN_POSListe.Get_ZAHLPLAN_POS(lPZAnr)
                If rZPP.ZPPzahlungstermin <> PARVK2.x2 And rZPP.ZPPzahlungstermin <> PARVK2.x3 And rZPP.ZPPzahlungstermin <> PARVK3.x2 Then
                    Dim dt As DataRow = zT.NewRow
                    dt("Code") = rZPP.ZPPzahlungstermin
                    dt("CodeText") = A_BO.LadeCodebezeichnung("ZAHLUNGSTERMIN", rZPP.ZPPzahlungstermin, rZPP._ZPKland)
                    dt("Codesort") = rZPP.ZPPposnr
                    dt("CodeText2") = ""
                    zT.Rows.Add(dt)
                End If
            Next

            ' No record in the arguments means a new position is being created; Tag records the
            ' mode as "NEU" or "UPD".
            If mRec Is Nothing Then
                ' im "Neu-" Modus
                Me.Tag = "NEU"
                lblHeader.Text = "Neue Kaufvertragsposition"
                Me.TxtKVPvertragsnr.Enabled = False
                Me.TxtKVPvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPvertragsnr.Text = CStr(lKVKvertragsnr)
                ' neue KVPposnr ermitteln
                Me.TxtKVPposnr.Value = A_BO.KVERTRAG_POS_GetPosnr(lKVKvertragsnr)
                Me.TxtKVPpositionsart.DataSource = A_BO.LadeCodetabelle("POSITIONSART", "A")
                Me.TxtKVPpositionsart.Text = "1"
                Me.TxtKVPtext.Text = vbNullString
                Me.TxtKVPzahlung.DataSource = zT
                ' Preselects the first row of zT: the first extra term if one was added, otherwise
                ' the first plan term not excluded above.
                Me.TxtKVPzahlung.SelectedIndex = 0
                Me.TxtKVPanteilproz.Text = 0
                Me.TxtKVPmwstproz.Text = mSteuerProz
                Me.TxtKVPnetto.Text = 0
                Me.TxtKVPmwst.Text = 0
                Me.TxtKVPbrutto.Text = 0
                Me.TxtKVPangefordert.Text = vbNullString
                Me.TxtKVParechnungsnr.Text = 0
                Me.TxtKVParechnungspos.Text = 0
                Me.TxtKVPfaellig.Text = vbNullString
                Me.TxtKVPzahlungerwartet.Text = vbNullString
                Me.TxtKVPdatbezahlt.Text = vbNullString
                txtKVPmmxls.Value = 0
                Me.TxtKVPloek.Text = vbNullString
                Me.TxtKVPaeda.Text = vbNullString
                ' Both the change user and the creation user default to the current Windows user,
                ' while both dates stay blank.
                Me.txtKVPaeuser.Text = VELLENIA.syKonstanten.gWinUser
                Me.TxtKVPerda.Text = vbNullString
                Me.TxtKVPeruser.Text = VELLENIA.syKonstanten.gWinUser

                ' Share percentage is hidden for new positions, matching the default position type
                ' "1".
                LblKVPanteilproz.Visible = False
                TxtKVPanteilproz.Visible = False
            Else
                ' im "Update" Modus
                Me.Tag = "UPD"
                lblHeader.Text = "Kaufvertrag » " & mRec.KVPvertragsnr & " « - Position » " & mRec.KVPposnr & " «"
                Me.TxtKVPvertragsnr.Enabled = False
                Me.TxtKVPvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPvertragsnr.Text = mRec.KVPvertragsnr
                Me.TxtKVPposnr.Enabled = False
                Me.TxtKVPposnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPposnr.Text = mRec.KVPposnr
                Me.TxtKVPpositionsart.DataSource = A_BO.LadeCodetabelle("POSITIONSART", "A")
                Me.TxtKVPpositionsart.Text = mRec.KVPpositionsart
                Me.TxtKVPtext.Text = mRec.KVPtext
                Me.TxtKVPzahlung.DataSource = zT
                Me.TxtKVPzahlung.Text = mRec.KVPzahlung
                Me.TxtKVPanteilproz.Text = mRec.KVPanteilproz
                Me.ChkKVPmwstkz.Checked = CBool(mRec.KVPmwstkz)
                Me.chkKVPthz.Checked = CBool(mRec.KVPthz)
                Me.chkKVPaufZA.Checked = CBool(mRec.KVPaufZA)
                Me.TxtKVPmwstproz.Value = mRec.KVPmwstproz
                Me.TxtKVPnetto.Text = mRec.KVPnetto
                Me.TxtKVPmwst.Text = mRec.KVPmwst
                Me.TxtKVPbrutto.Text = mRec.KVPbrutto
                ' Dates not after 1 Jan 1900 count as unset and leave their fields empty.
                If mRec.KVPangefordert > #1/1/1900# Then Me.TxtKVPangefordert.Text = mRec.KVPangefordert
                Me.TxtKVParechnungsnr.Text = mRec.KVParechnungsnr
                Me.TxtKVParechnungspos.Text = mRec.KVParechnungspos
                If mRec.KVPfaellig > #1/1/1900# Then Me.TxtKVPfaellig.Text = mRec.KVPfaellig
                If mRec.KVPzahlungerwartet > #1/1/1900# Then Me.TxtKVPzahlungerwartet.Text = mRec.KVPzahlungerwartet
                If mRec.KVPdatbezahlt > #1/1/1900# Then Me.TxtKVPdatbezahlt.Text = mRec.KVPdatbezahlt
                txtKVPmmxls.Value = mRec.KVPmmxls
                Me.TxtKVPloek.Text = mRec.KVPloek
                If mRec.KVPaeda > #1/1/1900# Then Me.TxtKVPaeda.Text = mRec.KVPaeda
                Me.txtKVPaeuser.Text = mRec.KVPaeuser
                If mRec.KVPerda > #1/1/1900# Then Me.TxtKVPerda.Text = mRec.KVPerda
                Me.TxtKVPeruser.Text = mRec.KVPeruser

                ' Share percentage is shown only for type "V" and the aufZA checkbox only for
                ' other types, so at most one of the two stays visible.
                If Not mRec.KVPpositionsart = "V" Then
                    LblKVPanteilproz.Visible = False
                    TxtKVPanteilproz.Visible = False
                End If

                If mRec.KVPpositionsart = "V" Then
                    Me.lblKVPaufZA.Visible = False
                    chkKVPaufZA.Visible = False
                End If
            End If

            'positionsart ist aus einem Aufmass eingelesen worden, nicht änderbar
            If txtKVPmmxls.Value <> 0 Then
                Me.TxtKVPpositionsart.Enabled = False
                Me.TxtKVPpositionsart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            End If

            ' Readonlywerte
            Me.TxtKVPmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPmwst.Enabled = False
            Me.TxtKVPbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPbrutto.Enabled = False
            Me.TxtKVPangefordert.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPfaellig.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPzahlungerwartet.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVPdatbezahlt.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVParechnungsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.TxtKVParechnungspos.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.LblKVPmwst.Text = VELLENIA.syKonstanten.gMwStTextKurz
            ' Label text is the trimmed short VAT label with "-pflichtig" appended.
            Me.lblKVPmwstkz.Text = Trim(VELLENIA.syKonstanten.gMwStTextKurz) & "-pflichtig"

            ' Felder sperren
            If VELLENIA.syKonstanten.gTHpgm Then
                Me.TxtKVPanteilproz.Enabled = False
                Me.TxtKVPanteilproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPzahlung.Enabled = False
                Me.TxtKVPzahlung.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPnetto.Enabled = False
                Me.TxtKVPnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPmwstproz.Enabled = False
                Me.TxtKVPmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            End If

            ' Tax type "1" from the contract header locks tax amount and rate.
            If mSteuertyp = "1" Then
                Me.TxtKVPmwst.Enabled = False
                Me.TxtKVPmwstproz.Enabled = False
                Me.TxtKVPmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.TxtKVPmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
            End If

            ' Verkaufsland

            Slayout = A_BO.LadeCodebezeichnung_2("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")
            If Len(Slayout) >= 3 Then
                FlagGE = Slayout.Substring(0, 1)
                FlagEG = Slayout.Substring(1, 1)
                FlagRG = Slayout.Substring(2, 1)
                Try
                    FlagRGnetto = Slayout.Substring(3, 1)
                Catch
                End Try
            End If

            'StdSteuercode
            rCTP = rCTP.Lade_CODE_POS("*STD", "1")
            rCTP = rCTP.Lade_CODE_POS("MWST", rCTP.CTPtxt1)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_DTL_show")
        End Try

    End Sub

    ''' <summary>
    ''' Applies the globally configured appearances to the header, tab control and bottom group;
    ''' show calls it first.
    ''' </summary>
    Private Sub KVERTRAG_POS_DTL_colors()
        '*** Farben Anpassen
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
End Class
