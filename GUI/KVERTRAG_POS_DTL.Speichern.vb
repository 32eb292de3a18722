' Edits a single contract position in a dialog and writes it to storage. cmdOK_Click validates the
' form, derives the VAT flag and the signs of the amounts, then inserts or updates the record
' depending on Tag and closes the host through Me.Parent, reporting "ok" or "exit" in gCmdRC. The
' Leave and ValueChanged handlers keep the net, VAT and gross fields consistent while the user
' types. The position type "M" locks those amounts and requires an attached document, which the
' cmdMMXLS handlers create from a template, open, delete or replace; its record ID lives in
' txtKVPmmxls and is only saved with the position on OK.
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class KVERTRAG_POS_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Validates, normalises and saves the position; the dialog stays open on validation errors and
    ''' on a failed insert or update.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Collects one line per failed check so every problem is shown in a single message box.
        Dim tMessage As String
        Dim rKVP As New GBO.KVERTRAG_POS

        ' Any runtime error in this handler jumps to L0, which reports it and leaves the dialog
        ' open.
        On Error GoTo L0
        If TxtKVPpositionsart.SelectedItem.DataValue = "M" And Me.txtKVPmmxls.Value = 0 Then
            ' Focus is set only while the message is still empty, so the cursor lands on the first
            ' failing field in check order.
            If Len(tMessage) = 0 Then
                Me.cmdMMXLS.Focus()
            End If
            tMessage = tMessage + "- Anhang für Mehr-/Minderleistung nicht vorhanden" + vbCrLf
        End If
        If Len(TxtKVPtext.Text) = 0 Then
            If Len(tMessage) = 0 Then
                Me.TxtKVPtext.Focus()
            End If
            tMessage = tMessage + "- Bezeichnung fehlt" + vbCrLf
        End If
        If TxtKVPzahlung.SelectedItem Is Nothing Then
            If Len(tMessage) = 0 Then
                Me.TxtKVPzahlung.Focus()
            End If
            tMessage = tMessage + "- Zahlungstermin ungültig" + vbCrLf
        End If

        If Len(tMessage) > 0 Then
            tMessage = "Folgende Fehler sind aufgetreten:" + vbCrLf + vbCrLf + tMessage
            MsgBox(tMessage, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' When a document is attached, its file is passed to cmdMMXLS_edit in "Read" mode before
        ' the form values are copied into the record.
        If Me.txtKVPmmxls.Value <> 0 Then 'Dokument öffnen
            Dim MySt As New GBO.MIVILOR
            MySt = MySt.Read_MIVILOR(CLng(Me.txtKVPmmxls.Value))
            If Not MySt Is Nothing Then
                cmdMMXLS_edit(gFilePath & MySt.STfilename, "Read")
            End If
        End If

        ' The VAT flag always follows the percentage and overrides the user's choice: it is
        ' checked only when the percentage is above zero, or for position -3 under FlagRGnetto
        ' "x" when a VAT amount was taken from the code table.
        Me.ChkKVPmwstkz.Checked = False
        If Me.TxtKVPmwstproz.Value > 0 Or (FlagRGnetto = "x" And Me.TxtKVPposnr.Value = -3 And Me.TxtKVPmwst.Value <> 0) Then
            Me.ChkKVPmwstkz.Checked = True
        End If
        ' An update starts from the stored record instead of a blank one, so any property not
        ' assigned below keeps its stored value.
        If Me.Tag = "UPD" Then
            rKVP = rKVP.Read_KVERTRAG_POS(CLng(Me.TxtKVPvertragsnr.Value), CLng(Me.TxtKVPposnr.Value))
        End If

        rKVP.KVPvertragsnr = Me.TxtKVPvertragsnr.Value
        ' A position number of 0 means a new position; the next number for this contract comes
        ' from KVERTRAG_POS_GetPosnr.
        If Me.TxtKVPposnr.Value <> 0 Then
            rKVP.KVPposnr = Me.TxtKVPposnr.Value
        Else
            rKVP.KVPposnr = GBO.A_BO.KVERTRAG_POS_GetPosnr(rKVP.KVPvertragsnr)
        End If
        rKVP.KVPpositionsart = Me.TxtKVPpositionsart.SelectedItem.DataValue
        rKVP.KVPtext = Me.TxtKVPtext.Value
        rKVP.KVPzahlung = CStr(Me.TxtKVPzahlung.SelectedItem.DataValue)
        rKVP.KVPanteilproz = CDec(Me.TxtKVPanteilproz.Value)
        ' CInt of a Boolean gives -1 for True and 0 for False, so the stored flags take those two
        ' values; the same holds for KVPaufZA and KVPthz.
        rKVP.KVPmwstkz = CInt(Me.ChkKVPmwstkz.Checked)
        rKVP.KVPmwstproz = CDec(Me.TxtKVPmwstproz.Value)
        rKVP.KVPnetto = CDec(Me.TxtKVPnetto.Value)
        rKVP.KVPmwst = CDec(Me.TxtKVPmwst.Value)
        rKVP.KVPbrutto = CDec(Me.TxtKVPbrutto.Value)
        rKVP.KVPangefordert = CDate(Me.TxtKVPangefordert.Value)
        rKVP.KVParechnungsnr = CLng(Me.TxtKVParechnungsnr.Value)
        rKVP.KVParechnungspos = CLng(Me.TxtKVParechnungspos.Value)
        rKVP.KVPfaellig = CDate(Me.TxtKVPfaellig.Value)
        rKVP.KVPzahlungerwartet = CDate(Me.TxtKVPzahlungerwartet.Value)
        rKVP.KVPdatbezahlt = CDate(Me.TxtKVPdatbezahlt.Value)
        rKVP.KVPaufZA = CInt(Me.chkKVPaufZA.Checked)
        rKVP.KVPthz = CInt(Me.chkKVPthz.Checked)
        rKVP.KVPloek = CStr(Me.TxtKVPloek.Value)

        rKVP.KVPmmxls = CLng(Me.txtKVPmmxls.Value)

        ' Positions with a negative number and a zero net amount get their share percentage
        ' cleared.
        If rKVP.KVPposnr < 0 Then
            If rKVP.KVPnetto = 0 Then
                rKVP.KVPanteilproz = 0
            End If
        End If

        ' Type "1" forces all three amounts to be non-negative, e.g. a net of -100.00 is stored as
        ' 100.00; type "2" below forces them non-positive, so 100.00 becomes -100.00.
        If rKVP.KVPpositionsart = "1" Then
            If rKVP.KVPnetto < 0 Then
                rKVP.KVPnetto = rKVP.KVPnetto * -1
            End If
            If rKVP.KVPmwst < 0 Then
                rKVP.KVPmwst = rKVP.KVPmwst * -1
            End If
            If rKVP.KVPbrutto < 0 Then
                rKVP.KVPbrutto = rKVP.KVPbrutto * -1
            End If
        End If

        If rKVP.KVPpositionsart = "2" Then
            If rKVP.KVPnetto > 0 Then
                rKVP.KVPnetto = rKVP.KVPnetto * -1
            End If
            If rKVP.KVPmwst > 0 Then
                rKVP.KVPmwst = rKVP.KVPmwst * -1
            End If
            If rKVP.KVPbrutto > 0 Then
                rKVP.KVPbrutto = rKVP.KVPbrutto * -1
            End If
        End If

        ' Tag "NEU" inserts; any other tag updates and carries KVPaeda over from its text box.
        If Me.Tag = "NEU" Then
            If rKVP.Insert_KVERTRAG_POS(rKVP) = False Then
                Exit Sub
            End If
        Else
            rKVP.KVPaeda = CDate(TxtKVPaeda.Text)
            If rKVP.Update_KVERTRAG_POS(rKVP) = False Then
                Exit Sub
            End If
        End If
        ' gCmdRC tells the caller how the dialog ended; disposing the parent closes the host that
        ' holds this control.
        gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in KVERTRAG_POS_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Leaves without saving and reports "exit" through gCmdRC.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets typed input replace the old value; the handlers
    ''' below do the same for their fields.
    ''' </summary>
    Private Sub txtKVPangefordert_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPangefordert.GotFocus
        Me.TxtKVPangefordert.SelectAll()
    End Sub

    Private Sub txtKVPfaellig_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPfaellig.GotFocus
        Me.TxtKVPfaellig.SelectAll()
    End Sub

    Private Sub txtKVPzahlungerwartet_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPzahlungerwartet.GotFocus
        Me.TxtKVPzahlungerwartet.SelectAll()
    End Sub

    Private Sub txtKVPdatbezahlt_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPdatbezahlt.GotFocus
        Me.TxtKVPdatbezahlt.SelectAll()
    End Sub

    Private Sub txtKVPvertragsnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPvertragsnr.GotFocus
        Me.TxtKVPvertragsnr.SelectAll()
    End Sub

    Private Sub txtKVPposnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPposnr.GotFocus
        Me.TxtKVPposnr.SelectAll()
    End Sub

    Private Sub txtKVPanteilproz_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPanteilproz.GotFocus
        Me.TxtKVPanteilproz.SelectAll()
    End Sub

    Private Sub TxtKVPmwstproz_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPmwstproz.GotFocus
        Me.TxtKVPmwstproz.SelectAll()
    End Sub

    Private Sub txtKVPnetto_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPnetto.GotFocus
        Me.TxtKVPnetto.SelectAll()
    End Sub

    Private Sub txtKVPmwst_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPmwst.GotFocus
        Me.TxtKVPmwst.SelectAll()
    End Sub

    Private Sub txtKVPbrutto_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVPbrutto.GotFocus
        Me.TxtKVPbrutto.SelectAll()
    End Sub

    Private Sub txtKVParechnungsnr_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVParechnungsnr.GotFocus
        Me.TxtKVParechnungsnr.SelectAll()
    End Sub

    Private Sub txtKVParechnungspos_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtKVParechnungspos.GotFocus
        Me.TxtKVParechnungspos.SelectAll()
    End Sub

    ''' <summary>
    ''' Recomputes VAT and gross from the net amount, e.g. net 100.00 at 19 percent gives VAT 19.00
    ''' and gross 119.00.
    ''' </summary>
    Private Sub TxtKVPnetto_Leave(sender As System.Object, e As System.EventArgs) Handles TxtKVPnetto.Leave

        If Me.TxtKVPmwstproz.Value > 0 Then
            Me.TxtKVPmwst.Value = syFunktionen.MathRound(Me.TxtKVPnetto.Value * Me.TxtKVPmwstproz.Value / 100, 2)
            Me.TxtKVPbrutto.Value = syFunktionen.MathRound(Me.TxtKVPnetto.Value + Me.TxtKVPmwst.Value, 2)
        Else
            ' With no percentage entered, position -3 under FlagRGnetto "x" takes its rate from
            ' rCTP.CTPnum1 and forces the VAT flag on; all other positions get zero VAT and gross
            ' equal to net.
            If FlagRGnetto = "x" And Me.TxtKVPposnr.Value = -3 Then
                Me.ChkKVPmwstkz.Checked = True
                Me.TxtKVPmwst.Value = syFunktionen.MathRound(Me.TxtKVPnetto.Value * rCTP.CTPnum1 / 100, 2)
                Me.TxtKVPbrutto.Value = Me.TxtKVPnetto.Value + Me.TxtKVPmwst.Value
            Else
                Me.TxtKVPmwst.Value = 0
                Me.TxtKVPbrutto.Value = Me.TxtKVPnetto.Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same VAT calculation as on leaving the net field, triggered by a change of the percentage.
    ''' </summary>
    Private Sub TxtKVPmwstproz_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtKVPmwstproz.ValueChanged
        If Me.TxtKVPmwstproz.Value > 0 Then
            Me.TxtKVPmwst.Value = syFunktionen.MathRound(Me.TxtKVPnetto.Value * Me.TxtKVPmwstproz.Value / 100, 2)
            Me.TxtKVPbrutto.Value = syFunktionen.MathRound(Me.TxtKVPnetto.Value + Me.TxtKVPmwst.Value, 2)
            ' For mSteuertyp "1" a positive VAT rate unchecks and locks chkKVPaufZA; it is
            ' unlocked again once the rate is zero or below.
            If mSteuertyp = "1" Then
                Me.chkKVPaufZA.Checked = False
                Me.chkKVPaufZA.Enabled = False
            End If
        Else
            ' Negative rates are reset to 0, so VAT is never computed from a negative percentage
            ' here.
            Me.TxtKVPmwstproz.Value = 0
            Me.TxtKVPmwst.Value = 0
            Me.TxtKVPbrutto.Value = Me.TxtKVPnetto.Value
            Me.chkKVPaufZA.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the amount fields between locked and editable depending on the position type; an
    ''' empty selection is ignored.
    ''' </summary>
    Private Sub TxtKVPpositionsart_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtKVPpositionsart.ValueChanged
        If Me.TxtKVPpositionsart.SelectedItem() Is Nothing Then Exit Sub
        ' Type "M" hides manual amount entry, shows the document button and fills in a default
        ' description only if none was typed.
        If Me.TxtKVPpositionsart.SelectedItem.DataValue = "M" Then
            Me.cmdMMXLS.Visible = True

            Me.TxtKVPmwstproz.Enabled = False
            Me.TxtKVPnetto.Enabled = False
            Me.ChkKVPmwstkz.Enabled = False
            Me.TxtKVPmwst.Enabled = False
            Me.TxtKVPbrutto.Enabled = False

            Me.TxtKVPmwstproz.Appearance = gAppDisabled
            Me.TxtKVPnetto.Appearance = gAppDisabled
            Me.TxtKVPmwst.Appearance = gAppDisabled
            Me.TxtKVPbrutto.Appearance = gAppDisabled

            If Me.TxtKVPtext.Text = "" Then
                Me.TxtKVPtext.Text = "Mehr-/Minderkosten gemäß beiliegender Aufstellung"
            End If

        Else
            ' Fields are unlocked again only when gSec compares greater than "1" as a string;
            ' otherwise they keep their current state.
            If gSec > "1" Then
                Me.cmdMMXLS.Visible = False

                Me.TxtKVPmwstproz.Enabled = True
                Me.TxtKVPnetto.Enabled = True
                Me.ChkKVPmwstkz.Enabled = True
                Me.TxtKVPmwst.Enabled = True
                Me.TxtKVPbrutto.Enabled = True

                Me.TxtKVPmwstproz.Appearance = Nothing
                Me.TxtKVPnetto.Appearance = Nothing
                Me.TxtKVPmwst.Appearance = Nothing
                Me.TxtKVPbrutto.Appearance = Nothing
            End If

        End If
    End Sub

    ''' <summary>
    ''' Makes sure a document is attached and opens it, creating one first when txtKVPmmxls is 0.
    ''' </summary>
    Private Sub cmdMMXLS_Click(sender As Object, e As System.EventArgs) Handles cmdMMXLS.Click
        Dim MyDokNeu As Boolean
        Try
            Dim MySt As New GBO.MIVILOR
            Dim MyDokNr As Long
            Dim MyFileName As String
            Dim vDokName As String = "Mehr-Minderkostenaufstellung_" & rKVK.KVKvertragsnr
            ' The loop ends once a document is opened or when no ID could be obtained; if an ID
            ' has no readable record, it is cleared and creation starts over.
            Do
                If Me.txtKVPmmxls.Value = 0 Then
                    ' The template entry is looked up for the project's country key first, with
                    ' the generic "VORLAGEN" key as fallback; a missing entry becomes an empty
                    ' one, so no template is offered.
                    Dim rCTP As New GBO.CODE_POS
                    rCTP = rCTP.Lade_CODE_POS("VORLAGEN_" & rPJ.PJland2, "MML")
                    If rCTP Is Nothing Then
                        rCTP = New GBO.CODE_POS
                        rCTP = rCTP.Lade_CODE_POS("VORLAGEN", "MML")
                        If rCTP Is Nothing Then rCTP = New GBO.CODE_POS
                    End If
                    If Len(rCTP.CTPtxt1) > 0 Then
                        rC = MessageBox.Show("Neues Dokument aus Vorlage »" & rCTP.CTPtxt1 & "« erstellen ?", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If rC = vbYes Then
                            ' A new ID is taken before loading the file; MyDokNeu is set only when
                            ' loading from the template succeeds.
                            Me.txtKVPmmxls.Value = GBO.A_BO.GetNewRecordID("ST")
                            If GBO.A_BO.Datei_laden(rKVK.KVKprojektnr, "MM", CLng(Me.txtKVPmmxls.Value), "", vDokName, gDokPath & "\" & rCTP.CTPtxt1) = True Then
                                MyDokNeu = True
                            End If
                        End If
                    End If
                End If

                ' Without a template, or if the user declined, a document is created without a
                ' template file and the ID is kept only on success.
                If Me.txtKVPmmxls.Value = 0 Then
                    MyDokNr = GBO.A_BO.GetNewRecordID("ST")
                    If GBO.A_BO.Datei_laden(rKVK.KVKprojektnr, "MM", MyDokNr, "", vDokName, "") = True Then
                        Me.txtKVPmmxls.Value = MyDokNr
                    End If
                End If
                If Me.txtKVPmmxls.Value > 0 Then
                    MySt = MySt.Read_MIVILOR(CLng(Me.txtKVPmmxls.Value))
                    If Not MySt Is Nothing Then
                        MyFileName = gFilePath & MySt.STfilename
                        ' Only a document freshly created from the template goes through
                        ' cmdMMXLS_edit in "Write" mode before it is opened for viewing.
                        If MyDokNeu = True Then
                            cmdMMXLS_edit(MyFileName, "Write")
                        End If
                        P_OpenFile(MyFileName, "VIEW")
                        ' After a document is opened, cancelling is disabled, so the dialog can
                        ' only be left through cmdOK.
                        Me.cmdExit.Enabled = False
                        Exit Do
                    Else
                        Me.txtKVPmmxls.Value = 0
                    End If
                Else
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdMMXLS_click")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the attached document record after confirmation and clears the ID; the position
    ''' itself is only changed in storage when OK is pressed.
    ''' </summary>
    Private Sub cmdMMXLS_delete_Click(sender As Object, e As EventArgs) Handles cmdMMXLS_delete.Click
        Dim MySt As New GBO.MIVILOR
        Try
            If Me.txtKVPmmxls.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    MySt = MySt.Read_MIVILOR(Me.txtKVPmmxls.Value)
                    If Not MySt Is Nothing Then
                        MySt.Delete_MIVILOR(MySt)
                    End If
                    Me.txtKVPmmxls.Value = 0
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_delete")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the current document after confirmation and then runs the create/open logic of
    ''' cmdMMXLS_Click; with no document attached it goes straight to creation.
    ''' </summary>
    Private Sub cmdMMXLS_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdMMXLS_ersetzen.Click
        Dim MySt As New GBO.MIVILOR
        Try
            If Me.txtKVPmmxls.Value <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?" & vbCrLf & vbCrLf & "ACHTUNG: Bestehende Excel-Tabelle wird dabei gelöscht !", "Mehr-/Minderleistungen bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    MySt = MySt.Read_MIVILOR(Me.txtKVPmmxls.Value)
                    If Not MySt Is Nothing Then
                        MySt.Delete_MIVILOR(MySt)
                    End If
                    Me.txtKVPmmxls.Value = 0
                Else
                    ' Declining leaves the existing document untouched and creates nothing.
                    Exit Sub
                End If
            End If
            cmdMMXLS_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdMMXLS_ersetzen")
        End Try
    End Sub
End Class
