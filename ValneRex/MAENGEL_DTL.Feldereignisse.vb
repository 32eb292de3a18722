' Event handlers for the defect detail control. Lookup fields open selection dialogs on button
' click or F4 and copy the chosen number or name back into their editors. Project and unit numbers
' drive the floor field and the owner or buyer fields through GetKäufer. The completion checkbox
' and the acceptance date keep each other in step. Edits in the contractor grid are written
' straight to MAENGEL_AD rows keyed by TxtMNGid, so for a new record Check_MangelId must pass
' before the grid or its address picker can be used.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' F4 opens the lookup dialog of whichever lookup field has focus. The handlers are called
    ''' directly with a dummy sender and Nothing for e, which they do not read. The key is then
    ''' passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, _
                  ByVal keyData As Keys) As Boolean

        ' Each focus check stands on its own, but only one control holds focus at a time, so at
        ' most one lookup handler runs per F4 press.
        If keyData = Keys.F4 Then
            If TxtMNGprojektnr.Focused Then
                txtMNGprojektnr_EditorButtonClick("", Nothing)
            End If
            If TxtMNGeinheitennr.Focused Then
                txtMNGeinheitennr_EditorButtonClick("", Nothing)
            End If
            If txtMNGadnrERL.Focused Then
                txtMNGadnrERL_EditorButtonClick("", Nothing)
            End If
            If txtMNGadnr.Focused Then
                txtMNGadnr_EditorButtonClick("", Nothing)
            End If
            If txtMNGzustaendig.Focused Then
                txtMNGzustaendig_EditorButtonClick("", Nothing)
            End If
            If TxtMNGadnrWV.Focused Then
                txtMNGadnrWV_EditorButtonClick("", Nothing)
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtMNGprojektnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGprojektnr.EditorButtonClick


        ' The cursor position goes into the globals before the dialog object is created. Each
        ' lookup handler below does the same.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' The selection result is read right after construction. A project number of 0 means
        ' nothing was chosen, and both fields then keep their previous contents.
        Dim PJSel As New Projekt_SEL_PJname_show()

        ' Prüfen, ob MSRCH_Ergebnis OK
        If PJSel.ErgPJprojektnr <> 0 Then

            Me.TxtMNGprojektnr.Text = CStr(PJSel.ErgPJprojektnr)

            Me.txtPJNAME.Text = PJSel.ErgPJname

        End If


    End Sub

    Private Sub txtMNGeinheitennr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGeinheitennr.EditorButtonClick

        ' Units are looked up within a project, so the unit picker is refused while no project
        ' number is set. The project number is also passed as the dialog's first argument.
        If TxtMNGprojektnr.Value = 0 Then
            MsgBox("Zuerst muss ein Projekt ausgewählt werden.", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else

            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y

            Dim TOPSel As New Top_SEL_TOPprojektnr_show(TxtMNGprojektnr.Value, "")

            ' Prüfen, ob MSRCH_Ergebnis OK
            If Len(TOPSel.ErgTOPeinheitennr) <> 0 Then

                Me.TxtMNGeinheitennr.Text = TOPSel.ErgTOPeinheitennr

            End If

        End If

    End Sub

    Private Sub txtMNGadnrERL_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGadnrERL.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' Both address lookups use the same dialog with empty arguments. They differ only in the
        ' editor that receives ErgADadnr.
        Dim ADRSel As New Adresse_SEL_ADsube_show("", "")

        ' Prüfen, ob MSRCH_Ergebnis OK
        If ADRSel.ErgADadnr <> 0 Then

            txtMNGadnrERL.Value = ADRSel.ErgADadnr

        End If

    End Sub

    Private Sub txtMNGadnr_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGadnr.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim ADRSel As New Adresse_SEL_ADsube_show("", "")

        ' Prüfen, ob MSRCH_Ergebnis OK
        If ADRSel.ErgADadnr <> 0 Then

            txtMNGadnr.Value = ADRSel.ErgADadnr

        End If

    End Sub

    Private Sub txtMNGzustaendig_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGzustaendig.EditorButtonClick

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        ' The user picker returns a user name, not a number, so an empty string rather than 0
        ' marks a cancelled selection.
        Dim USRSel As New Benutzer_SEL_USRname_show()

        ' Prüfen, ob MSRCH_Ergebnis OK
        If Len(USRSel.ErgUSRbenutzer) <> 0 Then

            Me.txtMNGzustaendig.Text = USRSel.ErgUSRbenutzer

        End If

    End Sub

    Private Sub txtMNGmailto_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim USRSel As New Benutzer_SEL_USRname_show()

        ' Prüfen, ob MSRCH_Ergebnis OK
        If Len(USRSel.ErgUSRbenutzer) <> 0 Then

            Me.txtMNGmailto.Text = USRSel.ErgUSRbenutzer

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the id is NOT acceptable, so callers treat True as "stop". Outside Tag
    ''' "NEU" the id is never checked and the result is False. Examples: a new record with id 0
    ''' shows the error and returns True. A new record whose id already loads through Read_MAENGEL
    ''' is a duplicate and also returns True.
    ''' </summary>
    Private Function Check_MangelId() As Boolean

        Dim txtMsg As String

        If Me.Tag = "NEU" Then

            ' MangelId auf <> 0 prüfen
            If TxtMNGid.Value = 0 Then
                txtMsg = txtMsg & "- MangelId darf nicht 0 sein" & vbCrLf
                ' The error list is wrapped in a header only after the single error has been
                ' appended, so the message box shows the header, a blank line and one line item.
                txtMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & txtMsg
                MsgBox(txtMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                Return True
            Else

                ' MangelId auf Duplikat prüfen
                Dim neuMNG As New GBO.MAENGEL
                ' A non-Nothing result means a defect with this id already exists in storage.
                neuMNG = neuMNG.Read_MAENGEL(TxtMNGid.Value)
                If IsNothing(neuMNG) = False Then
                    txtMsg = txtMsg & "- MangelId ist bereits vergeben" & vbCrLf
                    txtMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & txtMsg
                    MsgBox(txtMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
                    Return True
                Else
                    Return False
                End If

            End If

        Else
            Return False
        End If

    End Function

    Private Sub TxtMNGprojektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGprojektnr.Leave
        ' The name is recomputed from the number on every exit, so a typed project number also
        ' gets its name, not only one chosen in the dialog.
        Me.txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtMNGprojektnr.Value)
    End Sub

    Private Sub TxtMNGeinheitennr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGeinheitennr.Leave

        GetKäufer()
    End Sub

    Private Sub TxtMNGeinheitennr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGeinheitennr.ValueChanged
        ' When a unit is set and found, the floor comes from the unit record and is locked against
        ' editing. When the unit is cleared, the floor resets to "0" and becomes editable again. A
        ' unit number that finds no record leaves the floor and its state as they were.
        If TxtMNGeinheitennr.Value <> "" Then
            Dim Objekt As New GBO.TOPS

            Objekt = Objekt.Read_TOPS(TxtMNGprojektnr.Value, TxtMNGeinheitennr.Text, "")

            If IsNothing(Objekt) = False Then
                Me.txtMNGgeschoss.Text = Objekt.TOPgeschoss
                Me.txtMNGgeschoss.Enabled = False
                Me.txtMNGgeschoss.Appearance = gAppDisabled
            End If
        Else
            Me.txtMNGgeschoss.Text = "0"
            Me.txtMNGgeschoss.Enabled = True
            Me.txtMNGgeschoss.Appearance = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Fills the two owner address numbers and the combined name text. The first source is the
    ''' first sales-contract link for project and unit. Without one, it falls back to the unit's
    ''' status records when TOPehstatus is "4". In every other case the fields are zeroed.
    ''' </summary>
    Private Sub GetKäufer()

        'EH-Käufer aktualisieren/anzeigen
        '---------------------------------

        If TxtMNGprojektnr.Value <> 0 And TxtMNGeinheitennr.Value <> "" Then

            Dim KVTliste As New GBO.KVERTRAG_TOPListe
            ' Single quotes in the unit number are doubled for the SQL literal. For example, a
            ' unit number A'1 becomes 'A''1' in the WHERE clause.
            KVTliste.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & TxtMNGprojektnr.Value & " AND KVTeinheitennr = '" & Replace(CStr(TxtMNGeinheitennr.Value), "'", "''") & "'", False)
            If KVTliste.Count_KVERTRAG_TOP > 0 Then

                ' Käufer aktualisieren
                '---------------------

                Dim KVT As New GBO.KVERTRAG_TOP
                ' Lists are indexed from 1 here. Only the first contract link is used, even when
                ' several match.
                KVT = KVTliste.Get_KVERTRAG_TOP(1)

                ' KVK-Daten laden
                Dim KVK As New GBO.KVERTRAG
                KVK = KVK.Read_KVERTRAG(KVT.KVTvertragsnr)

                ' If the contract cannot be read, the owner fields keep whatever they showed
                ' before this call.
                If IsNothing(KVK) = False Then
                    TxtMNGadnrEH.Value = KVK.KVKadnr
                    TxtMNGadnr2EH.Value = KVK.KVKadnr2
                    txtSUBE1.Text = KVK._ADsube & vbCrLf & KVK._ADsube2
                End If
            Else
                ' Cleared first, so that every path below that finds no owner leaves empty fields.
                TxtMNGadnrEH.Value = 0
                TxtMNGadnr2EH.Value = 0
                txtSUBE1.Text = ""

                'Eigentümer holen
                '----------------

                Dim TST As New GBO.TOPS
                TST = TST.Read_TOPS(TxtMNGprojektnr.Value, TxtMNGeinheitennr.Value, "")
                If IsNothing(TST) = False Then
                    If TST.TOPehstatus = "4" Then
                        Dim TSTliste As New GBO.TOP_STATUSListe
                        ' Only status rows with TSTvkstatus '4' count. The first row fills the
                        ' first owner, a second row fills the second owner and appends its name on
                        ' a new line, and any further rows are ignored.
                        TSTliste.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & TxtMNGprojektnr.Value & " AND TSTeinheitennr = '" & Replace(CStr(TxtMNGeinheitennr.Value), "'", "''") & "' AND TSTvkstatus = '4'", Nothing)
                        If TSTliste.Count_TOP_STATUS > 0 Then
                            TxtMNGadnrEH.Value = TSTliste.Get_TOP_STATUS(1).TSTadnr
                            txtSUBE1.Text = TSTliste.Get_TOP_STATUS(1)._ADsube & vbCrLf
                            If TSTliste.Count_TOP_STATUS > 1 Then
                                TxtMNGadnr2EH.Value = TSTliste.Get_TOP_STATUS(2).TSTadnr
                                txtSUBE1.Text = txtSUBE1.Text & TSTliste.Get_TOP_STATUS(2)._ADsube
                            End If
                        Else
                            TxtMNGadnrEH.Value = 0
                            TxtMNGadnr2EH.Value = 0
                            txtSUBE1.Text = ""
                        End If
                    Else
                        TxtMNGadnrEH.Value = 0
                        TxtMNGadnr2EH.Value = 0
                        txtSUBE1.Text = ""
                    End If
                End If
            End If
        Else
            TxtMNGadnrEH.Value = 0
            TxtMNGadnr2EH.Value = 0
            txtSUBE1.Text = ""
        End If
    End Sub

    Private Sub txtMNGadnrERL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnrERL.KeyDown
        ' numerische Eingabe überprüfen
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            e.SuppressKeyPress = True   ' man darf keine Ziffern eingeben
        End If
    End Sub
    Private Sub txtMNGadnrERL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNGadnrERL.Leave
        ' ERL-Name löschen, wenn keine ERL-Nummer mehr vorhanden
        If txtMNGadnrERL.Value = 0 Then
            txtERL.Text = ""
        End If
    End Sub
    Private Sub txtMNGadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnr.KeyDown
        ' numerische Eingabe überprüfen
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            e.SuppressKeyPress = True   ' man darf keine Ziffern eingeben
        End If
    End Sub
    Private Sub txtMNGadnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNGadnr.Leave
        ' Name löschen, wenn keine Nummer mehr vorhanden
        If txtMNGadnr.Value = 0 Then
            Me.txtADNR.Text = ""
        End If
    End Sub
    Private Sub ChkMNGerledigt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMNGerledigt.CheckedChanged
        If ChkMNGerledigt.Checked = True Then
            ' Any date not after 1900-01-01, including an empty one, counts as unset and is
            ' replaced with the current time. A date already entered is kept.
            If Not TxtMNGabnahmedatum.Value > #1/1/1900# Then
                TxtMNGabnahmedatum.Value = Now
            End If
            If txtMNGabnahme_von.Text = "" Then
                ' The acceptor is filled with the current Windows user only if nobody is entered
                ' yet.
                txtMNGabnahme_von.Text = gWinUser
            End If
            ' nclosed mirrors the checkbox state for use elsewhere in the class.
            nclosed = True
        Else
            nclosed = False
        End If

    End Sub

    Private Sub TxtMNGabnahmedatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGabnahmedatum.ValueChanged

        ' Only when program option PARMNG.x1 is "N" does the date drive the checkbox: a date after
        ' 1900-01-01 checks it, and anything else unchecks it. Checking the box sets the date,
        ' which raises this handler again, but it then only sets True on a box that is already
        ' checked.
        If GBO.Programmoptionen.PARMNG.x1 = "N" Then

            If TxtMNGabnahmedatum.Value > #1/1/1900# Then
                ChkMNGerledigt.CheckedValue = True
            Else
                ChkMNGerledigt.CheckedValue = False
            End If

        End If

    End Sub

    Private Sub TxtMNGmangelart_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGmangelart.ValueChanged

        ' With no selected item, visibility stays as it was. Otherwise the code's "A" description
        ' decides: "S" hides the version number, damage and appraisal controls, and any other
        ' value shows them.
        If TxtMNGmangelart.SelectedItem IsNot Nothing Then
            If GBO.A_BO.LadeCodebezeichnung_2("MÄNGELART", TxtMNGmangelart.SelectedItem.DataValue, "A") = "S" Then
                Me.txtMNGversnr.Visible = False
                Me.lblMNGschaden.Visible = False
                Me.lblMNGschaden2.Visible = False
                Me.TxtMNGschaden.Visible = False
                Me.lblCHKgutachten.Visible = False
                Me.chkMNGgutachten.Visible = False
            Else
                Me.txtMNGversnr.Visible = True
                Me.lblMNGschaden.Visible = True
                Me.lblMNGschaden2.Visible = True
                Me.TxtMNGschaden.Visible = True
                Me.lblCHKgutachten.Visible = True
                Me.chkMNGgutachten.Visible = True
            End If
        End If

    End Sub

    Private Sub txtMNGfestgest_am_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGfestgest_am.GotFocus
        ' These GotFocus handlers select the whole content, so typing replaces the value instead
        ' of inserting into it.
        TxtMNGfestgest_am.SelectAll()
    End Sub

    Private Sub txtMNGgemeldet_am_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGgemeldet_am.GotFocus
        TxtMNGgemeldet_am.SelectAll()
    End Sub

    Private Sub txtMNGabnahmedatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGabnahmedatum.GotFocus
        TxtMNGabnahmedatum.SelectAll()
    End Sub

    Private Sub txtMNGid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGid.GotFocus
        TxtMNGid.SelectAll()
    End Sub

    Private Sub txtMNGprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGprojektnr.GotFocus
        TxtMNGprojektnr.SelectAll()
    End Sub

    Private Sub txtMNGwvnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtMNGwvnr.SelectAll()
    End Sub
    Private Sub txtMNGadnrWV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtMNGadnrWV.SelectAll()
    End Sub

    Private Sub txtMNGadnrEH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGadnrEH.GotFocus
        TxtMNGadnrEH.SelectAll()
    End Sub

    Private Sub txtMNGadnr2EH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGadnr2EH.GotFocus
        TxtMNGadnr2EH.SelectAll()
    End Sub

    Private Sub txtMNGadnrERL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNGadnrERL.GotFocus
        txtMNGadnrERL.SelectAll()
    End Sub

    Private Sub txtMNGadnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMNGadnr.GotFocus
        txtMNGadnr.SelectAll()
    End Sub
    Private Sub TxtMNGschaden_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMNGschaden.GotFocus
        TxtMNGschaden.SelectAll()
    End Sub

    ''' <summary>
    ''' Builds one two-column HTML table row with fixed widths of 100 and 500. Both cell values are
    ''' inserted as given.
    ''' </summary>
    Private Function HtmlTabZeile(ByVal z1 As String, ByVal z2 As String) As String
        Return "<tr><td valign=top width=100>" & z1 & "</td><td valign=top width=500>" & z2 & "</td></tr>"
    End Function

    ''' <summary>
    ''' Inserts y right after the opening body tag of x. For example, x = "&lt;html&gt;&lt;body
    ''' class=a&gt;intro&lt;/body&gt;&lt;/html&gt;" and y = "TEXT" give "&lt;html&gt;&lt;body
    ''' class=a&gt;TEXTintro&lt;/body&gt;&lt;/html&gt;". If either argument is empty, the other is
    ''' returned. If x has no body tag, or that tag is not closed, y alone is returned.
    ''' </summary>
    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String
        ' Das Intro der Notiz x und der Text y werden soweiso zusammengefügt, dass
        ' die Redslash von x am Anfang und am Ende  wegkommen.
        '--------------------------------------------------------------------------

        If x = Nothing Or Len(x) = 0 Then
            BodyMerge = y
        ElseIf y = Nothing Or Len(y) = 0 Then
            BodyMerge = x
        Else

            ' The search runs on an upper-cased copy so that "<body" in any letter case is found.
            ' The position found is then used on the original x.
            Dim stend As Long = InStr((x.ToUpper), "<BODY", CompareMethod.Binary)
            If stend <= 0 Then
                BodyMerge = y
            Else
                ' Ende suchen
                '------------
                Dim posend As Long = InStr(CInt(stend), x, ">", CompareMethod.Text)
                If posend <= 0 Then
                    BodyMerge = y
                Else
                    Dim stnew1 As String = Mid(x, 1, CInt(posend))
                    Dim stnew2 As String = Mid(x, posend + 1)
                    BodyMerge = stnew1 & y & stnew2
                End If
            End If
        End If

    End Function


    '**************************************
    '*** U-Grid-Handling UNTERNEHMER
    '**************************************
    Private Sub Unternehmer_BeforeEnterEditMode(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Unternehmer.BeforeEnterEditMode

        ' For a new defect the grid rows are saved under TxtMNGid at once, so editing is refused,
        ' and focus sent to the id, until Check_MangelId accepts the id.
        If Me.Tag = "NEU" Then
            If Check_MangelId() = True Then

                Me.TxtMNGid.Focus()
                e.Cancel = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Syncs one contractor link per committed row by comparing the ADNR cell's original value with
    ''' its current one. From 0 to 0 cancels the update. From 0 to n inserts a link. From n to 0
    ''' deletes it. From n to m deletes n and inserts m. Unchanged values do nothing.
    ''' </summary>
    Private Sub Unternehmer_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Unternehmer.BeforeRowUpdate

        Try
            If CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").OriginalValue, enumObjectType.LongType) = 0 Then

                If CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.LongType) = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If

                Dim MNAnew As New GBO.MAENGEL_AD()

                MNAnew.MNAid = Me.TxtMNGid.Value
                MNAnew.MNAadnr = CLng(Unternehmer.ActiveRow.Cells("ADNR").Value)
                ' The new row is persisted immediately, not when the defect is saved.
                MNAnew.Insert_MAENGEL_AD(MNAnew)

                If CheckDBNull(Unternehmer.ActiveRow.Cells("SUBE").Value, enumObjectType.StrType) = "" Then
                    ' The name cell is filled from the address only when it is still empty. When
                    ' the picker has already set SUBE, that value is kept.
                    Unternehmer.ActiveRow.Cells("SUBE").Value = GBO.ADRESSE.GetF_ADsube(MNAnew.MNAadnr, False)
                End If

                ' The exit button is disabled after each database change made from this grid.
                Me.cmdExit.Enabled = False

                Unternehmer.Refresh()

                Exit Sub

            Else

                If CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.LongType) = 0 Then
                    Dim MNAdel As New GBO.MAENGEL_AD()

                    MNAdel.MNAid = Me.TxtMNGid.Value
                    ' The delete must use the original number, because the current value is
                    ' already 0.
                    MNAdel.MNAadnr = CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").OriginalValue, enumObjectType.LongType)
                    MNAdel.Delete_MAENGEL_AD(MNAdel)


                    Unternehmer.ActiveRow.Cells("SUBE").Value = ""


                    Me.cmdExit.Enabled = False

                    Unternehmer.Refresh()

                    Exit Sub
                End If

                If CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.LongType) <> CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").OriginalValue, enumObjectType.LongType) Then
                    Dim MNAdel As New GBO.MAENGEL_AD()

                    MNAdel.MNAid = Me.TxtMNGid.Value
                    MNAdel.MNAadnr = CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").OriginalValue, enumObjectType.LongType)
                    ' The link is a pair of id and address number, so a changed number is stored
                    ' as a delete of the old pair followed by an insert of the new one, reusing
                    ' the same object.
                    MNAdel.Delete_MAENGEL_AD(MNAdel)

                    MNAdel.MNAadnr = CLng(Unternehmer.ActiveRow.Cells("ADNR").Value)
                    MNAdel.Insert_MAENGEL_AD(MNAdel)


                    Me.cmdExit.Enabled = False

                    Unternehmer.Refresh()
                End If

            End If
        Catch ex As Exception
            ' Errors are only shown. The row update is not cancelled, so the grid can keep values
            ' that were not persisted.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_BeforeRowUpdate")

        End Try

    End Sub

    Private Sub Unternehmer_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unternehmer_delete.Click
        If Not Unternehmer.ActiveRow Is Nothing Then

            Dim MNAdel As New GBO.MAENGEL_AD()

            MNAdel.MNAid = Me.TxtMNGid.Value
            MNAdel.MNAadnr = CheckDBNull(Unternehmer.ActiveRow.Cells("ADNR").Value, enumObjectType.LongType)
            ' The link is deleted using the row's current ADNR value, before the row leaves the
            ' local table.
            MNAdel.Delete_MAENGEL_AD(MNAdel)

            Try
                ' The row is removed from dT by its list position. Failures here are ignored,
                ' because the grid is reloaded from storage right after.
                dT.Rows.RemoveAt(Unternehmer.ActiveRow.ListIndex)
                Me.cmdExit.Enabled = False
            Catch ex As Exception
                ' do nothing
            End Try
            Me.Unternehmer_einlesen()
        End If

    End Sub

    Private Sub Unternehmer_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Unternehmer.InitializeRow
        ' ADNR can be focused but not typed into. Its value comes from the picker, which writes
        ' the cell in code.
        e.Row.Cells("ADNR").Activation = Activation.ActivateOnly
    End Sub

    Private Sub TxtMNGadnrWV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMNGadnrWV.KeyDown
        ' numerische Eingabe überprüfen
        If e.KeyValue <> "48" And e.KeyValue <> "96" Then
            e.SuppressKeyPress = True   ' man darf keine Ziffern eingeben
        End If
    End Sub

    Private Sub txtMNGadnrWV_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtMNGadnrWV.EditorButtonClick

        ' The picker sets the cells in code, so BeforeEnterEditMode's id check does not run.
        If Check_MangelId() = True Then
            Me.TxtMNGid.Focus()
            Exit Sub
        End If

        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim ADRSel As New Adresse_SEL_ADsube_show("", "")

        ' Prüfen, ob MSRCH_Ergebnis OK
        If ADRSel.ErgADadnr <> 0 Then

            ' Both cells are set together, so BeforeRowUpdate sees a non-empty SUBE and keeps the
            ' picker's name.
            Unternehmer.ActiveRow.Cells("ADNR").Value = ADRSel.ErgADadnr
            Unternehmer.ActiveRow.Cells("SUBE").Value = ADRSel.ErgADsube

        End If

    End Sub

End Class
