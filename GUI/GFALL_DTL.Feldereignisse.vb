' Event handlers for a record detail control whose number is held in TxtGFgfnummer: they create a
' follow-up entry from the record, print a note report, open lookup pickers for the project, unit,
' contract, user and defect fields, and switch field visibility for the selected template. The
' pickers follow one pattern: they store the pointer position in shared values, construct the
' selection form, and copy its result only when it is non-zero, non-empty or confirmed with "ok".
' The contract, unit and defect pickers need a project number, so they first run the project
' picker while it is still zero. Template selection reads the template's first action row to get
' the type code. That code drives the extra fields and the print button, and the template also
' sets the follow-up date. On disposal, a control in "NEU" mode whose close flag is set deletes
' the record's rows from five tables.
Imports GBO.Appointments

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports GBO
Imports System.Data.SqlClient

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Builds a follow-up entry prefilled from this record and shows it in a modal window that is
    ''' disposed once the user closes it.
    ''' </summary>
    Private Sub cmdWVcreate_Click(sender As System.Object, e As System.EventArgs) Handles cmdWVcreate.Click
        Dim Vadnr As Integer
        Dim KundenBez As String
        Dim newBemerkung As String

        ' Ersteller ermitteln
        Dim zGFVL_RecL As New GBO.GFALL_VTLListe
        ' Fetches at most two distribution rows, newest copy first. An address is used only when
        ' exactly one row comes back, so zero or two rows fall back to address 0 and the bare
        ' description.
        zGFVL_RecL.Load_GFALL_VTL_Liste_kurz(" TOP 2 ", "WHERE GFVgfnummer = " & TxtGFgfnummer.Value & " ORDER BY GFVkopie DESC", False)
        If zGFVL_RecL.Count_GFALL_VTL = 1 Then
            Vadnr = zGFVL_RecL.Get_GFALL_VTL(1).GFVadnr
            ' Example: an address subtitle "X" and description "Y" give the label "X | Y".
            KundenBez = GBO.ADRESSE.GetF_ADsube(Vadnr, False) & " | " & Me.TxtGFbezeichnung.Text

        Else
            Vadnr = 0

            KundenBez = Me.TxtGFbezeichnung.Text
        End If

        newBemerkung = Me.TxtGFbemerkung.Text

        Dim x_Args As New GUI.WIEDERVORLAGE_Args(Nothing)

        Dim xformW As New GUI.FormWindow()

        Dim xWV As New GUI.WIEDERVORLAGE_DTL

        ' Passes "G", the current window user, the follow-up date, the label, the remark, the
        ' record number, the project number and the address number, together with the constant
        ' zeros and empty strings shown.
        xWV.WIEDERVORLAGE_DTL_show("", x_Args,
                                   "G", VELLENIA.syKonstanten.gWinUser,
                                   TxtGFwvdatum.Value, KundenBez, newBemerkung, TxtGFgfnummer.Value, 0, TxtGFprojektnr.Value, "", Vadnr,
                                   0,
                                   Nothing)

        xformW.Controls.Add(xWV)

        xformW.Text = "   Wiedervorlage"

        ' ShowDialog blocks, so Dispose runs only after the user has finished with the follow-up
        ' window.
        xformW.ShowDialog()

        xformW.Dispose()
    End Sub

    ''' <summary>
    ''' Clears the stored report data, writes one new report row from the form fields, and then
    ''' opens the report viewer without blocking.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As System.EventArgs) Handles cmdPrint.Click
        Dim i As Long

        Me.Cursor = Cursors.WaitCursor

        'letzer Report löschen
        Dim mZreport10 As New GBO.ZREPORT10
        Dim Projektzeile As String


        mZreport10.Delete_ZREPORT10()

        mZreport10.Benutzer = ""
        mZreport10.Datum = TxtGFdatum.Value
        mZreport10.Bezeichnung = TxtGFbezeichnung.Text
        mZreport10.Memotext = TxtGFbemerkung.Text
        mZreport10.Faellig = Nothing

        'Verteiler
        Dim mGVl_Liste As New GBO.GFALL_VTLListe
        mGVl_Liste.Load_GFALL_VTL_Liste_kurz("", "WHERE GFVgfnummer = " & TxtGFgfnummer.Value & " ORDER BY GFVsort", False)

        ' Joins the GFVsort value of every distribution row with line breaks, in GFVsort order.
        ' The first value is assigned directly, so the text has no leading break; for example, "A"
        ' and "B" give "A", a break, then "B".
        For i = 1 To mGVl_Liste.Count_GFALL_VTL
            If Len(mZreport10.Verteiler) = 0 Then
                mZreport10.Verteiler = mGVl_Liste.Get_GFALL_VTL(i).GFVsort
            Else
                mZreport10.Verteiler += vbCrLf & mGVl_Liste.Get_GFALL_VTL(i).GFVsort
            End If
        Next

        ' The row is inserted before the viewer is opened, so the report has its data when it is
        ' rendered.
        mZreport10.Insert_ZREPORT10(mZreport10)



        ' The project line is built only for a non-zero project number; for example, 12 becomes
        ' "12  |  " followed by the project name.
        If TxtGFprojektnr.Value <> 0 Then
            Projektzeile = TxtGFprojektnr.Value & "  |  " & GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Value)
        End If

        'Drucken
        Dim ReportViewer As New GUI.ReportViewer
        ReportViewer.Text = "Druck Notiz"

        ReportViewer.ReportShow("", e, "Notiz", TxtGFgfvorlagenr.SelectedItem.DisplayText, Projektzeile, "", "", "", "Bildschirm", "", "", "", "")

        ReportViewer.ShowInTaskbar = True
        ' Show rather than ShowDialog, so this handler restores the cursor right away while the
        ' viewer stays open.
        ReportViewer.Show()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' F4 opens the picker of whichever lookup field has focus. The key is then passed on to the
    ''' base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' The checks are independent, and each handler is called with a placeholder sender and no
        ' event args, which none of them read.
        If keyData = Keys.F4 Then
            If TxtGFprojektnr.Focused = True Then
                TxtGFprojektnr_EditorButtonClick("", Nothing)
            End If


            If TxtGFeinheitennr.Focused = True Then
                TxtGFeinheitennr_EditorButtonClick("", Nothing)
            End If

            If TxtGFkvertragsnr.Focused = True Then
                TxtGFkvertragsnr_EditorButtonClick("", Nothing)
            End If


            If xxxFUERbenutzer.Focused = True Then
                xxxFUERbenutzer_EditorButtonClick("", Nothing)
            End If


            If txtGFmangelId.Focused = True Then
                txtGFmangelId_EditorButtonClick("", Nothing)
            End If


        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    Private Sub TxtXXXbenutzer_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtXXXbenutzer.EditorButtonClick

        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim xSel As New GUI.Benutzer_SEL_USRname_show("")
        ' An empty result leaves the current user name unchanged, so cancelling the picker keeps
        ' the previous value.
        If Len(xSel.ErgUSRbenutzer) <> 0 Then Me.TxtXXXbenutzer.Text = xSel.ErgUSRbenutzer

    End Sub

    Private Sub TxtGFprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFprojektnr.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim xSel As New GUI.Projekt_SEL_PJname_show


        ' A zero result means nothing was chosen, and both the number and the name keep their old
        ' values.
        If xSel.ErgPJprojektnr <> 0 Then

            TxtGFprojektnr.Value = xSel.ErgPJprojektnr
            txtPJNAME.Text = xSel.ErgPJname

        End If

    End Sub

    Private Sub TxtGFkvertragsnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFkvertragsnr.EditorButtonClick
        ' Without a project the project picker runs first. If the number is still zero afterwards,
        ' a message is shown and the contract picker is not opened.
        If TxtGFprojektnr.Value = 0 Then

            Call TxtGFprojektnr_EditorButtonClick(Nothing, Nothing)

            If TxtGFprojektnr.Value = 0 Then

                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mangel auswählen")


                Exit Sub

            End If

        End If

        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        ' The contract picker is limited to the current project number.
        Dim xSel As New GUI.Kvertrag_SEL_KVKvertragsnr_show(TxtGFprojektnr.Value)

        If xSel.ErgKVKvertragsnr <> 0 Then
            TxtGFkvertragsnr.Value = xSel.ErgKVKvertragsnr
        End If

    End Sub

    Private Sub xxxFUERbenutzer_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxFUERbenutzer.EditorButtonClick

        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim xSel As New GUI.Benutzer_SEL_USRname_show("")
        If Len(xSel.ErgUSRbenutzer) <> 0 Then Me.xxxFUERbenutzer.Text = xSel.ErgUSRbenutzer

    End Sub

    Private Sub txtGFmangelId_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtGFmangelId.EditorButtonClick

        ' The same project-first rule as for the contract field applies before the defect picker
        ' opens.
        If TxtGFprojektnr.Value = 0 Then

            Call TxtGFprojektnr_EditorButtonClick(Nothing, Nothing)

            If TxtGFprojektnr.Value = 0 Then

                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mangel auswählen")


                Exit Sub

            End If

        End If


        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        ' The picker receives the project's defect lookup number, from GetF_PJprojektnrMng, and
        ' this record's number.
        Dim xSel As New GUI.Maengel_SLM_MNGid_show(GBO.PROJEKT.GetF_PJprojektnrMng(TxtGFprojektnr.Value), TxtGFgfnummer.Value)

        If xSel.ErgButton = "ok" Then
            Me.txtGFmangelId.Value = xSel.ErgMNGid
            Me.txtSUBEkv.Text = xSel.ErgMNGbeschreibung

            ' When several defects were chosen, the description becomes "mehrere ..." and the unit
            ' is left alone. When exactly one was chosen, its unit is copied into
            ' TxtGFeinheitennr.
            If xSel.ErgMNGdt.Rows.Count > 1 Then
                Me.txtSUBEkv.Text = "mehrere ..."

            End If

            If xSel.ErgMNGdt.Rows.Count = 1 Then
                Me.TxtGFeinheitennr.Value = xSel.ErgMNGEinheitennr
            End If
        End If

    End Sub

    Private Sub TxtGFeinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtGFeinheitennr.EditorButtonClick
        If TxtGFprojektnr.Value = 0 Then

            Call TxtGFprojektnr_EditorButtonClick(Nothing, Nothing)

            If TxtGFprojektnr.Value = 0 Then

                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheit auswählen")


                Exit Sub

            End If

        End If


        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        ' The unit picker is filtered by project, and only an "ok" result sets the unit number.
        Dim xSel As New GUI.Top_SEL_TOPprojektnr_show(TxtGFprojektnr.Value, "", "")

        If xSel.ErgButton = "ok" Then
            Me.TxtGFeinheitennr.Value = xSel.ErgTOPeinheitennr
        End If

    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets typed input replace the value. The handlers below
    ''' do the same for their fields.
    ''' </summary>
    Private Sub txtGFdatum_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFdatum.GotFocus
        TxtGFdatum.SelectAll()
    End Sub

    Private Sub txtGFwvdatum_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFwvdatum.GotFocus
        Me.TxtGFwvdatum.SelectAll()
    End Sub


    Private Sub txtGFgfnummer_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFgfnummer.GotFocus
        Me.TxtGFgfnummer.SelectAll()
    End Sub

    Private Sub txtGFgfvorlagenr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFgfvorlagenr.GotFocus
        Me.TxtGFgfvorlagenr.SelectAll()
    End Sub
    Private Sub txtGFkvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFkvertragsnr.GotFocus
        Me.TxtGFkvertragsnr.SelectAll()
    End Sub
    Private Sub txtGFmvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtGFmvertragsnr.GotFocus
        Me.txtGFmvertragsnr.SelectAll()
    End Sub
    Private Sub txtGFwvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFwvertragsnr.GotFocus
        Me.TxtGFwvertragsnr.SelectAll()
    End Sub
    Private Sub TxtGFprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles TxtGFprojektnr.GotFocus
        Me.TxtGFprojektnr.SelectAll()
    End Sub

    Private Sub txtGFmangelId_GotFocus(sender As Object, e As System.EventArgs) Handles txtGFmangelId.GotFocus
        Me.txtGFmangelId.SelectAll()
    End Sub

    ''' <summary>
    ''' Reloads the template list for the chosen category, using "PROG" unless the record status is
    ''' "PGM", which uses "ALLE". It then clears the value and selects the first entry if there is
    ''' one.
    ''' </summary>
    Private Sub txtGFkategorie_ValueChanged(sender As Object, e As EventArgs) Handles txtGFkategorie.ValueChanged

        If Not txtGFkategorie.SelectedItem Is Nothing Then
            If mRec.GFstatus <> "PGM" Then
                Me.TxtGFgfvorlagenr.DataSource = GBO.A_BO.LadeGeschäftsfälle("PROG", txtGFkategorie.SelectedItem.DataValue)
            Else
                Me.TxtGFgfvorlagenr.DataSource = GBO.A_BO.LadeGeschäftsfälle("ALLE", txtGFkategorie.SelectedItem.DataValue)
            End If

            Me.TxtGFgfvorlagenr.Value = ""
            If Me.TxtGFgfvorlagenr.Items.Count > 0 Then Me.TxtGFgfvorlagenr.SelectedIndex = 0
        End If

    End Sub

    Private Sub TxtGFgfvorlagenr_SelectionChanged(sender As Object, e As System.EventArgs) Handles TxtGFgfvorlagenr.SelectionChanged

        Dim newGFA_List As New GBO.GFALL_VORLAGE_AKTListe
        Dim xGFver_rec As GBO.GFALL_VORLAGE

        ' Any runtime error jumps to L0, which shows the error number and description and ends the
        ' handler.
        On Error GoTo L0

        ' In "UPD" mode, only the fields that already hold a non-zero value are revealed. Nothing
        ' is hidden, the type code is not reloaded, and the handler returns early.
        If Me.Tag = "UPD" Then
            If Me.TxtGFkvertragsnr.Value <> 0 Then
                Me.TxtGFkvertragsnr.Visible = True
                Me.LblGFkvertragsnr.Visible = True
            End If


            If Me.txtGFmvertragsnr.Value <> 0 Then
                Me.txtGFmvertragsnr.Visible = True
                Me.lblGFmvertragsnr.Visible = True
            End If


            If Me.TxtGFwvertragsnr.Value <> 0 Then
                Me.TxtGFwvertragsnr.Visible = True
                Me.LblGFwvertragsnr.Visible = True
            End If

            ' A position number also reveals the TxtGFwvertragsnr field and its label.
            If Me.txtGFerposnr.Value <> 0 Then
                Me.TxtGFwvertragsnr.Visible = True
                Me.LblGFwvertragsnr.Visible = True
                Me.txtGFerposnr.Visible = True
                Me.lblGFerposnr.Visible = True

            End If


            If Me.txtGFmangelId.Value <> 0 Then
                Me.txtGFmangelId.Visible = True
                Me.lblGFmangelId.Visible = True
            End If

            ' The print button is offered only for type code "N".
            Me.cmdPrint.Visible = False
            If Me.txtGFAart.Text = "N" Then
                Me.cmdPrint.Visible = True
            End If

            Exit Sub


        End If

        ' The type code, template document and journal are reloaded only when xGFAaktualisieren is
        ' set. Otherwise their current values drive the visibility below.
        If xGFAaktualisieren Then

            If TxtGFgfvorlagenr.SelectedItem Is Nothing Then
                Exit Sub
            End If
            VELLENIA.syKonstanten.gSQLwhere = "WHERE GVAgfvorlagenr = " & TxtGFgfvorlagenr.SelectedItem.DataValue & " " & "ORDER BY GVApos"

            newGFA_List.Load_GFALL_VORLAGE_AKT_Liste("", VELLENIA.syKonstanten.gSQLwhere)


            ' The first action row by GVApos supplies the values. With no rows, the text fields
            ' are cleared and the journal is set to 0.
            If newGFA_List.Count_GFALL_VORLAGE_AKT > 0 Then
                Dim newGFA_Rec As New GBO.GFALL_VORLAGE_AKT

                newGFA_Rec = newGFA_List.Get_GFALL_VORLAGE_AKT(1)
                Me.txtGFAart.Text = newGFA_Rec.GVAart
                Me.txtGFAvorlage.Text = newGFA_Rec.GVAvorlagedok
                Me.txtGFAjournal.Text = newGFA_Rec.GVAjournal

            Else
                Me.txtGFAart.Text = ""
                Me.txtGFAvorlage.Text = ""
                Me.txtGFAjournal.Text = 0
            End If

            xGFver_rec = New GBO.GFALL_VORLAGE

            xGFver_rec = xGFver_rec.Read_GFALL_VORLAGE(Me.TxtGFgfvorlagenr.SelectedItem.DataValue)
            ' The follow-up date is the record date plus GVLwvtage days, pulled back to Friday
            ' when it lands on a weekend. With Monday counted as day 1, Saturday is 6 and Sunday
            ' is 7; for example, a Thursday plus 2 days is a Saturday, and minus 1 gives Friday. A
            ' day count of zero or less clears the date.
            If xGFver_rec.GVLwvtage > 0 Then
                Me.TxtGFwvdatum.Value = DateAdd(DateInterval.Day, xGFver_rec.GVLwvtage, Me.TxtGFdatum.Value)

                Select Case Weekday(Me.TxtGFwvdatum.Value, FirstDayOfWeek.Monday)
                    Case 6
                        Me.TxtGFwvdatum.Value = DateAdd(DateInterval.Day, -1, Me.TxtGFwvdatum.Value)
                    Case 7
                        Me.TxtGFwvdatum.Value = DateAdd(DateInterval.Day, -2, Me.TxtGFwvdatum.Value)
                End Select

            Else
                Me.TxtGFwvdatum.Value = Nothing
            End If

        End If

        ' From here on, visibility follows txtGFAart whether or not it was just reloaded.
        Me.cmdPrint.Visible = False
        If Me.txtGFAart.Text = "N" Then
            Me.cmdPrint.Visible = True
        End If

        'inits
        Me.TxtGFkvertragsnr.Visible = False
        Me.LblGFkvertragsnr.Visible = False

        Me.txtGFmvertragsnr.Visible = False
        Me.lblGFmvertragsnr.Visible = False


        Me.TxtGFwvertragsnr.Visible = False
        Me.LblGFwvertragsnr.Visible = False

        Me.txtGFerposnr.Visible = False
        Me.lblGFerposnr.Visible = False

        Me.txtGFmangelId.Visible = False
        Me.lblGFmangelId.Visible = False

        ' Each type code reveals its own fields: EK, EV, EE (contract plus position), EW and EM.
        ' Any other code leaves all of them hidden.
        If Me.txtGFAart.Text = "EK" Then
            Me.TxtGFkvertragsnr.Visible = True
            Me.LblGFkvertragsnr.Visible = True
        End If

        If Me.txtGFAart.Text = "EV" Then
            Me.txtGFmvertragsnr.Visible = True
            Me.lblGFmvertragsnr.Visible = True
        End If


        If Me.txtGFAart.Text = "EE" Then
            Me.TxtGFwvertragsnr.Visible = True
            Me.LblGFwvertragsnr.Visible = True
            Me.txtGFerposnr.Visible = True
            Me.lblGFerposnr.Visible = True
        End If

        If Me.txtGFAart.Text = "EW" Then
            Me.TxtGFwvertragsnr.Visible = True
            Me.LblGFwvertragsnr.Visible = True
        End If

        If Me.txtGFAart.Text = "EM" Then
            Me.txtGFmangelId.Visible = True
            Me.lblGFmangelId.Visible = True
        End If

        ' Leaves before L0 so that the normal path does not show the error box.
        Exit Sub

L0:
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in Vorlage_SelectionChanged")
    End Sub

    Private Sub TxtGFprojektnr_Leave(sender As Object, e As System.EventArgs) Handles TxtGFprojektnr.Leave
        ' The text "0" is normalised to the numeric value 0, and the project name is refreshed
        ' from the number on every leave.
        If Me.TxtGFprojektnr.Text = "0" Then Me.TxtGFprojektnr.Value = 0
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(TxtGFprojektnr.Value)
    End Sub

    Private Sub TxtGFkvertragsnr_Leave(sender As Object, e As System.EventArgs) Handles TxtGFkvertragsnr.Leave
        If Me.TxtGFkvertragsnr.Text = "0" Then Me.TxtGFkvertragsnr.Value = 0
    End Sub
    Private Sub TxtGFmvertragsnr_Leave(sender As Object, e As System.EventArgs) Handles txtGFmvertragsnr.Leave
        If Me.txtGFmvertragsnr.Text = "0" Then Me.txtGFmvertragsnr.Value = 0
    End Sub

    Private Sub TxtGFbemerkung_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtGFbemerkung.KeyDown

        ' Ctrl+D replaces the remark with the result of CtrlDtext for the option PARSY7.x4 and the
        ' current text. When that option is empty, the caret is placed at the user name length
        ' plus 23 characters.
        If e.Control = True And e.KeyCode = Keys.D Then
            Me.TxtGFbemerkung.Text = GBO.A_BO.CtrlDtext(GBO.Programmoptionen.PARSY7.x4, Me.TxtGFbemerkung.Text)
            If GBO.Programmoptionen.PARSY7.x4 = "" Then Me.TxtGFbemerkung.SelectionStart = Len(GBO.A_BO.gUSR.USRname) + 23
        End If

    End Sub

    Private Sub GFALL_DTL_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        Trace.WriteLine("Disposed")
        ' Any exception during cleanup is swallowed, so disposal itself never fails here.
        Try

            ' Cleanup happens only when the close flag is set and the control is in "NEU" mode.
            ' Rows matching the record number are then deleted from five tables.
            If Me.xClose Then

                If Me.Tag = "NEU" Then
                    Call GBO.A_BO.Delete_ALL("GFALL", "GFgfnummer = " & Me.TxtGFgfnummer.Text)
                    Call GBO.A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & Me.TxtGFgfnummer.Text)
                    Call GBO.A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & Me.TxtGFgfnummer.Text)
                    Call GBO.A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & Me.TxtGFgfnummer.Text)
                    Call GBO.A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & Me.TxtGFgfnummer.Text)

                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn

        ' The Excel cells reuse the grid's .NET format string for each column.
        e.ExcelFormatStr = e.FrameworkFormatStr

    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted

        ' An invariant culture on the workbook keeps number and date formatting independent of the
        ' machine's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture

    End Sub

End Class
