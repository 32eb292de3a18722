' Lets the user pick documents as e-mail attachments in a resizable dialog and collects them in
' the dATT table. It also routes the toolbar clicks of the grids on this control.
' Anhänge_auswählen hosts an eMailversand_Anhänge_FLR control in a FormWindow and wires its
' document-click event to eMailversand_Anhänge_Dokument_Click. Each click passes a MIVILOR_Args
' holding one GBO.MIVILOR record. For a stored document, the handler copies the file into the
' user's temp folder under a name built from its title, then adds a row. The dialog size is read
' from settings before showing and written back after closing.
Imports GBO
Imports VELLENIA

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    '**********************************************************************************************************
    Private Sub Anhänge_auswählen()
        Dim height As Integer
        Dim width As Integer
        Dim frmFLR As New FormWindow
        Dim frm As New eMailversand_Anhänge_FLR


        ' The handler is attached before the dialog opens, so every document click inside the
        ' dialog adds an attachment while the dialog is still shown.
        AddHandler frm.eMailversand_Anhänge_FLR_Dokument_Click, AddressOf eMailversand_Anhänge_Dokument_Click

        Try
            ' The stored size defaults to 600 by 850, and the next two lines never let it fall
            ' below that minimum.
            height = GetSetting("Pelvetor", "DOK_SEL", "Size.Height", 600)
            width = GetSetting("Pelvetor", "DOK_SEL", "Size.Width", 850)
            If height < 600 Then height = 600
            If width < 850 Then width = 850

        Catch ex1 As Exception
            ' GetSetting returns a string, so an unreadable or non-numeric stored value fails the
            ' Integer conversion and lands here with the defaults.
            height = 600
            width = 850
        End Try

        frmFLR.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        frmFLR.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable


        frmFLR.Controls.Add(frm)
        ' Only the project number from txtProjektnr is passed; the other arguments are left empty,
        ' Nothing or 0.
        frm.eMailversand_Anhänge_FLR_show("", Nothing, txtProjektnr.Value, "", 0)

        frm.Dock = DockStyle.Fill
        frmFLR.cmdExit.SendToBack() 'deselektieren
        ' Keeps keyboard focus from landing on the exit button.
        frmFLR.cmdExit.TabStop = False

        ' The size is set before CalcWindowPos, because that call receives the final height and
        ' width.
        frmFLR.Height = height
        frmFLR.Width = width


        ' The dialog opens offset from the mouse pointer, 100 pixels left and 230 up, before
        ' CalcWindowPos is applied.
        gMousePosX = MousePosition.X - 100
        gMousePosY = MousePosition.Y - 230
        Call CalcWindowPos(frmFLR.Height, frmFLR.Width)

        frmFLR.Text = "   Dokumente auswählen"
        ' Manual is required, otherwise Top and Left below would be ignored.
        frmFLR.StartPosition = FormStartPosition.Manual
        frmFLR.Top = gMousePosY
        frmFLR.Left = gMousePosX

        ' ShowDialog blocks until the user closes the dialog, so the size saved next is whatever
        ' size the user left it at.
        frmFLR.ShowDialog()

        Try
            SaveSetting("Pelvetor", "DOK_SEL", "Size.Height", frmFLR.Height)
            SaveSetting("Pelvetor", "DOK_SEL", "Size.Width", frmFLR.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frmFLR.Dispose()

    End Sub
    '**********************************************************************************************************
    Public Sub eMailversand_Anhänge_Dokument_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MivilorSELev.eMailversand_Anhänge_FLR_Dokument_Click

        Dim myargs As MIVILOR_Args
        Dim z As Long
        Dim sy As New MIVILOR
        ' The cast throws if the event was raised with any other EventArgs type.
        myargs = CType(e, MIVILOR_Args)

        sy = myargs.MIVILOR_Get
        Dim filename As String
        Dim rows() As DataRow

        rows = dATT.Select("Storeid = " & sy.STstoreid)

        ' A stored document (Storeid > 0) is added only once; a repeat click on it is ignored.
        ' Entries with Storeid 0 or less are always added.
        If sy.STstoreid > 0 AndAlso rows.Length > 0 Then Exit Sub

        Dim row As DataRow = dATT.NewRow
        If sy.STstoreid > 0 Then
            Dim dotpos, anzlen, stitlelen As Long
            ' Index just past the last dot. Example: "abc.pdf" gives LastIndexOf 3 and dotpos 4,
            ' then anzlen 3, so the extension taken is "pdf". A name without a dot gives dotpos 0,
            ' and the whole name is used as the extension.
            dotpos = sy.STfilename.LastIndexOf(".") + 1
            anzlen = sy.STfilename.Substring(dotpos).Length
            z = 1
            stitlelen = sy.STtitel.Length
            ' Replaces characters that Windows forbids in file names with "_", "(", ")" or
            ' nothing.
            Dim stitle As String = sy.STtitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            stitle = stitle.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "")
            ' Each pass halves a run of underscores, so up to 8 consecutive underscores collapse
            ' to one. Example: "A / B" becomes "A___B", then "A__B", then "A_B".
            stitle = stitle.Replace("__", "_").Replace("__", "_").Replace("__", "_")
            ' Example: title "Plan A", Storeid 42, stored name "x.pdf" gives
            ' gUserApplPath\temp\Plan_A_[42].pdf; the Storeid keeps files with the same title
            ' apart.
            filename = gUserApplPath & "\temp\" & stitle & "_[" & sy.STstoreid.ToString & "]." & sy.STfilename.Substring(dotpos, anzlen)
            'Kopie mit richtigem Namen
            System.IO.File.Copy(gFilePath & sy.STfilename, filename, True)
        Else
            ' A document that is not stored is attached from its own path, and its Storeid is
            ' normalised to 0.
            filename = sy.STfilename
            sy.STstoreid = 0
        End If

        row.Item("Storeid") = sy.STstoreid
        row.Item("Titel") = sy.STtitel
        row.Item("Beschreibung") = sy.STdescription
        row.Item("Dateiname") = sy.STfilename
        row.Item("Originalname") = sy.STfileorig
        ' File holds the path actually attached, while Dateiname keeps the stored name.
        row.Item("File") = filename

        dATT.Rows.Add(row)

    End Sub

    Private Sub toolTO_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolTO.ToolClick
        ' Any runtime error in the handler is reported in a message box instead of propagating.
        On Error GoTo Fehler

        Select Case e.Tool.Key
            Case "Neu"
                toNEU_Click(sender, e)
            Case "Löschen"
                If Not Ultragrid1.ActiveRow Is Nothing Then
                    ' Deletes the table row at the grid's list index of the active row.
                    dTO.Rows(Ultragrid1.ActiveRow.ListIndex).Delete()
                Else
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                End If
            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid1)
            Case Else
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    Private Sub toolCC_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolCC.ToolClick

        On Error GoTo Fehler
        Select Case e.Tool.Key
            Case "Neu"
                ccNEU_Click(sender, e)
            Case "Löschen"
                If Not Ultragrid2.ActiveRow Is Nothing Then
                    dCC.Rows(Ultragrid2.ActiveRow.ListIndex).Delete()
                Else
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                End If
            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid2)
            Case Else
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub


    Private Sub toolBCC_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolBCC.ToolClick
        On Error GoTo Fehler
        Select Case e.Tool.Key
            Case "Neu"
                bccNEU_Click(sender, e)
            Case "Löschen"
                If Not Ultragrid3.ActiveRow Is Nothing Then
                    dBCC.Rows(Ultragrid3.ActiveRow.ListIndex).Delete()
                Else
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                End If

            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid3)

            Case Else
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub toolKOP_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolKOP.ToolClick
        On Error GoTo Fehler
        Select Case e.Tool.Key
            Case "Neu"
                kopNEU_Click(sender, e)
            Case "Löschen"
                If Not UltraGrid5.ActiveRow Is Nothing Then
                    dKOP.Rows(UltraGrid5.ActiveRow.ListIndex).Delete()
                Else
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                End If

            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid5)

            ' Only this toolbar offers clearing the column filters of the grid's top band.
            Case "Filter löschen"
                UltraGrid5.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            Case Else
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub toolATT_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles toolATT.ToolClick
        On Error GoTo Fehler
        Select Case e.Tool.Key
            Case "Neu"
                attNEU_Click(sender, e)
            Case "Löschen"
                If Not Ultragrid4.ActiveRow Is Nothing Then
                    dATT.Rows(Ultragrid4.ActiveRow.ListIndex).Delete()
                Else
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                End If
            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Ultragrid4)

            Case Else
        End Select
        Exit Sub
Fehler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

End Class

'**********************************************************************
Public Class MIVILOR_Args
    Inherits EventArgs

    ''' <summary>
    ''' Replaced by the constructor argument, so this initial instance is discarded.
    ''' </summary>
    Protected mMIVILOR As New GBO.MIVILOR

    Public Sub New(ByVal MIVILOR As GBO.MIVILOR)
        mMIVILOR = MIVILOR
    End Sub
    ''' <summary>
    ''' Returns the held record itself; no copy is made here.
    ''' </summary>
    Public Function MIVILOR_Get() As GBO.MIVILOR
        Return mMIVILOR
    End Function

End Class
