' Shows and edits the document attachments (WWW_ANHANG rows) for one area, project and unit as
' thumbnails in an UltraListView. Dokumente_Immoportale_Load must run first, because it stores the
' key that New_Record later writes into new rows. Dragging an item inside the view moves it after
' the drop target, and Dokumente_Immoportale_Sort then writes every item's display position back
' as WAsort. Files dropped from outside or picked in a dialog are copied into gFilePath and get a
' MIVILOR row plus an attachment row. The mouse and drag handlers pass the drag state to each
' other through the Item2drag, Item2drop, Item2dropFile and LastMouseDown fields.
Option Strict Off
Option Explicit On

Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports System.IO
Imports System.Linq
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win

Public Class Dokumente_Immoportale
    Implements Infragistics.Win.IUIElementCreationFilter

#Region "Eigenschaften und Members"
    ''' <summary>
    ''' Location of the last left-button press, or Nothing. MouseMove starts a drag only while this
    ''' holds a value, and it is cleared once a drag starts and after every drop, insert or delete.
    ''' </summary>
    Private LastMouseDown As Point?
    ''' <summary>
    ''' Item being moved inside the view. It is set only by MouseMove, and while it is Nothing a
    ''' drag is treated as coming from outside.
    ''' </summary>
    Private Item2drag As UltraListViewItem
    ''' <summary>
    ''' Item under the cursor during an internal drag. DragDrop and OnDragEnd move Item2drag only
    ''' when this is set.
    ''' </summary>
    Private Item2drop As UltraListViewItem
    ''' <summary>
    ''' Item under the cursor during an external file drag. New_Record inserts new files right after
    ''' it, or at the top when it is Nothing.
    ''' </summary>
    Private Item2dropFile As UltraListViewItem
    ''' <summary>
    ''' Key of the shown list, set by Dokumente_Immoportale_Load. New_Record copies it into new
    ''' attachments, and the toolbar uses it to decide whether Status is shown.
    ''' </summary>
    Dim lBereich As String
    Dim lProjektnr As Long
    Dim lEinheitennr As String
    Dim mWWW_ANHANGListe As New WWW_ANHANGListe
    ''' <summary>
    ''' Set True when an edit changes an item's text. Dokumente_Immoportale_Sort resets it to False,
    ''' so after a delete or insert (which call Sort) it ends up False; only a text edit leaves it
    ''' True.
    ''' </summary>
    Public DokListeUpdated As Boolean
#End Region

#Region "Initializer und Loader"

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.ListView1.CreationFilter = Me

    End Sub

#End Region

#Region "Load_Info Immobilien"
    Public Sub Dokumente_Immoportale_Load(ByVal nBereich As String, ByVal nProjektnr As Long, ByVal nEinheitennummer As String)
        lBereich = nBereich
        lProjektnr = nProjektnr
        lEinheitennr = nEinheitennummer

        Try

            ListView1.Items.Clear()
            ' Apostrophes in the text keys are doubled and the project number is appended as a
            ' number. For example, area B, project 12 and unit A'1 give WHERE WAbereich = 'B' AND
            ' WAprojektnr = 12 AND WAeinheitennr = 'A''1' ORDER BY WAsort, so display order
            ' follows the stored sort.
            gSQLwhere = "WHERE WAbereich = '" + Replace(lBereich, "'", "''") + "' AND WAprojektnr = " & lProjektnr & " AND WAeinheitennr = '" + Replace(lEinheitennr, "'", "''") + "' ORDER BY WAsort"

            mWWW_ANHANGListe.Load_WWW_ANHANG_Liste("", gSQLwhere)

            Dim i As Long

            ' The list is read with 1-based positions, from 1 to Count_WWW_ANHANG.
            For i = 1 To mWWW_ANHANGListe.Count_WWW_ANHANG

                Dim buf As New WWW_ANHANG
                buf = mWWW_ANHANGListe.Get_WWW_ANHANG(i)

                Dim item As New UltraListViewItem
                ' The record is kept in Tag. Sort, delete, double-click and the toolbar all read
                ' it back from there and change it in place.
                item.Tag = buf
                item.Value = buf.WAtext
                item.Appearance.Image = GetThumbnail(xFilePath(gFilePath + buf._STfilename), buf._STfiletype)

                ' Maps the WAhomepage status to a background colour. Homepage_Record uses the same
                ' mapping, so the two lists must be kept in step. Blank, 0 and unknown values get
                ' no colour.
                Select Case buf.WAhomepage
                    Case "0", " "
                        item.Appearance.BackColor = Nothing
                    Case "1"
                        item.Appearance.BackColor = Color.LightYellow
                    Case "2"
                        item.Appearance.BackColor = Color.LightGreen
                    Case "3"
                        item.Appearance.BackColor = Color.Khaki
                    Case "4"
                        item.Appearance.BackColor = Color.DarkKhaki
                    Case Else
                        item.Appearance.BackColor = Nothing
                End Select

                Me.ListView1.Items.Add(item)

            Next i

            Me.ListView1.Refresh()

        Catch ex As Exception
            ' Items added before the failure stay in the view.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Dokumente_Immoportale_Show")
        End Try
    End Sub
#End Region

#Region "Sort / Drag / Drop"
    ''' <summary>
    ''' Walks the items in display order and writes each one's current text and 1-based position
    ''' back to its record. For example, after the order becomes A, C, B, the records get A=1, C=2
    ''' and B=3.
    ''' </summary>
    Public Sub Dokumente_Immoportale_Sort()
        Dim i As Long = 0
        Dim buf As WWW_ANHANG
        For Each lListViewItem As UltraListViewItem In Me.ListView1.Items
            i = i + 1
            System.Diagnostics.Trace.WriteLine(CStr(i) & ". " & lListViewItem.Value & " | " & lListViewItem.Tag.WAstoreid)
            buf = New WWW_ANHANG
            ' The record object taken from Tag is changed in place, so the view item keeps
            ' pointing at the updated values.
            buf = lListViewItem.Tag
            buf.WAtext = lListViewItem.Value
            buf.WAsort = i
            buf.Update_WWW_ANHANG(buf)
        Next
        Me.DokListeUpdated = False
    End Sub
    Private Sub ListView1_ItemExitingEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemExitingEditModeEventArgs) Handles ListView1.ItemExitingEditMode
        If e Is Nothing Then Exit Sub
        If e.Item Is Nothing Then Exit Sub
        If e.Editor Is Nothing Then Exit Sub
        ' Only flags the change. The new text is written when Dokumente_Immoportale_Sort next
        ' runs.
        If e.Item.Value <> e.Editor.Value Then DokListeUpdated = True
    End Sub
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Trace.WriteLine("DoubleClick")
        ' wenn Objekte in Listview dann mache weiter
        If Me.ListView1.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim buf As New WWW_ANHANG
            ' Only the first selected item is opened.
            buf = Me.ListView1.SelectedItems(0).Tag
            If Not IsNothing(buf) Then
                If FileExists(gFilePath + buf._STfilename) Then
                    P_OpenFile(gFilePath + buf._STfilename, "VIEW")
                Else
                    MsgBox("Datei » " + xFilePath(gFilePath + buf._STfilename) + " « nicht vorhanden !", , "Schwerwiegender Dateifehler !")
                    Exit Sub
                End If
            Else
                MsgBox("Dokumenteintrag in Tabelle MIVILOR nicht vorhanden !", , "Schwerwiegender Dateifehler !")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Dokument anzeigen")
        End Try
    End Sub
    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.LastMouseDown = e.Location
        Else
            Me.LastMouseDown = Nothing
        End If
    End Sub
    ''' <summary>
    ''' A drag starts once the pointer leaves a DragSize rectangle centred on the press point. With
    ''' a 4x4 DragSize and a press at (100,50), the rectangle covers x 98–101 and y 48–51, so moving
    ''' to (102,50) starts the drag.
    ''' </summary>
    Private Sub ListView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseMove
        Dim listView As UltraListView = TryCast(sender, UltraListView)

        If Me.LastMouseDown IsNot Nothing Then

            ' Check if the user moved far enough from where the mouse
            ' button was originally depressed to start a drag operation.
            Dim dragSize As Size = SystemInformation.DragSize

            Dim rect As New Rectangle(Me.LastMouseDown.Value, dragSize)

            rect.X -= (dragSize.Width / 2)
            rect.Y -= (dragSize.Height / 2)

            ' If the user is outside our drag rectangle, initiate a drag
            ' operation.
            If Not rect.Contains(e.Location) Then
                ' Check if the item being dragged underneath the mouse. Don't 
                ' initiate a drag operation if there is no item under the mouse.
                Dim itemSelected As UltraListViewItem = listView.ItemFromPoint(e.Location)

                If itemSelected IsNot Nothing Then
                    ' Cleared first, so further mouse moves during the drag do not start another
                    ' one.
                    Me.LastMouseDown = Nothing

                    Me.Item2drag = itemSelected
                    ' DoDragDrop returns only when the drag has ended. Any move has already
                    ' happened in DragDrop, so the later OnDragEnd call with canceled = True only
                    ' clears the drag fields.
                    listView.DoDragDrop(Me.Item2drag, DragDropEffects.Move)
                    Me.OnDragEnd(listView, True)
                End If
            End If
        End If
    End Sub
    Private Sub ListView1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles ListView1.QueryContinueDrag
        Dim listView As UltraListView = TryCast(sender, UltraListView)
        ' Escape clears the drag state and cancels without moving anything.
        If e.EscapePressed = True Then
            Me.OnDragEnd(listView, True)
            e.Action = DragAction.Cancel
        End If
    End Sub
    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        Trace.WriteLine("DragEnter")
        ' Outside file drops get the Copy effect. Other formats return with the effect unchanged,
        ' and internal drags get their effect in DragOver.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            Return
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            Return
        End If
    End Sub
    Private Sub ListView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragOver
        Trace.WriteLine("DragOver")

        Dim listView As UltraListView = TryCast(sender, UltraListView)

        ' Find out if we are dragging over an item in the listview.
        Dim point As Point = listView.PointToClient(New Point(e.X, e.Y))

        If Me.Item2drag IsNot Nothing Then
            Me.Item2drop = listView.ItemFromPoint(point)
            ' Move is allowed only over an item other than the dragged one; anywhere else the
            ' effect is None.
            e.Effect = If(Me.Item2drop IsNot Nothing AndAlso Me.Item2drop IsNot Me.Item2drag, DragDropEffects.Move, DragDropEffects.None)
        Else
            ' For external drags the effect set in DragEnter is kept; only the target item is
            ' remembered.
            Me.Item2dropFile = listView.ItemFromPoint(point)
        End If

        ' Calculate the rectangles at the top and bottom of this
        ' control that will trigger scrolling.
        Dim scrollBuffer As Integer = 8
        Dim displayRect As Rectangle = listView.DisplayRectangle

        Dim scrollRectTop As Rectangle = displayRect
        ' The top scroll strip is 16 pixels and the bottom one 8. With a display rectangle from y
        ' 0 to 299, the strips are 0–15 and 292–299.
        scrollRectTop.Height = scrollBuffer * 2

        Dim scrollRectBottom As Rectangle = displayRect
        scrollRectBottom.Y = scrollRectBottom.Bottom - scrollBuffer
        scrollRectBottom.Height = scrollBuffer

        Dim selectionManager As ISelectionManager = listView

        ' Now see if our location is in the rectangles at the top or
        ' bottom of our control and start scrolling if it is.
        If scrollRectTop.Contains(point) OrElse scrollRectBottom.Contains(point) Then
            selectionManager.DoDragScrollVertical(0)
        End If
    End Sub
    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        Dim listView As UltraListView = TryCast(sender, UltraListView)

        ' An internal drag with a target is completed by OnDragEnd. Otherwise only FileDrop data
        ' is used, so an internal drop on empty space changes nothing.
        If Me.Item2drag IsNot Nothing AndAlso Me.Item2drop IsNot Nothing Then

            ' move the item on a drop, ending the drag/drop operation

            Me.OnDragEnd(listView, False)

        Else

            Dim data() As String = Nothing

            Try

                If e.Data.GetDataPresent(DataFormats.FileDrop, False) Then
                    data = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
                    ' Each dropped file goes through New_Record, and a False result does not stop
                    ' the loop. All files go in right after the same target item, so they end up
                    ' in reverse order: dropping F1 and F2 on the item at index 2 leaves F2 at 3
                    ' and F1 at 4.
                    For Each s As String In data
                        New_Record(s)
                    Next
                End If

            Catch ex As Exception
                MsgBox("Fehler beim Erstellen der temp. Datei: " + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
                Exit Sub
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Moves the dragged item to directly after the drop target, then renumbers through
    ''' Dokumente_Immoportale_Sort.
    ''' </summary>
    Private Sub OnDragEnd(ByVal listView As UltraListView, ByVal canceled As Boolean)
        ' move the item on a drop, ending the drag/drop operation
        If canceled = False AndAlso Me.Item2drag IsNot Nothing AndAlso Me.Item2drop IsNot Nothing Then
            listView.BeginUpdate()

            listView.Items.Remove(Me.Item2drag)

            ' The index is read after the removal. With A, B, C, D, dragging A onto C gives B, C,
            ' A, D, and dragging D onto B gives A, B, D, C. Because the insert position is always
            ' at least 1, no item can be dropped into first place.
            Dim index As Integer = Me.Item2drop.Index + 1

            listView.Items.Insert(index, Me.Item2drag)

            listView.EndUpdate()
            Call Dokumente_Immoportale_Sort()
        End If
        ' Drag state is cleared in every case, whether the drag was cancelled or the item moved.
        Me.Item2drag = Nothing
        Me.Item2drop = Nothing
        Me.LastMouseDown = Nothing
    End Sub
#End Region

#Region "Listview Keyboardevents"
    Private Sub Listview1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        If Me.ListView1.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
    End Sub
#End Region

#Region "Record löschen"

    Private Sub Delete_Record()
        Dim msgstr As String
        If Me.ListView1.SelectedItems.Count = 0 Then
            msgstr = "Kein Datensatz ausgewählt"
            MsgBox(msgstr, MsgBoxStyle.Critical, "Dokumente löschen")
            Exit Sub
        Else
            rC = MsgBox("Markierte Dokumente löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
            If rC = vbYes Then
                ' The selection is copied into a list first, because removing items from the view
                ' inside the loop would change the collection being walked.
                For Each lListViewItem As UltraListViewItem In Me.ListView1.SelectedItems.Cast(Of UltraListViewItem)().ToList()
                    Dim buf As New WWW_ANHANG
                    buf = lListViewItem.Tag
                    ' The attachment row is deleted first. Then the store id is checked against
                    ' DOK_TOP by project, unit and store id.
                    buf.Delete_WWW_ANHANG(buf)
                    ' nur deaktivieren wenn noch von cms benötigt
                    Dim bufDOK_TOP As New DOK_TOP
                    Dim bufDOK_PJ As New DOK_PJ
                    Dim Referenziert As Boolean = False
                    bufDOK_TOP = bufDOK_TOP.Read_DOK_TOP(buf.WAprojektnr, buf.WAeinheitennr, buf.WAstoreid)
                    If Not IsNothing(bufDOK_TOP) Then
                        Referenziert = True
                    Else
                        ' DOK_PJ is queried by project and store id only when DOK_TOP finds
                        ' nothing.
                        bufDOK_PJ = bufDOK_PJ.Read_DOK_PJ(buf.WAprojektnr, buf.WAstoreid)
                        If Not IsNothing(bufDOK_PJ) Then
                            Referenziert = True
                        End If
                    End If
                    Dim bufMIVILOR As New MIVILOR
                    ' A referenced MIVILOR row is kept with STweb = 0. An unreferenced one is
                    ' deleted.
                    If Referenziert = True Then
                        bufMIVILOR.STstoreid = buf.WAstoreid
                        bufMIVILOR.STweb = 0
                        bufMIVILOR.Update_MIVILOR_Web(bufMIVILOR)
                    Else
                        bufMIVILOR.STstoreid = buf.WAstoreid
                        bufMIVILOR.Delete_MIVILOR(bufMIVILOR)
                    End If
                    ListView1.Items.Remove(lListViewItem)
                Next
                Me.Item2drag = Nothing
                Me.Item2drop = Nothing
                Me.LastMouseDown = Nothing
                DokListeUpdated = True
                ' The remaining items are renumbered. Deleting B from A, B, C stores A=1 and C=2.
                Call Dokumente_Immoportale_Sort()
            End If
        End If
    End Sub

#End Region

#Region "Ändern"
    ''' <summary>
    ''' The status is applied to the first selected item only, because the loop ends after one pass.
    ''' A value outside blank and 0–4 is still stored, but the colour is left unchanged.
    ''' </summary>
    Private Sub Homepage_Record(ByVal nHomepage As Char)
        Dim msgstr As String
        If Me.ListView1.SelectedItems.Count = 0 Then
            msgstr = "Kein Datensatz ausgewählt"
            MsgBox(msgstr, MsgBoxStyle.Critical, "Dokumente ändern")
            Exit Sub
        Else
            For Each lListViewItem As UltraListViewItem In Me.ListView1.SelectedItems
                Dim buf As New WWW_ANHANG
                buf = lListViewItem.Tag
                buf.WAhomepage = nHomepage
                buf.Update_WWW_ANHANG(buf)
                Select Case nHomepage
                    Case " ", "0"
                        lListViewItem.Appearance.BackColor = Nothing
                    Case "1"
                        lListViewItem.Appearance.BackColor = Color.LightYellow
                    Case "2"
                        lListViewItem.Appearance.BackColor = Color.LightGreen
                    Case "3"
                        lListViewItem.Appearance.BackColor = Color.Khaki
                    Case "4"
                        lListViewItem.Appearance.BackColor = Color.DarkKhaki
                End Select
                Exit For
            Next
        End If
    End Sub
#End Region

#Region "New und New_Record"

    ''' <summary>
    ''' An empty path opens a multi-select dialog and calls this function once per chosen file,
    ''' stopping at the first False. That branch returns the default False. Item2dropFile is cleared
    ''' first, so files from the dialog are inserted at the top.
    ''' </summary>
    Private Function New_Record(ByVal nFile As String) As Boolean
        Try

            ' Wahl des Dateityps
            If Len(nFile) = 0 Then
                Me.Item2dropFile = Nothing
                Dim odi As New OpenFileDialog
                odi.Filter = "Alle|*.pdf;*.jpg;*.jpeg;*.png|PDF|*.pdf|JPG|*.jpg;*.jpeg|PNG|*.png"
                odi.Multiselect = True
                If odi.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    For Each res As String In odi.FileNames
                        If New_Record(res) = False Then
                            Exit For
                        End If
                    Next
                    Exit Function
                Else
                    Exit Function
                End If
            End If
            Dim lFileInfo As New IO.FileInfo(nFile)
            ' The extension is taken without its dot and lowercased, so "Plan.JPG" gives "jpg". A
            ' file with no extension makes Substring throw, which the outer Catch reports and
            ' turns into False.
            Dim lFiletype As String = lFileInfo.Extension.Substring(1, Len(lFileInfo.Extension) - 1).ToLower
            Select Case lFiletype
                Case "pdf", "jpg", "jpeg", "png"
                    ' Filetyp stimmt, alles prima
                Case Else
                    MsgBox("Nur Dateien vom Type PDF, JPG oder PNG sind erlaubt", MsgBoxStyle.Critical, "Dokument erstellen")
                    Return False
            End Select
            ' Files over 1,000,000 bytes need the user's confirmation.
            If lFileInfo.Length > 1000000 Then
                If MsgBox("Die Dateigröße überschreitet 1 MB - " + vbNewLine + "Datei trotzdem übernehmen?", MsgBoxStyle.OkCancel, "Warnung") = MsgBoxResult.Cancel Then
                    Return False
                End If
            End If

            ' Nun lege einen MIVILOR - Eintrag an
            Dim lFilename As String = Mid(nFile, nFile.LastIndexOf("\") + 2)
            lFilename = Mid(lFilename, 1, lFilename.LastIndexOf("."))
            Dim lMIVILOR As New MIVILOR
            ' STfilename is built by CreateFileName from the project number, the new store id,
            ' "WWW" and the title. The original extension is then appended in its original case,
            ' while STfiletype holds the lowercase form.
            lMIVILOR.STstoreid = GetNewRecordID("ST")
            lMIVILOR.STtitel = lFilename
            lMIVILOR.STklasse = "0"
            lMIVILOR.STprev = 0
            lMIVILOR.STnext = 0
            lMIVILOR.STrevision = 0
            lMIVILOR.STdatum = Now
            lMIVILOR.STfilesize = 0
            lMIVILOR.STfilename = CreateFileName(lProjektnr, 0, lMIVILOR.STstoreid, "WWW", lMIVILOR.STtitel)
            lMIVILOR.STfiletype = lFiletype
            lMIVILOR.STfilename = lMIVILOR.STfilename + lFileInfo.Extension
            ' The file is copied before the MIVILOR row is inserted. If the insert fails, the
            ' function returns False and no attachment is created.
            FileCopy(nFile, gFilePath + lMIVILOR.STfilename)
            If lMIVILOR.Insert_MIVILOR(lMIVILOR) = False Then Exit Function
            ' Nun lege den Anhang an
            Dim buf As New WWW_ANHANG
            buf.WAprojektnr = lProjektnr
            buf.WAeinheitennr = lEinheitennr
            buf.WAbereich = lBereich
            buf.WAstoreid = lMIVILOR.STstoreid
            buf.WAtext = lMIVILOR.STtitel
            Try
                ' Places the file after the item under the cursor. When Item2dropFile is Nothing,
                ' reading Index throws, and the file goes to position 0, the top of the list.
                buf.WAsort = Item2dropFile.Index + 1
            Catch ex As Exception
                buf.WAsort = 0
            End Try
            buf.Insert_WWW_ANHANG(buf)
            Dim itemdrop As New UltraListViewItem
            itemdrop.Tag = buf
            itemdrop.Value = buf.WAtext
            itemdrop.Appearance.Image = GetThumbnail(gFilePath + lMIVILOR.STfilename, lMIVILOR.STfiletype)
            ListView1.BeginUpdate()
            ' WAsort is used here as the list index. Sort then renumbers all items from display
            ' order, so the stored value becomes the display position plus one.
            ListView1.Items.Insert(buf.WAsort, itemdrop)
            ListView1.EndUpdate()
            Me.Item2drag = Nothing
            Me.Item2drop = Nothing
            Me.LastMouseDown = Nothing
            DokListeUpdated = True
            Call Dokumente_Immoportale_Sort()
            Return True
        Catch ex As Exception
            MsgBox("Fehler beim Verarbeiten der Datei " + nFile + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Scales an image so its longer side is 100 pixels; for example, 400x300 gives a scale of 0.25
    ''' and a 100x75 thumbnail. Anything that cannot be loaded as an image, such as a PDF or a
    ''' missing file, falls back to an icon from gIcon48: index 0 for PDF, 3 for image types and 4
    ''' otherwise.
    ''' </summary>
    Private Shared Function GetThumbnail(ByVal nFile As String, ByVal nFiletype As String)
        Try
            Using fs As FileStream = New FileStream(nFile, FileMode.Open, FileAccess.Read)
                Using Image As Image = Drawing.Image.FromStream(fs)
                    Dim lWidth As Integer = Image.Width
                    Dim lHeigth As Integer = Image.Height
                    Dim lScale As Double
                    If lWidth > lHeigth Then
                        lScale = 100 / lWidth
                    Else
                        lScale = 100 / lHeigth
                    End If
                    Return Image.GetThumbnailImage(lWidth * lScale, lHeigth * lScale, Nothing, System.IntPtr.Zero)
                End Using
            End Using
        Catch ex As Exception
            Select Case nFiletype.ToUpper
                Case "PDF"
                    Return gIcon48.Images.Item(0)
                Case "JPG", "JPEG", "GIF", "BMP", "PNG", "TIF", "TIFF"
                    Return gIcon48.Images.Item(3)
                Case Else
                    Return gIcon48.Images.Item(4)
            End Select
        End Try
    End Function

#End Region

#Region "Toolbar"

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo err_Toolbar_ToolClick

        ' Neu takes the dialog path of New_Record. Status does nothing here; its choice is applied
        ' in Toolbar_AfterToolCloseup. The selection is cleared after every click.
        Select Case e.Tool.Key
            Case "Neu"
                New_Record("")
            Case "Löschen"
                Delete_Record()
            Case "Status"
        End Select
        ' Alle selections löschen

        Me.ListView1.SelectedItems.Clear()

        Exit Sub

err_Toolbar_ToolClick:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        Exit Sub
    End Sub

    Private Sub Toolbar_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles Toolbar.BeforeToolDropdown
        ' Key immer einblenden
        Me.Toolbar.Tools.Item("Löschen").SharedProps.Visible = True
        ' Status is offered only when gCustOpt14 is "J", the area is "B" and a unit number is set.
        ' Both tools are hidden when nothing is selected.
        If gCustOpt14 = "J" And lBereich = "B" And lEinheitennr <> "" Then
            Me.Toolbar.Tools.Item("Status").SharedProps.Visible = True
        Else
            Me.Toolbar.Tools.Item("Status").SharedProps.Visible = False
        End If
        If Me.ListView1.SelectedItems.Count = 0 Then
            Me.Toolbar.Tools.Item("Status").SharedProps.Visible = False
            Me.Toolbar.Tools.Item("Löschen").SharedProps.Visible = False
        Else
            If gCustOpt14 = "J" Then
                Dim buf As New WWW_ANHANG
                buf = Me.ListView1.SelectedItems.First.Tag
                ' Status
                Try
                    ' This is a string comparison: a blank status sorts below "0" and skips the
                    ' assignment. Otherwise the status becomes the list index, so "2" selects
                    ' entry 2, and a value that cannot be used falls back to entry 0.
                    If buf.WAhomepage >= "0" Then
                        sender.Tools("Status").SelectedIndex = buf.WAhomepage
                    End If
                Catch ex As Exception
                    sender.Tools("Status").SelectedIndex = 0
                End Try
            End If
        End If
    End Sub

    Private Sub Toolbar_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles Toolbar.AfterToolCloseup
        If e.Tool.Key = "Status" Then
            ' The chosen entry's DataValue becomes the new WAhomepage of the first selected
            ' record.
            Homepage_Record(sender.ActiveTool.SelectedItem.DataValue)
        End If
    End Sub
#End Region

#Region "Painter"
    Public Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
        ' Returning False lets the view build its default child elements before
        ' AfterCreateChildElements adjusts them.
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements
        Dim imageAreaElement As UltraListViewIconicImageAreaUIElement = TryCast(parent, UltraListViewIconicImageAreaUIElement)

        If imageAreaElement IsNot Nothing Then
            Dim imageElem As UltraListViewImageUIElement = TryCast(parent.GetDescendant(GetType(UltraListViewImageUIElement)), UltraListViewImageUIElement)

            If imageElem IsNot Nothing Then
                Dim rect As Rectangle = parent.Rect
                ' The image fills its area minus 3 pixels on each side. A 110x110 area at (0,0)
                ' gives the image a 104x104 rectangle at (3,3).
                rect.Inflate(-3, -3)
                imageElem.Rect = rect
                imageElem.Scaled = False
            End If
        End If
    End Sub

#End Region

End Class
