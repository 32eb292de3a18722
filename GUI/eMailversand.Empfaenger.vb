' Maintains the e-mail recipient lists (TO, CC, BCC, KOP) and the attachment list. Each list is a
' grid bound to its own DataTable: dTO, dCC, dBCC, dKOP and dATT. Grid layouts load from a
' per-user file, fall back to a shared config file, and are saved back when a column is moved.
' Grids 1, 2, 3 and 5 share one layout file, so a move in one is re-applied to the others.
' Recipients are added through Verteiler_auswählen, which stores the target list in xSwitch and
' opens a modal selection window. That window's address and group events call back into
' Adresse_SEL_ADsube_Click, which reads xSwitch to choose the table that receives the new rows.
#Region "Imports"
Imports System.Data
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports GBO
Imports VELLENIA
Imports VELLENIA.syKonstanten

#End Region

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

#Region "UltraGrid Events"

    ''' <summary>
    ''' Loads grid 5's layout. The per-user file under gUserApplPath wins over the shared file under
    ''' gPath\config, and if neither exists the designer layout stays. The column-move handlers also
    ''' call this with e = Nothing, so it must not touch e. The header and hot-track appearances are
    ''' set after the load so a saved layout cannot replace them.
    ''' </summary>
    Private Sub Ultragrid5_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid5.InitializeLayout
        Dim xFile1 As String
        Dim xFile2 As String

        ' For a control named eMailversand this gives eMailversand.layout. Grids 1, 2, 3 and 5 use
        ' this name, grid 4 adds "a" and grid 6 adds "v", so each of those two keeps its own
        ' column set.
        xFile1 = gPath & "\config\" & Me.Name & ".layout"
        xFile2 = gUserApplPath & "\" & Me.Name & ".layout"
        '
        ' Layout laden
        '
        If syFunktionen.FileExists(xFile2) Then
            UltraGrid5.DisplayLayout.LoadFromXml(xFile2)
        Else
            If syFunktionen.FileExists(xFile1) Then
                UltraGrid5.DisplayLayout.LoadFromXml(xFile1)
            End If
        End If


        UltraGrid5.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid5.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    ''' <summary>
    ''' Every row gets an italic Suchbegriff cell, so the bound table must have a column of exactly
    ''' that name or the indexer throws.
    ''' </summary>
    Private Sub UltraGrid5_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid5.InitializeRow
        e.Row.Cells("Suchbegriff").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
    End Sub

    ''' <summary>
    ''' Uses the same load order as grid 5, but with the "a" file, because the attachment grid has
    ''' different columns from the recipient grids.
    ''' </summary>
    Private Sub Ultragrid4_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid4.InitializeLayout
        Dim xFile1 As String
        Dim xFile2 As String

        xFile1 = gPath & "\config\" & Me.Name & "a.layout"
        xFile2 = gUserApplPath & "\" & Me.Name & "a.layout"
        '
        ' Layout laden
        '
        If syFunktionen.FileExists(xFile2) Then
            Ultragrid4.DisplayLayout.LoadFromXml(xFile2)
        Else
            If syFunktionen.FileExists(xFile1) Then
                Ultragrid4.DisplayLayout.LoadFromXml(xFile1)
            End If
        End If


        Ultragrid4.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid4.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    ''' <summary>
    ''' Saves grid 1's layout into the per-user file shared by the recipient grids. The other grids'
    ''' layout handlers then run with e = Nothing so they reload that file and all four lists show
    ''' the same column order. The save must come before the reloads, or they would read the old
    ''' file.
    ''' </summary>
    Private Sub Ultragrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & ".layout"
        Ultragrid1.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)


    End Sub

    ''' <summary>
    ''' Same save-then-reload step as for grid 1, with grid 2 as the source of the shared layout.
    ''' </summary>
    Private Sub Ultragrid2_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid2.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & ".layout"
        Ultragrid2.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)


    End Sub

    ''' <summary>
    ''' Same save-then-reload step, with grid 3 as the source of the shared layout.
    ''' </summary>
    Private Sub Ultragrid3_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid3.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & ".layout"
        Ultragrid3.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)


    End Sub

    ''' <summary>
    ''' The attachment grid writes only its own "a" file, and no other grid reads it, so nothing is
    ''' reloaded.
    ''' </summary>
    Private Sub Ultragrid4_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid4.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & "a.layout"
        Ultragrid4.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

    End Sub

    ''' <summary>
    ''' Same save-then-reload step, with grid 5 as the source; grids 1, 2 and 3 pick up its column
    ''' order.
    ''' </summary>
    Private Sub Ultragrid5_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid5.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid5.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)


    End Sub

    ''' <summary>
    ''' Loads grid 6's "v" layout with the same per-user-then-shared precedence and then attaches a
    ''' filter UI. Because this reads e.Layout, it cannot be called with e = Nothing the way the
    ''' recipient-grid handlers are.
    ''' </summary>
    Private Sub Ultragrid6_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid6.InitializeLayout
        Dim xFile1 As String
        Dim xFile2 As String

        xFile1 = gPath & "\config\" & Me.Name & "v.layout"
        xFile2 = gUserApplPath & "\" & Me.Name & "v.layout"
        '
        ' Layout laden
        '
        If syFunktionen.FileExists(xFile2) Then
            UltraGrid6.DisplayLayout.LoadFromXml(xFile2)
        Else
            If syFunktionen.FileExists(xFile1) Then
                UltraGrid6.DisplayLayout.LoadFromXml(xFile1)
            End If
        End If

        UltraGrid6.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid6.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' A new filter provider is created each time the layout initializes;
        ' FilterUIType.HeaderIcons puts the filter icon into the column headers.
        Dim V As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider

        e.Layout.Override.FilterUIProvider = V
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons


    End Sub

    ''' <summary>
    ''' Saves only grid 6's own "v" file; no other grid reloads it.
    ''' </summary>
    Private Sub Ultragrid6_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid6.AfterColPosChanged
        Dim xFile As String

        xFile = gUserApplPath & "\" & Me.Name & "v.layout"
        UltraGrid6.DisplayLayout.SaveAsXml(xFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

    End Sub

#End Region

#Region "ToolBar Events"
    ''' <summary>
    ''' The code passed here is stored in xSwitch and must match a Case in Adresse_SEL_ADsube_Click
    ''' exactly, or addresses picked in the dialog are not added anywhere.
    ''' </summary>
    Private Sub toNEU_Click(sender As Object, e As System.EventArgs) Handles toNEU.Click
        Verteiler_auswählen("TO")
    End Sub

    Private Sub ccNEU_Click(sender As Object, e As System.EventArgs) Handles ccNEU.Click
        Verteiler_auswählen("CC")
    End Sub

    Private Sub bccNEU_Click(sender As Object, e As System.EventArgs) Handles bccNEU.Click
        Verteiler_auswählen("BCC")
    End Sub

    Private Sub kopNEU_Click(sender As Object, e As System.EventArgs) Handles kopNEU.Click
        Verteiler_auswählen("KOP")
    End Sub

    ''' <summary>
    ''' Attachments use Anhänge_auswählen instead of the recipient dialog.
    ''' </summary>
    Private Sub attNEU_Click(sender As Object, e As System.EventArgs) Handles attNEU.Click
        Anhänge_auswählen()
    End Sub

    ''' <summary>
    ''' ListIndex is used as a position in dTO.Rows, so the grid's list order must correspond to the
    ''' table's row order. DataRow.Delete removes a newly added row outright and only marks a loaded
    ''' row as Deleted.
    ''' </summary>
    Private Sub toDEL_Click(sender As Object, e As System.EventArgs) Handles toDEL.Click
        Dim gRow As DataRow
        If Ultragrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        gRow = dTO.Rows(Ultragrid1.ActiveRow.ListIndex)
        gRow.Delete()


    End Sub

    ''' <summary>
    ''' Same removal as for TO, using grid 2 and dCC.
    ''' </summary>
    Private Sub ccDEL_Click(sender As Object, e As System.EventArgs) Handles ccDEL.Click
        Dim gRow As DataRow
        If Ultragrid2.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        gRow = dCC.Rows(Ultragrid2.ActiveRow.ListIndex)
        gRow.Delete()


    End Sub

    ''' <summary>
    ''' Same removal, using grid 3 and dBCC.
    ''' </summary>
    Private Sub bccDEL_Click(sender As Object, e As System.EventArgs) Handles bccDEL.Click
        Dim gRow As DataRow
        If Ultragrid3.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        gRow = dBCC.Rows(Ultragrid3.ActiveRow.ListIndex)
        gRow.Delete()

    End Sub

    ''' <summary>
    ''' Same removal, using grid 5 and dKOP.
    ''' </summary>
    Private Sub kopDEL_Click(sender As Object, e As System.EventArgs) Handles kopDEL.Click
        Dim gRow As DataRow
        If UltraGrid5.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        gRow = dKOP.Rows(UltraGrid5.ActiveRow.ListIndex)
        gRow.Delete()

    End Sub

    ''' <summary>
    ''' Same removal, using grid 4 and dATT.
    ''' </summary>
    Private Sub attDEL_Click(sender As Object, e As System.EventArgs) Handles attDEL.Click
        Dim gRow As DataRow
        If Ultragrid4.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        gRow = dATT.Rows(Ultragrid4.ActiveRow.ListIndex)
        gRow.Delete()

    End Sub

#End Region

    ''' <summary>
    ''' The Delete key removes the active row the same way as the toolbar button. With no active row
    ''' it returns silently instead of showing a message.
    ''' </summary>
    Private Sub Ultragrid1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Ultragrid1.KeyDown
        If Ultragrid1.ActiveRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                dTO.Rows(Ultragrid1.ActiveRow.ListIndex).Delete()
        End Select
    End Sub

    Private Sub Ultragrid2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Ultragrid2.KeyDown
        If Ultragrid2.ActiveRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                dCC.Rows(Ultragrid2.ActiveRow.ListIndex).Delete()
        End Select
    End Sub

    Private Sub Ultragrid3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Ultragrid3.KeyDown
        If Ultragrid3.ActiveRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                dBCC.Rows(Ultragrid3.ActiveRow.ListIndex).Delete()
        End Select
    End Sub

    Private Sub Ultragrid5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles UltraGrid5.KeyDown
        If UltraGrid5.ActiveRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                dKOP.Rows(UltraGrid5.ActiveRow.ListIndex).Delete()
        End Select
    End Sub

    Private Sub Ultragrid4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Ultragrid4.KeyDown
        If Ultragrid4.ActiveRow Is Nothing Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete
                dATT.Rows(Ultragrid4.ActiveRow.ListIndex).Delete()
        End Select
    End Sub

    ''' <summary>
    ''' Control.MousePosition is in screen coordinates, so only clicks within 670 pixels of the
    ''' form's left edge open the dialog. For example, with the form at Left 100, a click at X 800
    ''' exceeds 770 and is ignored.
    ''' </summary>
    Private Sub Ultragrid1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Ultragrid1.DoubleClick
        If Control.MousePosition.X > Ultragrid1.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("TO")

    End Sub

    ''' <summary>
    ''' Same position test as grid 1; a double-click within range opens the dialog for CC.
    ''' </summary>
    Private Sub Ultragrid2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Ultragrid2.DoubleClick
        If Control.MousePosition.X > Ultragrid2.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("CC")

    End Sub

    ''' <summary>
    ''' Same position test; a double-click within range opens the dialog for BCC.
    ''' </summary>
    Private Sub Ultragrid3_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Ultragrid3.DoubleClick
        If Control.MousePosition.X > Ultragrid3.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("BCC")

    End Sub

    ''' <summary>
    ''' Same position test; a double-click within range opens the dialog for KOP.
    ''' </summary>
    Private Sub Ultragrid5_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid5.DoubleClick
        If Control.MousePosition.X > UltraGrid5.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("KOP")

    End Sub

    ''' <summary>
    ''' On the attachment grid a double-click opens the row's file (column "File") in "VIEW" mode
    ''' instead of opening a selection dialog.
    ''' </summary>
    Private Sub Ultragrid4_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Ultragrid4.DoubleClick
        Dim xRow As DataRow

        If Ultragrid4.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        xRow = dATT.Rows(Ultragrid4.ActiveRow.ListIndex)
        syFunktionen.P_OpenFile(xRow("File"), "VIEW")

    End Sub


    ''' <summary>
    ''' A double-click on a grid 6 row does the same as pressing OK.
    ''' </summary>
    Private Sub UltraGrid6_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid6.DoubleClickRow
        cmdOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' xSwitch must be set before ShowDialog because the selection events fire while the modal
    ''' window is open and read xSwitch to decide the target table. The form is disposed once the
    ''' dialog closes.
    ''' </summary>
    Private Sub Verteiler_auswählen(nType As String)

        xSwitch = nType

        Dim FW As New FormWindow

        Dim w As New eMailversand_Verteiler

        ' The handlers are attached before eMailversand_Verteiler_show runs, so no selection event
        ' can be missed. The current project number and "EMAIL" are passed to the selection
        ' control.
        AddHandler w.e_Adresse_SEL_ADsube_Click, AddressOf Adresse_SEL_ADsube_Click
        AddHandler w.e_Gruppe_SEL_GRPbezeichnung_Click, AddressOf Gruppe_SEL_GRPbezeichnung_Click
        w.eMailversand_Verteiler_show(FW, Nothing, txtProjektnr.Value, "EMAIL")

        ' The window is placed relative to the cursor; for example, a mouse at (500, 400) gives
        ' (565, 265). CalcWindowPos receives the window size before gMousePosX and gMousePosY are
        ' applied with a manual start position.
        gMousePosX = Control.MousePosition.X + 65
        gMousePosY = Control.MousePosition.Y - 135
        syFunktionen.CalcWindowPos(w.Height, w.Width)

        FW.Controls.Add(w)
        FW.Text = "   Verteiler auswählen"
        FW.StartPosition = FormStartPosition.Manual
        FW.Top = gMousePosY
        FW.Left = gMousePosX
        FW.ShowDialog()
        FW.Dispose()

    End Sub

    ''' <summary>
    ''' Receives one picked address through ADRESSE_Args and reloads it by ADadnr. The primary
    ''' e-mail is used unless option PARSY8.x2 is "J" and a second or third address exists; then the
    ''' user chooses and the first choice becomes nAddr. TO, CC and BCC skip an address whose ADNR
    ''' and e-mail are already in the list, while KOP skips any ADNR already present. Only nAddr is
    ''' checked for duplicates; any further chosen addresses are added directly.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click
        Dim v As ADRESSE_Args
        Dim xAddr As New ADRESSE
        Dim nAddr As String
        Dim xRow As DataRow
        Dim x As Long
        Dim xADmail As New ArrayList



        v = CType(e, ADRESSE_Args)
        xAddr = xAddr.Read_ADRESSE(v.ADRESSE_Get.ADadnr, True)
        nAddr = xAddr.ADemail

        ' eMail Adressen anzeigen und selektieren wenn mehr als eine eingetragen ist !

        If Programmoptionen.PARSY8.x2 = "J" And (xAddr._Mail2 <> "" Or xAddr._Mail3 <> "") Then

            ' The list of chosen addresses, w.xAD, is read right after construction, and
            ' xADmail(0) needs at least one entry in it.
            Dim w As New AD_CI_Select_show(xAddr.ADemail, xAddr._Mail2, xAddr._Mail3)
            xADmail = w.xAD
            nAddr = xADmail(0)
        End If

        Select Case xSwitch
            Case "TO"
                Dim xRows_TO() As DataRow
                xRows_TO = dTO.Select("ADNR = " & xAddr.ADadnr & " AND eMail ='" & Replace(nAddr, "'", "''") & "'")
                If xRows_TO.Length > 0 Then Exit Sub


                ' Each new row copies the contact fields from the address. Funktion holds the text
                ' looked up in the FUNKTION code table, not the raw code.
                xRow = dTO.NewRow()
                xRow("ADNR") = xAddr.ADadnr
                xRow("Suchbegriff") = xAddr.ADsube
                xRow("Firma") = xAddr._ADsube
                xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                xRow("Tel-Privat") = xAddr.ADtelp
                xRow("Tel-Firma") = xAddr.ADtelf
                xRow("Mobil Nummer 1") = xAddr.ADmobil1
                xRow("Mobil Nummer 2") = xAddr.ADmobil2
                xRow("eMail") = nAddr
                xRow("Ort") = xAddr.ADort
                dTO.Rows.Add(xRow)

                ' If the user picked three addresses, index 0 went into the row above, and this
                ' loop adds x = 1 and 2 as two more rows with the same contact data.
                If xADmail.Count > 1 Then
                    For x = 1 To xADmail.Count - 1
                        xRow = dTO.NewRow()
                        xRow("ADNR") = xAddr.ADadnr
                        xRow("Suchbegriff") = xAddr.ADsube
                        xRow("Firma") = xAddr._ADsube
                        xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                        xRow("Tel-Privat") = xAddr.ADtelp
                        xRow("Tel-Firma") = xAddr.ADtelf
                        xRow("Mobil Nummer 1") = xAddr.ADmobil1
                        xRow("Mobil Nummer 2") = xAddr.ADmobil2

                        xRow("eMail") = xADmail(x).ToString
                        xRow("Ort") = xAddr.ADort
                        dTO.Rows.Add(xRow)

                    Next
                End If

            ' CC follows the same pattern as TO, with its own duplicate check against dCC.
            Case "CC"

                Dim xRows_CC() As DataRow
                xRows_CC = dCC.Select("ADNR = " & xAddr.ADadnr & " AND eMail ='" & Replace(nAddr, "'", "''") & "'")
                If xRows_CC.Length > 0 Then Exit Sub


                xRow = dCC.NewRow()
                xRow("ADNR") = xAddr.ADadnr
                xRow("Suchbegriff") = xAddr.ADsube
                xRow("Firma") = xAddr._ADsube
                xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                xRow("Tel-Privat") = xAddr.ADtelp
                xRow("Tel-Firma") = xAddr.ADtelf
                xRow("Mobil Nummer 1") = xAddr.ADmobil1
                xRow("Mobil Nummer 2") = xAddr.ADmobil2

                xRow("eMail") = nAddr
                xRow("Ort") = xAddr.ADort
                dCC.Rows.Add(xRow)

                If xADmail.Count > 1 Then
                    For x = 1 To xADmail.Count - 1
                        xRow = dCC.NewRow()
                        xRow("ADNR") = xAddr.ADadnr
                        xRow("Suchbegriff") = xAddr.ADsube
                        xRow("Firma") = xAddr._ADsube
                        xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                        xRow("Tel-Privat") = xAddr.ADtelp
                        xRow("Tel-Firma") = xAddr.ADtelf
                        xRow("Mobil Nummer 1") = xAddr.ADmobil1
                        xRow("Mobil Nummer 2") = xAddr.ADmobil2

                        xRow("eMail") = xADmail(x).ToString
                        xRow("Ort") = xAddr.ADort
                        dCC.Rows.Add(xRow)

                    Next
                End If

            ' BCC follows the same pattern, with its own duplicate check against dBCC.
            Case "BCC"
                Dim xRows_BCC() As DataRow
                xRows_BCC = dBCC.Select("ADNR = " & xAddr.ADadnr & " AND eMail ='" & Replace(nAddr, "'", "''") & "'")
                If xRows_BCC.Length > 0 Then Exit Sub


                xRow = dBCC.NewRow()
                xRow("ADNR") = xAddr.ADadnr
                xRow("Suchbegriff") = xAddr.ADsube
                xRow("Firma") = xAddr._ADsube
                xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                xRow("Tel-Privat") = xAddr.ADtelp
                xRow("Tel-Firma") = xAddr.ADtelf
                xRow("Mobil Nummer 1") = xAddr.ADmobil1
                xRow("Mobil Nummer 2") = xAddr.ADmobil2

                xRow("eMail") = nAddr
                xRow("Ort") = xAddr.ADort
                dBCC.Rows.Add(xRow)

                If xADmail.Count > 1 Then
                    For x = 1 To xADmail.Count - 1
                        xRow = dBCC.NewRow()
                        xRow("ADNR") = xAddr.ADadnr
                        xRow("Suchbegriff") = xAddr.ADsube
                        xRow("Firma") = xAddr._ADsube
                        xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                        xRow("Tel-Privat") = xAddr.ADtelp
                        xRow("Tel-Firma") = xAddr.ADtelf
                        xRow("Mobil Nummer 1") = xAddr.ADmobil1
                        xRow("Mobil Nummer 2") = xAddr.ADmobil2

                        xRow("eMail") = xADmail(x).ToString
                        xRow("Ort") = xAddr.ADort
                        dBCC.Rows.Add(xRow)

                    Next
                End If

            ' The KOP duplicate test filters on ADNR alone, so a contact can appear in this list
            ' only once, whatever its e-mail.
            Case "KOP"
                Dim xRows_KOP() As DataRow
                xRows_KOP = dKOP.Select("ADNR = " & xAddr.ADadnr)
                If xRows_KOP.Length > 0 Then Exit Sub


                xRow = dKOP.NewRow()
                xRow("ADNR") = xAddr.ADadnr
                xRow("Suchbegriff") = xAddr.ADsube
                xRow("Firma") = xAddr._ADsube
                xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                xRow("Tel-Privat") = xAddr.ADtelp
                xRow("Tel-Firma") = xAddr.ADtelf
                xRow("Mobil Nummer 1") = xAddr.ADmobil1
                xRow("Mobil Nummer 2") = xAddr.ADmobil2

                xRow("eMail") = nAddr
                xRow("Ort") = xAddr.ADort
                dKOP.Rows.Add(xRow)

                If xADmail.Count > 1 Then
                    For x = 1 To xADmail.Count - 1
                        xRow = dKOP.NewRow()
                        xRow("ADNR") = xAddr.ADadnr
                        xRow("Suchbegriff") = xAddr.ADsube
                        xRow("Firma") = xAddr._ADsube
                        xRow("Funktion") = A_BO.LadeCodebezeichnung("FUNKTION", xAddr.ADfunktion, "A")
                        xRow("Tel-Privat") = xAddr.ADtelp
                        xRow("Tel-Firma") = xAddr.ADtelf
                        xRow("Mobil Nummer 1") = xAddr.ADmobil1
                        xRow("Mobil Nummer 2") = xAddr.ADmobil2

                        xRow("eMail") = xADmail(x).ToString
                        xRow("Ort") = xAddr.ADort
                        dKOP.Rows.Add(xRow)

                    Next
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Expands a selected group into its members and sends each eligible member through
    ''' Adresse_SEL_ADsube_Click. Rows therefore go to the list named in xSwitch. A member is
    ''' eligible only when both its own GRMnomail and its address's ADnomail are 0.
    ''' </summary>
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click
        Dim v As GRUPPE_Args
        Dim t As Long
        Dim xGruppe As New GRUPPE
        Dim xGRUPPE_MBRListe As New GRUPPE_MBRListe
        Dim xGRUPPE_MBR As New GRUPPE_MBR
        Dim xAddress As New ADRESSE

        Dim Antwort As MsgBoxResult


        v = CType(e, GRUPPE_Args)
        xGruppe = v.GRUPPE_Get
        '
        ' laden der GRUPPE_MBR_Liste !
        '
        xGRUPPE_MBRListe.Load_GRUPPE_MBR_Liste("", "WHERE GRMhgruppe = '" & Replace(xGruppe.GRPhgruppe, "'", "''") & "' AND GRMprojektnr = " & xGruppe.GRPprojektnr & " AND GRMgruppe = '" & Replace(xGruppe.GRPgruppe, "'", "''") & "'", "YES")

        If xGRUPPE_MBRListe.Count_GRUPPE_MBR > 0 Then
            ' Members are fetched by a 1-based index, from 1 to Count_GRUPPE_MBR inclusive.
            For t = 1 To xGRUPPE_MBRListe.Count_GRUPPE_MBR

                xGRUPPE_MBR = xGRUPPE_MBRListe.Get_GRUPPE_MBR(t)
                xAddress = xAddress.Read_ADRESSE(xGRUPPE_MBR.GRMadnr, False)
                Dim ADR_Arg As New ADRESSE_Args(xAddress)
                If xGRUPPE_MBR.GRMnomail = 0 And xAddress.ADnomail = 0 Then
                    ' Antwort starts at its default, which is not Yes, so the first eligible
                    ' member always runs the data-protection check. Once the answer is Yes, the
                    ' check is not repeated for later members.
                    If Antwort <> MsgBoxResult.Yes Then
                        Antwort = A_BO.ADdsgvo_Check(xAddress, True)
                    End If
                    ' Cancel stops the whole loop. No skips only the current member, and the next
                    ' eligible member is asked again. Yes adds this member.
                    If Antwort = MsgBoxResult.Cancel Then Exit For
                    If Antwort = MsgBoxResult.No Then
                    Else : Adresse_SEL_ADsube_Click(sender, ADR_Arg)
                    End If
                End If

            Next
            ' The count shown is the group's total member count, including members that were
            ' skipped, excluded by a no-mail flag or not reached after Cancel.
            MsgBox(xGRUPPE_MBRListe.Count_GRUPPE_MBR & " Adressen wurden verarbeitet", MsgBoxStyle.Information, "Verteiler auswählen")
        End If

    End Sub

End Class
