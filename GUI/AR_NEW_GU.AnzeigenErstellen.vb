' Builds a new invoice of type "G" from the selected positions of one contract and prints it.
' AR_NEW_GU_show loads the contract, its project and its positions into a shared DataTable that is
' bound to the grid. The voucher-type combo then decides which grid rows are checked or editable.
' cmdOK_Click validates the input, collects the checked position numbers into the sorted shared
' list colZt and hands off to Rechnung_erstellen, which writes the invoice and links the contract
' positions to it. The contract record rKVK and the project record rPJ read at show time are
' reused during creation, so the show method must run first.
Imports GBO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Fills the control for one contract. The project shown and used later comes from the contract
    ''' record read below. Because of On Error, any failing step shows a message box and skips every
    ''' step after it.
    ''' </summary>
    Public Sub AR_NEW_GU_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lARKvertragsnr As Long, ByVal lARKprojektnr As Long)


        On Error GoTo Err_Handler

        TabControl.Tabs.Item("unsichtbar").Visible = False

        AR_NEW_GU_colors()

        'Sicherheit
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "AR")

        ' Level "0" returns before anything is filled in. Levels "1" to "3" all take the same path
        ' here.
        Select Case gSec
            Case "0" 'kein zugriff
                Exit Sub
            Case "1" 'Lesen
            Case "2" 'Schreiben
            Case "3" 'Voll Zugriff
        End Select
        '/Sicherheit


        '************************holen der daten**************************

        Dim rARipa As AR_Args = e

        mRec = rARipa.AR_Get

        Me.Tag = "NEU"

        ' Contract and project are kept in fields because Rechnung_erstellen copies most of the
        ' invoice header values from them.
        rKVK = rKVK.Read_KVERTRAG(lARKvertragsnr)
        rPJ = rPJ.Read_PROJEKT(rKVK.KVKprojektnr)

        ' Selecting index 0 can raise ValueChanged before the grid is rebound, so the handler is
        ' called again after binding.
        Me.TxtXXXabruftyp.DataSource = GBO.A_BO.LadeCodetabelle("ABRUFTYP_GU", "A")
        Me.TxtXXXabruftyp.SelectedIndex = 0

        'aktuelle Daten vorbelegen
        Me.TxtARKdatum.Value = Now

        lblHeader.Text = "Neue Rechnung für Auftrag » " & lARKvertragsnr & " «"

        Me.TxtARKvertragsnr.Value = lARKvertragsnr
        Me.TxtARKvertragsnr.Enabled = False
        Me.TxtARKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Me.txtSUBE1.Text = rKVK._ADsube & vbCrLf & rKVK._ADsube2

        Me.TxtARKprojektnr.Value = rKVK.KVKprojektnr
        Me.TxtARKprojektnr.Enabled = False
        Me.TxtARKprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Me.txtPJNAME.Text = PROJEKT.GetF_PJname(rKVK.KVKprojektnr)

        ' With option "M" the voucher number field is shown. cmdOK_Click then requires it, and
        ' Rechnung_erstellen uses it instead of generating one.
        If GBO.Programmoptionen.PARVK1.x1 = "M" Then
            Me.txtARKbelegnummer.Visible = True
            Me.LblXXXabruftyp.Text = "Belegart / Belegnummer"
        Else
            Me.txtARKbelegnummer.Visible = False
            Me.LblXXXabruftyp.Text = "Belegart"
        End If

        'Positionen einlesen
        dT.Clear()
        ' dT outlives each call, and Clear drops only the rows, so the columns are added once.
        ' Ausw must stay at index 0 and Pos at index 1 because cmdOK_Click reads cells by
        ' position.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Ausw", GetType(Boolean))
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Nettobetrag", GetType(Decimal))
            dT.Columns.Add("MwSt", GetType(Decimal))
            dT.Columns.Add("Bruttobetrag", GetType(Decimal))
            dT.Columns.Add("Rechnungsnr.", GetType(Long))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Ordering by position number keeps grid row i in step with list item i+1. cmdOK_Click and
        ' TxtXXXabruftyp_ValueChanged rely on this when they index rows by the list count.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE KVPvertragsnr = " & rKVK.KVKvertragsnr & " ORDER BY KVPvertragsnr, KVPposnr"
        mKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        For x As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
            Dim rPOS As New GBO.KVERTRAG_POS
            rPOS = mKVERTRAG_POSListe.Get_KVERTRAG_POS(x)

            'DTrow ergänzen
            Dim dtRow As DataRow
            dtRow = dT.NewRow
            dtRow.Item("Ausw") = False
            dtRow.Item("Pos") = rPOS.KVPposnr
            dtRow.Item("Bezeichnung") = rPOS.KVPtext
            dtRow.Item("Nettobetrag") = rPOS.KVPnetto
            dtRow.Item("MwSt") = rPOS.KVPmwst
            dtRow.Item("Bruttobetrag") = rPOS.KVPbrutto
            ' A nonzero invoice number marks a position as already billed, and the grid handlers
            ' then disable and hide its checkbox.
            dtRow.Item("Rechnungsnr.") = rPOS.KVParechnungsnr

            dT.Rows.Add(dtRow)
        Next

        Me.UltraGrid1.DataSource = dT
        Me.UltraGrid1.ActiveRow = Nothing
        ' Re-applies the selection rules now that the rows exist.
        TxtXXXabruftyp_ValueChanged(Me.TxtXXXabruftyp, EventArgs.Empty)
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        'mit Werten FÜLLEN
        xxxFUERbenutzer.Text = VELLENIA.syKonstanten.gWinUser
        Dim sDefaultPrinter As String
        TxtDrucker.DataSource = VELLENIA.syFunktionen.GetPrinters(sDefaultPrinter)
        ' The user's own printer takes precedence; otherwise the system default returned through
        ' sDefaultPrinter is used.
        If Len(GBO.A_BO.gUSR.USRdrucker) > 0 Then
            TxtDrucker.Text = GBO.A_BO.gUSR.USRdrucker
        Else
            TxtDrucker.Text = sDefaultPrinter
        End If
        TxtCopies.Value = GBO.Programmoptionen.PARSTD.z1

        Exit Sub
Err_Handler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_NEW_GU_show")

    End Sub

    Private Sub AR_NEW_GU_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub

    ''' <summary>
    ''' Validates the input, creates and prints the invoice, then closes the host. Each failed check
    ''' appends a line to msg. Focus goes only to the first failing control, because Len(msg) is 0
    ''' only at that point (Len of Nothing is 0).
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Err_Handler
        'Kontrolle
        Dim msg As String = Nothing
        'Abrufart
        Abruftyp = CType(TxtXXXabruftyp.SelectedItem.DataValue, String)

        'Projektnummer
        If TxtARKprojektnr.Value = 0 Then
            If Len(msg) = 0 Then
                TxtARKprojektnr.Focus()
            End If
            msg = msg & "- Projektnummer fehlt" & vbCrLf
        Else
            ' Resolves the project name again, and an empty name counts as an invalid project.
            txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(TxtARKprojektnr.Text))
            If Len(txtPJNAME.Text) = 0 Then
                If Len(msg) = 0 Then
                    TxtARKprojektnr.Focus()
                End If
                msg = msg & "- Projekt ist ungülig" & vbCrLf
            End If
        End If

        If GBO.Programmoptionen.PARVK1.x1 = "M" And Len(txtARKbelegnummer.Text) = 0 Then
            If Len(msg) = 0 Then
                txtARKbelegnummer.Focus()
            End If
            msg = msg & "- Belegnummer fehlt" & vbCrLf
        End If

        ' Gridfeld "Ausw" auswerten
        colZt.Clear()
        ' Rows are read by index up to the loaded list count, which assumes grid order equals list
        ' order. Cells(0) is Ausw and Cells(1) is Pos.
        For x As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
            If Me.UltraGrid1.Rows(x - 1).Cells(0).Value = True Then
                colZt.Add(Me.UltraGrid1.Rows(x - 1).Cells(1).Value)
            End If
        Next

        If colZt.Count > 0 Then
            ' Sorting is required because Rechnung_erstellen filters with BinarySearch, which only
            ' works on a sorted list. Example: selected positions 3 and 1 become 1, 3.
            colZt.Sort()
        Else
            If Len(msg) = 0 Then
                Me.UltraGrid1.Focus()
            End If
            msg = msg & "- keine Positionen ausgewählt" & vbCrLf
        End If

        If Len(msg) > 0 Then
            msg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & msg
            MsgBox(msg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        Dim Rechnungsnr As Long = 0

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        ' A result of 0 means nothing was billed or a write failed. Any message has already been
        ' shown there, so this path exits silently. Exceptions raised inside it reach this
        ' method's error handler.
        Rechnungsnr = Rechnung_erstellen(CLng(Me.TxtARKvertragsnr.Value))
        If Rechnungsnr = 0 Then
            Me.Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

        Rechnung_drucken(Rechnungsnr, TxtDrucker.Text, CLng(TxtCopies.Value))

        MessageBox.Show("Rechnung wurde gedruckt", "Rechnungsdruck", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Cursor = Windows.Forms.Cursors.Default
        ' gCmdRC tells the caller how the dialog ended, and disposing the parent closes the host.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
Err_Handler:
        Me.Cursor = Windows.Forms.Cursors.Default
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in AR_cmdOK_Click")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' F4 opens the lookup of whichever lookup field has focus. The key is still passed on to the
    ''' base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If Me.TxtARKprojektnr.Focused = True Then Call txtARKprojektnr_EditorButtonClick("", Nothing)
            If Me.xxxFUERbenutzer.Focused = True Then Call xxxFUERbenutzer_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtARKprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtARKprojektnr.EditorButtonClick
        ' The click position is written to globals before the selection object is built. An empty
        ' result name leaves the current project unchanged.
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        Dim mSelectArgs As New Projekt_SEL_PJname_show
        If Len(mSelectArgs.ErgPJname) <> 0 Then
            Me.TxtARKprojektnr.Value = mSelectArgs.ErgPJprojektnr
            txtPJNAME.Text = mSelectArgs.ErgPJname
        End If
    End Sub

    Private Sub xxxFUERbenutzer_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles xxxFUERbenutzer.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = MousePosition.Y

        ' An empty user name from the lookup leaves the field as it is.
        Dim mSelectArgs As New Benutzer_SEL_USRname_show("")
        If Len(mSelectArgs.ErgUSRbenutzer) <> 0 Then
            xxxFUERbenutzer.Text = mSelectArgs.ErgUSRbenutzer
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole content on entry, so typing replaces the value.
    ''' </summary>
    Private Sub txtARKdatum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKdatum.GotFocus
        TxtARKdatum.SelectAll()
    End Sub

    Private Sub txtARKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKvertragsnr.GotFocus
        TxtARKvertragsnr.SelectAll()
    End Sub

    Private Sub txtARKprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtARKprojektnr.GotFocus
        TxtARKprojektnr.SelectAll()
    End Sub

    Private Sub TxtCopies_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCopies.GotFocus
        TxtCopies.SelectAll()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A user-specific layout saved by UltraGrid1_AfterColPosChanged takes precedence over the
        ' default in the config folder. If neither file exists, the grid keeps its built-in
        ' layout.
        Dim sXmlDateiResource As String = VELLENIA.syKonstanten.gPath & "\config\Auftragspos_LST.layout"
        Dim sXmlDateiLocal As String = VELLENIA.syKonstanten.gUserApplPath & "\Auftragspos_LST.layout"

        If VELLENIA.syFunktionen.FileExists(sXmlDateiLocal) Then
            UltraGrid1.DisplayLayout.LoadFromXml(sXmlDateiLocal)
        Else
            If VELLENIA.syFunktionen.FileExists(sXmlDateiResource) Then
                UltraGrid1.DisplayLayout.LoadFromXml(sXmlDateiResource)
            End If
        End If


        ' These settings are applied after loading, so a saved layout cannot override the
        ' appearances or the tax caption.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow


        'Texte der Spaltenüberschriften
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = VELLENIA.syKonstanten.gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = VELLENIA.syKonstanten.gMwStTextKurz
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim sXmlDatei As String = VELLENIA.syKonstanten.gUserApplPath & "\Auftragspos_LST.layout"

        ' Saves all layout categories on every column move, into the file that InitializeLayout
        ' prefers next time.
        Me.UltraGrid1.DisplayLayout.SaveAsXml(sXmlDatei, PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' Applies the rules of the chosen voucher type to every row. With "SR", the checkboxes are
    ''' locked and preset: unbilled rows (invoice number 0) are checked and billed rows unchecked.
    ''' Any other type clears all checks and unlocks only unbilled rows. Example: rows with invoice
    ''' numbers 0, 1234 and 0 become checked, unchecked, checked under "SR"; otherwise all are
    ''' unchecked, and only the first and third are editable.
    ''' </summary>
    Private Sub TxtXXXabruftyp_ValueChanged(sender As Object, e As EventArgs) Handles TxtXXXabruftyp.ValueChanged
        ' With no item selected, no rule is applied.
        If TxtXXXabruftyp.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim aktRow As Infragistics.Win.UltraWinGrid.RowsCollection = UltraGrid1.Rows
        If CType(TxtXXXabruftyp.SelectedItem.DataValue, String) = "SR" Then
            For X As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
                aktRow(X - 1).Cells("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                If aktRow(X - 1).Cells("Rechnungsnr.").Value = 0 Then
                    aktRow(X - 1).Cells("Ausw").Value = True
                Else
                    aktRow(X - 1).Cells("Ausw").Value = False
                End If
            Next
        Else
            For X As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS
                aktRow(X - 1).Cells("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                aktRow(X - 1).Cells(0).Value = False
                If aktRow(X - 1).Cells("Rechnungsnr.").Value <> 0 Then
                    aktRow(X - 1).Cells("Ausw").Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                End If
            Next
        End If
        aktRow = Nothing

    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Already billed rows show no checkbox at all, in addition to the disabled state set
        ' above.
        If e.Row.Cells("Rechnungsnr.").Value > 0 Then
            e.Row.Cells("Ausw").Hidden = True
        End If
    End Sub

    ''' <summary>
    ''' Writes one invoice header, plus one invoice position per selected contract position, then
    ''' links those contract positions to the invoice. Returns the new invoice number, or 0 when the
    ''' selection totals zero or any insert or update reports failure.
    ''' </summary>
    Private Function Rechnung_erstellen(ByVal nARKvertragsnr As Long) As Long
        Dim rRec_CODE_POS As New CODE_POS
        Dim rAR As New AR
        Dim rVKP As New KVERTRAG_POS
        ' This local list shadows the field of the same name and is loaded without ordering.
        ' Selection goes by position number through colZt, so the order only affects how invoice
        ' positions are numbered.
        Dim mKVERTRAG_POSListe As New KVERTRAG_POSListe

        'Zahlungsziel aus *STD//1
        rRec_CODE_POS = rRec_CODE_POS.Lade_CODE_POS("*STD", "1")
        rRec_CODE_POS = rRec_CODE_POS.Lade_CODE_POS("FÄLLIGKEIT", rRec_CODE_POS.CTPtxt2)
        Dim nZielTage = CLng(rRec_CODE_POS.CTPnum1)

        ' Die einzelnen Positionen aufzeichnen
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE KVPvertragsnr = " & nARKvertragsnr
        mKVERTRAG_POSListe.Load_KVERTRAG_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim qRechnungsnr As Long

        ' Anzahl von erstellten Positionen fuellen
        For x As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS

            rVKP = mKVERTRAG_POSListe.Get_KVERTRAG_POS(x)

            ' Skips unselected positions. BinarySearch needs colZt sorted, which cmdOK_Click
            ' ensures.
            If colZt.BinarySearch(rVKP.KVPposnr) < 0 Then Continue For

            ' Tax is recomputed from the contract rate instead of taken from the position.
            ' Example: net 1000 at 19 percent gives 190 tax and 1190 gross.
            rVKP.KVPmwst = rVKP.KVPnetto * rKVK.KVKmwstproz / 100
            rVKP.KVPbrutto = rVKP.KVPnetto + rVKP.KVPmwst

            rAR.ARKnetto += rVKP.KVPnetto
            rAR.ARKmwst += rVKP.KVPmwst
            rAR.ARKbrutto += rVKP.KVPbrutto

        Next


        ' A zero gross total means there is nothing to bill. The message appears only when a
        ' contract number is set.
        If rAR.ARKbrutto = 0 Then
            If TxtARKvertragsnr.Value <> 0 Then
                MessageBox.Show("Es sind keine Positionen für ausgewählte Zahlungstermine" & vbCrLf &
                                 " vorhanden oder sie wurden bereits verrechnet.",
                                 "Rechnungsabruf",
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Return 0
        End If

        ' vorbelegen RECHNUNG

        If Programmoptionen.PARVK1.x1 <> "M" Then
            ' The generated voucher number depends on the option values, the project, the voucher
            ' type, rPJ.PJrekreis and the year of the invoice date.
            rAR.ARKbelegnummer = A_BO.GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, rKVK.KVKprojektnr, Abruftyp, qRechnungsnr, rPJ.PJrekreis, TxtARKdatum.DateTime.Year.ToString)
        Else
            rAR.ARKbelegnummer = CStr(txtARKbelegnummer.Value)
        End If
        rAR.ARKarechnungsnr = A_BO.GetNewRecordID("AR")

        rAR.ARKvertragsnr = nARKvertragsnr

        rAR.ARKadnr = rKVK.KVKadnr
        rAR.ARKadnr2 = rKVK.KVKadnr2
        rAR.ARKprojektnr = rKVK.KVKprojektnr
        rAR.ARKrekreis = rPJ.PJrekreis
        rAR.ARKvertragsart = rKVK.KVKvertragsart

        rAR.ARKsteuertyp = rKVK.KVKsteuertyp
        rAR.ARKmwstproz = rKVK.KVKmwstproz

        rAR.ARKdatum = TxtARKdatum.DateTime.ToShortDateString
        ' The due date is the invoice date plus the contract's KVKzahlziel days, for example 30
        ' days later when KVKzahlziel is 30.
        rAR.ARKfaellig = DateAdd(DateInterval.Day, rKVK.KVKzahlziel, CDate(TxtARKdatum.Value)).ToShortDateString

        'Rabat auf Gesamtsumme
        rAR.ARKnetto -= VELLENIA.syFunktionen.MathRound(rAR.ARKnetto * rKVK.KVKrabatt / 100, 2)
        rAR.ARKmwst = rAR.ARKnetto * rKVK.KVKmwstproz / 100
        rAR.ARKbrutto = rAR.ARKnetto + rAR.ARKmwst

        ' The full gross amount starts as the open amount.
        rAR.ARKoffen = rAR.ARKbrutto

        rAR.ARKrechart = "G" 'Gutschrift 
        rAR.ARKskonto = rKVK.KVKskonto

        rAR.ARKbereich = rPJ.PJbereich

        rAR.ARKuser = VELLENIA.syKonstanten.gWinUser

        ' A failed insert jumps past the Return, so the function returns 0.
        If Not rAR.Insert_AR(rAR) Then GoTo Err_Handler

        ' Invoice positions are numbered 1, 2, 3 and so on in list order, counting only selected
        ' positions.
        Dim lPosnr As Integer = 0
        For x As Integer = 1 To mKVERTRAG_POSListe.Count_KVERTRAG_POS

            rVKP = mKVERTRAG_POSListe.Get_KVERTRAG_POS(x)
            Dim UPDATE_ok As Boolean = False
            If colZt.BinarySearch(rVKP.KVPposnr) < 0 Then Continue For

            rVKP.KVPmwst = rVKP.KVPnetto * rKVK.KVKmwstproz / 100
            rVKP.KVPbrutto = rVKP.KVPnetto + rVKP.KVPmwst

            ' The tax flag is set to -1 only for a positive rate; otherwise the position keeps its
            ' own flag.
            If rKVK.KVKmwstproz > 0 Then rVKP.KVPmwstkz = -1

            Dim rAR_POS As New AR_POS
            rAR_POS.ARParechnungsnr = rAR.ARKarechnungsnr
            lPosnr += 1
            rAR_POS.ARParechnungspos = lPosnr
            rAR_POS.ARPpositionsart = rVKP.KVPpositionsart
            rAR_POS.ARPtext = rVKP.KVPtext
            rAR_POS.ARPmwstkz = rVKP.KVPmwstkz
            rAR_POS.ARPnetto = rVKP.KVPnetto
            rAR_POS.ARPmwst = rVKP.KVPmwst
            rAR_POS.ARPbrutto = rVKP.KVPbrutto
            rAR_POS.ARPanteilproz = 0
            rAR_POS.ARPanzahl = rVKP.KVPmenge
            rAR_POS.ARPmeh = rVKP.KVPmeh
            rAR_POS.ARPpreis = rVKP.KVPpreis

            If Not rAR_POS.Insert_AR_POS(rAR_POS) Then GoTo Err_Handler

            ' Storing the invoice number and position marks the contract position as billed, so
            ' the next show disables and hides its checkbox.
            rVKP.KVParechnungsnr = rAR_POS.ARParechnungsnr
            rVKP.KVParechnungspos = rAR_POS.ARParechnungspos
            rVKP.KVPangefordert = Now
            rVKP.KVPfaellig = rAR.ARKfaellig
            If Not rVKP.Update_KVERTRAG_POS(rVKP) Then GoTo Err_Handler

        Next

        ' Update Vertragsstatus
        A_BO.KVERTRAG_UpdateStatus(nARKvertragsnr)

        Return rAR.ARKarechnungsnr
' Reached only through GoTo after a failed write; the function then ends and returns 0.
Err_Handler:

    End Function

End Class
