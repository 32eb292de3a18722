' Rebuilds two popup menus of the control's toolbar each time InitLayout runs: "Dokumente" and
' "GFALL". Buttons left from an earlier run are removed by key prefix. New buttons are then
' created from a code table, from the document list of the current project number, and from
' business cases loaded for the project and the area field. Each button is first added to the
' toolbar's tool collection and then referenced in its menu by the same key, so keys must stay
' unique within the toolbar. Each menu has its own Try block, so a failure in the first does not
' stop the second.
Partial Public Class Top_LST_TOPprojektnr
	Inherits System.Windows.Forms.UserControl

#Region "Layout"


    Public Sub InitLayout()
        ' Aufbau der Toolbar pro TOPprojektnr

        'Dokumente
        Try

            Dim cMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("Dokumente")
            Dim cToolTMP As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim tTmp As New DataTable
            Dim iCount As Integer

            iCount = Toolbar.Tools.Count
            ' Walks backwards so that RemoveAt does not shift indices still to be visited.
            ' Removing every "E:" key first lets the same keys be added again without a clash.
            For i As Integer = iCount To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("E:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next

            cMenu.Tools.Clear()
            ' The menu stays hidden until at least one entry is added.
            cMenu.SharedProps.Visible = False


            tTmp = GBO.A_BO.LadeCodetabelle2("TOPDOKUMENTE")

            If tTmp.Rows.Count > 0 Then
                For i As Integer = 1 To tTmp.Rows.Count

                    ' Rows whose CodeText3 is "M" are skipped, but the key still uses the row
                    ' position i, so keys can have gaps, for example E:1 and E:3.
                    If tTmp.Rows(i - 1)("CodeText3") <> "M" Then

                        cToolTMP = New Infragistics.Win.UltraWinToolbars.ButtonTool("E:" & i.ToString)

                        cToolTMP.SharedProps.Caption = tTmp.Rows(i - 1)("CodeText")
                        cToolTMP.SharedProps.AccessibleName = tTmp.Rows(i - 1)("CodeText2")

                        ' Code-table entries reuse the menu's own small icon.
                        cToolTMP.SharedProps.AppearancesSmall.Appearance.Image = cMenu.SharedProps.AppearancesSmall.Appearance.Image

                        Toolbar.Tools.Add(cToolTMP)
                        cMenu.Tools.AddTool("E:" & i.ToString)

                    End If
                Next

                cMenu.SharedProps.Visible = (cMenu.Tools.Count > 0)

            End If


            Dim cDoklisteTMP As New GBO.DOKVLListe
            ' Without a project number the list stays empty, and the loop below adds nothing.
            If (lTOPprojektnr <> Nothing) Then
                cDoklisteTMP.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & lTOPprojektnr & " AND DVLbereich = 'ZTD'")
            End If

            ' Numbering continues after the code table's row count. With 3 code rows, the first
            ' project document gets key E:4, which cannot clash with the keys above.
            iCount = tTmp.Rows.Count
            For i As Integer = 1 To cDoklisteTMP.Count_DOKVL
                iCount += 1
                cToolTMP = New Infragistics.Win.UltraWinToolbars.ButtonTool("E:" & iCount.ToString)
                cToolTMP.SharedProps.Caption = cDoklisteTMP.Get_DOKVL(i).DVLbezeichnung
                cToolTMP.SharedProps.AccessibleName = cDoklisteTMP.Get_DOKVL(i).DVLfile

                Dim strTMP As String = cDoklisteTMP.Get_DOKVL(i).DVLfile


                ' The icon is chosen by the text after the last dot. For a name without a dot,
                ' LastIndexOf gives -1, so the whole name is passed.
                cToolTMP.SharedProps.AppearancesSmall.Appearance.Image = VELLENIA.syFunktionen.GetFileIcon(strTMP.Substring(strTMP.LastIndexOf(".") + 1))
                Toolbar.Tools.Add(cToolTMP)
                cMenu.Tools.AddTool("E:" & iCount.ToString)
            Next

            ' This only ever shows the menu, so the visibility set earlier from the code table is
            ' kept when the project list adds nothing.
            If cMenu.Tools.Count > 0 Then
                cMenu.SharedProps.Visible = True
            End If


        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try


        'Geschäftsfälle
        Try
            Dim cMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL")
            Dim cTool As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim tTemp As New DataTable
            Dim iCount As Integer

            iCount = Toolbar.Tools.Count
            For i As Integer = iCount To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next

            ' Unlike "Dokumente", this menu is never hidden, because it always receives at least
            ' one entry.
            cMenu.Tools.Clear()

            tTemp = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("ET", lTOPprojektnr, txtBereich.Value)


            If (tTemp.Rows.Count > 0) Then
                For i As Integer = 1 To tTemp.Rows.Count
                    cTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & i.ToString)
                    cTool.SharedProps.Caption = tTemp.Rows(i - 1)("Bezeichnung")
                    cTool.SharedProps.AccessibleName = tTemp.Rows(i - 1)("Vorlage")
                    ' The row's template and category travel with the button in AccessibleName and
                    ' Tag.
                    cTool.SharedProps.Tag = tTemp.Rows(i - 1)("Kategorie")

                    Dim strTMP As String = tTemp.Rows(i - 1)("Vorlagedokument").ToString


                    cTool.SharedProps.AppearancesSmall.Appearance.Image = VELLENIA.syFunktionen.GetFileIcon(strTMP.Substring(strTMP.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(cTool)
                    cMenu.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                ' When no business cases are found, a single placeholder entry with key G:X is
                ' shown instead of an empty menu.
                cTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & "X")
                cTool.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(cTool)
                cMenu.Tools.AddTool("G:" & "X")
            End If

        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")

        End Try


    End Sub


#End Region


End Class
