' Handles the buttons, the F4 key and the field events of the defect detail control: choosing
' projects, units, addresses and users through selection dialogs, filling the buyer addresses and
' the floor from the chosen unit, and opening a follow-up entry. A new defect is marked by Tag
' "NEU". Before a follow-up is opened, Check_MangelId validates the defect's id, and cmdExit_Click
' deletes the defect again unless MangelErstellt is set. cmdWVcreate_Click copies the fields into
' a MAENGEL object, which it does not save, and passes it with the follow-up number nGFnummer to
' WIEDERVORLAGE_DTL in a modal FormWindow. Leaving the unit field runs GetKäufer, which fills the
' owner address fields that cmdWVcreate_Click reads later.
Imports VELLENIA.syKonstanten

Partial Public Class MAENGEL_DTL
  Inherits UserControl

  Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

    ' The result code starts as "exit" and becomes "ok" only when MangelErstellt is set, so a
    ' caller reading gCmdRC can tell the two cases apart.
    gCmdRC = "exit"
    If MangelErstellt Then
      gCmdRC = "ok"
    Else
      ' Bei Neuanlage den Mangeleintrag rückgängig machen
      If Me.Tag = "NEU" Then
        Dim myMangel As New GBO.MAENGEL
        ' Only the id is set because the delete only needs the key of the row to remove.
        myMangel.MNGid = txtMNGid.Value
        myMangel.Delete_MAENGEL(myMangel)
      End If
    End If

    ' Disposing the parent container also disposes this control, so nothing in this control may be
    ' used after this line.
    Me.Parent.Dispose()
  End Sub

  Private Sub cmdWVcreate_Click(sender As System.Object, e As System.EventArgs) Handles cmdWVcreate.Click

    ' Vor Wiedervorlageerstellung OFFENE Mangel_ID prüfen
    If Me.Tag = "NEU" Then
      ' Check_MangelId returns True when the id is invalid, so focus goes back to the id field and
      ' no follow-up is opened.
      If Check_MangelId() = True Then
        txtMNGid.Focus()
        Exit Sub
      End If
    End If

    ' MAENGEL - Objekt erzeugen
    Dim myMangel As New GBO.MAENGEL
    ' The object is only filled here and is not saved; WIEDERVORLAGE_DTL receives it as its last
    ' argument.
    myMangel.MNGid = txtMNGid.Value
    myMangel.MNGprojektnr = txtMNGprojektnr.Value
    myMangel.MNGeinheitennr = txtMNGeinheitennr.Value
    myMangel.MNGwvnr = txtMNGwvnr.Value
    ' Erst nach Anlage der Wiedervorlage möglich
    If dT.Rows.Count > 0 Then
      ' The follow-up address is taken from the first row of dT, not from the txtMNGadnrWV field;
      ' with no rows it is 0.
      myMangel.MNGadnrWV = dT.Rows(0).Item("ADNR")
    Else
      myMangel.MNGadnrWV = 0
    End If
    myMangel.MNGadnrEH = txtMNGadnrEH.Value
    myMangel.MNGadnr2EH = txtMNGadnr2EH.Value
    myMangel.MNGadnr = txtMNGadnr.Value
    If txtMNGmangelart.SelectedItem Is Nothing Then
      myMangel.MNGmangelart = Nothing
    Else
      myMangel.MNGmangelart = txtMNGmangelart.SelectedItem.DataValue
    End If
    myMangel.MNGkurztext = txtMNGkurztext.Value
    myMangel.MNGbeschreibung = txtMNGbeschreibung.Value
    myMangel.MNGfestgest_am = txtMNGfestgest_am.Value
    myMangel.MNGfestgest_von = txtMNGfestgest_von.Value
    myMangel.MNGgemeldet_am = txtMNGgemeldet_am.Value
    myMangel.MNGgemeldet_von = txtMNGgemeldet_von.Value
    myMangel.MNGabnahmedatum = txtMNGabnahmedatum.Value
    myMangel.MNGabnahme_von = txtMNGabnahme_von.Value
    myMangel.MNGfaellig = txtMNGfaellig.Value
    ' In Visual Basic, CInt(True) is -1 and CInt(False) is 0, so a checked box is stored as -1.
    myMangel.MNGerledigt = CInt(chkMNGerledigt.Checked)
    myMangel.MNGgfnummer = txtMNGgfnummer.Value
    myMangel.MNGgfnrpos = txtMNGgfnrpos.Value
    myMangel.MNGzustaendig = txtMNGzustaendig.Value
    myMangel.MNGmailto = txtMNGmailto.Value
    myMangel.MNGadnrERL = txtMNGadnrERL.Value
    myMangel.MNGloek = txtMNGloek.Value
    myMangel.MNGversnr = txtMNGversnr.Value
    myMangel.MNGschaden = txtMNGschaden.Value
    myMangel.MNGgutachten = CInt(chkMNGgutachten.Checked)
    myMangel.MNGzustbereich = If(txtMNGzustbereich.SelectedItem Is Nothing, Nothing, txtMNGzustbereich.SelectedItem.DataValue)
    myMangel.MNGweitere = txtMNGweitere.Value
    myMangel.MNGarchiviert = If(txtMNGarchiviert.SelectedItem Is Nothing, Nothing, txtMNGarchiviert.SelectedItem.DataValue)
    myMangel.MNGkdbrief = CInt(chkMNGkdbrief.Checked)
    ' Info
    myMangel.MNGlage = txtMNGlage.Text
    myMangel.MNGraum = If(txtMNGraum.SelectedItem Is Nothing, Nothing, txtMNGraum.SelectedItem.DataValue)
    myMangel.MNGarbeiten = If(txtMNGarbeiten.SelectedItem Is Nothing, Nothing, txtMNGarbeiten.SelectedItem.DataValue)
    myMangel.MNGfd1 = txtMNGfd1.Value
    myMangel.MNGfd2 = txtMNGfd2.Value
    myMangel.MNGfd3 = txtMNGfd3.Value
    myMangel.MNGfd4 = txtMNGfd4.Value
    myMangel.MNGfd5 = txtMNGfd5.Value
    myMangel.MNGfd6 = txtMNGfd6.Value
    myMangel.MNGfd7 = txtMNGfd7.Value
    myMangel.MNGfd8 = txtMNGfd8.Value
    myMangel.MNGfu1 = txtMNGfu1.Value
    myMangel.MNGfu2 = txtMNGfu2.Value
    myMangel.MNGfu3 = txtMNGfu3.Value
    myMangel.MNGfu4 = txtMNGfu4.Value
    myMangel.MNGfu5 = txtMNGfu5.Value
    myMangel.MNGfu6 = txtMNGfu6.Value
    myMangel.MNGfu7 = txtMNGfu7.Value
    myMangel.MNGfa7 = txtMNGfa7.Value
    myMangel.MNGfu8 = txtMNGfu8.Value
    myMangel.MNGfr1 = txtMNGfr1.Value
    myMangel.MNGfr2 = txtMNGfr2.Value
    myMangel.MNGgwl = txtMNGgwl.Value
    ' A follow-up number is requested only while nGFnummer is 0; after that it stays in the field,
    ' so a second click reuses the same number.
    If nGFnummer = 0 Then nGFnummer = GBO.A_BO.GetNewRecordID("GF")
    ' Looks up attribute "A" of the chosen defect type code; a result of "S" is kept, and any
    ' other result, including an empty one, becomes "M".
    Dim strType As String = GBO.A_BO.LadeCodebezeichnung_2("MÄNGELART", myMangel.MNGmangelart, "A")
    If Not (strType = "S") Then strType = "M"
    Dim lADnr As Long
    ' The follow-up address wins over the owner address: with adnrWV 0 and adnrEH 1234, lADnr is
    ' 1234; with adnrWV 55, it is 55.
    If txtMNGadnrWV.Value <> 0 Then
      lADnr = txtMNGadnrWV.Value
    Else
      lADnr = txtMNGadnrEH.Value
    End If

    Dim myWV_Args As New WIEDERVORLAGE_Args(Nothing)

    Dim myFW As New FormWindow
    Dim myWV_DTL As New WIEDERVORLAGE_DTL
    ' Passes the description, follow-up number, defect id, project, address and the filled MAENGEL
    ' object into the follow-up control before it is shown.
    myWV_DTL.WIEDERVORLAGE_DTL_show("", myWV_Args, strType, gWinUser, Nothing, "", CStr(txtMNGbeschreibung.Value), nGFnummer, txtMNGid.Value, txtMNGprojektnr.Value, "", lADnr, 0, myMangel)
    ' FormWindow als Parent
    myFW.Controls.Add(myWV_DTL)
    myFW.Text = "   Wiedervorlage"
    ' ShowDialog blocks until the follow-up window is closed, and only then is the window
    ' disposed.
    myFW.ShowDialog()
    myFW.Dispose()
  End Sub

