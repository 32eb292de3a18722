' Builds the business-case and document menus of a contract list, and turns clicks on its grid
' rows into either a selection event or an edit. InitLayout fills the GFALL popup from
' business-case templates loaded for the current project and area, plus document templates MV2 to
' MV9, sorted into Mieter, Vermieter, Hausverwaltung and Sonstige submenus. A single click is not
' handled at once: it starts the BackgroundWorker, which waits 250 ms, and only if no double click
' cancels it does the completed handler select the contract. A double click opens the record for
' update unless the DocumentClick flag shows that the MV cell opened a linked document instead.
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class Mvertrag_LST_MVKvertragsnr
  Inherits UserControl

  'Event wird aufgerufen, wenn die gridliste geladen ist und auf die Listenpos geklickt wird

#Region "PROPERTIES Variablen,Arrays Deklarierung"

  ''' <summary>
  ''' Delays single-click handling so that a following double click can cancel it; cancellation must
  ''' be enabled for CancelAsync to be allowed.
  ''' </summary>
  Private WithEvents bw As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}

#End Region

#Region "LAYOUT"
  Public Sub InitLayout()
    Try
      Dim aktTool As Integer
      Dim tl_Geschäftsfälle As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL")
      Dim tl_Mieter As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL-Mieter")
      Dim tl_Vermieter As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL-Vermieter")
      Dim tl_Hausverwaltung As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL-Hausverwaltung")
      Dim tl_Sonstige As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL-Sonstige")
      Dim tl_Dokumente As Infragistics.Win.UltraWinToolbars.PopupMenuTool = Toolbar.Tools("DOKUMENTE")
      Dim dtVorlagen As New DataTable

      'Geschäftsfall-Tools entfernen
      For aktTool = Toolbar.Tools.Count To 1 Step -1
        ' Counting down keeps the indexes still to be visited valid after RemoveAt, so tools from
        ' the previous build are dropped and a rebuild does not collide on the same keys.
        If Toolbar.Tools(aktTool - 1).Key.StartsWith("G:") Then Toolbar.Tools.RemoveAt(aktTool - 1)
      Next

      'Dokument-Tools entfernen
      For aktTool = Toolbar.Tools.Count To 1 Step -1
        If Toolbar.Tools(aktTool - 1).Key.StartsWith("D:") Then Toolbar.Tools.RemoveAt(aktTool - 1)
      Next
      tl_Geschäftsfälle.Tools.Clear()
      tl_Mieter.Tools.Clear()
      tl_Vermieter.Tools.Clear()
      tl_Hausverwaltung.Tools.Clear()
      tl_Sonstige.Tools.Clear()
      ' An empty table skips the loop, so only document templates or the placeholder can fill the
      ' menu.
      dtVorlagen = A_BO.LadeGeschäftsfälle_Kontextmenü("EV", lMVKprojektnr, txtBereich.Value)
      If dtVorlagen.Rows.Count > 0 Then
        For aktTool = 1 To dtVorlagen.Rows.Count
          ' Keys are 1-based row positions, so the third row becomes "G:3".
          Dim aktTool_GFALL As New Infragistics.Win.UltraWinToolbars.ButtonTool("G:" & aktTool.ToString)
          Dim sBez As String
          ' A two-character prefix such as "M:" selects the submenu. "M: Kündigung" gives the
          ' caption "Kündigung" and the Tag "Kategorie|M", while a name without a colon keeps its
          ' full caption and the Tag ends in "|X".
          Dim sPrefix As String = dtVorlagen.Rows(aktTool - 1)("Bezeichnung").ToString.Substring(0, 2)
          If sPrefix.EndsWith(":") Then
            sBez = Trim(dtVorlagen.Rows(aktTool - 1)("Bezeichnung").ToString.Substring(2)) '1. 2 Zeichen abschneiden dann trimmen
            aktTool_GFALL.SharedProps.Tag = dtVorlagen.Rows(aktTool - 1)("Kategorie") & "|" & sPrefix.Substring(0, 1)
          Else
            sBez = dtVorlagen.Rows(aktTool - 1)("Bezeichnung")
            aktTool_GFALL.SharedProps.Tag = dtVorlagen.Rows(aktTool - 1)("Kategorie") & "|X"
          End If

          aktTool_GFALL.SharedProps.Caption = sBez
          aktTool_GFALL.SharedProps.AccessibleName = dtVorlagen.Rows(aktTool - 1)("Vorlage")

          'Dokumentsymbol aus Store anhand des Suffix setzen
          Dim sVorlagedokument As String
          sVorlagedokument = dtVorlagen.Rows(aktTool - 1)("Vorlagedokument").ToString
          ' The icon is chosen by the text after the last dot, so "brief.docx" passes "docx"; with
          ' no dot, LastIndexOf gives -1 and the whole name is passed.
          aktTool_GFALL.SharedProps.AppearancesSmall.Appearance.Image = GetFileIcon(sVorlagedokument.Substring(sVorlagedokument.LastIndexOf(".") + 1))
          Toolbar.Tools.Add(aktTool_GFALL)
          ' Prefixes other than M:, V: and H: add the tool to the toolbar but to no submenu,
          ' unlike documents, which fall back to Sonstige.
          Select Case sPrefix
            Case "M:"
              tl_Mieter.Tools.AddTool("G:" & aktTool.ToString)
            Case "V:"
              tl_Vermieter.Tools.AddTool("G:" & aktTool.ToString)
            Case "H:"
              tl_Hausverwaltung.Tools.AddTool("G:" & aktTool.ToString)
          End Select
        Next
      End If

      ' Looks up fixed template codes "MV2" through "MV9" in the VORLAGEN code table.
      For aktTool = 2 To 9
        Dim cpo As New CODE_POS
        Dim sBezeichnung As String = ""
        Dim sProgramm As String = ""
        Dim sDokumentart As String = ""
        Dim sTyp As String = ""

        cpo = cpo.Read_CODE_POS("VORLAGEN", "MV" & aktTool)
        If cpo IsNot Nothing Then
          ' Entries whose CTPloek is "*" are skipped, because their texts stay empty.
          If cpo.CTPloek <> "*" Then
            sProgramm = cpo.CTPtxt1
            sBezeichnung = cpo.CTPtxt2
            sTyp = cpo.CTPtxt3
            sDokumentart = cpo.CTPtxt6
            Dim cdokvl As New GBO.DOKVL

            'Überschreiben, wenn zugewiesen
            cdokvl = cdokvl.Read_DOKVL_Bereich(lMVKprojektnr, "MV" & aktTool)
            ' A project-specific DOKVL entry replaces the caption and file only when it names a
            ' file; type and document kind always come from the code table.
            If cdokvl IsNot Nothing Then
              If cdokvl.DVLfile <> "" Then
                sBezeichnung = cdokvl.DVLbezeichnung
                sProgramm = cdokvl.DVLfile
              End If
            End If
          End If
        End If
        ' Without a caption no tool is created for this code.
        If sBezeichnung = "" Then Continue For

        If sDokumentart = "Y" Then
          ' Dokument als Maske anzeigen
          Dim aktToolMaske As New Infragistics.Win.UltraWinToolbars.MaskedEditTool("D:" & aktTool.ToString)

          aktToolMaske.SharedProps.Caption = sBezeichnung
          aktToolMaske.SharedProps.AccessibleName = sProgramm
          aktToolMaske.SharedProps.Tag = sDokumentart

          'Dokumentsymbol aus Store anhand des Suffix setzen
          aktToolMaske.SharedProps.AppearancesSmall.Appearance.Image = GetFileIcon(sProgramm.Substring(sProgramm.LastIndexOf(".") + 1))

          ' Document kind "Y" gets a four-digit input field prefilled with the current year
          ' instead of a plain button.
          aktToolMaske.MaskInput = "nnnn"
          aktToolMaske.Value = Now.Year
          Toolbar.Tools.Add(aktToolMaske)
        Else
          ' Dokument als Button anzeigen
          Dim aktTool_DOK As New Infragistics.Win.UltraWinToolbars.ButtonTool("D:" & aktTool.ToString)

          aktTool_DOK.SharedProps.Caption = sBezeichnung
          aktTool_DOK.SharedProps.AccessibleName = sProgramm
          aktTool_DOK.SharedProps.Tag = sDokumentart

          'Dokumentsymbol aus Store anhand des Suffix setzen
          aktTool_DOK.SharedProps.AppearancesSmall.Appearance.Image = GetFileIcon(sProgramm.Substring(sProgramm.LastIndexOf(".") + 1))

          Toolbar.Tools.Add(aktTool_DOK)
        End If

        Select Case sTyp
          Case "M"
            tl_Mieter.Tools.AddTool("D:" & aktTool.ToString)
          Case "V"
            tl_Vermieter.Tools.AddTool("D:" & aktTool.ToString)
          Case "H"
            tl_Hausverwaltung.Tools.AddTool("D:" & aktTool.ToString)
          Case Else
            tl_Sonstige.Tools.AddTool("D:" & aktTool.ToString)
        End Select
      Next

      ' Submenus are attached only when they received at least one tool, so empty groups stay
      ' hidden.
      If tl_Mieter.Tools.Count > 0 Then tl_Geschäftsfälle.Tools.AddTool("GFALL-Mieter")
      If tl_Vermieter.Tools.Count > 0 Then tl_Geschäftsfälle.Tools.AddTool("GFALL-Vermieter")
      If tl_Hausverwaltung.Tools.Count > 0 Then tl_Geschäftsfälle.Tools.AddTool("GFALL-Hausverwaltung")
      If tl_Sonstige.Tools.Count > 0 Then tl_Geschäftsfälle.Tools.AddTool("GFALL-Sonstige")

      'Noch kein Geschäftsfall oder Dokument angelegt
      If tl_Geschäftsfälle.Tools.Count = 0 Then
        ' The placeholder key starts with "G:", so the next InitLayout call removes it again.
        Dim aktTool_Keine As New Infragistics.Win.UltraWinToolbars.ButtonTool("G:X")
        aktTool_Keine.SharedProps.Caption = "Keine Vorlagen für Geschäftsfälle oder Dokumente definiert"
        Toolbar.Tools.Add(aktTool_Keine)
        tl_Geschäftsfälle.Tools.AddTool("G:X")
      End If
    Catch ex As Exception
      ' Any failure ends the build, leaving the menu as far as it was filled, and shows the full
      ' exception text.
      MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
    End Try
  End Sub
