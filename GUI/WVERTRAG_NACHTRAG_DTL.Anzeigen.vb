' Shows and saves one supplement record of a work contract inside a user control.
' WVERTRAG_NACHTRAG_DTL_show fills the fields, either from the record in the event args or with
' defaults for a new entry, and marks the control "NEU" or "UPD" in Tag. cmdOK_Click uses that Tag
' to choose between insert and update, using the rWV contract loaded by show, so show must run
' first. After a save it writes the recalculated supplement totals back to the contract. The gross
' field is never typed in: two ValueChanged handlers derive it from net and VAT percent.
Imports GBO
Imports GBO.A_BO
Imports GBO.WVERTRAG_NACHTRAG
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Partial Public Class WVERTRAG_NACHTRAG_DTL
	Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Errors anywhere in the setup jump to Err_, so the steps after a failing line are skipped and
    ''' the control stays partly filled.
    ''' </summary>
    Public Sub WVERTRAG_NACHTRAG_DTL_show(sender As Object, e As System.EventArgs, lWVNwvnr As Long, lWVustproz As Double, lWVwcode As String)
		On Error GoTo Err_

		WVERTRAG_NACHTRAG_DTL_colors()
        TabControl.Tabs("unsichtbar").Visible = False
        gSec = GBO.A_BO.GetSecurity(gWinUser, "WVERTRAG_NACHTRAG")
        ' "0" leaves before any data is loaded, and only the colors are applied. "1" makes the
        ' entry read-only and hides OK. Any other value keeps the fields editable.
        Select Case gSec
			Case "0"
				Exit Sub
			Case "1"
                TxtWVNwvnr.Enabled = False : TxtWVNwvnr.Appearance = gAppDisabled
                TxtWVNposnr.Enabled = False : TxtWVNposnr.Appearance = gAppDisabled
                TxtWVNnachtragsart.Enabled = False : TxtWVNnachtragsart.Appearance = gAppDisabled
                TxtWVNangebotnr.Enabled = False : TxtWVNangebotnr.Appearance = gAppDisabled
                TxtWVNangebotdat.Enabled = False : TxtWVNangebotdat.Appearance = gAppDisabled
                TxtWVNnetto.Enabled = False : TxtWVNnetto.Appearance = gAppDisabled
                TxtWVNustproz.Enabled = False : TxtWVNustproz.Appearance = gAppDisabled
                TxtWVNbrutto.Enabled = False : TxtWVNbrutto.Appearance = gAppDisabled
                TxtWVNtext.Enabled = False : TxtWVNtext.Appearance = gAppDisabled
                TxtWVNgrundlage.Enabled = False : TxtWVNgrundlage.Appearance = gAppDisabled
                TxtWVNprognose.Enabled = False : TxtWVNprognose.Appearance = gAppDisabled
                TxtWVNloek.Enabled = False : TxtWVNloek.Appearance = gAppDisabled
                cmdOK.Visible = False
        End Select

        ' The implicit conversion fails into Err_ when e is not a WVERTRAG_NACHTRAG_Args.
        Dim parms As WVERTRAG_NACHTRAG_Args = e
        mRec = parms.WVERTRAG_NACHTRAG_Get

        xxxWcode1.Text = lWVwcode : xxxWcode2.Text = lWVwcode

        ' No record means a new supplement, and Tag "NEU" sends cmdOK_Click down the insert
        ' branch.
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Werkvertrag » " & lWVNwvnr & " « - " & "Nachtrag erfassen"
            TxtWVNwvnr.Text = lWVNwvnr
            TxtWVNposnr.Text = WVERTRAG_NACHTRAG_GetPosnr(lWVNwvnr)
            TxtWVNnachtragsart.DataSource = LadeCodetabelle("NACHTRAGSART", "A")
            TxtWVNnachtragsart.SelectedIndex = 0
            TxtWVNangebotnr.Text = Nothing
            TxtWVNangebotdat.Text = Nothing
            TxtWVNnetto.Text = 0
            ' The VAT percent comes from the caller's contract value. Gross stays 0 until the net
            ' amount changes and the ValueChanged handlers recompute it.
            TxtWVNustproz.Text = lWVustproz
            TxtWVNbrutto.Text = 0
            TxtWVNtext.Text = Nothing
            TxtWVNgrundlage.Text = Nothing
            TxtWVNprognose.Text = Nothing
            TxtWVNgfnummer.Text = 0
            TxtWVNgfnrpos.Text = 0
            TxtWVNloek.Text = Nothing
            TxtWVNaeda.Text = Nothing
            TxtWVNaeuser.Text = gWinUser
            TxtWVNerda.Text = Nothing
            TxtWVNeruser.Text = gWinUser
        Else
            Me.Tag = "UPD"
            lblHeader.Text = "Werkvertrag » " & lWVNwvnr & " « - " & "Nachtrag ändern"
            TxtWVNwvnr.Enabled = False: TxtWVNwvnr.Appearance = gAppDisabled
            TxtWVNwvnr.Text = mRec.WVNwvnr
            TxtWVNposnr.Enabled = False: TxtWVNposnr.Appearance = gAppDisabled
            TxtWVNposnr.Text = mRec.WVNposnr
            TxtWVNnachtragsart.DataSource = LadeCodetabelle("NACHTRAGSART", "A")
            TxtWVNnachtragsart.Text = mRec.WVNnachtragsart
            TxtWVNangebotnr.Text = mRec.WVNangebotnr
            ' Stored dates on or before 1/1/1900 count as empty, so the date field is left blank.
            If mRec.WVNangebotdat > #1/1/1900# Then TxtWVNangebotdat.Text = mRec.WVNangebotdat
            TxtWVNnetto.Text = mRec.WVNnetto
            TxtWVNustproz.Text = mRec.WVNustproz
            TxtWVNbrutto.Text = mRec.WVNbrutto
            TxtWVNtext.Text = mRec.WVNtext
            TxtWVNgrundlage.Text = mRec.WVNgrundlage
            TxtWVNprognose.Text = mRec.WVNprognose
            TxtWVNgfnummer.Text = mRec.WVNgfnummer
            TxtWVNgfnrpos.Text = mRec.WVNgfnrpos
            TxtWVNloek.Text = mRec.WVNloek
            If mRec.WVNaeda > #1/1/1900# Then TxtWVNaeda.Text = mRec.WVNaeda
            TxtWVNaeuser.Text = mRec.WVNaeuser
            If mRec.WVNerda > #1/1/1900# Then TxtWVNerda.Text = mRec.WVNerda
            TxtWVNeruser.Text = mRec.WVNeruser
        End If
		' In both modes these three fields end up disabled: the contract number is fixed, the VAT
		' percent comes from the contract, and gross is only derived.
		TxtWVNwvnr.Enabled = False: TxtWVNwvnr.Appearance = gAppDisabled
        TxtWVNustproz.Enabled = False: TxtWVNustproz.Appearance = gAppDisabled
        TxtWVNbrutto.Enabled = False: TxtWVNbrutto.Appearance = gAppDisabled

		' cmdOK_Click later writes the supplement totals into rWV. If no contract is found, the
		' edit button is disabled.
		rWV = New WVERTRAG
		rWV = rWV.Read_WVERTRAG(lWVNwvnr)
		If rWV Is Nothing Then
			cmdNachtragEdit.Enabled = False
		Else
			rPJ = rPJ.Read_PROJEKT(rWV.WVprojektnr)
			' After this line rPJ is never Nothing, because a missing project becomes an empty
			' PROJEKT.
			If rPJ Is Nothing Then rPJ = New PROJEKT
			' This loads the project's document templates for area 'WVE'. With none, the menu is
			' left as is. With more than one, the menu is rebuilt with one item per template, all
			' routed to cmdNachtragNeu_Sub_Click. For example, 3 templates give 3 items in list
			' order 1 to 3.
			dlNT.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & rWV.WVprojektnr & " AND DVLbereich = 'WVE'")
			Trace.WriteLine("WVE-Vorlagen Projekt " & rWV.WVprojektnr & ": " & dlNT.Count_DOKVL)
			If dlNT.Count_DOKVL = 0 Then
			Else
				dxNT = 1
				If dlNT.Count_DOKVL > 1 Then
					cmdNachtragNeu.MenuItems.Clear()
					For y As Integer = 1 To dlNT.Count_DOKVL
						Dim rD As New DOKVL
						rD = dlNT.Get_DOKVL(y)
						cmdNachtragNeu.MenuItems.Add(rD.DVLbezeichnung, AddressOf cmdNachtragNeu_Sub_Click)
					Next
				End If
			End If
		End If

        ' When an option is empty, the label keeps its designer text.
        If Programmoptionen.PARKM7.x1 <> "" Then
            LblDetail1.Text = Programmoptionen.PARKM7.x1
        End If
        If Programmoptionen.PARKM7.x2 <> "" Then
            LblDetail2.Text = Programmoptionen.PARKM7.x2
        End If


        ' The filter uses the contract number shown in the field, which both branches set from the
        ' contract number.
        lWVE.Load_WVERTRAG_EA_Liste("", "WHERE WVEwvnr = " & TxtWVNwvnr.Value)

		Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in WVERTRAG_NACHTRAG_DTL_show")
	End Sub

	Private Sub WVERTRAG_NACHTRAG_DTL_colors()
		Me.grpHeader.Appearance = gAppHeader
        Me.TabControl.Appearance = gAppTab
        Me.TabControl.ActiveTabAppearance = gAppTabActiv
        Me.TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom
	End Sub

	''' <summary>
	''' Messages collect in X. Focus goes to the first invalid field only, because X is still empty
	''' at that point. Only the supplement type is checked.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim X As String
        Dim rInsert As New WVERTRAG_NACHTRAG
        On Error GoTo Err_

        If TxtWVNnachtragsart.SelectedItem Is Nothing Then
            If Len(X) = 0 Then TxtWVNnachtragsart.Focus()
            X = X & "- Nachtragsart ungültig" & vbCrLf
        End If

		If Len(X) > 0 Then
			X = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & X
			MsgBox(X, vbOKOnly, Me.ParentForm.Text)
			Exit Sub
		End If

		' On update the stored record is read first, so properties the form does not set keep
		' their saved values. On insert a fresh object is filled.
		If Me.Tag = "UPD" Then rInsert = rInsert.Read_WVERTRAG_NACHTRAG(TxtWVNwvnr.Value, TxtWVNposnr.Value)

		rInsert.WVNwvnr = TxtWVNwvnr.Value
		' A position of 0 or less gets a newly determined number.
		If TxtWVNposnr.Value > 0 Then
			rInsert.WVNposnr = TxtWVNposnr.Value
		Else
			rInsert.WVNposnr = WVERTRAG_NACHTRAG_GetPosnr(rInsert.WVNwvnr)
		End If
        rInsert.WVNnachtragsart = TxtWVNnachtragsart.SelectedItem.DataValue
        rInsert.WVNangebotnr = TxtWVNangebotnr.Value
        rInsert.WVNangebotdat = TxtWVNangebotdat.Value
        rInsert.WVNnetto = TxtWVNnetto.Value
        rInsert.WVNustproz = TxtWVNustproz.Value
        rInsert.WVNbrutto = TxtWVNbrutto.Value
        rInsert.WVNtext = TxtWVNtext.Value
        rInsert.WVNgrundlage = TxtWVNgrundlage.Value
        rInsert.WVNprognose = TxtWVNprognose.Value
        rInsert.WVNgfnummer = TxtWVNgfnummer.Value
        rInsert.WVNgfnrpos = TxtWVNgfnrpos.Value
        rInsert.WVNloek = TxtWVNloek.Value

		If Me.Tag = "NEU" Then
            ' If the insert or update returns False, the method exits before the totals are
            ' recalculated, and the control stays open.
            If Not rInsert.Insert_WVERTRAG_NACHTRAG(rInsert) Then Exit Sub
		Else
            ' Only the update path carries the change date from the form into the record.
            rInsert.WVNaeda = TxtWVNaeda.Text
            If Not rInsert.Update_WVERTRAG_NACHTRAG(rInsert) Then Exit Sub
		End If

		' After each successful save, the supplement sums for the whole contract are rebuilt and
		' stored on the contract header.
		Dim Kum As New Werkvertrag_Nachträge(TxtWVNwvnr.Value, False, 0, False)
		rWV.WVnt_netto = Kum.nt_netto
		rWV.WVnt_brutto = Kum.nt_brutto
		rWV.Update_WVERTRAG_NT(rWV)

        ' When the sender's text is "Nachtrag", the control stays open. The record is reread to
        ' show the stored change date and user, and Tag switches to "UPD" so a second save updates
        ' instead of inserting again. Otherwise "ok" is reported and the parent is disposed.
        If sender.text = "Nachtrag" Then
            rInsert = rInsert.Read_WVERTRAG_NACHTRAG(TxtWVNwvnr.Value, TxtWVNposnr.Value)
            TxtWVNaeda.Text = rInsert.WVNaeda
            TxtWVNaeuser.Text = rInsert.WVNaeuser
            Me.Tag = "UPD"
        Else
            VELLENIA.syKonstanten.gCmdRC = "ok"
            Me.Parent.Dispose()
        End If

		Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in WVERTRAG_NACHTRAG_cmdOK_Click")
	End Sub

	''' <summary>
	''' Leaves without saving and reports "exit" through gCmdRC.
	''' </summary>
	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		VELLENIA.syKonstanten.gCmdRC = "exit"
		Me.Parent.Dispose()
	End Sub

	''' <summary>
	''' Each GotFocus handler selects the whole content so that typing replaces the value.
	''' </summary>
	Private Sub txtWVNangebotdat_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNangebotdat.GotFocus
		Me.TxtWVNangebotdat.SelectAll()
	End Sub

	Private Sub txtWVNwvnr_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNwvnr.GotFocus
		Me.TxtWVNwvnr.SelectAll()
	End Sub

	Private Sub txtWVNposnr_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNposnr.GotFocus
		Me.TxtWVNposnr.SelectAll()
	End Sub

    Private Sub txtWVNnetto_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNnetto.GotFocus
        Me.TxtWVNnetto.SelectAll()
    End Sub
    Private Sub txtWVNustproz_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNustproz.GotFocus
        Me.TxtWVNustproz.SelectAll()
    End Sub

    Private Sub txtWVNbrutto_GotFocus(ByVal sender As Object, e As System.EventArgs) Handles TxtWVNbrutto.GotFocus
        Me.TxtWVNbrutto.SelectAll()
    End Sub

	''' <summary>
	''' Gross is net plus net times percent divided by 100, rounded to 2 places and then passed
	''' through Runden. For example, net 1000 at 19 gives 1000 + 190 = 1190.00.
	''' </summary>
	Private Sub TxtWVNnetto_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtWVNnetto.ValueChanged
        TxtWVNbrutto.Value = Runden(MathRound(TxtWVNnetto.Value + (TxtWVNnetto.Value * TxtWVNustproz.Value) / 100, 2))
    End Sub
	''' <summary>
	''' This uses the same formula as the net handler, so a change to either input keeps gross
	''' consistent.
	''' </summary>
	Private Sub TxtWVNustproz_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtWVNustproz.ValueChanged
        TxtWVNbrutto.Value = Runden(MathRound(TxtWVNnetto.Value + (TxtWVNnetto.Value * TxtWVNustproz.Value) / 100, 2))
	End Sub

	''' <summary>
	''' If a document already exists, the user must confirm replacing it. On Yes, the business case
	''' is deleted, both references are reset to 0 and Exit is disabled. On No, nothing happens. The
	''' edit handler then runs with the same sender and args.
	''' </summary>
	Private Sub cmdNachtragNeu_Click(sender As Object, e As System.EventArgs) Handles cmdNachtragNeu.Click
		Try
			If TxtWVNgfnummer.Value > 0 Then
				VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
				If rC = DialogResult.Yes Then
					GBO.A_BO.Geschäftsfall_löschen(TxtWVNgfnummer.Value, 0)
					TxtWVNgfnummer.Value = 0
					TxtWVNgfnrpos.Value = 0
                    cmdExit.Enabled = False
                Else
                    Exit Sub
                End If
			End If

			cmdNachtragEdit_Click(sender, e)
		Catch ex As Exception
			' Any exception here is shown in full and is not passed on to the caller.
			MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragNeu_Click")
		End Try
	End Sub

End Class
