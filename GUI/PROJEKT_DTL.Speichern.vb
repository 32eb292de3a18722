' Checks and saves the project detail form when OK is clicked, then runs the follow-up updates
' that depend on what changed. Validation gathers every error into one message and puts focus on
' the first bad field, so the record is written only when there are no errors. The record is then
' built: a fresh PROJEKT for a new project, or the stored row for an update, so fields this form
' does not set keep their stored values. The status may be derived from dates, then Me.Tag ("NEU"
' or "UPD") picks insert or update. After that come the contract bank data, invoice users, project
' user rights, the portal record, document sorting and the WBF recalculation, and gCmdRC tells the
' caller how the dialog ended.
Imports GBO
Imports VELLENIA

Partial Public Class PROJEKT_DTL

    ''' <summary>
    ''' Runs in a fixed order: validate, compute, read the old state, copy the form into the record,
    ''' save, then run follow-ups driven by flags set before the save. A failed insert or update
    ''' returns early, leaving the dialog open and skipping every follow-up step.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'Fehler checken
        Dim strMessage As String
        ' For "UPD" this instance is replaced by the stored row further down. For "NEU" it stays
        ' empty apart from what the form assigns.
        Dim oProjekt As New GBO.PROJEKT
        ' Set only in the "UPD" branch when a WBF value differs from the stored one. It triggers
        ' the WBF_berechnen call near the end.
        Dim WBF_changed As Boolean
        ' Set when any trustee bank field differs from the stored row. After a successful update
        ' it drives copying the bank data into KVERTRAG.
        Dim BankTH_changed As Boolean
        ' Set from a change of PJbereich, not of any WBF field. Together with "NEU" it triggers
        ' regenerating the project user rows when gProjektSicherheit is "2".
        Dim WBFchanged As Boolean
        Try
            If txtPJprojektnr.Text = 0 Then
                If Len(strMessage) = 0 Then
                    txtPJprojektnr.Focus()
                End If
                strMessage = strMessage & "- Eingabe erforderlich" & vbCrLf
            End If
            If Len(txtPJname.Text) = 0 Then
                If Len(strMessage) = 0 Then
                    txtPJname.Focus()
                End If
                strMessage = strMessage & "- Projektbezeichnung fehlt" & vbCrLf
            End If
            If Len(txtPJkurzzeichen.Text) = 0 Then
                If Len(strMessage) = 0 Then
                    txtPJkurzzeichen.Focus()
                End If
                strMessage = strMessage & "- Kurzzeichen fehlt" & vbCrLf
            End If
            If txtPJprojektstatus.SelectedItem Is Nothing Then
                If Len(strMessage) = 0 Then
                    txtPJprojektstatus.Focus()
                End If
                strMessage = strMessage & "- Projektstatus ungültig" & vbCrLf
            End If

            If txtPJbereich.SelectedItem Is Nothing Then
                If Len(strMessage) = 0 Then
                    txtPJbereich.Focus()
                End If
                strMessage = strMessage & "- Bereich ungültig" & vbCrLf
            End If
            If txtPJprojektart.SelectedItem Is Nothing Then
                If Len(strMessage) = 0 Then
                    txtPJprojektart.Focus()
                End If
                strMessage = strMessage & "- Projektart ungültig" & vbCrLf
            Else
                ' The code text for the selected project type is read position by position.
                ' Character 1 decides how many invoice users are required, and character 2 decides
                ' whether a Mandant is required. A code whose length is not exactly 2 skips both
                ' checks.
                Dim centd As String = A_BO.LadeCodebezeichnung_2("PROJEKTART", txtPJprojektart.SelectedItem.DataValue, "A")
                If Len(centd) = 2 Then
                    ' "J" requires the first pair of users (FIBU and ZF) and "2" requires both
                    ' pairs. Any other first character requires no users.
                    Select Case centd.Substring(0, 1)
                        Case "J"
                            Dim x, y, z As Boolean
                            ' Focus goes to the ZF field even when only the FIBU field is empty,
                            ' unless an earlier error already took the focus.
                            If txtPJuserfibu.Text = "" Or txtPJuserZF.Text = "" Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserZF.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer für Rechnungsprüfung /-freigabe unvollständig" & vbCrLf
                            End If
                            ' Each user is checked with ER_UserCheck apart from the completeness
                            ' test, so one field can add both the "incomplete" line and an
                            ' "invalid" line.
                            x = A_BO.ER_UserCheck(txtPJuserfibu.Value)

                            If x = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserfibu.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserfibu.Value & " ist ungültig" & vbCrLf
                            End If
                            y = A_BO.ER_UserCheck(txtPJuserZF.Value)
                            If y = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserZF.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserZF.Value & " ist ungültig" & vbCrLf
                            End If
                        Case "2"
                            Dim x, y, z As Boolean
                            ' The four-user variant repeats the two-user checks and adds the
                            ' second FIBU and ZF fields.
                            If txtPJuserfibu.Text = "" Or txtPJuserZF.Text = "" Or txtPJuserfibu2.Text = "" Or txtPJuserZF2.Text = "" Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserZF.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer für Rechnungsprüfung /-freigabe unvollständig" & vbCrLf
                            End If
                            x = A_BO.ER_UserCheck(txtPJuserfibu.Value)

                            If x = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserfibu.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserfibu.Value & " ist ungültig" & vbCrLf
                            End If
                            y = A_BO.ER_UserCheck(txtPJuserZF.Value)
                            If y = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserZF.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserZF.Value & " ist ungültig" & vbCrLf
                            End If
                            z = A_BO.ER_UserCheck(txtPJuserfibu2.Value)
                            If z = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserfibu2.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserfibu2.Value & " ist ungültig" & vbCrLf
                            End If
                            z = A_BO.ER_UserCheck(txtPJuserZF2.Value)
                            If z = False Then
                                If Len(strMessage) = 0 Then
                                    txtPJuserZF2.Focus()
                                End If
                                strMessage = strMessage & "- Benutzer " & txtPJuserZF2.Value & " ist ungültig" & vbCrLf
                            End If
                    End Select
                    ' With "J" in position 2 an empty Mandant is an error. Any other character
                    ' needs nothing more.
                    Select Case centd.Substring(1, 1)
                        Case "J"
                            If Me.txtPJmandant.Value = "" Then
                                If Len(strMessage) = 0 Then
                                    txtPJmandant.Focus()
                                End If
                                strMessage = strMessage & "- Mandant für Übergabe FIBU fehlt" & vbCrLf
                            End If
                        Case Else

                    End Select
                End If
            End If

            ' Runs only when option PARKM6.x4 is "2" and gCustOpt15 is "J". Then the two users of
            ' a pair must differ, so the same name in both FIBU and ZF adds an error. Each pair is
            ' tested only when both of its fields are filled.
            If Programmoptionen.PARKM6.x4 = "2" And gCustOpt15 = "J" Then
                If txtPJuserfibu.Text <> "" And txtPJuserZF.Text <> "" Then
                    If txtPJuserfibu.Text = txtPJuserZF.Text Then
                        If Len(strMessage) = 0 Then
                            txtPJuserZF.Focus()
                        End If
                        strMessage = strMessage & "- Benutzer für Rechnungsprüfung /-freigabe sind ident" & vbCrLf
                    End If
                End If
                If txtPJuserfibu2.Text <> "" And txtPJuserZF2.Text <> "" Then
                    If txtPJuserfibu2.Text = txtPJuserZF2.Text Then
                        If Len(strMessage) = 0 Then
                            txtPJuserZF2.Focus()
                        End If
                        strMessage = strMessage & "- Benutzer für Rechnungsprüfung / -freigabe sind ident" & vbCrLf
                    End If
                End If
            End If

            ' Five handover slots, each a date and a share. A date counts as filled when its year
            ' is after 1900. The checks run only if some share is above zero or some date is
            ' filled.
            If txtPJuegabeP.Value + txtPJuegabeP2.Value + txtPJuegabeP3.Value + txtPJuegabeP4.Value + txtPJuegabeP5.Value > 0 Or txtPJuegabe.DateTime.Year > 1900 Or txtPJuegabe2.DateTime.Year > 1900 Or txtPJuegabe3.DateTime.Year > 1900 Or txtPJuegabe4.DateTime.Year > 1900 Or txtPJuegabe5.DateTime.Year > 1900 Then
                ' Slot 1 is compared with slots 2 to 5, slot 2 with 3 to 5, and so on, so every
                ' pair is checked once. Example: dates in March and September of the same year in
                ' slots 1 and 3 give an error. An empty slot on the left is never compared.
                If txtPJuegabe.DateTime.Year > 1900 And (txtPJuegabe.DateTime.Year = txtPJuegabe2.DateTime.Year Or txtPJuegabe.DateTime.Year = txtPJuegabe3.DateTime.Year Or txtPJuegabe.DateTime.Year = txtPJuegabe4.DateTime.Year Or txtPJuegabe.DateTime.Year = txtPJuegabe5.DateTime.Year) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe.Focus()
                    End If
                    strMessage = strMessage & "- Es ist nur 1 Plandatum pro Jahr unterstützt" & vbCrLf
                End If
                If txtPJuegabe2.DateTime.Year > 1900 And (txtPJuegabe2.DateTime.Year = txtPJuegabe3.DateTime.Year Or txtPJuegabe2.DateTime.Year = txtPJuegabe4.DateTime.Year Or txtPJuegabe2.DateTime.Year = txtPJuegabe5.DateTime.Year) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe2.Focus()
                    End If
                    strMessage = strMessage & "- Es ist nur 1 Plandatum pro Jahr unterstützt" & vbCrLf
                End If
                If txtPJuegabe3.DateTime.Year > 1900 And (txtPJuegabe3.DateTime.Year = txtPJuegabe4.DateTime.Year Or txtPJuegabe3.DateTime.Year = txtPJuegabe5.DateTime.Year) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe3.Focus()
                    End If
                    strMessage = strMessage & "- Es ist nur 1 Plandatum pro Jahr unterstützt" & vbCrLf
                End If
                If txtPJuegabe4.DateTime.Year > 1900 And txtPJuegabe4.DateTime.Year = txtPJuegabe5.DateTime.Year Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe4.Focus()
                    End If
                    strMessage = strMessage & "- Es ist nur 1 Plandatum pro Jahr unterstützt" & vbCrLf
                End If

                ' The shares must add up to 100. When exactly slot 1's date is filled and every
                ' share is 0, slot 1 is set to 100 in place of an error. Example: one date with
                ' all shares 0 gives share 1 = 100 and sum 100. Shares 60 and 30 give sum 90,
                ' which is an error.
                If txtPJuegabeP.Value + txtPJuegabeP2.Value + txtPJuegabeP3.Value + txtPJuegabeP4.Value + txtPJuegabeP5.Value <> 100 Then
                    If (txtPJuegabe.DateTime.Year > 1900 And txtPJuegabeP.Value + txtPJuegabeP2.Value + txtPJuegabeP3.Value + txtPJuegabeP4.Value + txtPJuegabeP5.Value = 0) Then
                        txtPJuegabeP.Value = 100
                    Else
                        If Len(strMessage) = 0 Then
                            txtPJuegabeP.Focus()
                        End If
                        strMessage = strMessage & "- Die Summe der Übergabe-Anteile muss 100 sein" & vbCrLf
                    End If
                End If
                ' Each slot needs its date and its share both set or both empty. Slot 1 passes
                ' after the automatic 100 above, because the share is written before this check
                ' reads it.
                If (txtPJuegabe.DateTime.Year > 1900 And txtPJuegabeP.Value = 0) Or (txtPJuegabe.DateTime.Year < 1901 And txtPJuegabeP.Value > 0) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe.Focus()
                    End If
                    strMessage = strMessage & "- Datum und Anteil müssen entweder beide vorhanden oder beide leer sein" & vbCrLf
                End If
                If (txtPJuegabe2.DateTime.Year > 1900 And txtPJuegabeP2.Value = 0) Or (txtPJuegabe2.DateTime.Year < 1901 And txtPJuegabeP2.Value > 0) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe2.Focus()
                    End If
                    strMessage = strMessage & "- Datum und Anteil müssen entweder beide vorhanden oder beide leer sein" & vbCrLf
                End If
                If (txtPJuegabe3.DateTime.Year > 1900 And txtPJuegabeP3.Value = 0) Or (txtPJuegabe3.DateTime.Year < 1901 And txtPJuegabeP3.Value > 0) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe3.Focus()
                    End If
                    strMessage = strMessage & "- Datum und Anteil müssen entweder beide vorhanden oder beide leer sein" & vbCrLf
                End If
                If (txtPJuegabe4.DateTime.Year > 1900 And txtPJuegabeP4.Value = 0) Or (txtPJuegabe4.DateTime.Year < 1901 And txtPJuegabeP4.Value > 0) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe4.Focus()
                    End If
                    strMessage = strMessage & "- Datum und Anteil müssen entweder beide vorhanden oder beide leer sein" & vbCrLf
                End If
                If (txtPJuegabe5.DateTime.Year > 1900 And txtPJuegabeP5.Value = 0) Or (txtPJuegabe5.DateTime.Year < 1901 And txtPJuegabeP5.Value > 0) Then
                    If Len(strMessage) = 0 Then
                        txtPJuegabe5.Focus()
                    End If
                    strMessage = strMessage & "- Datum und Anteil müssen entweder beide vorhanden oder beide leer sein" & vbCrLf
                End If
            End If
            ' All gathered errors are shown together and the method returns before anything is
            ' computed or saved.
            If Len(strMessage) > 0 Then
                strMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strMessage
                MsgBox(strMessage, , Me.ParentForm.Text)
                Exit Sub
            End If

            BankTH_changed = False
            WBFchanged = False

            ' Called only after validation has passed and before any control value is copied into
            ' the record, so the copy below reads whatever this call leaves in the controls.
            Werte_berechnen()

            ' For a new project with gProjektSicherheit "1", all users are added to the project's
            ' PROJEKT_USR list, but only if no rows exist yet for this project number.
            If Me.Tag = "NEU" And gProjektSicherheit = "1" Then
                Dim oListAtt As New GBO.PROJEKT_USRListe
                oListAtt.Load_PROJEKT_USR_Liste("", "WHERE PJUprojektnr = " & txtPJprojektnr.Value)
                If oListAtt.Count_PROJEKT_USR = 0 Then
                    Projekt_usr_LST_PJUprojektnr2.Add_All_User(txtPJprojektnr.Value, True)
                End If

            End If
            If Me.Tag = "UPD" Then
                ' Loads the stored row so the flags below compare old values with the form. The
                ' same object is then overwritten field by field and saved, keeping stored columns
                ' the form does not set.
                oProjekt = oProjekt.Read_PROJEKT(txtPJprojektnr.Value)
                If txtPJbankTH.Text <> oProjekt.PJbankTH Or txtPJbankbicTH.Text <> oProjekt.PJbankbicTH Or txtPJbankibanTH.Text <> oProjekt.PJbankibanTH Or txtPJbankWortlautTH.Text <> oProjekt.PJbankWortlautTH Then BankTH_changed = True
                If oProjekt.PJbereich <> txtPJbereich.SelectedItem.DataValue Then WBFchanged = True
                If oProjekt.PJwbf <> txtPJwbf.Value Or oProjekt.PJwbfmax <> txtPJwbfmax.Value Or oProjekt.PJwbffix <> txtPJwbffix.Value Then WBF_changed = True
                ' Stored handover dates before 2 Jan 1900 are set to the zero date literal before
                ' the change test below compares them with the form.
                If oProjekt.PJuegabe < #1/2/1900# Then oProjekt.PJuegabe = #12:00:00 AM#
                If oProjekt.PJuegabe2 < #1/2/1900# Then oProjekt.PJuegabe2 = #12:00:00 AM#
                If oProjekt.PJuegabe3 < #1/2/1900# Then oProjekt.PJuegabe3 = #12:00:00 AM#
                If oProjekt.PJuegabe4 < #1/2/1900# Then oProjekt.PJuegabe4 = #12:00:00 AM#
                If oProjekt.PJuegabe5 < #1/2/1900# Then oProjekt.PJuegabe5 = #12:00:00 AM#
                ' A change in any cost, share or handover value stamps PJaeuserBAS with gWinUser
                ' and PJaedatBAS with the current time. Other field changes do not touch these two
                ' columns.
                If oProjekt.PJgrundkosten <> txtPJgrundkosten.Value _
                    Or oProjekt.PJkostenRE <> txtPJkostenRE.Value _
                    Or oProjekt.PJkostenREvvk <> txtPJkostenREvvk.Value _
                    Or oProjekt.PJerloesRE <> txtPJerloesRE.Value _
                    Or oProjekt.PJanteil <> txtPJanteil.Text _
                    Or oProjekt.PJuegabe <> txtPJuegabe.Value _
                    Or oProjekt.PJuegabe2 <> txtPJuegabe2.Value _
                    Or oProjekt.PJuegabe3 <> txtPJuegabe3.Value _
                    Or oProjekt.PJuegabe4 <> txtPJuegabe4.Value _
                    Or oProjekt.PJuegabe5 <> txtPJuegabe5.Value _
                    Or oProjekt.PJuegabeP <> txtPJuegabeP.Value _
                    Or oProjekt.PJuegabeP2 <> txtPJuegabeP2.Value _
                    Or oProjekt.PJuegabeP3 <> txtPJuegabeP3.Value _
                    Or oProjekt.PJuegabeP4 <> txtPJuegabeP4.Value _
                    Or oProjekt.PJuegabeP5 <> txtPJuegabeP5.Value _
                    Then
                    oProjekt.PJaeuserBAS = gWinUser
                    oProjekt.PJaedatBAS = Now

                End If

            End If
            ' PJweb holds CInt of a Boolean, so -1 means it was on. Update_TOPS_Web_Ganzes_Projekt
            ' runs only when the stored flag was on and the checkbox is now cleared. It reads the
            ' stored value because PJweb is overwritten further down.
            If oProjekt.PJweb = -1 And ChkPJweb.Checked = False Then
                Dim oDBinsert As New GBO.TOPS
                oDBinsert.Update_TOPS_Web_Ganzes_Projekt(txtPJprojektnr.Value)
            End If
            oProjekt.PJprojektnr = txtPJprojektnr.Value
            oProjekt.PJname = txtPJname.Value
            oProjekt.PJbereich = txtPJbereich.SelectedItem.DataValue
            oProjekt.PJprojektstatus = txtPJprojektstatus.SelectedItem.DataValue
            ' When option PARVK0.x6 is "*", the status from the combo is replaced from milestone
            ' dates, except for status "5" or "1A". The tests run in order, so the latest
            ' milestone reached wins. Example: contract and start dates in the past and the
            ' completion date in the future give "3".
            If Programmoptionen.PARVK0.x6 = "*" Then
                If oProjekt.PJprojektstatus <> "5" And oProjekt.PJprojektstatus <> "1A" Then
                    ' A date counts only when it is after 1 Jan 1901 and strictly before today, so
                    ' a date set to today does not yet change the status.
                    If txtPJvertrag.Value > #1/1/1901# And txtPJvertrag.Value < Now.Date Then
                        oProjekt.PJprojektstatus = "2"
                    End If
                    If txtPJbaubeginn.Value > #1/1/1901# And txtPJbaubeginn.Value < Now.Date Then
                        oProjekt.PJprojektstatus = "3"
                    End If
                    If txtPJfertigdat.Value > #1/1/1901# And txtPJfertigdat.Value < Now.Date Then
                        oProjekt.PJprojektstatus = "4"
                    End If
                    If ProjektFertiggestellt Then
                        oProjekt.PJprojektstatus = "5"
                    End If
                    ' This is a string comparison. For statuses up to "3", the construction lots
                    ' (BAULOS) of the project can still raise the status.
                    If oProjekt.PJprojektstatus <= "3" Then
                        Dim Alle_bls_fertig As Boolean = True
                        Dim oBLSListe As New GBO.BAULOSListe
                        oBLSListe.Load_BAULOS_Liste("", "WHERE BLprojektnr = " & oProjekt.PJprojektnr)
                        ' Lots are fetched by a 1-based index. Any lot started before today gives
                        ' "3". If every lot has a finish date between 1 Jan 1901 and today, the
                        ' status becomes "4". Example: one lot finished yesterday and one without
                        ' a date keeps "3". With no lots at all, nothing changes.
                        If oBLSListe.Count_BAULOS > 0 Then
                            For i As Long = 1 To oBLSListe.Count_BAULOS
                                Dim oBL As New GBO.BAULOS
                                oBL = oBLSListe.Get_BAULOS(i)
                                With oBL
                                    If .BLbaubeginn > #1/1/1901# And .BLbaubeginn < Now.Date Then oProjekt.PJprojektstatus = "3"
                                    If .BLfertigdat < #1/1/1901# Or .BLfertigdat > Now.Date Then Alle_bls_fertig = False
                                End With
                            Next
                            If Alle_bls_fertig Then oProjekt.PJprojektstatus = "4"
                        End If

                    End If
                End If
            End If

            ' The portal texts are copied from the "a" controls into the controls saved to WWW,
            ' but only when that portal tab is the selected one. Otherwise the saved controls keep
            ' their current text.
            If TabControl.SelectedTab.Key = "Portal" Then
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
            End If
            If TabControl.SelectedTab.Key = "Portal-2" Then
                txtWWtext4.Text = txtWWtext4a.Text
                ' Builds a six-character flag string, one J or N per checkbox in order. Example:
                ' boxes 1 and 3 checked give "JNJNNN".
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked = True, "J", "N") & IIf(chkWWindiv2.Checked = True, "J", "N") & IIf(chkWWindiv3.Checked = True, "J", "N") & IIf(chkWWindiv4.Checked = True, "J", "N") & IIf(chkWWindiv5.Checked = True, "J", "N") & IIf(chkWWindiv6.Checked = True, "J", "N")
                txtWWtext5.Text = txtWWtext5a.Text
            End If
            ' An empty flag string is stored as all N, so WWtext5 always has six characters when
            ' it was blank.
            If Len(txtWWtext5.Text) = 0 Then txtWWtext5.Text = "NNNNNN"
            If txtPJprojektart.SelectedItem IsNot Nothing Then
                oProjekt.PJprojektart = txtPJprojektart.SelectedItem.DataValue
            Else
                oProjekt.PJprojektart = Nothing
            End If
            oProjekt.PJkurzzeichen = txtPJkurzzeichen.Value
            oProjekt.PJplz = txtPJplz.Text
            oProjekt.PJort = txtPJort.Value
            oProjekt.PJstrasse = txtPJstrasse.Value
            oProjekt.PJlage = txtPJlage.Value
            oProjekt.PJkggemeinde = txtPJkggemeinde.Value
            oProjekt.PJgstnummer = txtPJgstnummer.Value
            oProjekt.PJeinlagezahl = txtPJeinlagezahl.Value
            oProjekt.PJadfinbank = txtPJadfinbank.Value
            oProjekt.PJadtreuhaender = txtPJadtreuhaender.Value
            oProjekt.PJadversicherung = txtPJadversicherung.Value
            oProjekt.PJadbauleiter = txtPJadbauleiter.Value
            oProjekt.PJadenergie = txtPJadenergie.Value
            oProjekt.PJadgas = txtPJadgas.Value
            oProjekt.PJadhausverwaltung = txtPJadhausverwaltung.Value
            oProjekt.PJadbauherr = txtPJadbauherr.Value
            oProjekt.PJeinheiten = txtPJeinheiten.Value
            oProjekt.PJeinheitenM2 = txtPJeinheitenM2.Value
            oProjekt.PJgewerbe = txtPJgewerbe.Value
            oProjekt.PJgewerbeM2 = txtPJgewerbeM2.Value
            oProjekt.PJtiefgarage = txtPJtiefgarage.Value
            oProjekt.PJabstellplaetze = txtPJabstellplaetze.Value
            oProjekt.PJparkplaetze = txtPJparkplaetze.Value
            oProjekt.PJbaunutzungsziffer = txtPJbaunutzungsziffer.Value
            oProjekt.PJbaumassezahl = txtPJbaumassezahl.Value
            oProjekt.PJwbf = txtPJwbf.Value
            oProjekt.PJwbfmax = txtPJwbfmax.Value
            oProjekt.PJwbffix = txtPJwbffix.Value
            oProjekt.PJgrundkosten = txtPJgrundkosten.Value
            oProjekt.PJkostenRE = txtPJkostenRE.Value
            oProjekt.PJkostenREvvk = txtPJkostenREvvk.Value
            oProjekt.PJerloesRE = txtPJerloesRE.Value
            oProjekt.PJanteil = txtPJanteil.Value
            oProjekt.PJkvkreg = txtPJkvkreg.Value
            oProjekt.PJustproz = txtPJustproz.Value
            oProjekt.PJmwstproz = txtPJmwstproz.Value
            oProjekt.PJsollzins = txtPJsollzins.Value
            oProjekt.PJhabenzins = txtPJhabenzins.Value
            oProjekt.PJbeginndat = txtPJbeginndat.Value
            oProjekt.PJvertrag = txtPJvertrag.Value
            oProjekt.PJbaubeginn = txtPJbaubeginn.Value
            oProjekt.PJrohbau = txtPJrohbau.Value
            oProjekt.PJdach = txtPJdach.Value
            oProjekt.PJfliesen = txtPJfliesen.Value
            oProjekt.PJinstall = txtPJinstall.Value
            oProjekt.PJfenster = txtPJfenster.Value
            oProjekt.PJbauzeit = txtPJbauzeit.Value
            oProjekt.PJfertigdat = txtPJfertigdat.Value
            oProjekt.PJfertigplan = txtPJfertigplan.Value
            oProjekt.PJbezug = txtPJbezug.Value
            oProjekt.PJuegabe = txtPJuegabe.Value
            oProjekt.PJuegabe2 = txtPJuegabe2.Value
            oProjekt.PJuegabe3 = txtPJuegabe3.Value
            oProjekt.PJuegabe4 = txtPJuegabe4.Value
            oProjekt.PJuegabe5 = txtPJuegabe5.Value
            oProjekt.PJuegabeP = txtPJuegabeP.Value
            oProjekt.PJuegabeP2 = txtPJuegabeP2.Value
            oProjekt.PJuegabeP3 = txtPJuegabeP3.Value
            oProjekt.PJuegabeP4 = txtPJuegabeP4.Value
            oProjekt.PJuegabeP5 = txtPJuegabeP5.Value
            oProjekt.PJgarantie = txtPJgarantie.Value
            oProjekt.PJendedat = txtPJendedat.Value
            oProjekt.PJdateinr = txtPJdateinr.Value
            oProjekt.PJdatverk = txtPJdatverk.Value
            oProjekt.PJgrundflaeche = txtPJgrundflaeche.Value
            oProjekt.PJgrundflaechenetto = txtPJgrundflaechenetto.Value
            oProjekt.PJbrugeschfl = txtPJbrugeschfl.Value
            oProjekt.PJbrugeschflUG = txtPJbrugeschflUG.Value
            oProjekt.PJkubatur = txtPJkubatur.Value
            oProjekt.PJnutzwerte = txtPJnutzwerte.Value
            oProjekt.PJgrundbuchsanteile = txtPJgrundbuchsanteile.Value
            oProjekt.PJnetflwohnen = txtPJnetflwohnen.Value
            oProjekt.PJnetflbuero = txtPJnetflbuero.Value
            oProjekt.PJnetflgeschaeft = txtPJnetflgeschaeft.Value
            oProjekt.PJnetflgesamt = txtPJnetflgesamt.Value
            oProjekt.PJfllagerkeller = txtPJfllagerkeller.Value
            oProjekt.PJfltiefgarage = txtPJfltiefgarage.Value
            oProjekt.PJflallgemeinbereiche = txtPJflallgemeinbereiche.Value
            oProjekt.PJbebauteflaeche = txtPJbebauteflaeche.Value
            oProjekt.PJbefestflaeche = txtPJbefestflaeche.Value
            oProjekt.PJwandfaktor = txtPJwandfaktor.Value
            oProjekt.PJbemerkung = txtPJbemerkung.Value
            oProjekt.PJvvdokument1 = txtPJvvdokument1.Value
            oProjekt.PJvvdokument2 = txtPJvvdokument2.Value
            oProjekt.PJwvdokument = txtPJwvdokument.Value
            oProjekt.PJwvdokument2 = txtPJwvdokument2.Value
            oProjekt.PJzfdokument = txtPJzfdokument.Value
            oProjekt.PJdokRE0 = txtPJdokRE0.Value
            oProjekt.PJdokRE1 = txtPJdokRE1.Value
            oProjekt.PJdokRE2 = txtPJdokRE2.Value
            oProjekt.PJdokRE3 = txtPJdokRE3.Value
            oProjekt.PJdokRE4 = txtPJdokRE4.Value
            oProjekt.PJdokRE5 = txtPJdokRE5.Value
            oProjekt.PJdokRE6 = txtPJdokRE6.Value
            oProjekt.PJdokRE7 = txtPJdokRE7.Value
            oProjekt.PJdokRE8 = txtPJdokRE8.Value
            oProjekt.PJlogo = txtPJlogo.Value
            oProjekt.PJletztrenr = txtPJletztrenr.Value
            oProjekt.PJbankkonto = txtPJbankkonto.Value
            oProjekt.PJbankiban = txtPJbankiban.Value
            oProjekt.PJbank = txtPJbank.Value
            oProjekt.PJbankblz = txtPJbankblz.Value
            oProjekt.PJbankbic = txtPJbankbic.Value
            oProjekt.PJbankWortlaut = txtPJbankWortlaut.Value
            oProjekt.PJbankkontoTH = txtPJbankkontoTH.Value
            oProjekt.PJbankibanTH = txtPJbankibanTH.Value
            oProjekt.PJbankTH = txtPJbankTH.Value
            oProjekt.PJbankblzTH = txtPJbankblzTH.Value
            oProjekt.PJbankbicTH = txtPJbankbicTH.Value
            oProjekt.PJbankWortlautTH = txtPJbankWortlautTH.Value
            oProjekt.PJbankkontoMV = txtPJbankkontoMV.Value
            oProjekt.PJbankibanMV = txtPJbankibanMV.Value
            oProjekt.PJbankMV = txtPJBankMV.Value
            oProjekt.PJbankblzMV = txtPJbankblzMV.Value
            oProjekt.PJbankbicMV = txtPJbankbicMV.Value
            oProjekt.PJbankWortlautMV = txtPJbankWortlautMV.Value

            oProjekt.PJprojektnrDok = txtPJprojektnrDok.Value
            oProjekt.PJprojektnrMng = txtPJprojektnrMng.Value
            ' CInt of a Boolean gives -1 for checked and 0 for unchecked, which matches the -1
            ' test on PJweb above. The other checkbox flags below use the same encoding.
            oProjekt.PJweb = CInt(ChkPJweb.Checked)
            oProjekt.PJmandant = txtPJmandant.Value
            ' An exception while reading the tax type combo falls back to "E" and does not abort
            ' the save.
            Try
                oProjekt.PJsteuertyp = txtPJsteuertyp.SelectedItem.DataValue
            Catch ex As Exception
                oProjekt.PJsteuertyp = "E"
            End Try
            oProjekt.PJlaufzeitHb = txtPJlaufzeitHb.Value
            oProjekt.PJlaufzeitHbMon = txtPJlaufzeitHbMon.Value
            oProjekt.PJwcd = txtPJwcd.Value
            oProjekt.PJland = txtPJland.SelectedItem.DataValue
            oProjekt.PJland2 = txtPJland2.SelectedItem.DataValue
            oProjekt.PJland3 = txtPJland3.SelectedItem.DataValue
            oProjekt.PJzahlplan = txtPJzahlplan.SelectedItem.DataValue
            ' The stored users must be compared before the assignments just below overwrite them.
            ' Only a changed pair triggers the update call after the project is saved, which gets
            ' the new names.
            Dim ZFchanged As Boolean = (oProjekt.PJuserZF <> txtPJuserZF.Text Or oProjekt.PJuserZF2 <> txtPJuserZF2.Text)
            Dim FIBUchanged As Boolean = (oProjekt.PJuserfibu <> txtPJuserfibu.Text Or oProjekt.PJuserfibu2 <> txtPJuserfibu2.Text)
            oProjekt.PJuserfibu = txtPJuserfibu.Text
            oProjekt.PJuserZF = txtPJuserZF.Text
            oProjekt.PJuserfibu2 = txtPJuserfibu2.Text
            oProjekt.PJuserZF2 = txtPJuserZF2.Text
            oProjekt.PJsachb = txtPJsachb.Text
            oProjekt.PJuserMNG = txtPJuserMNG.Text
            oProjekt.PJuserPF1 = txtPJuserPF1.Text
            oProjekt.PJuserPF2 = txtPJuserPF2.Text
            oProjekt.PJdirCloud = txtPJdirCloud.Text
            oProjekt.PJdirCQR = txtPJdirCQR.Text
            oProjekt.PJmailQR = txtPJmailQR.SelectedItem.DataValue
            If txtPJmailref.SelectedItem IsNot Nothing Then
                oProjekt.PJmailref = txtPJmailref.SelectedItem.DataValue
            Else
                oProjekt.PJmailref = "N"
            End If
            oProjekt.PJvbkAN = txtPJvbkAN.Value
            oProjekt.PJvbkEN = txtPJvbkEN.Value
            oProjekt.PJvbkSF = txtPJvbkSF.Value
            oProjekt.PJrekreis = txtPJrekreis.SelectedItem.DataValue
            If txtPJvksperre.SelectedItem IsNot Nothing Then
                oProjekt.PJvksperre = txtPJvksperre.SelectedItem.DataValue
            Else
                oProjekt.PJvksperre = "N"
            End If
            ' The sales lock is copied to PJprsperre, so both columns always hold the same value
            ' after a save.
            oProjekt.PJprsperre = oProjekt.PJvksperre
            If txtPJrohliste.SelectedItem IsNot Nothing Then
                oProjekt.PJrohliste = txtPJrohliste.SelectedItem.DataValue
            Else
                oProjekt.PJrohliste = "N"
            End If
            ' With no selection these combos store fixed defaults: "N" for the mail reference,
            ' sales lock and Rohliste, and "1" for PJbasvst.
            If txtPJbasvst.SelectedItem IsNot Nothing Then
                oProjekt.PJbasvst = txtPJbasvst.SelectedItem.DataValue
            Else
                oProjekt.PJbasvst = "1"
            End If
            oProjekt.PJdb1vj = txtPJdb1vj.Value
            oProjekt.PJfinanzierung = txtPJfinanzierung.SelectedItem.DataValue
            oProjekt.PJvbkbmd = txtPJvbkbmd.Text
            oProjekt.PJnabzvst = txtPJnabzvst.Value
            oProjekt.PJhwbwert = txtPJhwbwert.Value
            oProjekt.PJhwbklasse = txtPJhwbklasse.Text
            oProjekt.PJlq = txtPJlq.Value
            oProjekt.PJlqbbf = CInt(chkPJlqbbf.Checked)
            oProjekt.PJlqman = CInt(chkPJlqman.Checked)
            oProjekt.PJliquid = txtPJliquid.Value
            oProjekt.PJfingst = txtPJfingst.Value
            oProjekt.PJfinbau = txtPJfinbau.Value
            oProjekt.PJfinbauvk = txtPJfinbauvk.Value
            oProjekt.PJeigen = txtPJeigen.Value
            oProjekt.PJzins = txtPJzins.Value
            oProjekt.PQbaubeginn = txtPQbaubeginn.Value
            oProjekt.PQrohbau = txtPQrohbau.Value
            oProjekt.PQdach = txtPQdach.Value
            oProjekt.PQinstall = txtPQinstall.Value
            oProjekt.PQfenster = txtPQfenster.Value
            oProjekt.PQfliesen = txtPQfliesen.Value
            oProjekt.PQbezug = txtPQbezug.Value
            oProjekt.PQfertigdat = txtPQfertigdat.Value
            oProjekt.PQbaubeginnP = przPQbaubeginn.Value
            oProjekt.PQrohbauP = przPQrohbau.Value
            oProjekt.PQdachP = przPQdach.Value
            oProjekt.PQinstallP = przPQinstall.Value
            oProjekt.PQfensterP = przPQfenster.Value
            oProjekt.PQfliesenP = przPQfliesen.Value
            oProjekt.PQbezugP = przPQbezug.Value
            oProjekt.PQfertigdatP = przPQfertigdat.Value
            oProjekt.PJbaubeginnVS = CInt(txtPJbaubeginnVS.Checked)
            oProjekt.PJrohbauVS = CInt(txtPJrohbauVS.Checked)
            oProjekt.PJdachVS = CInt(txtPJdachVS.Checked)
            oProjekt.PJfliesenVS = CInt(txtPJfliesenVS.Checked)
            oProjekt.PJfensterVS = CInt(txtPJfensterVS.Checked)
            oProjekt.PJinstallVS = CInt(txtPJinstallVS.Checked)
            oProjekt.PJfertigdatVS = CInt(txtPJfertigdatVS.Checked)
            oProjekt.PJbezugVS = CInt(txtPJbezugVS.Checked)
            oProjekt.PJteamlk = txtPJteamlk.Value
            oProjekt.PJteamlp = txtPJteamlp.Value
            oProjekt.PJteamvk = txtPJteamvk.Value
            oProjekt.PJteambl = txtPJteambl.Value
            oProjekt.PJfoto = txtPJfoto.Value
            oProjekt.PJloek = txtPJloek.Value
            ' The country code overrides milestones: for DE/D the installation dates copy the roof
            ' dates, and for A/AT the roof dates copy the shell dates. The two codes exclude each
            ' other, so at most one rule applies.
            If txtPJland.Text = "DE" Or txtPJland.Text = "D" Then
                oProjekt.PJinstall = oProjekt.PJdach
                oProjekt.PQinstall = oProjekt.PQdach
            End If
            If txtPJland.Text = "A" Or txtPJland.Text = "AT" Then
                oProjekt.PJdach = oProjekt.PJrohbau
                oProjekt.PQdach = oProjekt.PQrohbau
            End If

            'Aktualisieren
            If Me.Tag = "NEU" Then
                ' A failed insert returns with the dialog still open. No follow-up below runs,
                ' including the user rights and the portal record.
                If oProjekt.Insert_PROJEKT(oProjekt) = False Then Exit Sub
            Else
                'UPDATE
                oProjekt.PJaeda = txtPJaeda.Text
                If oProjekt.Update_PROJEKT(oProjekt) = False Then Exit Sub
                ' Only after a successful update, and only when option PARVK6.x6 is "P", the
                ' trustee bank data is copied into every KVERTRAG row of the project. It runs
                ' after Update_PROJEKT, so the join reads the new PROJEKT values.
                If BankTH_changed = True Then
                    If Programmoptionen.PARVK6.x6 = "P" Then
                        ' gDBsql "S" picks the UPDATE ... FROM syntax of SQL Server. Otherwise the
                        ' join-update syntax of the other engine is used. Both statements set the
                        ' same four columns for the same project.
                        If gDBsql = "S" Then
                            gSQLwhere = "update KVERTRAG set KVKthbankbez = PJbankTH, KVKthbic = PJbankbicTH, KVKthiban = PJbankibanTH, KVKthkontobez = PJbankWortlautTH from KVERTRAG INNER join PROJEKT on KVKprojektnr = PJprojektnr where PJprojektnr = " & oProjekt.PJprojektnr
                        Else
                            gSQLwhere = "UPDATE KVERTRAG INNER JOIN PROJEKT ON KVERTRAG.KVKprojektnr=PROJEKT.PJprojektnr SET KVKthbankbez = PJbankTH, KVKthbic = PJbankbicTH, KVKthiban = PJbankibanTH, KVKthkontobez = PJbankWortlautTH WHERE PJprojektnr = " & oProjekt.PJprojektnr
                        End If
                        Dim cmdupd As New OleDb.OleDbCommand(gSQLwhere, gCnn)
                        OleCommand(cmdupd, "KVERTRAG")
                    End If
                End If
            End If
            ' Runs for both insert and update, after the project row is saved.
            If ZFchanged Then
                A_BO.ER_ERfbUser2_Update(oProjekt.PJprojektnr, txtPJuserZF.Text, txtPJuserZF2.Text)
            End If
            If FIBUchanged Then
                A_BO.ER_ERfbUser_Update(oProjekt.PJprojektnr, txtPJuserfibu.Text, txtPJuserfibu2.Text)
            End If
            ' With security mode "2", project user rows are regenerated for a new project or when
            ' PJbereich changed.
            If gProjektSicherheit = "2" And (Me.Tag = "NEU" Or WBFchanged = True) Then
                GBO.PROJEKT_USR.Gen_PROJEKT_USR_PJ(oProjekt.PJprojektnr)
            End If

            Dim oWW As New GBO.WWW
            Dim bUpdateWW As Boolean = False
            'Immoportale *************************************************************
            oWW = oWW.Read_WWW("P", oProjekt.PJprojektnr, "*")
            If oWW Is Nothing Then
                oWW = New GBO.WWW
                oWW.WWart = "P"
                oWW.WWprojektnr = oProjekt.PJprojektnr
                oWW.WWeinheitennr = "*"
            Else
                bUpdateWW = True
            End If

            oWW.WWtext1 = txtWWtext1.Text
            oWW.WWtext2 = txtWWtext2.Text
            oWW.WWtext3 = txtWWtext3.Text
            oWW.WWtext4 = txtWWtext4.Text
            oWW.WWtext5 = txtWWtext5.Text
            oWW.WWsort = txtWWsort.Value
            oWW.WWvktg = txtWWvktg.Value
            oWW.WWvkcp = txtWWvkcp.Value
            oWW.WWvktopz = txtWWvktopz.Value
            oWW.WWgeol = txtWWgeol.Value
            oWW.WWgeob = txtWWgeob.Value
            oWW.WWadnr = txtWWadnr.Value

            ' A second link is stored in the same field, joined to the first by "|". Example: "a"
            ' and "b" become "a|b".
            If txtWWlink2.Text <> "" Then
                oWW.WWlink = txtWWlink1.Text & "|" & txtWWlink2.Text
            Else
                oWW.WWlink = txtWWlink1.Text
            End If
            oWW.WWlift = txtWWlift.Value
            oWW.WWstrasse = txtWWstrasse.Text
            oWW.WWhnr = txtWWhnr.Text
            If bUpdateWW = False Then
                oWW.Insert_WWW(oWW)
            Else
                oWW.Update_WWW(oWW)
            End If
            'ENDE Immoportale *************************************************************
            If sender.text = "Projektstammblatt" Then
                gCmdRC = "done"
                Exit Sub
            End If

            ' The portal order of images and documents is re-sorted only for lists marked as
            ' updated.
            If pBilder.DokListeUpdated Then pBilder.Dokumente_Immoportale_Sort()
            If pDokumente.DokListeUpdated Then pDokumente.Dokumente_Immoportale_Sort()
            'Wbf berechnen, wenn nötig
            If WBF_changed Then
                Dim p As New GBO.WBF_berechnen(oProjekt, New GBO.BAULOS)
            End If
            ' The PQ consistency routine runs only when gCustOpt41 is "J".
            If gCustOpt41 = "J" Then
                KonsistenzPQwerte()
            End If


            ' "ok" tells the caller the full save finished. Disposing the parent then closes the
            ' container that hosts this control.
            gCmdRC = "ok"

            Me.Parent.Dispose()

        Catch ex As Exception
            ' Any exception in the steps above is shown with its full text. Saves already done
            ' before it are not undone here, and gCmdRC stays unchanged.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in PROJEKT_cmdOK_Click")
        End Try

    End Sub

End Class
