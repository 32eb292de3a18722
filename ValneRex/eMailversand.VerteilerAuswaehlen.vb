' Keeps the e-mail control's recipient lists (TO, CC, BCC, KOP) and its attachment list in the
' data tables dTO, dCC, dBCC, dKOP and dATT, each shown in its own grid. Project and unit numbers
' come from lookup dialogs, opened by F4 or by the editor buttons. Choosing recipients goes
' through Verteiler_auswählen. It stores the target list code in the class field xSwitch, then
' opens a picker whose address and group events arrive at Adresse_SEL_ADsube_Click and
' Gruppe_SEL_GRPbezeichnung_Click. xSwitch must therefore be set before those events fire. The
' four recipient grids share one saved column layout, and the attachment grid keeps its own.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl


#Region "Form-Funktionen"

    ''' <summary>
    ''' F4 opens the lookup for whichever of the two number fields has focus. The two checks are
    ''' independent. An empty sender and Nothing are passed because neither handler reads its
    ''' arguments. The base result is still returned, so F4 also goes through normal key processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            'Action, when hit F4
            If txtProjektnr.Focused = True Then txtProjektnr_EditorButtonClick("", Nothing)
            If txtEinheitennr.Focused = True Then txtEinheitennr_EditorButtonClick("", Nothing)
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    'Projektnr
    Private Sub txtProjektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtProjektnr.EditorButtonClick

        ' The pointer position is written to the shared globals before the lookup object is
        ' created.
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y

        ' The results are read straight after construction, so the selection happens inside the
        ' constructor. A project number of 0 counts as no choice, and the field and name stay as
        ' they were.
        Dim Projekt = New Projekt_SEL_PJname_show
        If Projekt.ErgPJprojektnr = 0 Then Exit Sub
        txtProjektnr.Value = Projekt.ErgPJprojektnr
        txtPJNAME.Text = Projekt.ErgPJname

    End Sub

    ''' <summary>
    ''' A unit can only be chosen within a project. With no project set, the project lookup opens
    ''' first. If it still yields 0, an error message is shown and nothing else happens.
    ''' </summary>
    Private Sub txtEinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtEinheitennr.EditorButtonClick

        'Projektnr
        If txtProjektnr.Value = 0 Then
            txtProjektnr_EditorButtonClick(Nothing, Nothing)
            If txtProjektnr.Value = 0 Then
                MsgBox("Zuerst muss ein Projekt ausgewählt werden", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in Einheit_EditorButtonClick")
                Exit Sub
            End If
        End If

        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y

        ' The current project number is passed to the unit lookup. The unit field changes only
        ' when ErgButton is "ok", so any other result keeps the old unit.
        Dim Einheit As New Top_SEL_TOPprojektnr_show(txtProjektnr.Value, "")

        If Einheit.ErgButton = "ok" Then
            txtEinheitennr.Value = Einheit.ErgTOPeinheitennr
        End If

    End Sub

    ''' <summary>
    ''' The project name is refreshed from the field's Text when focus leaves it. A number typed by
    ''' hand therefore updates txtPJNAME as well, not just one picked in the lookup.
    ''' </summary>
    Private Sub txtProjektnr_Leave(sender As Object, e As EventArgs) Handles txtProjektnr.Leave
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtProjektnr.Text)
    End Sub

#End Region

