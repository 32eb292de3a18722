' Handles the user actions of the address detail control: buttons, F4 and editor-button lookups,
' focus and key handling, and tab switching. Each lookup stores the mouse position in
' gMousePosX/gMousePosY, constructs a selection class and copies its results into the fields
' straight after construction. Tab contents are loaded on first activation in ActiveTabChanging,
' one flag per tab, while ActiveTabChanged only toggles the buttons that belong to a tab. The
' salutation, the linked address number in txtADfadnr and a Tag of "NEU" decide which fields,
' buttons and tabs are enabled or visible. txtADanrede_ValueChanged also sets kzFirma, which the
' linked-address lookup reads, and several branches depend on the shared values gSec, PARSY6,
' PARSY7 and PARSY9.
Imports System.Windows.Forms.Cursor
Imports System.Windows.Forms.Control
Imports System.Runtime.InteropServices
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Imports GBO.Programmoptionen

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' gCmdRC is set before Parent is disposed, so the value is already in place when the hosting
    ''' container goes away.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Checks that a linked address number is present, then opens that address in a second
    ''' ADRESSE_DTL inside a modal FormWindow placed near the mouse.
    ''' </summary>
    Private Sub cmdADshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADshow.Click
        Dim aMsg As String
        If txtADfadnr.Value = 0 Then
            ' Focus only moves here while aMsg is still empty, so it lands on the first field that
            ' failed a check.
            If Len(aMsg) = 0 Then txtADfadnr.Focus()
            aMsg = aMsg & "- Adressnummer nicht eingegeben" & vbNewLine
        End If
        ' Len of an unassigned String is 0 in VB, so with a number present no message is shown and
        ' the else branch runs.
        If Len(aMsg) > 0 Then
            aMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & aMsg
            MsgBox(aMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            Dim aCargs As New GBO.ADRESSE
            aCargs = aCargs.Read_ADRESSE(txtADfadnr.Value, False)
            Dim aArgs As New ADRESSE_Args(aCargs)
            Dim aWin As New FormWindow
            Dim aDTL As New ADRESSE_DTL
            aDTL.ADRESSE_DTL_show("", aArgs, 0, False)
            gMousePosX = Windows.Forms.Cursor.Position.X
            gMousePosX = MousePosition.X
            ' The window is placed 250 pixels above the cursor, e.g. mouse Y 600 gives 350, before
            ' CalcWindowPos gets the control's height and width.
            gMousePosY = MousePosition.Y - 250
            CalcWindowPos(aDTL.Height, aDTL.Width)
            aWin.Top = gMousePosY
            aWin.Left = gMousePosX
            aWin.StartPosition = FormStartPosition.Manual
            aWin.Controls.Add(aDTL)
            aWin.Text = "   Ändern"
            ' A gSec value of "1" labels the window as display only, and any other value labels it
            ' as editing.
            If gSec = "1" Then aWin.Text = "   Anzeige"
            aWin.Activate()
            ' ShowDialog blocks until the nested window closes, and only then is it disposed.
            aWin.ShowDialog()
            aWin.Dispose()

        End If
    End Sub
    Private Sub cmdDokLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDokLink.Click
        Dim sDir As String
        ' When no folder is stored yet, one is picked first. Cancelling the dialog opens nothing.
        If Trim(txtADdoklink.Value) = "" Then
            If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso FolderBrowser.SelectedPath <> "" Then
                ' The chosen path is lowercased and passed through GetUNCPath before it is stored,
                ' so later clicks reuse the stored folder without asking again.
                sDir = FolderBrowser.SelectedPath.ToString.ToLower
                sDir = GetUNCPath(sDir)
                txtADdoklink.Value = sDir
            Else
                Return
            End If
        End If

        sDir = txtADdoklink.Value
        Dim Scr_hwnd As Integer = GetDesktopWindow()
        ' Explorer opens with the /root switch, which makes the stored folder the top of its tree,
        ' and the path is wrapped in gAZ on both sides.
        shellexecute(Scr_hwnd, "Open", "explorer.exe", "/root," & gAZ & sDir & gAZ, "", 1)
    End Sub

    Private Sub cmdFotoDir_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFotoDir_neu.Click
        ' Clearing the stored folder first makes cmdDokLink_Click show the folder dialog, and
        ' cancelling it leaves the field empty.
        txtADdoklink.Value = ""
        cmdDokLink_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The base handling is always called, so F4 and every other key still get their normal handling
    ''' after the lookup has opened.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Each focused field opens the same lookup as its editor button, with "" and Nothing as
        ' arguments, which those handlers never read.
        If keyData = Keys.F4 Then
            If txtADort.Focused Then txtADort_EditorButtonClick("", Nothing)
            If txtADfadnr.Focused Then txtADfadnr_EditorButtonClick("", Nothing)
            If txtADbank.Focused Then txtADbank_EditorButtonClick("", Nothing)
            If txtADbankbic.Focused Then txtADbankbic_EditorButtonClick("", Nothing)
            If txtADzustaendig.Focused Then txtADzustaendig_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Town lookup that fills both town and postcode, each only when the lookup returned a
    ''' non-empty value.
    ''' </summary>
    Private Sub txtADort_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADort.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim SEL_ORT As New Ort_SEL_ORTort_show()
        ' Len returns 0 for an empty result, which If treats as False, so an empty choice leaves
        ' the field unchanged.
        If Len(SEL_ORT.ErgORTort) Then txtADort.Text = SEL_ORT.ErgORTort
        If Len(SEL_ORT.ErgORTplz) Then txtADplz.Text = SEL_ORT.ErgORTplz
    End Sub
    ''' <summary>
    ''' Linked-address lookup, and a result number of 0 counts as no selection, so nothing changes
    ''' then.
    ''' </summary>
    Private Sub txtADfadnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADfadnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim SEL_ADsube As New Adresse_SEL_ADsube_show()
        If SEL_ADsube.ErgADadnr Then
            txtADfadnr.Text = SEL_ADsube.ErgADadnr
            txtSUBE.Text = SEL_ADsube.ErgADsube
            ' When the current address is not a company but the chosen one is, the company phone,
            ' fax and second mobile are copied only into fields that are still empty.
            If kzFirma <> "F" And SEL_ADsube.ErgADadtype = "F" Then     'Firmendaten zu Persondaten --> Kunde lt. SUBE-Vorschlag anlegen
                If txtADtelf.Text = "" Then txtADtelf.Text = SEL_ADsube.ErgADtelf
                If txtADfaxf.Text = "" Then txtADfaxf.Text = SEL_ADsube.ErgADfaxf
                If txtADmobil2.Text = "" Then txtADmobil2.Text = SEL_ADsube.ErgADmobil2
                If SEL_ADsube.ErgADadtype = "F" Then
                    txtADzuskennz.Value = "H"
                Else
                    txtADzuskennz.Value = "P"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The bank-name and BIC buttons open the same bank lookup, and either one fills both fields
    ''' when the results are non-empty.
    ''' </summary>
    Private Sub txtADbank_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADbank.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim SEL_BLZ As New Bank_SEL_BLZname1_show()
        If Len(SEL_BLZ.ErgBLZname1) Then txtADbank.Text = SEL_BLZ.ErgBLZname1
        If Len(SEL_BLZ.ErgBLZbic) Then txtADbankbic.Text = SEL_BLZ.ErgBLZbic
    End Sub
    Private Sub txtADbankbic_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADbankbic.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim SEL_BLZ As New Bank_SEL_BLZname1_show()
        If Len(SEL_BLZ.ErgBLZname1) Then txtADbank.Text = SEL_BLZ.ErgBLZname1
        If Len(SEL_BLZ.ErgBLZbic) Then txtADbankbic.Text = SEL_BLZ.ErgBLZbic
    End Sub
    ''' <summary>
    ''' User lookup for the responsible person, called with an empty argument, whose result is
    ''' copied only when non-empty.
    ''' </summary>
    Private Sub txtADzustaendig_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADzustaendig.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim SEL_USR As New Benutzer_SEL_USRname_show("")
        If Len(SEL_USR.ErgUSRbenutzer) Then txtADzustaendig.Text = SEL_USR.ErgUSRbenutzer
    End Sub

    ''' <summary>
    ''' SelectAll on focus makes the next keystroke replace the whole value instead of inserting
    ''' into it.
    ''' </summary>
    Private Sub txtADgebdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADgebdatum.GotFocus
        txtADgebdatum.SelectAll()
    End Sub
    Private Sub txtADadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADadnr.GotFocus
        txtADadnr.SelectAll()
    End Sub
    Private Sub txtADfadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADfadnr.GotFocus
        txtADfadnr.SelectAll()
    End Sub

    Private Sub txtADfoto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADfoto.GotFocus
        txtADfoto.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds a contact text block from the stored address and the visible fields and puts it on
    ''' the clipboard.
    ''' </summary>
    Private Sub TabPage1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.DoubleClick
        ' A new record has no stored address number yet, and Adresse_aufbereitet is built from
        ' txtADadnr, so copying is refused.
        If Me.Tag = "NEU" Then
            MsgBox("Adresse kann bei Neuanlage nicht in Zwischenablage übertragen werden")
            Exit Sub
        End If
        Dim aAdresse As New GBO.Adresse_aufbereitet(txtADadnr.Value, txtADzuskennz.SelectedItem.DataValue, True, True)
        Dim sDaten As String
        ' Any value other than "P" adds the company name line first, and "P" starts with the name
        ' line.
        If txtADzuskennz.SelectedItem.DataValue <> "P" Then
            sDaten = "" & aAdresse.aaNameFirma & vbNewLine & aAdresse.aaNameoA2 & vbNewLine & aAdresse.aaStrasseOrt & vbNewLine
        Else
            sDaten = "" & aAdresse.aaNameoA2 & vbNewLine & aAdresse.aaStrasseOrt & vbNewLine
        End If
        sDaten = sDaten & "-----------------------------------------------" & vbNewLine
        ' For example, a "P" record with a txtSUBE entry and only an email gives name, street and
        ' town, the dash line, a Firma line and an eMail line.
        If txtADzuskennz.SelectedItem.DataValue = "P" And txtSUBE.Text <> "" Then sDaten = sDaten & "Firma:" & vbTab & vbTab & txtSUBE.Text & vbNewLine
        If Len(txtADemail.Text) > 0 Then sDaten = sDaten & "eMail:" & vbTab & vbTab & txtADemail.Text & vbNewLine
        If Len(txtADmobil1.Text) > 0 Then sDaten = sDaten & "Mobil-Privat:" & vbTab & txtADmobil1.Text & vbNewLine
        If Len(txtADtelp.Text) > 0 Then sDaten = sDaten & "Tel-Privat: " & vbTab & txtADtelp.Text & vbNewLine
        If Len(txtADfaxp.Text) > 0 Then sDaten = sDaten & "Fax-Privat:" & vbTab & txtADfaxp.Text & vbNewLine
        If Len(txtADmobil2.Text) > 0 Then sDaten = sDaten & "Mobil-Firma:" & vbTab & txtADmobil2.Text & vbNewLine
        If Len(txtADtelf.Text) > 0 Then sDaten = sDaten & "Tel-Firma: " & vbTab & txtADtelf.Text & vbNewLine
        If Len(txtADfaxf.Text) > 0 Then sDaten = sDaten & "Fax-Firma:" & vbTab & txtADfaxf.Text & vbNewLine
        ' Each contact line is added only when its field is non-empty, and the UID line gets no
        ' trailing line break because it is always last.
        If Len(txtADuid.Text) > 0 Then sDaten = sDaten & "UID-Nr.:" & vbTab & txtADuid.Text
        ' SetDataObject without the copy flag leaves the text on the clipboard only while the
        ' application is running.
        Clipboard.SetDataObject(sDaten)
        MsgBox("Kontaktinformationen wurden in Zwischenablage übertragen", MsgBoxStyle.OkOnly, "Adresse")
    End Sub
    Private Sub TabControl_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging

        ' Each list tab is loaded only on its first activation, and its flag is set to True even
        ' when nothing was loaded, so later visits never reload.
        Select Case e.Tab.Key
            Case "Zusatzinformationen"
                ' Both labels switch wording for country "IT" and are reset on every tab change,
                ' so a changed country takes effect the next time the tab is entered.
                If txtADland.Value = "IT" Then
                    lblADfinummer.Text = "Empfängerkodex / UID-Nr."
                Else
                    lblADfinummer.Text = "Firmenbuch-Nr. / UID-Nr."
                End If
            Case "Gruppen"
                If TabdataGRM = False Then
                    Call Gruppe_mbr_LST_GRMadnr2.Gruppe_mbr_LST_GRMadnr_show(txtADadnr.Value, txtADzuskennz.SelectedItem.DataValue)
                    ' The project list on the Gruppen tab is loaded only when PARSY7.x1 is "J".
                    If PARSY7.x1 = "J" Then
                        Call Projekt_ad_LST_PJAadnr2.Projekt_ad_LST_PJAadnr_show(txtADadnr.Value)
                    End If
                End If
                TabdataGRM = True
            Case "Kontaktpersonen"
                If TabdataAD2 = False Then
                    Adresse_LST_ADfadnr2.Adresse_LST_ADfadnr_show(txtADadnr.Value)
                End If
                TabdataAD2 = True
            Case "Eigene Daten"
                If TabdataFLD = False Then
                    Call Zusatzfelder_einlesen()
                End If
                TabdataFLD = True
            Case "Interessent"
                ' With PlugInInt False the flag still becomes True, so the Interessent data stays
                ' unloaded for the rest of this control's life.
                If TabdataINT = False And PlugInInt = True Then
                    Call Adresse_INT11.Show(gSec, txtADadnr.Value)
                End If
                TabdataINT = True
            Case "Anlagen"
                If txtADland.Value = "IT" Then
                    lblADsvnr.Text = "Steuernummer"
                Else
                    lblADsvnr.Text = "SV-Nummer"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs after the switch and only shows or hides the buttons that belong to the new tab, so
    ''' each button appears only on its own tab.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabControl.ActiveTabChanged
        If e.Tab.Key = "Eigene Daten" Then
            ZusatzFelder.Focus()
            cmdEFremoveALL.Visible = True
        Else
            cmdEFremoveALL.Visible = False
        End If
        If e.Tab.Key = "Anlagen" Then
            cmdDokLink.Visible = True
            cmdDokLink.BringToFront()
        Else
            cmdDokLink.Visible = False
            cmdDokLink.SendToBack()
        End If
        If e.Tab.Key = "Adresse" Then
            cmdPrint.Visible = True
        Else
            cmdPrint.Visible = False
        End If
        If e.Tab.Key = "Interessent" Then
            cmdADIremove.Visible = True
            cmdPrintInt.Visible = False
            Dim aCPargs As New GBO.CODE_POS
            ' The print button for prospects appears only when the "VORLAGEN"/"STI" code entry
            ' exists and has a non-empty CTPtxt1, and the remove button then moves to (200, 8).
            aCPargs = aCPargs.Lade_CODE_POS("VORLAGEN", "STI")
            If Not aCPargs Is Nothing Then
                If Len(aCPargs.CTPtxt1) > 0 Then
                    cmdPrintInt.Visible = True
                    cmdADIremove.Location = New Point(200, 8)
                End If
            End If
        Else
            cmdPrintInt.Visible = False
            cmdADIremove.Visible = False
        End If
    End Sub

    Private Sub txtADfadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtADfadnr.KeyDown
        ' While PARSY9.z1 is 0, every key except 0 on the main row (key code 48) or on the number
        ' pad (96) is suppressed.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtADfadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADfadnr.Leave

        ' An empty editor yields Nothing, which is turned into 0 before the comparisons below.
        If txtADfadnr.Value Is Nothing Then txtADfadnr.Value = 0
        If txtADfadnr.Value > 0 Then
            cmdADshow.Visible = True
            If PARSY9.z1 > 0 Then
                ' The linked name in txtSUBE is refreshed on leaving the field only when PARSY9.z1
                ' is above 0.
                txtSUBE.Text = GBO.ADRESSE.GetF_ADsube(txtADfadnr.Value, False)
            End If
        End If
        ' A number of 0 clears the link: the show button is hidden, txtADzuskennz goes back to "P"
        ' and txtSUBE is emptied, while negative numbers match neither branch.
        If txtADfadnr.Value = 0 Then
            cmdADshow.Visible = False
            txtADzuskennz.Value = "P"
            txtSUBE.Text = ""
        End If

    End Sub
    Private Sub txtADzuskennz_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtADzuskennz.BeforeDropDown
        ' The current value is saved before DataSource is replaced and written back as Text
        ' afterwards.
        Dim sValue As String = txtADzuskennz.Value
        Dim ADRESSE_get As New GBO.ADRESSE
        ADRESSE_get = ADRESSE_get.Read_ADRESSE(txtADfadnr.Value, False)
        ' No linked address gives the "F" code list, a linked address of any type but "F" gives
        ' the "P" list, and type "F" gives the "F" list.
        If ADRESSE_get Is Nothing Then
            txtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("F")
        Else
            If ADRESSE_get.ADadtype <> "F" Then
                txtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("P")
            Else
                txtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("F")
            End If
        End If
        txtADzuskennz.Text = sValue
    End Sub
    Private Sub txtADplz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtADplz.Leave
        ' The town is looked up from country and postcode only when it is empty, so a typed town
        ' is never overwritten.
        If txtADort.Value = "" Then txtADort.Value = GBO.ORT.GetF_ORTort(txtADland.Value, txtADplz.Value)
    End Sub

    Private Sub txtADanrede_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtADanrede.ValueChanged
        ' kzFirma is read again on every salutation change, and the linked-address lookup uses it
        ' later.
        kzFirma = GBO.A_BO.LadeCodebezeichnung_4("ANREDE", txtADanrede.Value, "A")
        ' The tab caption is reset first, so the short "Anlagen" caption only stays while the
        ' company branch with PARSY6.x2 "J" applies.
        TabControl.Tabs("Anlagen").Text = "Vertrag / Anlagen"
        ' Companies and salutation "100" lose txtADzuskennz and txtADfunktion and have any linked
        ' address number reset below.
        If kzFirma = "F" Or txtADanrede.Value = "100" Then
            txtADzuskennz.Enabled = False
            txtADfunktion.Enabled = False
            If kzFirma = "F" Then
                txtADtelp.Enabled = False
                txtADfaxp.Enabled = False
                txtADmobil1.Enabled = False
                TabControl.Tabs("Kontaktpersonen").Visible = True
                ' Unless PARSY6.x2 is "J", companies lose the Anlagen tab, and with "J" it shows
                ' only the document list, moved and enlarged.
                If Not PARSY6.x2 = "J" Then
                    TabControl.Tabs("Anlagen").Visible = False
                Else
                    TabControl.Tabs("Anlagen").Text = "Anlagen"
                    Vertragsdaten.Visible = False
                    lblDokumente.Visible = False
                    Dokument_Anhänge.Location = New Point(9, 16)
                    Dokument_Anhänge.Size = New Size(695, 439)
                End If

            Else
                ' Private phone, fax and mobile are enabled again only when gSec is "2", and
                ' otherwise they keep their current state.
                If gSec = "2" Then
                    txtADtelp.Enabled = True
                    txtADfaxp.Enabled = True
                    txtADmobil1.Enabled = True
                End If
                TabControl.Tabs("Kontaktpersonen").Visible = False
                TabControl.Tabs("Anlagen").Visible = True
            End If
            txtADfadnr.Value = 0    'Zentrale Adressnummer nicht bei Firmen verwenden
            txtADzuskennz.Text = "P"
            txtADfunktion.Value = "0"
            cmdADshow.Visible = False
        Else
            lblADfadnr.Text = "gehört zu ..."
            If gSec = "2" Then
                txtADfadnr.Enabled = True
                txtADzuskennz.Enabled = True
                txtADfunktion.Enabled = True
                txtADtelp.Enabled = True
                txtADfaxp.Enabled = True
                txtADmobil1.Enabled = True
            End If
            cmdADshow.Visible = True
            TabControl.Tabs("Kontaktpersonen").Visible = False
            TabControl.Tabs("Anlagen").Visible = True
        End If
        ' A new record overrides the branches above and always hides the show button and the
        ' Kontaktpersonen tab.
        If Me.Tag = "NEU" Then
            cmdADshow.Visible = False
            TabControl.Tabs("Kontaktpersonen").Visible = False
        End If
    End Sub
    Private Sub txtADtelp_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtADtelp.EditorButtonClick
        ' Dials only when a number is present, after showing the notifier and writing a "TAPI" log
        ' line with PARTAP.x2 and the number.
        If Me.txtADtelp.Text.Length > 0 Then
            ShowNotifier(txtADtelp.Value)
            GBO.A_BO.PelvetorLog(">  " & Trim(PARTAP.x2) & " " & txtADtelp.Value, "TAPI")
            TAPI3_wählen(PARTAP.x2, txtADtelp.Value)
        End If
    End Sub
End Class