#End Region

  Private Sub UltraGrid1_MouseClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseClick
    Try
      ' Clicks outside a data row have no RowUIElement ancestor and are ignored.
      Dim objClicked = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
      If objClicked Is Nothing Then Return
      ' A still running worker is cancelled and replaced, so this click starts its own run.
      If bw.IsBusy Then
        bw.CancelAsync()
        ' Reassigning the WithEvents field detaches the handlers from the old worker, so its
        ' completion can no longer trigger SingleClick.
        bw = New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
      End If
      ' The row element travels as the worker argument and comes back as its result.
      bw.RunWorkerAsync(objClicked)
    Catch ex As Exception
      WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
    End Try
  End Sub

  Private Sub UltraGrid1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseDoubleClick
    Try
      Dim objClicked = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
      If objClicked Is Nothing Then Return

      ' Cancelling within the 250 ms wait makes bw_RunWorkerCompleted see Cancelled, so the first
      ' click of the double click selects nothing.
      If bw.IsBusy Then
        bw.CancelAsync()
      End If

      ' DocumentClick is set by UltraGrid1_DoubleClickCell on the MV column; it is reset here so
      ' that later double clicks edit again.
      If DocumentClick Then
        DocumentClick = False
        Return
      End If
      Update_Record("UPD")
    Catch ex As Exception
      WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
    End Try
  End Sub

  Private Sub bw_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
    ' Do the long-running operation in a background thread
    Dim worker As System.ComponentModel.BackgroundWorker = DirectCast(sender, System.ComponentModel.BackgroundWorker)

    ' The sleep is the window in which a double click can still cancel the pending single click.
    System.Threading.Thread.Sleep(250) 'Dieser Wert muss halb so groß sein wie beim DoubleClick_Timer.

    ' Report the row that was clicked back to the main thread.
    e.Result = e.Argument

    ' Check whether a cancellation request was made while in the Sleep.
    e.Cancel = worker.CancellationPending
  End Sub

  ''' <summary>
  ''' BackgroundWorker raises this event on the thread that started it, so UI state can be touched
  ''' here.
  ''' </summary>
  Private Sub bw_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
    Try
      If e.Cancelled Then
        ' Do nothing.
      Else
        Dim aktRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement = TryCast(e.Result, Infragistics.Win.UltraWinGrid.RowUIElement)
        ' A result that is not a row element yields Nothing, and SingleClick then fails on
        ' row.ListIndex; the exception is logged there.
        Dim aktRow As Infragistics.Win.UltraWinGrid.UltraGridRow = If(aktRowUIElement IsNot Nothing, aktRowUIElement.Row, Nothing)
        SingleClick(aktRow)
      End If
    Catch ex As Exception
      WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
    End Try
  End Sub

  Private Sub SingleClick(ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow)
    Try
      Dim aktMVERTRAG As New MVERTRAG

      ' The grid's ListIndex is shifted by one for Get_MVERTRAG, so the first grid row (ListIndex
      ' 0) requests position 1.
      aktMVERTRAG = mMvertragListe.Get_MVERTRAG(row.ListIndex + 1)
      ' Stores the selected contract number in shared state before listeners of the click event
      ' run.
      gMVertragsnr = aktMVERTRAG.MVKvertragsnr
      Dim aktArgs As New MVERTRAG_Args(aktMVERTRAG)
      RaiseEvent Mvertrag_LST_MVKvertragsnr_Click(Me, aktArgs)
    Catch ex As Exception
      WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
    End Try
  End Sub

  Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
    ' Only the MV column opens a document; the flag makes UltraGrid1_MouseDoubleClick skip the
    ' update dialog.
    If e.Cell.Column.Key = "MV" Then
      DocumentClick = True
      Dim mMvertrag As New GBO.MVERTRAG

      mMvertrag = mMvertragListe.Get_MVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
      ' Uses the active row rather than e.Cell.Row, and opens nothing when the contract has no
      ' business-case number above zero.
      If mMvertrag.MVKgfnummer > 0 Then A_BO.ShowGfallDocument(mMvertrag.MVKgfnummer, mMvertrag.MVKgfnrpos)
    End If
  End Sub

End Class