#Region " Alle F4 Buttons zusammengefasst: "

  Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
    ' Creating the instance is the whole action; it gets the address number and the current
    ' pointer position, and the instance is not kept.
    Dim myADD_show As New Adresse_DTL_show(txtMNGadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
  End Sub

  Private Sub cmdADshow2_Click(sender As Object, e As System.EventArgs) Handles cmdADshow2.Click
    Dim myADD_show As New Adresse_DTL_show(txtMNGadnrERL.Value, gSec, MousePosition.X, MousePosition.Y, False)
  End Sub

  ''' <summary>
  ''' Every key, F4 included, is passed on to the base processing.
  ''' </summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
    ' F4 runs the editor-button handler of whichever listed field has focus, as if its button had
    ' been clicked; those handlers do not use sender or e, so dummy values are passed.
    If keyData = Keys.F4 Then

      If txtMNGprojektnr.Focused = True Then txtMNGprojektnr_EditorButtonClick("", Nothing)
      If txtMNGeinheitennr.Focused = True Then txtMNGeinheitennr_EditorButtonClick("", Nothing)
      If txtMNGadnrERL.Focused = True Then txtMNGadnrERL_EditorButtonClick("", Nothing)
      If txtMNGadnr.Focused = True Then txtMNGadnr_EditorButtonClick("", Nothing)
      If txtMNGzustaendig.Focused = True Then txtMNGzustaendig_EditorButtonClick("", Nothing)
      If txtMNGfu1.Focused = True Then txtMNGfu1_EditorButtonClick("", Nothing)
      If txtMNGfu2.Focused = True Then txtMNGfu2_EditorButtonClick("", Nothing)
      If txtMNGfu3.Focused = True Then txtMNGfu3_EditorButtonClick("", Nothing)
      If txtMNGadnrWV.Focused = True Then txtMNGadnrWV_EditorButtonClick("", Nothing)

    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

#End Region

  '##############################################################################
  ' PJ AUSWAHL - PROJEKTNUMMER
  Private Sub txtMNGprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGprojektnr.EditorButtonClick
    ' Each selection handler stores the pointer position in the shared gMousePosX and gMousePosY
    ' before it creates its dialog.
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' ohne Filter aufrufen
    Dim myPJ_śelect As New Projekt_SEL_PJname_show
    ' Number and name are copied only when the dialog returned a project; a cancelled choice
    ' leaves both fields as they were.
    If myPJ_śelect.ErgPJprojektnr <> Nothing Then
      txtMNGprojektnr.Text = myPJ_śelect.ErgPJprojektnr
      txtPJNAME.Text = myPJ_śelect.ErgPJname
    End If
  End Sub

  '##############################################################################
  ' TOP AUSWAHL - EINHEITENNUMMER
  Private Sub txtMNGeinheitennr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGeinheitennr.EditorButtonClick

    ' Units are chosen per project, so with project 0 the dialog is not opened.
    If txtMNGprojektnr.Value = 0 Then
      MsgBox("Zuerst muß ein Projekt ausgewählt werden.", MsgBoxStyle.OkOnly, "Einheit auswählen")
      Exit Sub
    End If
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINER TOP
    Dim mySelTOP As New Top_SEL_TOPprojektnr_show(txtMNGprojektnr.Value, "", "")
    ' Len gives 0 for an empty result, which counts as False, so a cancelled choice changes
    ' nothing.
    If Len(mySelTOP.ErgTOPeinheitennr) Then
      txtMNGeinheitennr.Text = mySelTOP.ErgTOPeinheitennr
    End If

  End Sub

  '##############################################################################
  ' ADRESSE AUSWAHL - Erlediger
  Private Sub txtMNGadnrERL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnrERL.KeyDown
    ' 48 and 96 are the Keys codes for 0 on the main keyboard and on the number pad. While
    ' PARSY9.z1 is 0, every other key is suppressed, so apart from typing 0 the address can only
    ' be set through the selection dialog.
    If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
  End Sub

  Private Sub txtMNGadnrERL_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGadnrERL.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINER ADRESSE
    Dim myAD_SEL As New Adresse_SEL_ADsube_show
    If myAD_SEL.ErgADadnr <> Nothing Then
      ' The number and the display name are set together, so the name shown always matches the
      ' chosen address.
      txtMNGadnrERL.Value = myAD_SEL.ErgADadnr
      txtERL.Text = myAD_SEL.ErgADsube
    End If
  End Sub

  '##############################################################################
  ' ADRESSE AUSWAHL
  Private Sub txtMNGadnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMNGadnr.KeyDown
    If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
  End Sub

  Private Sub txtMNGadnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGadnr.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINER ADRESSE
    Dim myAD_SEL As New Adresse_SEL_ADsube_show
    If myAD_SEL.ErgADadnr <> Nothing Then
      txtMNGadnr.Value = myAD_SEL.ErgADadnr
      txtADNR.Text = myAD_SEL.ErgADsube
    End If
  End Sub

  '##############################################################################
  ' BENUTZER AUSWAHL - ZUSTÄNDIG_
  Private Sub txtMNGzustaendig_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGzustaendig.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINES USERS
    Dim myUSER_SEL As New Benutzer_SEL_USRname_show("")
    ' Same pattern as the other user selections: the field changes only when a user name came
    ' back.
    If Len(myUSER_SEL.ErgUSRbenutzer) Then
      txtMNGzustaendig.Text = myUSER_SEL.ErgUSRbenutzer
    End If
  End Sub

  '##############################################################################
  ' BENUTZER AUSWAHL - MAILTO
  Private Sub txtMNGmailto_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGmailto.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINES USERS
    Dim myUSER_SEL As New Benutzer_SEL_USRname_show("")
    If Len(myUSER_SEL.ErgUSRbenutzer) Then
      txtMNGmailto.Text = myUSER_SEL.ErgUSRbenutzer
    End If
  End Sub

  '##############################################################################
  ' BENUTZER AUSWAHL - FUNKTION_
  Private Sub txtMNGfu1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGfu1.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINES USERS
    Dim myUSER_SEL As New Benutzer_SEL_USRname_show("")
    If Len(myUSER_SEL.ErgUSRbenutzer) Then
      txtMNGfu1.Text = myUSER_SEL.ErgUSRbenutzer
    End If
  End Sub

  Private Sub txtMNGfu2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGfu2.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINES USERS
    Dim myUSER_SEL As New Benutzer_SEL_USRname_show("")
    If Len(myUSER_SEL.ErgUSRbenutzer) Then
      txtMNGfu2.Text = myUSER_SEL.ErgUSRbenutzer
    End If
  End Sub

  Private Sub txtMNGfu3_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMNGfu3.EditorButtonClick
    gMousePosX = MousePosition.X
    gMousePosY = MousePosition.Y

    ' AUSWAHL EINES USERS
    Dim myUSER_SEL As New Benutzer_SEL_USRname_show("")
    If Len(myUSER_SEL.ErgUSRbenutzer) Then
      txtMNGfu3.Text = myUSER_SEL.ErgUSRbenutzer
    End If
  End Sub

  ''' <summary>
  ''' Returns True when the id must not be used, and shows the reasons in a message box; it returns
  ''' False when no reason applies, including every case where Tag is not "NEU".
  ''' </summary>
  Private Function Check_MangelId() As Boolean
    Dim strChkText As String
    Check_MangelId = False
    strChkText = Nothing

    ' gültig bei Neuanlage, sonst letzten Mangel ändern
    If Me.Tag <> "NEU" Then Exit Function

    ' An id of 0 is rejected at once, without a database read.
    If txtMNGid.Value = 0 Then
      strChkText = strChkText & "- MangelId darf nicht 0 sein" & vbCrLf
      strChkText = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strChkText
      MsgBox(strChkText, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
      Return True
    End If

    Dim myMangel As New GBO.MAENGEL
    ' Read_MAENGEL returns Nothing when no defect has this id; a found record means the id is
    ' already taken, and the result is True.
    myMangel = myMangel.Read_MAENGEL(txtMNGid.Value)
    If Not myMangel Is Nothing Then
      strChkText = strChkText & "- MangelId ist bereits vergeben" & vbCrLf
    Else
      Return False
    End If

    strChkText = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strChkText
    MsgBox(strChkText, MsgBoxStyle.OkOnly, Me.ParentForm.Text)

    Return True

  End Function

  Private Sub txtMNGprojektnr_leave(sender As Object, e As System.EventArgs) Handles txtMNGprojektnr.Leave
    ' The name is looked up again on every exit from the field, so a typed project number also
    ' gets its name.
    txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtMNGprojektnr.Value)
  End Sub

  Private Sub txtMNGeinheitennr_Leave(sender As Object, e As System.EventArgs) Handles txtMNGeinheitennr.Leave
    GetKäufer()
  End Sub

  Private Sub txtMNGeinheitennr_ValueChanged(sender As Object, e As System.EventArgs) Handles txtMNGeinheitennr.ValueChanged
    ' A unit found for the project sets the floor and locks that field; clearing the unit resets
    ' the floor to "0" and unlocks it. If the unit is not empty but is not found, the floor is
    ' left as it is.
    If txtMNGeinheitennr.Value <> "" Then
      Dim myTOP As New GBO.TOPS
      myTOP = myTOP.Read_TOPS(Me.txtMNGprojektnr.Value, Me.txtMNGeinheitennr.Text, "")
      If Not myTOP Is Nothing Then
        txtMNGgeschoss.Text = myTOP.TOPgeschoss
        txtMNGgeschoss.Enabled = False
        txtMNGgeschoss.Appearance = gAppDisabled
      End If
    Else
      txtMNGgeschoss.Text = "0"
      txtMNGgeschoss.Enabled = True
      txtMNGgeschoss.Appearance = Nothing
    End If
  End Sub

  ''' <summary>
  ''' Fills the two owner address numbers and their names, one per line in txtSUBE1, from the
  ''' purchase contract of the chosen unit. If the unit has no contract, the names come from its
  ''' sales status entries instead.
  ''' </summary>
  Private Sub GetKäufer()
    Dim myTOPlist As GBO.KVERTRAG_TOPListe
    If txtMNGprojektnr.Value <> 0 And txtMNGeinheitennr.Value <> "" Then
      ' letzte Käufer suchen!
      myTOPlist = New GBO.KVERTRAG_TOPListe
      ' Single quotes in the unit number are doubled so they stay inside the SQL string literal;
      ' for example O'1 becomes O''1.
      myTOPlist.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & txtMNGprojektnr.Value & " AND KVTeinheitennr = '" & Replace(txtMNGeinheitennr.Value & "", "'", "''") & "'", False)
      If myTOPlist.Count_KVERTRAG_TOP > 0 Then
        Dim myKVtop As New GBO.KVERTRAG_TOP
        ' The list is 1-based, so index 1 is its first entry; only that entry's contract is read.
        myKVtop = myTOPlist.Get_KVERTRAG_TOP(1)

        Dim myKVtoplist As New GBO.KVERTRAG
        myKVtoplist = myKVtoplist.Read_KVERTRAG(myKVtop.KVTvertragsnr)
        ' If the contract cannot be read, the owner fields keep their previous values.
        If Not myKVtoplist Is Nothing Then
          txtMNGadnrEH.Value = myKVtoplist.KVKadnr
          txtMNGadnr2EH.Value = myKVtoplist.KVKadnr2
          txtSUBE1.Text = myKVtoplist._ADsube & vbCrLf & myKVtoplist._ADsube2
        End If
      Else
        ' Resetting first means every path below, including a unit that cannot be found, ends with
        ' no stale owner left.
        txtMNGadnrEH.Value = 0
        txtMNGadnr2EH.Value = 0
        txtSUBE1.Text = ""
        ' Status letzte TOP_STATUS SUCHEN
        Dim myTOP As New GBO.TOPS
        myTOP = myTOP.Read_TOPS(Me.txtMNGprojektnr.Value, Me.txtMNGeinheitennr.Value, "")
        If Not myTOP Is Nothing Then
          ' Status entries are searched only when the unit's TOPehstatus is "4", and only entries
          ' with TSTvkstatus '4' count.
          If myTOP.TOPehstatus = "4" Then
            Dim TSTlist As New GBO.TOP_STATUSListe
            TSTlist.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & Me.txtMNGprojektnr.Value & " AND TSTeinheitennr = '" & Replace(Me.txtMNGeinheitennr.Value & "", "'", "''") & "' AND TSTvkstatus = '4'", Nothing)
            If TSTlist.Count_TOP_STATUS > 0 Then
              ' Endkaufen!
              txtMNGadnrEH.Value = TSTlist.Get_TOP_STATUS(1).TSTadnr
              txtSUBE1.Text = TSTlist.Get_TOP_STATUS(1)._ADsube & vbCrLf
              ' With two status entries, both owner numbers are set and txtSUBE1 shows "name1", a
              ' line break, then "name2"; with one entry, adnr2EH keeps the 0 set above.
              If TSTlist.Count_TOP_STATUS > 1 Then
                txtMNGadnr2EH.Value = TSTlist.Get_TOP_STATUS(2).TSTadnr
                txtSUBE1.Text = txtSUBE1.Text & TSTlist.Get_TOP_STATUS(2)._ADsube
              End If
            Else
              txtMNGadnrEH.Value = 0
              txtMNGadnr2EH.Value = 0
              txtSUBE1.Text = ""
            End If
          Else
            txtMNGadnrEH.Value = 0
            txtMNGadnr2EH.Value = 0
            txtSUBE1.Text = ""
          End If
        End If
      End If

    Else
      txtMNGadnrEH.Value = 0
      txtMNGadnr2EH.Value = 0
      txtSUBE1.Text = ""
    End If
  End Sub

  Private Sub txtMNGadnrERL_Leave(sender As Object, e As System.EventArgs) Handles txtMNGadnrERL.Leave
    If txtMNGadnrERL.Value = 0 Then
      txtERL.Text = ""
    End If
    ' A name is looked up only when an address is given and PARSY9.z1 is above 0; while it is 0,
    ' the name comes from the selection dialog instead.
    If txtMNGadnrERL.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then
      txtERL.Text = GBO.ADRESSE.GetF_ADsube(txtMNGadnrERL.Value, False)
    End If
  End Sub

End Class
