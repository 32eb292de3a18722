' Event handlers for the defect detail control's fields, tabs, context menu and contractor grid,
' plus two HTML string helpers. Field handlers fill dependent fields: an address lookup,
' completion stamps, and fields mirrored from fd6 and fu6 when PARMNG.x6 is "J". While Me.Tag is
' "NEU", tab changes and grid edits are blocked whenever Check_MangelId returns True. Grid row
' edits and deletions are written straight to MAENGEL_AD records keyed by TxtMNGid. Each one
' disables cmdExit. Shared state set here includes nclosed, TabdataGF, cmbLagen and the grid's
' table dT.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Partial Public Class MAENGEL_DTL
    Inherits UserControl

#Region " Deklarationen "

#End Region

#Region "Eigenschaften Set and Get  "

#End Region

#Region "Funktionen und Subs GET"

    Private Sub txtMNGadnr_Leave(sender As Object, e As EventArgs) Handles txtMNGadnr.Leave

        ' A value of 0 clears the looked-up text. A positive value is looked up only when
        ' PARSY9.z1 is above 0; otherwise the old text stays.
        If txtMNGadnr.Value = 0 Then ' Prüfen hinzugefügt, ob Mangelandresse leer ist - Lücke
            txtADNR.Text = ""
        End If
        If txtMNGadnr.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then
            txtADNR.Text = GBO.ADRESSE.GetF_ADsube(txtMNGadnr.Value, False)
        End If

    End Sub

    Private Sub ChkMNGerledigt_CheckedChanged(sender As Object, e As EventArgs) Handles ChkMNGerledigt.CheckedChanged
        ' The acceptance date is set before fd6. Setting fd6 then raises txtMNGfd6_ValueChanged,
        ' and when x6 is "J" that handler overwrites the acceptance date with fd6's value. The
        ' same happens for fu6 and the acceptance user.
        If ChkMNGerledigt.Checked = True Then
            ' Any date not after 1/1/1900 counts as unset and is replaced with the current time.
            ' Existing dates and names are kept.
            If Not TxtMNGabnahmedatum.Value > #1/1/1900# Then
                TxtMNGabnahmedatum.Value = Now()
            End If
            If txtMNGabnahme_von.Text = "" Then txtMNGabnahme_von.Text = VELLENIA.syKonstanten.gWinUser
            If Not txtMNGfd6.Value > #1/1/1900# Then
                txtMNGfd6.Value = Now()
            End If
            If txtMNGfu6.Text = "" Then txtMNGfu6.Text = VELLENIA.syKonstanten.gWinUser
            nclosed = True
        Else
            txtMNGmailto.Text = ""
            nclosed = False
        End If

    End Sub
    Private Sub txtMNGfd6_ValueChanged(sender As Object, e As EventArgs) Handles txtMNGfd6.ValueChanged

        ' While x6 is "J", the acceptance date follows fd6 on every change, including changes made
        ' by ChkMNGerledigt_CheckedChanged.
        If GBO.Programmoptionen.PARMNG.x6 = "J" Then TxtMNGabnahmedatum.Value = txtMNGfd6.Value

    End Sub
    Private Sub txtMNGfu6_ValueChanged(sender As Object, e As EventArgs) Handles txtMNGfu6.ValueChanged

        If GBO.Programmoptionen.PARMNG.x6 = "J" Then txtMNGabnahme_von.Text = txtMNGfu6.Text

    End Sub
    Private Sub txtMNGmangelart_ValueChanged(sender As Object, e As EventArgs) Handles TxtMNGmangelart.ValueChanged

        ' The button is hidden first, so clearing the selection or picking a type whose code text
        ' is not "J" leaves it hidden.
        cmdWVcreate.Visible = False

        If Not TxtMNGmangelart.SelectedItem Is Nothing Then

            ' Code text "S" hides the insurance and survey fields; any other code shows them.
            ' lblMNGschaden2 stays hidden in both branches.
            If GBO.A_BO.LadeCodebezeichnung_2("MÄNGELART", TxtMNGmangelart.SelectedItem.DataValue, "A") = "S" Then   'Schaden Versicherung
                txtMNGversnr.Visible = False
                lblMNGschaden.Visible = False
                lblMNGschaden2.Visible = False
                TxtMNGschaden.Visible = False

                lblCHKgutachten.Visible = False
                chkMNGgutachten.Visible = False

            Else
                txtMNGversnr.Visible = True
                lblMNGschaden.Visible = True
                lblMNGschaden2.Visible = False
                TxtMNGschaden.Visible = True

                lblCHKgutachten.Visible = True
                chkMNGgutachten.Visible = True
            End If

            Dim WVcreate As String = GBO.A_BO.LadeCodebezeichnung_3("MÄNGELART", TxtMNGmangelart.SelectedItem.DataValue, "A")
            If WVcreate = "J" Then
                cmdWVcreate.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs before the tab switch, so setting e.Cancel keeps the current tab active.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanging(sender As Infragistics.Win.UltraWinTabControl.UltraTabControl, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TabControl.ActiveTabChanging
        With sender
            If .ActiveTab Is Nothing Then Exit Sub
            Dim x As Long
            If Me.Tag = "NEU" Then
                ' For a new record, a True result from Check_MangelId cancels the switch and
                ' returns focus to the id field.
                If Check_MangelId() Then
                    TxtMNGid.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                If e.Tab.Key = "Anlagen" Then
                    ' The returned count labels the tab, for example 3 gives "Anlagen (3)". Zero
                    ' resets the label and a negative value leaves it unchanged. Outside "NEU"
                    ' mode this tab is not reloaded here.
                    x = Dokument_Anhänge.Dokument_Anhänge_show("MG", TxtMNGprojektnr.Value, TxtMNGid.Value, "")
                    If x > 0 Then
                        TabControl.Tabs("Anlagen").Text = "Anlagen (" + CStr(x) + ")"
                    End If
                    If x = 0 Then
                        TabControl.Tabs("Anlagen").Text = "Anlagen"
                    End If
                End If
            End If

            Select Case e.Tab.Key
                Case "Bearbeitung"
                    ' TabdataGF makes the list load only on the first visit. Later visits reuse
                    ' what was loaded.
                    If Not TabdataGF Then
                        Gfall_LST_GFmngid2.Gfall_LST_GFmngid_show(TxtMNGid.Value, TxtMNGprojektnr.Value)
                    End If
                    TabdataGF = True
                Case "Verrechnung"

                Case "Anlagen"

            End Select

        End With

    End Sub


    ''' <summary>
    ''' Each GotFocus handler below selects the whole content, so typing replaces the value instead
    ''' of inserting into it.
    ''' </summary>
    Private Sub txtMNGfestgest_am_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGfestgest_am.GotFocus
        TxtMNGfestgest_am.SelectAll()
    End Sub
    Private Sub txtMNGgemeldet_am_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGgemeldet_am.GotFocus
        TxtMNGgemeldet_am.SelectAll()
    End Sub
    Private Sub txtMNGabnahmedatum_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGabnahmedatum.GotFocus
        TxtMNGabnahmedatum.SelectAll()
    End Sub
    Private Sub txtMNGid_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGid.GotFocus
        TxtMNGid.SelectAll()
    End Sub
    Private Sub txtMNGprojektnr_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGprojektnr.GotFocus
        TxtMNGprojektnr.SelectAll()
    End Sub
    Private Sub txtMNGwvnr_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGwvnr.GotFocus
        TxtMNGwvnr.SelectAll()
    End Sub
    Private Sub txtMNGadnrWV_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGadnrWV.GotFocus
        TxtMNGadnrWV.SelectAll()
    End Sub
    Private Sub txtMNGadnrEH_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGadnrEH.GotFocus
        TxtMNGadnrEH.SelectAll()
    End Sub
    Private Sub txtMNGadnr2EH_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGadnr2EH.GotFocus
        TxtMNGadnr2EH.SelectAll()
    End Sub
    Private Sub txtMNGadnrERL_GotFocus(sender As Object, e As EventArgs) Handles txtMNGadnrERL.GotFocus
        txtMNGadnrERL.SelectAll()
    End Sub
    Private Sub txtMNGadnr_GotFocus(sender As Object, e As EventArgs) Handles txtMNGadnr.GotFocus
        txtMNGadnr.SelectAll()
    End Sub
    Private Sub txtMNGschaden_GotFocus(sender As Object, e As EventArgs) Handles TxtMNGschaden.GotFocus
        TxtMNGschaden.SelectAll()
    End Sub
    Private Sub txtMNGfd1_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd1.GotFocus
        txtMNGfd1.SelectAll()
    End Sub
    Private Sub txtMNGfd2_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd2.GotFocus
        txtMNGfd2.SelectAll()
    End Sub
    Private Sub txtMNGfd3_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd3.GotFocus
        txtMNGfd3.SelectAll()
    End Sub
    Private Sub txtMNGfd4_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd4.GotFocus
        txtMNGfd4.SelectAll()
    End Sub
    Private Sub txtMNGfd5_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd5.GotFocus
        txtMNGfd5.SelectAll()
    End Sub
    Private Sub txtMNGfd6_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfd6.GotFocus
        txtMNGfd6.SelectAll()
    End Sub
    Private Sub txtMNGfr1_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfr1.GotFocus
        txtMNGfr1.SelectAll()
    End Sub
    Private Sub txtMNGfr2_GotFocus(sender As Object, e As EventArgs) Handles txtMNGfr2.GotFocus
        txtMNGfr2.SelectAll()
    End Sub
    Private Sub txtMNGgwl_GotFocus(sender As Object, e As EventArgs) Handles txtMNGgwl.GotFocus
        txtMNGgwl.SelectAll()
    End Sub

    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim xRaum As String
        Dim xWert As String
        Dim fWind As New FormWindow
        Dim xdtl As New Code_pos_LST_CTPcodename
        ' The control that opened the menu decides the code table name (xRaum) and which current
        ' value is saved for restoring later.
        Select Case context_Code.SourceControl.Name.ToLower
            Case "txtmngmangelart"
                xRaum = "MÄNGELART"
                xWert = TxtMNGmangelart.Value
            Case "txtmngzustbereich"
                xRaum = "MÄNGELZUSTÄNDIG"
                xWert = txtMNGzustbereich.Value
            Case "txtmngarchiviert"
                xRaum = "MÄNGELSTATUS"
                xWert = txtMNGarchiviert.Value
            Case "txtmngraum"
                xRaum = "RAUM"
                xWert = txtMNGraum.Value
            Case "txtmngarbeiten"
                xRaum = "ARBEITEN"
                ' "ARBEITEN" gets the project country appended unless the country equals PARSY8.x4
                ' or is "bt". For example, country "xx" uses "ARBEITEN_xx".
                If rPJ.PJland <> GBO.Programmoptionen.PARSY8.x4 And rPJ.PJland <> "bt" Then
                    xRaum = "ARBEITEN_" + rPJ.PJland
                End If
                xWert = txtMNGarbeiten.Value
            Case "txtmnglage"
                VELLENIA.syKonstanten.gMousePosX = MousePosition.X
                VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
                ' The location case opens its own dialog and never reaches the code table window.
                ' After an "ok" result with text, line feeds are removed and the text is split on
                ' carriage returns into the combo's list.
                Dim xBack As New PJlagen_update_show(rPJ.PJprojektnr)
                If VELLENIA.syKonstanten.gCmdRC = "ok" And Len(xBack.xLagen) > 0 Then
                    cmbLagen = xBack.xLagen.Replace(vbLf, "").Split(vbCr)
                    txtMNGlage.DataSource = cmbLagen
                End If
                Exit Sub
        End Select
        ' A control not listed above leaves xRaum unset, so no window opens.
        If xRaum = "" Then Exit Sub
        xdtl.Code_pos_LST_CTPcodename_show(xRaum)
        xdtl.Dock = DockStyle.Fill
        'Position bestimmen
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y
        VELLENIA.syFunktionen.CalcWindowPos()

        fWind.StartPosition = FormStartPosition.Manual
        fWind.Top = VELLENIA.syKonstanten.gMousePosY
        fWind.Left = VELLENIA.syKonstanten.gMousePosX

        fWind.Controls.Add(xdtl)
        fWind.Height = 488
        fWind.Width = 384
        fWind.Text = "   Codetabelle verwalten" + " - " + xRaum

        ' ShowDialog blocks until the window closes. Only then is the cached table refreshed and
        ' rebound.
        fWind.ShowDialog()
        fWind.Dispose()
        GBO.A_BO.RefreshCodetabelle(xRaum)
        ' Rebinding picks up any codes edited in the dialog, and restoring xWert keeps the earlier
        ' selection. For "txtmngarbeiten" the possibly country-specific xRaum is rebound.
        Select Case context_Code.SourceControl.Name.ToLower
            Case "txtmngmangelart"
                TxtMNGmangelart.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELART", "A")
                TxtMNGmangelart.Value = xWert
            Case "txtmngzustbereich"
                txtMNGzustbereich.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELZUSTÄNDIG", "A")
                txtMNGzustbereich.Value = xWert
            Case "txtmngarchiviert"
                txtMNGarchiviert.DataSource = GBO.A_BO.LadeCodetabelle("MÄNGELSTATUS", "A")
                txtMNGarchiviert.Value = xWert
            Case "txtmngraum"
                txtMNGraum.DataSource = GBO.A_BO.LadeCodetabelle("RAUM", "A")
                txtMNGraum.Value = xWert
            Case "txtmngarbeiten"
                txtMNGarbeiten.DataSource = GBO.A_BO.LadeCodetabelle(xRaum, "A")
                txtMNGarbeiten.Value = xWert
        End Select
    End Sub

    Public Sub Anlagen_Update(sender As Object, e As EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim x As Long
        ' The event args carry the attachment count, and the tab label follows the same rules as
        ' in TabControl_ActiveTabChanging.
        Dim xEventBack As Dokument_Anhänge_Args = CType(e, Dokument_Anhänge_Args)
        x = xEventBack.MIVILOR_Count_Get
        If x > 0 Then
            TabControl.Tabs("Anlagen").Text = "Anlagen (" + CStr(x) + ")"
        End If
        If x = 0 Then
            TabControl.Tabs("Anlagen").Text = "Anlagen"
        End If
    End Sub

    Private Function HtmlTabZeile(z1 As String, z2 As String) As String

        Dim CELL1 As String = "<td valign=top width=100>"
        Dim CELL2 As String = "<td valign=top width=500>"


        ' z1 goes into a 100-wide cell and z2 into a 500-wide cell, both top-aligned. The two
        ' strings are inserted as given.
        HtmlTabZeile = "<tr>" + CELL1 + z1 + "</td>" + CELL2 + z2 + "</td></tr>"
    End Function

    ''' <summary>
    ''' Inserts y right after the opening body tag of x.
    ''' </summary>
    Private Function BodyMerge(x As String, y As String) As String

        Dim iBodyStr, iBodyRest As String
        Dim iTabStr As Long
        Dim iTabEnd As Long

        ' If either part is empty the other is returned. If x has no body tag, or the tag has no
        ' closing ">", y is returned alone and x is dropped.
        If x = Nothing Or Len(x) = 0 Then BodyMerge = y : Exit Function
        If y = Nothing Or Len(y) = 0 Then BodyMerge = x : Exit Function

        iTabStr = InStr(x.ToUpper, "<BODY")

        If iTabStr <= 0 Then BodyMerge = y : Exit Function

        iTabEnd = InStr(iTabStr, x, ">", CompareMethod.Text)

        If iTabEnd <= 0 Then BodyMerge = y : Exit Function

        ' Worked example: x = "<html><body class=a><p>1</p></body></html>" finds "<BODY" at 7 and
        ' ">" at 20. The result is "<html><body class=a>" + y + "<p>1</p></body></html>".
        iBodyStr = Mid(x, 1, iTabEnd)
        iBodyRest = Mid(x, iTabEnd + 1)

        BodyMerge = iBodyStr + y + iBodyRest

    End Function
#End Region

#Region "Funktionen SET"


#End Region

#Region "Sonstige Funktionen"

    Private Sub Unternehmer_BeforeEnterEditMode(sender As Object, e As CancelEventArgs) Handles Unternehmer.BeforeEnterEditMode

        If Me.Tag = "NEU" Then
            ' Same guard as on tab change: a new record cannot get contractors while
            ' Check_MangelId returns True.
            If Check_MangelId() Then
                TxtMNGid.Focus()
                e.Cancel = True
                Exit Sub
            End If
        End If

    End Sub
    Private Sub Unternehmer_BeforeRowUpdate(sender As Object, e As CancelableRowEventArgs) Handles Unternehmer.BeforeRowUpdate
        'Die Grid-Spalte "blank" dient als Sensor wenn diese keinen Inhalt hat wird noch 
        'keine Zeile im Grid erzeugt.
        '-----------------------------------------------------------------------------

        Try
            'aktuelle Zelle = "adnr": add Record / modify Record: Insert / Update
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.LongType) = 0 Then
                ' The original ADNR decides the case. Original 0 means insert, but only if a new
                ' ADNR was entered; otherwise the row update is cancelled.
                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType) = 0 Then
                    e.Cancel = True
                    Exit Sub
                End If
                Dim xMngAD As New GBO.MAENGEL_AD
                xMngAD.MNAid = TxtMNGid.Value
                xMngAD.MNAadnr = CLng(e.Row.Cells("ADNR").Value)
                xMngAD.Insert_MAENGEL_AD(xMngAD)

                If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("SUBE").Value, VELLENIA.syKonstanten.enumObjectType.StrType) = "" Then
                    ' Marks the row as filled and fills SUBE from the address. An SUBE value the
                    ' user already typed is kept.
                    e.Row.Cells("blank").Value = "anz."
                    e.Row.Cells("SUBE").Value = GBO.ADRESSE.GetF_ADsube(xMngAD.MNAadnr, False)
                End If

                cmdExit.Enabled = False
                Me.Unternehmer.Refresh()

                Exit Sub
            End If


            'aktuelle Zelle = "adnr": delete Record Alt : Alter Inhalt von "adnr" - gelöscht
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType) = 0 Then
                Dim xMngAD As New GBO.MAENGEL_AD
                xMngAD.MNAid = TxtMNGid.Value
                xMngAD.MNAadnr = CLng(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.LongType))
                xMngAD.Delete_MAENGEL_AD(xMngAD)

                e.Row.Cells("blank").Value = ""
                e.Row.Cells("SUBE").Value = ""

                cmdExit.Enabled = False
                Me.Unternehmer.Refresh()
                Exit Sub
            End If

            'aktuelle Zelle = "adnr": update Record: alter Inhalt von "adnr" ungleich neuem Inhalt von "adnr"
            If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType) <> VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.LongType) Then
                Dim xMngAD As New GBO.MAENGEL_AD
                xMngAD.MNAid = TxtMNGid.Value
                xMngAD.MNAadnr = CLng(VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells("ADNR").OriginalValue, VELLENIA.syKonstanten.enumObjectType.LongType))
                xMngAD.Delete_MAENGEL_AD(xMngAD)
                xMngAD.MNAadnr = CLng(e.Row.Cells("ADNR").Value)
                xMngAD.Insert_MAENGEL_AD(xMngAD)

                cmdExit.Enabled = False
                Me.Unternehmer.Refresh()
                Exit Sub
            End If


        Catch ex As Exception
            ' Any failure cancels the row update, so the grid keeps its edit pending and the error
            ' is shown.
            e.Cancel = True
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Unternehmer_BeforeRowUpdate")
        End Try

    End Sub

    Private Sub Unternehmer_delete_Click(sender As Object, e As EventArgs) Handles Unternehmer_delete.Click
        'Das Grid hat eine Company und mehrere Zeilen, zeile selektieren wo sie gelöscht werden soll und DELETE-Button drücken.
        'Dann Löschdaten(fehler) an Funktionen übergeben.

        If Me.Unternehmer.ActiveRow Is Nothing Then Exit Sub

        Dim xMngAD As New GBO.MAENGEL_AD
        xMngAD.MNAid = TxtMNGid.Value
        xMngAD.MNAadnr = CLng(VELLENIA.syFunktionen.CheckDBNull(Me.Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType))
        ' The database record is deleted before the table row. A failure while removing the row is
        ' swallowed, and then the grid is reloaded anyway.
        xMngAD.Delete_MAENGEL_AD(xMngAD)

        'Datatable anpassen - Grid neu bestücken
        Try
            dT.Rows.RemoveAt(Me.Unternehmer.ActiveRow.ListIndex)
            ' cmdExit is disabled only when the row removal succeeds.
            cmdExit.Enabled = False
        Catch ex As Exception
        End Try
        Unternehmer_einlesen()
    End Sub
    Private Sub Unternehmer_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Unternehmer.InitializeRow

        ' With PARSY9.z1 at 0 the ADNR cell can be activated but not edited, matching the Leave
        ' lookup that also needs z1 above 0.
        If GBO.Programmoptionen.PARSY9.z1 = 0 Then e.Row.Cells("ADNR").Activation = Activation.ActivateOnly

    End Sub
    Private Sub Unternehmer_ClickCellButton(sender As Object, e As CellEventArgs) Handles Unternehmer.ClickCellButton

        ' Reads the active row, not the clicked cell, and opens the address detail only for a
        ' nonzero ADNR.
        If VELLENIA.syFunktionen.CheckDBNull(Me.Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType) <> 0 Then
            'AdressDaten, DTL anzeigen
            Dim xDtlAdr As New Adresse_DTL_show(VELLENIA.syFunktionen.CheckDBNull(Me.Unternehmer.ActiveRow.Cells("ADNR").Value, VELLENIA.syKonstanten.enumObjectType.LongType), gSec, MousePosition.X, MousePosition.Y, False)
        End If

    End Sub

    Private Sub txtMNGadnrWV_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtMNGadnrWV.KeyDown
        ' When PARSY9.z1 is 0, every key except key values 48 and 96 is suppressed, which keeps
        ' the field from being typed into freely.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True

    End Sub
#End Region

End Class
