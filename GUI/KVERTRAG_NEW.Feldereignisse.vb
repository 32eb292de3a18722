' Provides the event handlers for the purchase-contract entry control. Up to three buyer address
' fields and two bank address fields are filled through selection dialogs, opened by the editor
' button or by F4. Leaving a project number rebuilds the grid of that project's units from the
' loaded unit list. The grid's layout is read from a per-user file or a project default, and it is
' saved again whenever a column is moved. On the Italian version, ticking a unit copies the
' current VAT rate into that row.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports GBO.Mietvertrag


Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.MAIN
Imports GBO.DB_Utilities


Imports GBO.KAUFVERTRAEGE
Imports GBO.ADRESSE
Imports GBO.IMMOBILIE

Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Adapts a standard payment-line text to the kind of unit. Lines starting with "Acconto" or
    ''' "Saldo per" get the Italian phrase for the apartment replaced, and all other lines get the
    ''' German one replaced. nArt "G" selects the shop-floor wording and "B" selects the office
    ''' wording. Any other nArt, or text that lacks the phrase, comes back unchanged. For example,
    ''' "Saldo per il prezzo dell' appartamento" with "B" becomes "Saldo per il prezzo
    ''' dell’ufficio".
    ''' </summary>
    Function KVPtextIT(nText As String, nArt As String) As String
        ' An empty text is returned at once, so no replacement is tried.
        If nText = "" Then Return nText
        If nText.StartsWith("Acconto") Or nText.StartsWith("Saldo per") Then
            If nArt = "G" Then Return nText.Replace("dell' appartamento", "della superficie di vendita negozio")
            If nArt = "B" Then Return nText.Replace("dell' appartamento", "dell’ufficio")
        Else
            If nArt = "G" Then Return nText.Replace("der Wohnung", "der Geschäftsflächen")
            If nArt = "B" Then Return nText.Replace("der Wohnung", "des Büros")
        End If
        Return nText
    End Function

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' The shared return code is set before disposal, so it is in place once the container is
        ' gone. Disposing the parent also disposes this control as one of its children.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub


    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        ' The detail object is only constructed and the reference is not used again. All of the
        ' work is left to its constructor, which gets the address number and the current mouse
        ' position.
        Dim oADAT As Adresse_DTL_show
        oADAT = New Adresse_DTL_show(txtKVKadnr.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshow2_Click(sender As Object, e As EventArgs) Handles cmdADshow2.Click
        Dim oADAT As Adresse_DTL_show
        oADAT = New Adresse_DTL_show(txtKVKadnr2.Value, gSec, MousePosition.X, MousePosition.Y, False)

    End Sub
    Private Sub cmdADshow3_Click(sender As Object, e As EventArgs) Handles cmdADshow3.Click
        Dim oADAT As Adresse_DTL_show
        oADAT = New Adresse_DTL_show(txtKVKadnr3.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub


    Private Sub cmdADshowBank_Click(sender As Object, e As EventArgs) Handles cmdADshowBank.Click
        Dim oADAT As Adresse_DTL_show
        oADAT = New Adresse_DTL_show(txtKVBadnrbank.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    Private Sub cmdADshowbankP_Click(sender As Object, e As EventArgs) Handles cmdADshowbankP.Click
        Dim oADAT As Adresse_DTL_show
        oADAT = New Adresse_DTL_show(txtKVBadnrbankP.Value, gSec, MousePosition.X, MousePosition.Y, False)
    End Sub
    ''' <summary>
    ''' Makes F4 act like the editor button of whichever address or bank field has focus. The
    ''' handlers receive an empty sender and no event args, which works because none of them reads
    ''' either one.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, keyData As Keys) As Boolean
        If (keyData = Keys.F4) Then
            If txtKVKadnr.Focused Then txtKVKadnr_EditorButtonClick("", Nothing)
            If txtKVKadnr2.Focused Then txtKVKadnr2_EditorButtonClick("", Nothing)
            If txtKVKadnr3.Focused Then txtKVKadnr3_EditorButtonClick("", Nothing)
            If txtKVKthbankbez.Focused Then txtKVKthbankbez_EditorButtonClick("", Nothing)
            If txtKVKthbic.Focused Then txtKVKthbic_EditorButtonClick("", Nothing)
            If txtKVBadnrbank.Focused Then txtKVBadnrbank_EditorButtonClick("", Nothing)
            If txtKVBadnrbankP.Focused Then txtKVBadnrbankP_EditorButtonClick("", Nothing)

        End If
        ' The base result is still returned, so F4 is not marked as handled and it continues
        ' through normal key processing.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtKVKadnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKadnr.EditorButtonClick
        Dim xADS As Adresse_SEL_ADsube_show
        ' The mouse position goes into the shared globals before the selection object is created,
        ' so the selection object can read the current values.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xADS = New Adresse_SEL_ADsube_show
        ' An empty result means nothing was selected. In that case the number and the label field
        ' keep their old contents.
        If Len(xADS.ErgADsube) Then
            txtKVKadnr.Text = xADS.ErgADadnr
            txtSUBE1.Text = xADS.ErgADsube
        End If

    End Sub
    Private Sub txtKVKadnr2_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKadnr2.EditorButtonClick
        Dim xADS As Adresse_SEL_ADsube_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xADS = New Adresse_SEL_ADsube_show
        If Len(xADS.ErgADsube) Then
            txtKVKadnr2.Text = xADS.ErgADadnr
            txtSUBE2.Text = xADS.ErgADsube
        End If
    End Sub
    Private Sub txtKVKadnr3_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKadnr3.EditorButtonClick
        Dim xADS As Adresse_SEL_ADsube_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xADS = New Adresse_SEL_ADsube_show
        If Len(xADS.ErgADsube) Then
            txtKVKadnr3.Text = xADS.ErgADadnr
            txtSUBE3.Text = xADS.ErgADsube
        End If
    End Sub

    ''' <summary>
    ''' The bank-name and BIC buttons open the same bank selection and always fill both fields
    ''' together. A result counts as chosen only when its bank code is non-empty.
    ''' </summary>
    Private Sub txtKVKthbankbez_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKthbankbez.EditorButtonClick
        Dim xfrm As Bank_SEL_BLZname1_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xfrm = New Bank_SEL_BLZname1_show
        If Len(xfrm.ErgBLZblz) > 0 Then
            txtKVKthbankbez.Text = xfrm.ErgBLZname1
            txtKVKthbic.Text = xfrm.ErgBLZbic
        End If

    End Sub
    Private Sub txtKVKthbic_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVKthbic.EditorButtonClick
        Dim xfrm As Bank_SEL_BLZname1_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xfrm = New Bank_SEL_BLZname1_show
        If Len(xfrm.ErgBLZblz) > 0 Then
            txtKVKthbankbez.Text = xfrm.ErgBLZname1
            txtKVKthbic.Text = xfrm.ErgBLZbic
        End If
    End Sub
    Private Sub txtKVBadnrbank_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVBadnrbank.EditorButtonClick
        Dim xADS As Adresse_SEL_ADsube_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        xADS = New Adresse_SEL_ADsube_show
        If Len(xADS.ErgADsube) Then
            txtKVBadnrbank.Text = xADS.ErgADadnr
            txtSUBEbank.Text = xADS.ErgADsube
            ' The detail button for the bank address is shown only after a bank address has been
            ' picked here.
            cmdADshowBank.Visible = True
        End If
    End Sub
    Private Sub txtKVBadnrbankP_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKVBadnrbankP.EditorButtonClick
        Dim xADS As Adresse_SEL_ADsube_show
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' Unlike the other address selections, this one is opened with the bank's label text as
        ' its second argument.
        xADS = New Adresse_SEL_ADsube_show("", txtSUBEbank.Text)
        If Len(xADS.ErgADsube) Then
            txtKVBadnrbankP.Text = xADS.ErgADadnr
            txtSUBEbankP.Text = xADS.ErgADsube
            cmdADshowbankP.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Each of these focus handlers selects the field's whole content, so that typed input replaces
    ''' the old value instead of adding to it.
    ''' </summary>
    Private Sub txtKVKdatum_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKdatum.GotFocus
        txtKVKdatum.SelectAll()
    End Sub
    Private Sub txtKVKvertragsnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKvertragsnr.GotFocus
        txtKVKvertragsnr.SelectAll()
    End Sub
    Private Sub txtKVKadnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKadnr.GotFocus
        txtKVKadnr.SelectAll()
    End Sub
    Private Sub txtKVKadnr2_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKadnr2.GotFocus
        txtKVKadnr2.SelectAll()
    End Sub
    Private Sub txtKVKadnr3_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKadnr3.GotFocus
        txtKVKadnr3.SelectAll()
    End Sub
    Private Sub txtprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtprojektnr.GotFocus
        txtprojektnr.SelectAll()
    End Sub
    Private Sub txtKVKmwstproz_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVKmwstproz.GotFocus
        txtKVKmwstproz.SelectAll()
    End Sub
    Private Sub txtKVBdatausgestellt_GotFocus(sender As Object, e As EventArgs) Handles txtKVBdatausgestellt.GotFocus
        txtKVBdatausgestellt.SelectAll()
    End Sub
    Private Sub txtKVBdatablauf_GotFocus(sender As Object, e As EventArgs) Handles txtKVBdatablauf.GotFocus
        txtKVBdatablauf.SelectAll()
    End Sub
    Private Sub txtKVBdatrueckgabe_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVBdatrueckgabe.GotFocus
        txtKVBdatrueckgabe.SelectAll()
    End Sub
    Private Sub txtKVBadnrbank_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVBadnrbank.GotFocus
        txtKVBadnrbank.SelectAll()
    End Sub
    Private Sub txtKVBadnrbankP_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVBadnrbankP.GotFocus
        txtKVBadnrbankP.SelectAll()
    End Sub
    Private Sub txtKVBbetrag_GotFocus(sender As Object, e As System.EventArgs) Handles txtKVBbetrag.GotFocus
        txtKVBbetrag.SelectAll()
    End Sub
    Private Sub xxxAngeldProz_GotFocus(sender As Object, e As System.EventArgs) Handles xxxAngeldProz.GotFocus
        xxxAngeldProz.SelectAll()
    End Sub
    Private Sub xxxAngeld_GotFocus(sender As Object, e As System.EventArgs) Handles xxxAngeld.GotFocus
        xxxAngeld.SelectAll()
    End Sub
    Private Sub xxxAnzahlung1_GotFocus(sender As Object, e As System.EventArgs) Handles xxxAnzahlung1.GotFocus
        xxxAnzahlung1.SelectAll()
    End Sub
    Private Sub xxxAnzahlung2_GotFocus(sender As Object, e As System.EventArgs) Handles xxxAnzahlung2.GotFocus
        xxxAnzahlung2.SelectAll()
    End Sub
    Private Sub xxxAnzahlung3_GotFocus(sender As Object, e As System.EventArgs) Handles xxxAnzahlung3.GotFocus
        xxxAnzahlung3.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter and Leave on the project number both rebuild the unit grid. Leaving the field after
    ''' pressing Enter therefore loads it a second time.
    ''' </summary>
    Private Sub txtprojektnr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtprojektnr.KeyDown
        If e.KeyCode = Keys.Enter Then Einheiten_aktualisieren()
    End Sub

    Private Sub txtprojektnr_Leave(sender As Object, e As EventArgs) Handles txtprojektnr.Leave
        Einheiten_aktualisieren()
    End Sub
    ''' <summary>
    ''' Rebuilds the unit table for the project number that was entered. Clearing the table drops
    ''' every row and with it any "Ausw" ticks already made, so a user's selection does not survive
    ''' a reload.
    ''' </summary>
    Private Sub Einheiten_aktualisieren()
        dT.Clear()

        ' Columns are created only on the first call and kept afterwards. For that reason the
        ' check for the Italian version, which decides whether the MWST column exists, runs only
        ' once.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Baulos", GetType(String))

            dT.Columns.Add("Ausw", GetType(Boolean))
            If Länderversion = "IT" Then dT.Columns.Add("MWST", GetType(Decimal))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Parifiz.", GetType(String))
            dT.Columns.Add("Art", GetType(String))
            dT.Columns.Add("Zi", GetType(Decimal))
            dT.Columns.Add("NFL m²", GetType(Decimal))
            dT.Columns.Add("Terasse m²", GetType(Decimal))
            dT.Columns.Add("Balkon m²", GetType(Decimal))
            dT.Columns.Add("Loggia m²", GetType(Decimal))
            dT.Columns.Add("Gartenanteil m²", GetType(Decimal))
            dT.Columns.Add("Kellerabteil m²", GetType(Decimal))
            dT.Columns.Add("VK-Brutto", GetType(String))
            dT.Columns.Add("VK-Netto", GetType(String))
            dT.Columns.Add("Geschoss", GetType(String))
            dT.Columns.Add("Nutzwert", GetType(Long))
            dT.Columns.Add("Grundbuchsanteile", GetType(Decimal))
            dT.Columns.Add("Sonstige Fläche", GetType(String))
            dT.Columns.Add("Sonstige Fläche m²", GetType(Decimal))
            dT.Columns.Add("WBF", GetType(Boolean))
            dT.Columns.Add("Status", GetType(String))

        End If

        ' The unit list is loaded through the shared limit and where-clause globals, so both must
        ' be set just before the call. Units with status '4' are excluded, and the rest are sorted
        ' by CTPtxt3 in descending order and then by unit number.
        gSQLlimit = ""
        gSQLwhere = "WHERE TOPprojektnr = " & txtprojektnr.Value & " AND TOPehstatus <> '4' ORDER BY CTPtxt3 DESC, TOPeinheitennr"

        mTOPListe.Load_TOPS_Liste(gSQLlimit, gSQLwhere, False)
        Dim anzahl As Integer
        anzahl = mTOPListe.Count_TOPS
        ' The unit list is read with positions running from 1 to Count_TOPS. When the count is
        ' zero the loop does not run and the grid shows an empty table.
        For i = 1 To anzahl
            Dim xTOP As New GBO.TOPS
            xTOP = mTOPListe.Get_TOPS(i)
            Dim dRow As DataRow ' Defines the new row; after its content is set, it's added to the table.
            dRow = dT.NewRow() ' Creates a new row.
            dRow("Baulos") = xTOP.TOPbaulos
            dRow("Ausw") = False
            dRow("Einheit") = xTOP.TOPeinheitennr
            dRow("Parifiz.") = xTOP.TOPparifizierung
            ' Code fields such as unit kind, floor, other area and status are stored in the grid
            ' as their looked-up descriptions, not as raw codes.
            dRow("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", xTOP.TOPeinheitenart, "A")
            dRow("Zi") = xTOP.TOPzimmer
            dRow("NFL m²") = xTOP.TOPnutzflaeche
            dRow("Terasse m²") = xTOP.TOPterasse
            dRow("Balkon m²") = xTOP.TOPbalkon
            dRow("Loggia m²") = xTOP.TOPloggia
            dRow("Gartenanteil m²") = xTOP.TOPgarten
            dRow("Kellerabteil m²") = xTOP.TOPkellerabteil
            ' Prices are stored as formatted strings, so the grid sorts them as text. For example,
            ' 1234567.5 is shown as 1,234,567.50, with the separators taken from the current
            ' culture.
            dRow("VK-Brutto") = Format(xTOP.TOPvkISTbrutto, "#,###,##0.00")
            dRow("VK-Netto") = Format(xTOP.TOPvkISTnetto, "#,###,##0.00")
            dRow("Geschoss") = GBO.A_BO.LadeCodebezeichnung("GESCHOSS", xTOP.TOPgeschoss, "A")
            dRow("Nutzwert") = xTOP.TOPnutzwert
            dRow("Grundbuchsanteile") = xTOP.TOPgrundbuchsanteil
            dRow("Sonstige Fläche") = GBO.A_BO.LadeCodebezeichnung("SONSTFLAECHE", xTOP.TOPsonstflaeche, "A")
            dRow("Sonstige Fläche m²") = xTOP.TOPsonstige
            dRow("WBF") = xTOP.TOPwbf
            dRow("Status") = GBO.A_BO.LadeCodebezeichnung("EHSTATUS", xTOP.TOPehstatus, "A")
            dT.Rows.Add(dRow)

        Next

        UltraGrid1.DataSource = dT
        ' Clearing the active row leaves no unit highlighted after a reload.
        UltraGrid1.ActiveRow = Nothing
    End Sub
    ''' <summary>
    ''' Italian version only. Ticking "Ausw" copies the current VAT rate from txtKVKmwstproz into
    ''' the row, and unticking clears it. Rows that are already ticked keep their rate when
    ''' txtKVKmwstproz changes later. The table row is taken from the grid row's bound data item,
    ''' so it stays correct when the grid is sorted.
    ''' </summary>
    Private Sub UltraGrid1_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange
        If Länderversion = "IT" Then
            If e.Cell.Column.Key = "Ausw" Then
                ' The tick is judged from the cell's text while it is being edited, because the
                ' change has not yet been committed to the bound value.
                If e.Cell.Text = "True" Then
                    CType(e.Cell.Row.ListObject, DataRowView).Row("MWST") = txtKVKmwstproz.Value
                Else
                    CType(e.Cell.Row.ListObject, DataRowView).Row("MWST") = DBNull.Value
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A layout saved by the user takes priority over the project default in the config folder. If
    ''' neither file exists, the grid keeps its built-in layout.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' check if user has a layout file
        Dim fn_projectdefault = gPath & "\config\TOP_LST_Kaufvertrag.layout"

        Dim fn As String = gUserApplPath & "\TOP_LST_Kaufvertrag.layout"
        If FileExists(fn) Then
            UltraGrid1.DisplayLayout.LoadFromXml(fn)
        Else
            If FileExists(fn_projectdefault) Then
                UltraGrid1.DisplayLayout.LoadFromXml(fn_projectdefault)
            End If

        End If
        ' The appearances are applied after the layout file has been loaded, so these global
        ' settings override whatever the file contains.
        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader
        grpBottom.Appearance = gAppBottom
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' Filters are cleared after loading, so filters stored in a layout file cannot hide units
        ' from a freshly loaded project.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        With UltraGrid1.DisplayLayout.Bands(0)
            ' The MWST column exists only on the Italian version. Its settings are applied after
            ' the layout so that it always stays visible in the column chooser, stays editable,
            ' and shows two decimals.
            If Länderversion = "IT" Then
                .Columns("MWST").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("MWST").Header.Caption = "MwSt-%"
                .Columns("MWST").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("MWST").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("MWST").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .Columns("MWST").Format = "#0.00"
                .Columns("MWST").Width = 60
            End If
        End With
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Saves to the same per-user path that InitializeLayout checks first. After this, a moved
        ' column order is used in preference to the project default.
        Dim fn As String = gUserApplPath & "\TOP_LST_Kaufvertrag.layout"
        UltraGrid1.DisplayLayout.SaveAsXml(fn, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub


    Private Sub txtKVKadnr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKVKadnr.KeyDown
        ' While PARSY9.z1 is 0, every key other than the two key values 48 and 96 is suppressed.
        ' An address can then be set only through the selection dialog. When z1 is not 0, free
        ' typing is allowed.
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtKVKadnr_Leave(sender As Object, e As EventArgs) Handles txtKVKadnr.Leave
        ' A number of 0 clears the label. A positive number reloads the label from the address
        ' only when typing is enabled, which is when PARSY9.z1 is greater than 0. Otherwise the
        ' label keeps the value set by the selection dialog. A negative number matches neither
        ' branch and leaves the label untouched.
        If txtKVKadnr.Value = 0 Then txtSUBE1.Text = ""
        If txtKVKadnr.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE1.Text = GBO.ADRESSE.GetF_ADsube(txtKVKadnr.Value, False)
    End Sub

    Private Sub txtKVKadnr2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKVKadnr2.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtKVKadnr2_Leave(sender As Object, e As EventArgs) Handles txtKVKadnr2.Leave
        ' Uses the same rules as the first buyer field, applied to the second buyer number and its
        ' label.
        If txtKVKadnr2.Value = 0 Then txtSUBE2.Text = ""
        If txtKVKadnr2.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE2.Text = GBO.ADRESSE.GetF_ADsube(txtKVKadnr2.Value, False)
    End Sub

    Private Sub txtKVKadnr3_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKVKadnr3.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtKVKadnr3_Leave(sender As Object, e As EventArgs) Handles txtKVKadnr3.Leave
        ' Uses the same rules as the first buyer field, applied to the third buyer number and its
        ' label.
        If txtKVKadnr3.Value = 0 Then txtSUBE3.Text = ""
        If txtKVKadnr3.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBE3.Text = GBO.ADRESSE.GetF_ADsube(txtKVKadnr3.Value, False)
    End Sub

    Private Sub txtKVBadnrbank_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKVBadnrbank.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtKVBadnrbank_Leave(sender As Object, e As EventArgs) Handles txtKVBadnrbank.Leave
        ' Uses the same rules for the bank address number. The bank detail button's visibility is
        ' not changed here.
        If txtKVBadnrbank.Value = 0 Then txtSUBEbank.Text = ""
        If txtKVBadnrbank.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbank.Text = GBO.ADRESSE.GetF_ADsube(txtKVBadnrbank.Value, False)
    End Sub

    Private Sub txtKVBadnrbankP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKVBadnrbankP.KeyDown
        If e.KeyValue <> "48" And e.KeyValue <> "96" And GBO.Programmoptionen.PARSY9.z1 = 0 Then
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub txtKVBadnrbankP_Leave(sender As Object, e As EventArgs) Handles txtKVBadnrbankP.Leave
        ' Uses the same rules for the second bank address field and its label txtSUBEbankP.
        If txtKVBadnrbankP.Value = 0 Then txtSUBEbankP.Text = ""
        If txtKVBadnrbankP.Value > 0 And GBO.Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbankP.Text = GBO.ADRESSE.GetF_ADsube(txtKVBadnrbankP.Value, False)
    End Sub

End Class
