' Reacts to user input on the AR_NEW control. Choosing an Abruftyp changes which fields are shown
' and locked, and sets the "Ausw" selection and editability of each row in UltraGrid1. Choosing a
' Fälligkeit code or changing txtARKdatum recomputes txtARKfaellig. Buttons select or clear rows
' in UltraGrid2, and changing txtSELbaulos reloads that grid through KVK_laden. The Abruftyp
' handler has two layouts chosen by PARVK0.x1, fixed rules for "1" and code-table data for "2",
' followed by one shared grid step.
Imports GBO.A_BO
Imports GBO.Programmoptionen

Partial Public Class AR_NEW
  Inherits System.Windows.Forms.UserControl

  Private Sub txtXXXabruftyp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtXXXabruftyp.ValueChanged
    ' With no selected item there is no DataValue to read, so the form is left unchanged.
    If txtXXXabruftyp.SelectedItem Is Nothing Then Exit Sub

    Dim i As Long

    ' The "1" and "2" blocks are separate If statements rather than If/ElseIf. For any other value
    ' of PARVK0.x1 both are skipped, and only the grid step below runs.
    If PARVK0.x1 = "1" Then

      txtXXXabrufart.Visible = True
      lblXXXabrufart.Visible = True

      ' The brutto amount is hidden by default, and only the "AZ" case below shows it again.
      lblARKbrutto.Visible = False
      txtARKbrutto.Visible = False

      Select Case txtXXXabruftyp.SelectedItem.DataValue
        Case "AZ" 'Zahlungsanforderung brutto
          txtXXXabrufart.Visible = False
          lblXXXabrufart.Visible = False
          txtXXXabrufart.SelectedIndex = 0
          txtXXXabrufart.Appearance = VELLENIA.syKonstanten.gAppDisabled
          txtXXXabrufart.Enabled = False
          lblARKbrutto.Visible = True
          txtARKbrutto.Visible = True
          txtARKbrutto.Focus()
          txtXXXbeilagen.Text = "Beilagen"

        Case "ZA" 'Zahlungsanforderung netto
          txtXXXabrufart.SelectedIndex = 0
          txtXXXabrufart.Enabled = True
          ' When Steuertyp is "2", the Abrufart is forced to index 2 and locked. Any other
          ' Steuertyp leaves it at index 0 and editable.
          If Steuertyp = "2" Then
            txtXXXabrufart.SelectedIndex = 2
            txtXXXabrufart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtXXXabrufart.Enabled = False
          End If
          txtXXXbeilagen.Text = "Beilagen" & vbCrLf & "- Baufortschrittsbestätigung"

        Case "ZAn" 'Zahlungsanforderung netto
          ' "ZAn" is refused when Steuertyp is "1". The selection is reset to index 0, and Exit
          ' Sub also skips the grid step for the refused type.
          If Steuertyp = "1" Then
            MsgBox("Zahlungsanforderung netto für diesen Vertrag nicht möglich", , "Vertrag für Konsument")
            txtXXXabruftyp.SelectedIndex = 0
            Exit Sub
          Else
            txtXXXabrufart.SelectedIndex = 2
            txtXXXabrufart.Appearance = VELLENIA.syKonstanten.gAppDisabled
            txtXXXabrufart.Enabled = False
            txtXXXbeilagen.Text = "Beilagen" & vbCrLf & "- Baufortschrittsbestätigung"
          End If

        Case "IR" 'Inbetriebnahme
          txtXXXabrufart.SelectedIndex = 2
          txtXXXabrufart.Appearance = VELLENIA.syKonstanten.gAppDisabled
          txtXXXabrufart.Enabled = False
          txtXXXbeilagen.Text = ""
        Case "MP" 'Mietpreisermittlung
          txtXXXabrufart.SelectedIndex = 1
          txtXXXabrufart.Appearance = VELLENIA.syKonstanten.gAppDisabled
          txtXXXabrufart.Enabled = False
          txtXXXbeilagen.Text = "Beilagen"
      End Select
    End If

    If PARVK0.x1 = "2" Then

      lblARKbrutto.Visible = False
      txtARKbrutto.Visible = False

      ' Enclosures, bank text and a display flag all come from code table "ABRUFTYP", keyed by the
      ' selected DataValue.
      txtXXXbeilagen.Text = LadeCodeMemo("ABRUFTYP", txtXXXabruftyp.SelectedItem.DataValue)
      txtXXXbankverbindung.Text = LadeCodebezeichnung_2("ABRUFTYP", txtXXXabruftyp.SelectedItem.DataValue, "A")
      xAnzeigeBelegnr = LadeCodebezeichnung_3("ABRUFTYP", txtXXXabruftyp.SelectedItem.DataValue, "A")


      ' The document number field appears only when PARVK1.x1 is "M" and the code's third
      ' description is not "N". An empty description therefore still shows it.
      If PARVK1.x1 = "M" And xAnzeigeBelegnr <> "N" Then
        txtARKbelegnummer.Visible = True
        lblXXXabruftyp.Text = "Belegart / Belegnummer"
      Else
        txtARKbelegnummer.Visible = False
        lblXXXabruftyp.Text = "Belegart"
      End If

      ' The order of the next two lines matters. If the loaded memo is non-empty, KVKbesonderes is
      ' put in front of it on its own line. Otherwise the first line leaves the text empty and the
      ' second line sets it. Swapping the two lines would add KVKbesonderes twice.
      If Not SammelFlag Then
        If Len(recKVK.KVKbesonderes) > 0 Then
          If Len(txtXXXbeilagen.Text) > 0 Then txtXXXbeilagen.Text = recKVK.KVKbesonderes & vbCrLf & txtXXXbeilagen.Text
          If Len(txtXXXbeilagen.Text) = 0 Then txtXXXbeilagen.Text = recKVK.KVKbesonderes
        End If
      End If

      Select Case txtXXXabruftyp.SelectedItem.DataValue
        Case "AZ" 'Zahlungsanforderung brutto
          txtXXXabrufart.SelectedIndex = 0 ' Selectindex=0
          lblARKbrutto.Visible = True
          txtARKbrutto.Visible = True
          txtARKbrutto.Focus()
        Case "ZAb" 'Zahlungsanforderung brutto
          txtXXXabrufart.SelectedIndex = 0 ' Selectindex=0
          If Not SammelFlag Then
            ' The StartsWith check stops KVKbesonderes from being added a second time, since the
            ' block above has usually already placed it at the start of the text.
            If Len(recKVK.KVKbesonderes) > 0 AndAlso Not txtXXXbeilagen.Text.StartsWith(recKVK.KVKbesonderes) Then txtXXXbeilagen.Text = recKVK.KVKbesonderes & vbCrLf & txtXXXbeilagen.Text
          End If
        Case "ZA" 'Zahlungsanforderung netto
          txtXXXabrufart.SelectedIndex = 0 ' Selectindex=0
        Case "IR" 'Inbetriebnahme
          txtXXXabrufart.SelectedIndex = 0 ' Selectindex=0
        Case "MP" 'Mietpreisermittlung
          txtXXXabrufart.SelectedIndex = 1 ' Selectindex=1
        Case "GR" 'Gutschriftposition
          txtXXXabrufart.SelectedIndex = 2 ' Selectindex=2
        Case "TRV", "SRV" 'Treuhandverrechnung / Sicherstellungsrücklass
          txtXXXabrufart.SelectedIndex = 2 ' Selectindex=2
      End Select
    End If


    ' StartsWith("ZA") covers "ZA", "ZAb" and "ZAn". The grid loops run from 1 to Rows.Count and
    ' index with i - 1, so an empty grid does nothing. In this branch both the RG and the non-RG
    ' paths clear and unlock each row.
    If txtXXXabruftyp.SelectedItem.DataValue.StartsWith("ZA") Or txtXXXabruftyp.SelectedItem.DataValue = "TRV" Or txtXXXabruftyp.SelectedItem.DataValue = "SRV" Then

      For i = 1 To UltraGrid1.Rows.Count
        If UltraGrid1.Rows(i - 1).Cells.Item("Code2").Value = "RG" Then
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = False
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        Else
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = False
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        End If
      Next i

    ElseIf txtXXXabruftyp.SelectedItem.DataValue = "MP" Then

      For i = 1 To UltraGrid1.Rows.Count
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = True
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
      Next

    Else

      For i = 1 To UltraGrid1.Rows.Count
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = False
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      Next

    End If

    ' This block runs after the If chain above. For "GR" that chain has already taken the Else
    ' branch and disabled every row. Here RG rows are then checked and all rows stay locked.
    If txtXXXabruftyp.SelectedItem.DataValue = "GR" Then ' für Gutschrift alle RG auswählen

      For i = 1 To UltraGrid1.Rows.Count
        If UltraGrid1.Rows(i - 1).Cells.Item("Code2").Value = "RG" Then
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = True
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Else
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = False
          UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        End If
      Next i

    End If

    ' As with "GR", the Else branch above has already cleared every row. This block selects all
    ' rows and locks them, so the user cannot deselect any.
    If txtXXXabruftyp.SelectedItem.DataValue = "IR" Then ' für IR alle Rechnungen auswählen

      For i = 1 To UltraGrid1.Rows.Count
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Value = True
        UltraGrid1.Rows(i - 1).Cells.Item("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled

      Next

    End If
  End Sub

  Private Sub txtXXXfaelligkeit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtXXXfaelligkeit.ValueChanged
    If txtXXXfaelligkeit.SelectedItem Is Nothing Then Exit Sub

    Dim recCode As New GBO.CODE_POS

    ' The number of days is read from the CTPnum1 of code "FÄLLIGKEIT". For example, a value of 14
    ' puts txtARKfaellig 14 days after txtARKdatum.
    recCode = recCode.Lade_CODE_POS("FÄLLIGKEIT", txtXXXfaelligkeit.SelectedItem.DataValue)

    Dim lngTage As Long

    lngTage = Convert.ToInt64(recCode.CTPnum1)

    txtARKfaellig.Value = DateAdd(DateInterval.Day, lngTage, txtARKdatum.Value)

  End Sub

  Private Sub txtARKdatum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtARKdatum.ValueChanged
    ' This applies the same calculation as the Fälligkeit handler, so editing the date keeps the
    ' due date in step with the chosen term. With no term chosen, txtARKfaellig is left as it is.
    If txtXXXfaelligkeit.SelectedItem Is Nothing Then Exit Sub

    Dim recCode As New GBO.CODE_POS

    recCode = recCode.Read_CODE_POS("FÄLLIGKEIT", txtXXXfaelligkeit.SelectedItem.DataValue)

    Dim lngTage As Long

    lngTage = Convert.ToInt64(recCode.CTPnum1)

    txtARKfaellig.Value = DateAdd(DateInterval.Day, lngTage, txtARKdatum.Value)

  End Sub

  Private Sub cmdALLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdALLE.Click
    Dim lngI As Long
    Dim sBereichWert As String

    'Eingabe: 1 = vollst. VK-Vertrag , 2 = VV-Vertrag
    sBereichWert = LadeCodebezeichnung_2("BEREICH", rPJ.PJbereich, "A").Split("|"c)(0)

    If sBereichWert = "" Then sBereichWert = "1"

    For lngI = 1 To UltraGrid2.Rows.Count

      ' Each row is cleared first. Rows hidden by a filter stay unselected, so the button acts
      ' only on visible rows.
      UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = False

      If Not UltraGrid2.Rows(lngI - 1).IsFilteredOut Then
        If Not VELLENIA.syKonstanten.gTHpgm Then
          ' Outside gTHpgm, a row qualifies by having a non-Nothing "Unterschrift" in Bereich "1"
          ' or "Grundbuch" in Bereich "2". Other Bereich values select nothing.
          If (sBereichWert = "1" And (Not UltraGrid2.Rows(lngI - 1).Cells.Item("Unterschrift").Value Is Nothing)) _
          Or (sBereichWert = "2" And (Not UltraGrid2.Rows(lngI - 1).Cells.Item("Grundbuch").Value Is Nothing)) Then
            UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = True
            If Not (txtSELbaulos.SelectedItem Is Nothing) Then
              ' A row that was just selected is deselected again when a construction lot is chosen
              ' and the row's Baulos differs. DBNull is read through CheckDBNull as a string for
              ' the comparison.
              If VELLENIA.syFunktionen.CheckDBNull(UltraGrid2.Rows(lngI - 1).Cells.Item("Baulos").Value, VELLENIA.syKonstanten.enumObjectType.eString) <> txtSELbaulos.SelectedItem.DataValue Then UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = False
            End If
          End If
        Else
          ' In gTHpgm only Bereich "2" can select, and only rows whose KVKTHdatgrundbzusage is
          ' later than 1/1/1901.
          If sBereichWert = "2" And VELLENIA.syFunktionen.CheckDBNull(UltraGrid2.Rows(lngI - 1).Cells.Item("KVKTHdatgrundbzusage").Value, VELLENIA.syKonstanten.enumObjectType.eDate) > #1/1/1901# Then
            UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = True
            If Not (txtSELbaulos.SelectedItem Is Nothing) Then
              If VELLENIA.syFunktionen.CheckDBNull(UltraGrid2.Rows(lngI - 1).Cells.Item("Baulos").Value, VELLENIA.syKonstanten.enumObjectType.eString) <> txtSELbaulos.SelectedItem.DataValue Then UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = False
            End If
          End If
        End If
      End If
    Next

  End Sub

  Private Sub cmdKEINER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKEINER.Click
    Dim lngI As Long

    ' Clears "Ausw" on every row, including filtered-out ones.
    For lngI = 1 To UltraGrid2.Rows.Count
      UltraGrid2.Rows(lngI - 1).Cells.Item("Ausw").Value = False
    Next
  End Sub

  Private Sub txtSELbaulos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSELbaulos.ValueChanged
    ' The flag is set before KVK_laden is called, and the grid is reloaded for the current project
    ' number.
    SammelFlagNeu = True
    KVK_laden(txtARKprojektnr.Value)
  End Sub

  Private Sub SpaltenauswahlAnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpaltenauswahlAnzeigenToolStripMenuItem.Click
    ' Opens the column chooser for UltraGrid2, owned by the form that contains this control.
    Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid2)
  End Sub

End Class