#Region "Grid-Funktionen"
    ''' <summary>
    ''' The per-user file under gUserApplPath (held in Default_Pfad) is tried before the shared file
    ''' under gPath\config (held in Pfad). If neither file exists, the grid keeps its designed
    ''' layout.
    ''' </summary>
    Private Sub Ultragrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        Dim Pfad As String
        Dim Default_Pfad As String
        Pfad = gPath & "\config\" & Name & ".layout"
        Default_Pfad = gUserApplPath & "\" & Name & ".layout"
        If FileExists(Default_Pfad) = True Then
            Ultragrid1.DisplayLayout.LoadFromXml(Default_Pfad)
        Else
            If FileExists(Pfad) = True Then
                Ultragrid1.DisplayLayout.LoadFromXml(Pfad)
            End If
        End If

        ' These appearances are set after loading, so they win over whatever the layout file
        ' contains.
        Ultragrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow


    End Sub


    ''' <summary>
    ''' The file name is Name &amp; ".layout", the same as for Ultragrid1, so the TO, CC, BCC and
    ''' KOP grids all read one common layout.
    ''' </summary>
    Private Sub Ultragrid2_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid2.InitializeLayout
        Dim Pfad As String
        Dim Default_Pfad As String
        Pfad = gPath & "\config\" & Name & ".layout"
        Default_Pfad = gUserApplPath & "\" & Name & ".layout"
        If FileExists(Default_Pfad) = True Then
            Ultragrid2.DisplayLayout.LoadFromXml(Default_Pfad)
        Else
            If FileExists(Pfad) = True Then
                Ultragrid2.DisplayLayout.LoadFromXml(Pfad)
            End If
        End If

        Ultragrid2.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid2.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    Private Sub Ultragrid3_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid3.InitializeLayout
        Dim Pfad As String
        Dim Default_Pfad As String
        Pfad = gPath & "\config\" & Name & ".layout"
        Default_Pfad = gUserApplPath & "\" & Name & ".layout"
        If FileExists(Default_Pfad) = True Then
            Ultragrid3.DisplayLayout.LoadFromXml(Default_Pfad)
        Else
            If FileExists(Pfad) = True Then
                Ultragrid3.DisplayLayout.LoadFromXml(Pfad)
            End If
        End If

        Ultragrid3.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid3.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    ''' <summary>
    ''' The KOP grid follows the same load order and uses the same shared recipient layout file.
    ''' </summary>
    Private Sub Ultragrid5_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid5.InitializeLayout
        Dim Pfad As String
        Dim Default_Pfad As String
        Pfad = gPath & "\config\" & Name & ".layout"
        Default_Pfad = gUserApplPath & "\" & Name & ".layout"
        If FileExists(Default_Pfad) = True Then
            UltraGrid5.DisplayLayout.LoadFromXml(Default_Pfad)
        Else
            If FileExists(Pfad) = True Then
                UltraGrid5.DisplayLayout.LoadFromXml(Pfad)
            End If
        End If

        UltraGrid5.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid5.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub

    ''' <summary>
    ''' The Suchbegriff cell of each KOP row is shown in italics. The grid's data must contain a
    ''' column with that key.
    ''' </summary>
    Private Sub UltraGrid5_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid5.InitializeRow

        e.Row.Cells("Suchbegriff").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

    End Sub

    ''' <summary>
    ''' The attachment grid uses the suffix "a.layout", so its columns are saved and loaded apart
    ''' from the recipient grids.
    ''' </summary>
    Private Sub Ultragrid4_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid4.InitializeLayout
        Dim Pfad As String
        Dim Default_Pfad As String
        Pfad = gPath & "\config\" & Name & "a.layout"
        Default_Pfad = gUserApplPath & "\" & Name & "a.layout"
        If FileExists(Default_Pfad) = True Then
            Ultragrid4.DisplayLayout.LoadFromXml(Default_Pfad)
        Else
            If FileExists(Pfad) = True Then
                Ultragrid4.DisplayLayout.LoadFromXml(Pfad)
            End If
        End If

        Ultragrid4.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Ultragrid4.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

    End Sub


    ''' <summary>
    ''' After a column move, this grid's layout (without data) is written to the per-user file. The
    ''' other three recipient grids are then re-initialised, which reloads that file. Example:
    ''' moving the eMail column in TO writes Name.layout, and CC, BCC and KOP then show the same
    ''' order. Nothing can be passed as e because the init handlers never read it.
    ''' </summary>
    Private Sub Ultragrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged

        Dim xDataPath As String
        xDataPath = gUserApplPath & "\" & Name & ".layout"
        Ultragrid1.DisplayLayout.SaveAsXml(xDataPath, Infragistics.Win.UltraWinGrid.PropertyCategories.AllExceptData)
        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)

    End Sub
    ''' <summary>
    ''' Same save-and-sync as for TO: CC saves the shared file, then TO, BCC and KOP reload it.
    ''' </summary>
    Private Sub Ultragrid2_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid2.AfterColPosChanged

        Dim xDataPath As String
        xDataPath = gUserApplPath & "\" & Name & ".layout"
        Ultragrid2.DisplayLayout.SaveAsXml(xDataPath, Infragistics.Win.UltraWinGrid.PropertyCategories.AllExceptData)
        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)

    End Sub
    Private Sub Ultragrid3_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid3.AfterColPosChanged

        Dim xDataPath As String
        xDataPath = gUserApplPath & "\" & Name & ".layout"
        Ultragrid3.DisplayLayout.SaveAsXml(xDataPath, Infragistics.Win.UltraWinGrid.PropertyCategories.AllExceptData)
        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid5_InitializeLayout(sender, Nothing)

    End Sub
    ''' <summary>
    ''' KOP saves the shared file, then the TO, CC and BCC grids reload it.
    ''' </summary>
    Private Sub Ultragrid5_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid5.AfterColPosChanged


        Dim xDataPath As String
        xDataPath = gUserApplPath & "\" & Name & ".layout"
        UltraGrid5.DisplayLayout.SaveAsXml(xDataPath, Infragistics.Win.UltraWinGrid.PropertyCategories.AllExceptData)
        Ultragrid1_InitializeLayout(sender, Nothing)
        Ultragrid2_InitializeLayout(sender, Nothing)
        Ultragrid3_InitializeLayout(sender, Nothing)

    End Sub

    ''' <summary>
    ''' Only the attachment grid reads "a.layout", so no other grid needs reloading here.
    ''' </summary>
    Private Sub Ultragrid4_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid4.AfterColPosChanged


        Dim xDataPath As String
        xDataPath = gUserApplPath & "\" & Name & "a.layout"
        Ultragrid4.DisplayLayout.SaveAsXml(xDataPath, Infragistics.Win.UltraWinGrid.PropertyCategories.AllExceptData)

    End Sub

#End Region


#Region "Datenbank-Funktionen"

    ''' <summary>
    ''' Each add button passes its list code. Verteiler_auswählen stores the code, and it later
    ''' picks the table that receives the addresses.
    ''' </summary>
    Private Sub toNEU_Click(sender As Object, e As EventArgs) Handles toNEU.Click
        Verteiler_auswählen("TO")
    End Sub
    Private Sub ccNEU_Click(sender As Object, e As EventArgs) Handles ccNEU.Click
        Verteiler_auswählen("CC")
    End Sub

    Private Sub bccNEU_Click(sender As Object, e As EventArgs) Handles bccNEU.Click
        Verteiler_auswählen("BCC")
    End Sub

    Private Sub kopNEU_Click(sender As Object, e As EventArgs) Handles kopNEU.Click
        Verteiler_auswählen("KOP")
    End Sub

    ''' <summary>
    ''' Attachments are added through Anhänge_auswählen, not through the recipient picker.
    ''' </summary>
    Private Sub attNEU_Click(sender As Object, e As EventArgs) Handles attNEU.Click
        Anhänge_auswählen()
    End Sub

    ''' <summary>
    ''' The grid row's ListIndex is used as the index into dTO.Rows, which assumes the grid lists
    ''' rows in table order. DataRow.Delete removes a row added in this session outright and only
    ''' marks a loaded row as deleted.
    ''' </summary>
    Private Sub toDEL_Click(sender As Object, e As EventArgs) Handles toDEL.Click
        If Ultragrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        dTO.Rows.Item(Ultragrid1.ActiveRow.ListIndex).Delete()
    End Sub

    Private Sub ccDEL_Click(sender As Object, e As EventArgs) Handles ccDEL.Click
        If Ultragrid2.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        dCC.Rows.Item(Ultragrid2.ActiveRow.ListIndex).Delete()
    End Sub

    Private Sub bccDEL_Click(sender As Object, e As EventArgs) Handles bccDEL.Click
        If Ultragrid3.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        dBCC.Rows.Item(Ultragrid3.ActiveRow.ListIndex).Delete()
    End Sub

    Private Sub kopDEL_Click(sender As Object, e As EventArgs) Handles kopDEL.Click
        If UltraGrid5.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        dKOP.Rows.Item(UltraGrid5.ActiveRow.ListIndex).Delete()
    End Sub

    Private Sub attDEL_Click(sender As Object, e As EventArgs) Handles attDEL.Click
        If Ultragrid4.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        dATT.Rows.Item(Ultragrid4.ActiveRow.ListIndex).Delete()
    End Sub

    ''' <summary>
    ''' The Delete key removes the active row just like the toolbar button. With no active row it
    ''' does nothing and shows no message.
    ''' </summary>
    Private Sub Ultragrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles Ultragrid1.KeyDown
        'DEL
        If Ultragrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            dTO.Rows.Item(Ultragrid1.ActiveRow.ListIndex).Delete()
        End If

    End Sub

    Private Sub Ultragrid2_KeyDown(sender As Object, e As KeyEventArgs) Handles Ultragrid2.KeyDown
        'DEL
        If Ultragrid2.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            dCC.Rows.Item(Ultragrid2.ActiveRow.ListIndex).Delete()
        End If

    End Sub

    Private Sub Ultragrid3_KeyDown(sender As Object, e As KeyEventArgs) Handles Ultragrid3.KeyDown
        'DEL
        If Ultragrid3.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            dBCC.Rows.Item(Ultragrid3.ActiveRow.ListIndex).Delete()
        End If

    End Sub

    Private Sub Ultragrid4_KeyDown(sender As Object, e As KeyEventArgs) Handles Ultragrid4.KeyDown
        'DEL
        If Ultragrid4.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            dATT.Rows.Item(Ultragrid4.ActiveRow.ListIndex).Delete()
        End If

    End Sub

    Private Sub Ultragrid5_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid5.KeyDown
        'DEL
        If UltraGrid5.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            dKOP.Rows.Item(UltraGrid5.ActiveRow.ListIndex).Delete()
        End If

    End Sub

    ''' <summary>
    ''' The picker does not open when the pointer is more than 670 px right of the form's left edge,
    ''' both in screen coordinates. Example: with the form at Left 200, a double-click at X 900
    ''' exceeds 870 and is ignored.
    ''' </summary>
    Private Sub Ultragrid1_DoubleClick(sender As Object, e As EventArgs) Handles Ultragrid1.DoubleClick

        If Control.MousePosition.X > Ultragrid1.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("TO")
    End Sub

    Private Sub Ultragrid2_DoubleClick(sender As Object, e As EventArgs) Handles Ultragrid2.DoubleClick

        If Control.MousePosition.X > Ultragrid2.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("CC")
    End Sub

    Private Sub Ultragrid3_DoubleClick(sender As Object, e As EventArgs) Handles Ultragrid3.DoubleClick

        If Control.MousePosition.X > Ultragrid3.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("BCC")
    End Sub

    Private Sub Ultragrid5_DoubleClick(sender As Object, e As EventArgs) Handles UltraGrid5.DoubleClick

        If Control.MousePosition.X > UltraGrid5.FindForm.Left + 670 Then Exit Sub

        Verteiler_auswählen("KOP")
    End Sub


    ''' <summary>
    ''' Double-clicking an attachment opens its file in "VIEW" mode. The path is written back to the
    ''' File column after the call, so any change P_OpenFile makes to xPath through a ByRef
    ''' parameter reaches the table.
    ''' </summary>
    Private Sub Ultragrid4_DoubleClick(sender As Object, e As EventArgs) Handles Ultragrid4.DoubleClick

        If Ultragrid4.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If

        'Datei Anschauen--------------------------------------------------------------------------
        Dim xdRow As DataRow
        Dim xPath As String
        Dim xViewMode As String
        xdRow = dATT.Rows.Item(Ultragrid4.ActiveRow.ListIndex)
        xPath = xdRow.Item("File")
        xViewMode = "VIEW"
        P_OpenFile(xPath, xViewMode)
        xdRow.Item("File") = xPath


    End Sub

#End Region


#Region "Verteiler auswählen"
    ''' <summary>
    ''' xSwitch is a class field and is not cleared afterwards. Every later address event, including
    ''' those from AdresseSELev and GruppeSELev, goes to the list chosen most recently here.
    ''' </summary>
    Private Sub Verteiler_auswählen(nType As String)

        xSwitch = nType
        Dim xFW As FormWindow
        Dim xeMailVerteiler As eMailversand_Verteiler
        xFW = New FormWindow
        xeMailVerteiler = New eMailversand_Verteiler
        ' The handlers are attached before the modal dialog opens, so each selection made while it
        ' is open lands in this control at once.
        AddHandler xeMailVerteiler.e_Adresse_SEL_ADsube_Click, AddressOf Adresse_SEL_ADsube_Click
        AddHandler xeMailVerteiler.e_Gruppe_SEL_GRPbezeichnung_Click, AddressOf Gruppe_SEL_GRPbezeichnung_Click
        xFW.Controls.Add(xeMailVerteiler)
        ' The current project number is handed to the picker.
        xeMailVerteiler.eMailversand_Verteiler_show(xFW, Nothing, txtProjektnr.Value)
        ' The window is placed 65 px right of and 135 px above the pointer. The globals are
        ' overwritten with these shifted values.
        gMousePosX = Control.MousePosition.X + 65
        gMousePosY = Control.MousePosition.Y - 135
        xFW.Text = "   Verteiler auswählen"
        ' Top and Left only take effect when the start position is Manual.
        xFW.StartPosition = FormStartPosition.Manual
        xFW.Top = gMousePosY
        xFW.Left = gMousePosX
        ' ShowDialog blocks until the picker closes. Only then is the host window disposed, taking
        ' the picker control with it.
        xFW.ShowDialog()
        xFW.Dispose()

    End Sub

    ''' <summary>
    ''' e must be an ADRESSE_Args, because the assignment to ARGS converts it at run time. The
    ''' address is added to the table chosen by xSwitch. Any other xSwitch value adds nothing.
    ''' </summary>
    Public Sub Adresse_SEL_ADsube_Click(sender As Object, e As EventArgs) Handles AdresseSELev.Adresse_SEL_ADsube_Click
        Dim ARGS As ADRESSE_Args
        Dim xADRESSE As New GBO.ADRESSE
        ARGS = e
        xADRESSE = ARGS.ADRESSE_Get

        Select Case xSwitch

            Case "TO"
                Dim xFind() As DataRow
                ' Duplicates are rejected by address number. Example: ADadnr 4711 builds the
                ' filter "ADNR = 4711", and any current match ends the method without a change.
                ' Select skips rows marked deleted, so an address removed earlier can be added
                ' again.
                xFind = dTO.Select("ADNR = " & xADRESSE.ADadnr)

                If xFind.Length > 0 Then
                    Exit Sub
                Else
                    Dim xRow As DataRow
                    xRow = dTO.NewRow
                    xRow("ADNR") = xADRESSE.ADadnr
                    xRow("Suchbegriff") = xADRESSE.ADsube
                    ' Firma takes _ADsube, a separate property from the ADsube used for
                    ' Suchbegriff.
                    xRow("Firma") = xADRESSE._ADsube
                    ' The stored function code is turned into its description from the "FUNKTION"
                    ' code category before being written.
                    xRow("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", xADRESSE.ADfunktion, "A")
                    xRow("Tel-Privat") = xADRESSE.ADtelp
                    xRow("Fax-Privat") = xADRESSE.ADfaxp
                    xRow("Tel-Firma") = xADRESSE.ADtelf
                    xRow("Fax-Firma") = xADRESSE.ADfaxf
                    xRow("Mobil Nummer 1") = xADRESSE.ADmobil1
                    xRow("Mobil Nummer 2") = xADRESSE.ADmobil2
                    xRow("eMail") = xADRESSE.ADemail
                    xRow("Ort") = xADRESSE.ADort
                    dTO.Rows.Add(xRow)
                    Exit Sub
                End If



            ' CC uses the same duplicate check and column mapping as TO, against dCC.
            Case "CC"
                Dim xFind() As DataRow
                xFind = dCC.Select("ADNR = " & xADRESSE.ADadnr)

                If xFind.Length > 0 Then
                    Exit Sub
                Else
                    Dim xRow As DataRow
                    xRow = dCC.NewRow
                    xRow("ADNR") = xADRESSE.ADadnr
                    xRow("Suchbegriff") = xADRESSE.ADsube
                    xRow("Firma") = xADRESSE._ADsube
                    xRow("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", xADRESSE.ADfunktion, "A")
                    xRow("Tel-Privat") = xADRESSE.ADtelp
                    xRow("Fax-Privat") = xADRESSE.ADfaxp
                    xRow("Tel-Firma") = xADRESSE.ADtelf
                    xRow("Fax-Firma") = xADRESSE.ADfaxf
                    xRow("Mobil Nummer 1") = xADRESSE.ADmobil1
                    xRow("Mobil Nummer 2") = xADRESSE.ADmobil2
                    xRow("eMail") = xADRESSE.ADemail
                    xRow("Ort") = xADRESSE.ADort
                    dCC.Rows.Add(xRow)
                    Exit Sub
                End If


            ' BCC uses the same duplicate check and column mapping, against dBCC.
            Case "BCC"
                Dim xFind() As DataRow
                xFind = dBCC.Select("ADNR = " & xADRESSE.ADadnr)

                If xFind.Length > 0 Then
                    Exit Sub
                Else
                    Dim xRow As DataRow
                    xRow = dBCC.NewRow
                    xRow("ADNR") = xADRESSE.ADadnr
                    xRow("Suchbegriff") = xADRESSE.ADsube
                    xRow("Firma") = xADRESSE._ADsube
                    xRow("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", xADRESSE.ADfunktion, "A")
                    xRow("Tel-Privat") = xADRESSE.ADtelp
                    xRow("Fax-Privat") = xADRESSE.ADfaxp
                    xRow("Tel-Firma") = xADRESSE.ADtelf
                    xRow("Fax-Firma") = xADRESSE.ADfaxf
                    xRow("Mobil Nummer 1") = xADRESSE.ADmobil1
                    xRow("Mobil Nummer 2") = xADRESSE.ADmobil2
                    xRow("eMail") = xADRESSE.ADemail
                    xRow("Ort") = xADRESSE.ADort
                    dBCC.Rows.Add(xRow)
                    Exit Sub
                End If


            ' KOP uses the same duplicate check and column mapping, against dKOP, the table behind
            ' the italic Suchbegriff grid.
            Case "KOP"
                Dim xFind() As DataRow
                xFind = dKOP.Select("ADNR = " & xADRESSE.ADadnr)

                If xFind.Length > 0 Then
                    Exit Sub
                Else
                    Dim xRow As DataRow
                    xRow = dKOP.NewRow
                    xRow("ADNR") = xADRESSE.ADadnr
                    xRow("Suchbegriff") = xADRESSE.ADsube
                    xRow("Firma") = xADRESSE._ADsube
                    xRow("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", xADRESSE.ADfunktion, "A")
                    xRow("Tel-Privat") = xADRESSE.ADtelp
                    xRow("Fax-Privat") = xADRESSE.ADfaxp
                    xRow("Tel-Firma") = xADRESSE.ADtelf
                    xRow("Fax-Firma") = xADRESSE.ADfaxf
                    xRow("Mobil Nummer 1") = xADRESSE.ADmobil1
                    xRow("Mobil Nummer 2") = xADRESSE.ADmobil2
                    xRow("eMail") = xADRESSE.ADemail
                    xRow("Ort") = xADRESSE.ADort
                    dKOP.Rows.Add(xRow)
                    Exit Sub
                End If

        End Select 'TO, CC, BCC, KOP
    End Sub

    ''' <summary>
    ''' A group is expanded into its members, and each member goes through the single-address
    ''' handler. The duplicate check and xSwitch therefore apply to each member as they do to a
    ''' single pick.
    ''' </summary>
    Public Sub Gruppe_SEL_GRPbezeichnung_Click(sender As Object, e As EventArgs) Handles GruppeSELev.Gruppe_SEL_GRPbezeichnung_Click

        Dim ARGS As GRUPPE_Args
        Dim xGRUPPE As New GBO.GRUPPE
        Dim xGRUPPE_MBRLISTE As New GBO.GRUPPE_MBRListe
        Dim xGRUPPE_MBR As New GBO.GRUPPE_MBR
        Dim xADRESSE As New GBO.ADRESSE
        Dim xC As Long

        ARGS = e
        xGRUPPE = ARGS.GRUPPE_Get

        ' Members are loaded by project number, group and hgruppe. Single quotes in the two text
        ' keys are doubled so the SQL string literals stay intact. The project number is joined
        ' without quotes.
        xGRUPPE_MBRLISTE.Load_GRUPPE_MBR_Liste("", "WHERE GRMprojektnr = " & xGRUPPE.GRPprojektnr & " AND GRMgruppe = '" & Replace(xGRUPPE.GRPgruppe, "'", "''") & "' AND GRMhgruppe = '" & Replace(xGRUPPE.GRPhgruppe, "'", "''") & "'", "YES")
        If xGRUPPE_MBRLISTE.Count_GRUPPE_MBR > 0 Then

            ' The member list is read with 1-based indexes, from 1 to Count_GRUPPE_MBR.
            For xC = 1 To xGRUPPE_MBRLISTE.Count_GRUPPE_MBR

                xGRUPPE_MBR = xGRUPPE_MBRLISTE.Get_GRUPPE_MBR(xC)
                xADRESSE = GBO.ADRESSE.Read_ADRESSE(xGRUPPE_MBR.GRMadnr, False)

                Dim xAdresseArgs As ADRESSE_Args
                xAdresseArgs = New ADRESSE_Args(xADRESSE)

                ' A fresh ADRESSE_Args wraps each member's address, so the handler receives the
                ' same argument type it gets from the picker.
                Adresse_SEL_ADsube_Click(sender, xAdresseArgs)

            Next
            ' The reported number is the member count, so it includes members skipped as
            ' duplicates. An empty group shows no message at all.
            MsgBox(xGRUPPE_MBRLISTE.Count_GRUPPE_MBR & " Adressen wurden verarbeitet", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Verteiler auswählen")

        End If


    End Sub
#End Region

End Class
