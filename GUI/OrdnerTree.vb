''' <summary>
''' Shows a project's folder hierarchy in an Infragistics tree and keeps it in step with the folder
''' records behind it. ListTree loads the tree recursively from GBO.A_BO.LadeOrdner. The toolbar,
''' label editing and the Delete key add, rename and delete folders, and a template structure can be
''' copied into a project. Nodes added here hold their folder record in Tag and its id as Key and
''' DataKey, and a click raises Ordner_Selected with that record. Grid rows dropped on a node are
''' reassigned to that folder, with a draw filter highlighting the target. ListTree has to run
''' first, because it sets lProjektnr and performs the one-time UI setup that fills gSec.
''' </summary>
Public Class OrdnerTree
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by UltraTree1_Click with a DOKFLR_Args wrapping the record stored in the active
    ''' node's Tag.
    ''' </summary>
    Public Event Ordner_Selected As OrdnerTree_EventHandler
    ''' <summary>
    ''' WithEvents so the Invalidate and QueryStateAllowedForNode handlers at the end of the class
    ''' can repaint the tree and limit drops to "on node".
    ''' </summary>
    Private WithEvents UltraTree_DropHightLight_DrawFilter As New UltraTree_DropHightLight_DrawFilter_Class

    ''' <summary>
    ''' Stays False until the first ListTree call runs InitializeUI and attaches the draw filter.
    ''' </summary>
    Private nInit As Boolean    'Init UI
    ''' <summary>
    ''' Security level read in InitializeUI; only the value "2" unlocks the new, change and delete
    ''' tools.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Project of the last ListTree call, used by CreateTree and Update_Record; 0 means no project
    ''' is loaded.
    ''' </summary>
    Private lProjektnr As Long

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


#End Region

    ''' <summary>
    ''' Runs once from ListTree, so gSec is empty until the tree has been listed at least once.
    ''' </summary>
    Private Sub InitializeUI()
        'Init Global Security
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberbasis")
        '**Toolbar
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        Dim btnExpand As Infragistics.Win.UltraWinToolbars.StateButtonTool = Toolbar.Tools.Item("Expand")
        ' The Expand state button starts checked; ToolClick reads this checked state to choose
        ' between collapsing and expanding.
        btnExpand.InitializeChecked(True)

        nInit = True
    End Sub

    ''' <summary>
    ''' Recursive loader: it fetches the children of xParent at xLevel and adds them under
    ''' xParentNode, or at the root when that is Nothing, then descends into each. For example,
    ''' ListTree(0, 42, 0, Nothing) clears the tree and adds the level-0 folders; for folder 7 it
    ''' then calls ListTree(1, 42, 7, node7).
    ''' </summary>
    Public Sub ListTree(ByVal xLevel As Long, ByVal xProjektnr As Long, ByVal xParent As Long, ByVal xParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)
        Dim row As DataRow
        Dim xnode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim sKey, sText As String
        Dim lKey As Integer

        Try
            lProjektnr = xProjektnr
            ' Only the top-level call clears the tree, so recursive calls append beneath their
            ' parent node.
            If xLevel = 0 Then UltraTree1.Nodes.Clear()

            ' Without a project the create-structure tool is hidden, and loading stops unless the
            ' hosting parent control is named "FormWindow"; Me.Parent must already be set.
            If lProjektnr = 0 Then
                Toolbar.Tools.Item("Ordnerstruktur anlegen").SharedProps.Visible = False
                If Me.Parent.Name <> "FormWindow" Then Exit Sub
            Else
                Toolbar.Tools.Item("Ordnerstruktur anlegen").SharedProps.Visible = True
            End If
            'Init UI if necesary
            If Not nInit Then
                InitializeUI()

                UltraTree1.DrawFilter = UltraTree_DropHightLight_DrawFilter
            End If

            Dim dsDOKFLR As New DataTable
            dsDOKFLR = GBO.A_BO.LadeOrdner(xLevel, xProjektnr, xParent, False)

            For Each row In dsDOKFLR.Rows
                sText = Trim(row("FLRbezeichnung"))
                ' The same id serves as the node's string key and its integer data key.
                sKey = row("FLRid")
                lKey = row("FLRid")

                If xParentNode Is Nothing Then
                    xnode = UltraTree1.Nodes.Add(sKey, sText)
                Else
                    xnode = xParentNode.Nodes.Add(sKey, sText)
                End If
                xnode.DataKey = lKey
                xnode.Tag = row("FLR")
                ' Rows whose id is 0 get no children loaded, which stops the recursion at them.
                If sKey <> 0 Then ListTree(xLevel + 1, xProjektnr, lKey, xnode)
            Next
        Catch ex As Exception
            ' Each recursion level has its own handler, so an error deep down reports and ends
            ' only that level while the outer loops continue.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ListTree")
        End Try


    End Sub

    Public Sub ExpandAll()
        UltraTree1.ExpandAll()

    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. New, change and delete require gSec "2"; structure creation and
    ''' expand/collapse do not.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        ' Any runtime error in the dispatched actions ends up in the message at the err label.
        On Error GoTo err

        Select Case e.Tool.Key
            Case "Neu"  'Neu
                If gSec = "2" Then
                    Update_Record("NEW")
                Else : MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Basisdaten")
                End If

            Case "Ändern"
                If gSec = "2" Then
                    Update_Record("UPD")
                Else : MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Basisdaten")
                End If

            Case "Löschen"  'Löschen
                If gSec = "2" Then
                    Delete_record()
                Else : MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Basisdaten")
                End If

            Case "Ordnerstruktur anlegen"
                CreateTree()

            Case "Expand"
                Dim btnExp As Infragistics.Win.UltraWinToolbars.StateButtonTool = e.Tool
                ' The state button toggles, and its checked state collapses the whole tree while
                ' the unchecked state expands it.
                If btnExp.Checked Then
                    UltraTree1.CollapseAll()
                Else : UltraTree1.ExpandAll()
                End If
        End Select

        Exit Sub
err:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Also called directly with Nothing arguments after an insert or a drop, to re-raise the
    ''' selection for the active node.
    ''' </summary>
    Private Sub UltraTree1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.Click
        If UltraTree1.ActiveNode Is Nothing Then Exit Sub
        Dim dokflr As New GBO.DOKFLR

        ' Tag holds the DOKFLR placed there by ListTree or Update_Record.
        dokflr = UltraTree1.ActiveNode.Tag
        Dim args As New DOKFLR_Args(dokflr)
        RaiseEvent Ordner_Selected(Me, args)

    End Sub

    ''' <summary>
    ''' "NEW" inserts a child of the selected folder, or a project-0 record when nothing is selected
    ''' and no project is loaded, then starts label editing. "UPD" only starts label editing. The
    ''' name itself is saved in AfterLabelEdit.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        If nModus = "NEW" Then
            Dim dokflr As New GBO.DOKFLR
            If UltraTree1.ActiveNode Is Nothing Then
                ' With a project loaded a parent folder must be selected. Without one, the new
                ' record gets parent 0 and project 0.
                If lProjektnr <> 0 Then
                    MsgBox("Kein Ordner ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    dokflr.FLRid = 0
                    dokflr.FLRprojektnr = 0
                End If
            Else
                dokflr = UltraTree1.ActiveNode.Tag
                ' Folders with a negative id cannot receive children.
                If dokflr.FLRid < 0 Then Exit Sub
            End If

            'NEW Record
            Dim dokflrNEW As New GBO.DOKFLR
            ' The new record inherits its parent id and project number from the selected record.
            dokflrNEW.FLRid = GBO.A_BO.GetNewRecordID("FLR")
            dokflrNEW.FLRparent = dokflr.FLRid
            dokflrNEW.FLRprojektnr = dokflr.FLRprojektnr
            dokflrNEW.FLRbezeichnung = "Neuer Ordner"

            dokflrNEW.Insert_DOKFLR(dokflrNEW)

            Dim ssKey, sText As String
            Dim iKey As Integer
            Dim noddy As Infragistics.Win.UltraWinTree.UltraTreeNode

            sText = "Neuer Ordner"
            ssKey = dokflrNEW.FLRid
            iKey = dokflrNEW.FLRid

            ' A parent id of 0 puts the node at the tree root; otherwise it goes under the active
            ' node.
            If dokflr.FLRid = 0 Then    'Root level
                noddy = UltraTree1.Nodes.Add(ssKey, sText)
                Trace.WriteLine("Root = " & sText)
            Else
                noddy = UltraTree1.ActiveNode.Nodes.Add(ssKey, sText)
                Trace.WriteLine(UltraTree1.ActiveNode.Text & " = " & sText)
            End If
            noddy.DataKey = iKey
            noddy.Tag = dokflrNEW
            ' Activating the new node before the click handler makes Ordner_Selected report it,
            ' and the BeginEdit below then lets the user rename it at once.
            UltraTree1.ActiveNode = noddy
            UltraTree1_Click(Me, Nothing)
        End If

        ' For "UPD" this is the only selection check before editing starts.
        If UltraTree1.ActiveNode Is Nothing Then
            MsgBox("Kein Ordner ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
        Else : UltraTree1.ActiveNode.BeginEdit()
        End If

    End Sub

    Private Sub UltraTree1_BeforeLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles UltraTree1.BeforeLabelEdit
        Dim dokflr As New GBO.DOKFLR

        dokflr = e.TreeNode.Tag
        ' Ids of 0 or less are protected; Delete_record applies the same rule.
        If dokflr.FLRid <= 0 Then   'Don't edit root
            MsgBox("Dieser Ordner kann nicht geändert werden.", MsgBoxStyle.Critical, "Fehler in ToolBar")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the edited text into the record held in Tag and persists it, so later selections of
    ''' this node carry the new name.
    ''' </summary>
    Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Dim dokflr As New GBO.DOKFLR

        dokflr = e.TreeNode.Tag
        dokflr.FLRbezeichnung = e.TreeNode.Text
        dokflr.Update_DOKFLR(dokflr)

        UltraTree1.ActiveNode.Selected = True

    End Sub

    Private Sub Delete_record()
        If UltraTree1.ActiveNode Is Nothing Then
            MsgBox("Kein Ordner ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim dokflr As New GBO.DOKFLR
        dokflr = UltraTree1.ActiveNode.Tag
        If dokflr Is Nothing Then Exit Sub

        If dokflr.FLRid <= 0 Then
            MsgBox("Dieser Ordner kann nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Fehler in Toolbar")
            Exit Sub
        End If

        Dim sTore As New GBO.MIVILORListe
        ' Both filters are built by concatenating the numeric folder id into a WHERE clause.
        sTore.Load_MIVILOR_Liste("XX", "", "WHERE STflrid = " & dokflr.FLRid)
        Dim dokflrListe As New GBO.DOKFLRListe
        dokflrListe.Load_DOKFLR_Liste("", "WHERE DOKFLR.FLRparent = " & dokflr.FLRid)
        ' A stored document or a child folder blocks deletion, so only empty leaf folders can be
        ' removed.
        If sTore.Count_MIVILOR > 0 Or dokflrListe.Count_DOKFLR > 0 Then
            MsgBox("Ordner » " & dokflr.FLRbezeichnung & " « enthält Dokumente.und kann daher nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Fehler in Toolbar")
            Exit Sub
        End If

        VELLENIA.syKonstanten.rC = MsgBox("Ordner » " & dokflr.FLRbezeichnung & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            dokflr.Delete_DOKFLR(dokflr)

            ' The node is removed only after the record delete has been issued.
            UltraTree1.ActiveNode.Remove()
            UltraTree1.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The Delete key runs the same checks and confirmation as the toolbar delete.
    ''' </summary>
    Private Sub Ultratree1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraTree1.KeyDown
        If UltraTree1.ActiveNode Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_record()
        End If
    End Sub

    ''' <summary>
    ''' Copies the template structure into the current project, but only when a project is loaded
    ''' and it has no folders yet.
    ''' </summary>
    Private Sub CreateTree()
        Dim dokflrL As New GBO.DOKFLRListe

        Try
            If lProjektnr > 0 Then
                dokflrL.Load_DOKFLR_Liste("", "WHERE DOKFLR.FLRprojektnr = " & lProjektnr)
                If dokflrL.Count_DOKFLR > 0 Then
                    MsgBox("Es sind bereits Ordner für dieses Projekt angelegt.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    VELLENIA.syKonstanten.rC = MsgBox("Ordnerstruktur aus Vorlage übernehmen?", MsgBoxStyle.YesNo, "Bestätigen")
                    If VELLENIA.syKonstanten.rC = vbYes Then
                        ' CreateTreeNode copies from the template root (parent 0), and ListTree
                        ' then rebuilds the display from the stored records.
                        CreateTreeNode(0, lProjektnr, 0, 0)
                        ListTree(0, lProjektnr, 0, Nothing)
                    End If
                End If
            Else : MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
        Catch ex As Exception
            Dim excp As Exception = ex
            MsgBox(excp.ToString, MsgBoxStyle.Critical, "Fehler in CreateTree")
        End Try
    End Sub

    ''' <summary>
    ''' Recursive copy: it reads template folders (project 0) under xParent, inserts each copy into
    ''' lProjektnr beneath xParentNew, then recurses with the template id and the new id. For
    ''' example, template folder 5 with child 9 becomes new record 100 under 0, then recurse(1, p,
    ''' 5, 100) copies 9 beneath 100.
    ''' </summary>
    Private Sub CreateTreeNode(ByVal xLevel As Long, ByVal xProjektnr As Long, ByVal xParent As Long, ByVal xParentNew As Long)
        Dim row As DataRow
        Dim dsDOKFLR As New DataTable

        dsDOKFLR = GBO.A_BO.LadeOrdner(xLevel, 0, xParent, False)
        For Each row In dsDOKFLR.Rows
            Dim dok As New GBO.DOKFLR

            dok = row("FLR")
            ' Rows with an id of 0 or less are skipped together with their whole subtree.
            If dok.FLRid > 0 Then
                Dim dnew As New GBO.DOKFLR

                dnew.FLRprojektnr = lProjektnr
                dnew.FLRid = GBO.A_BO.GetNewRecordID("FLR")
                dnew.FLRbezeichnung = dok.FLRbezeichnung
                dnew.FLRparent = xParentNew
                dnew.Insert_DOKFLR(dnew)
                CreateTreeNode(xLevel + 1, xProjektnr, dok.FLRid, dnew.FLRid)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The control's own surface refuses drops; only the tree area accepts them.
    ''' </summary>
    Private Sub OrdnerTree_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        e.Effect = DragDropEffects.None

    End Sub

    ''' <summary>
    ''' Only drags that carry selected grid rows are accepted, as a copy.
    ''' </summary>
    Private Sub UltraTree1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragEnter
        Trace.WriteLine("Tree_DragEnter fired")
        e.Effect = DragDropEffects.None

        If e.Data.GetDataPresent(GetType(Infragistics.Win.UltraWinGrid.SelectedRowsCollection)) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Drop: finds the node under the cursor, then for each dragged row sets its MIVILOR record's
    ''' STflrid to the node key. Rows with a non-empty Einheit and rows flagged Cloud are skipped
    ''' and only flagged, so each warning appears once after the loop.
    ''' </summary>
    Private Sub UltraTree1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragDrop
        Trace.WriteLine("Tree_DragDrop fired")
        Dim bNooR, bNooC As Boolean
        Try
            Dim sIDs As Infragistics.Win.UltraWinGrid.SelectedRowsCollection
            Dim lID As Long
            Dim noddy As Infragistics.Win.UltraWinTree.UltraTreeNode
            Dim pnt As New Point(e.X, e.Y)
            ' Drag coordinates are in screen space and must be converted before hit-testing the
            ' tree.
            pnt = UltraTree1.PointToClient(pnt)
            noddy = UltraTree1.GetNodeFromPoint(pnt)

            If noddy Is Nothing Then
                MsgBox("Kein Zielordner ausgewählt", MsgBoxStyle.OkOnly, "Fehler in Drag&Drop")
                Exit Sub
            End If

            sIDs = e.Data.GetData(GetType(Infragistics.Win.UltraWinGrid.SelectedRowsCollection))
            For Each rowD As Infragistics.Win.UltraWinGrid.UltraGridRow In sIDs
                If rowD.Cells("Einheit").Value = "" Then
                    If rowD.Cells("Cloud").Value = True Then
                        bNooC = True
                    Else
                        lID = rowD.Cells("miviLor AblageId").Value
                        Dim sTore As New GBO.MIVILOR
                        sTore = sTore.Read_MIVILOR(lID)
                        If Not sTore Is Nothing Then
                            sTore.STflrid = noddy.Key
                            sTore.Update_MIVILOR(sTore)
                        End If
                    End If
                Else : bNooR = True
                End If
            Next
            UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
            ' Re-raises the selection so a listener can refresh the contents of the active folder.
            UltraTree1_Click(Nothing, Nothing)
            If bNooR = True Then
                MsgBox("Verknüpfte Einheiten-Dokumente können" & vbCrLf & "keinen Ordnern zugeordnet werden.", MsgBoxStyle.Critical, "Fehler in Drag&Drop")
            End If
            If bNooC = True Then
                MsgBox("Mit Cloud synchronisierte Dokumente" & vbCrLf & "können nicht verschoben werden.", MsgBoxStyle.Critical, "Fehler in Drag&Drop")
            End If
        Catch ex As Exception
            ' Any failure, such as a missing grid column, shows this message, but rows updated
            ' before the failure stay saved.
            MsgBox("Ungültige Auswahl für Drag & Drop", MsgBoxStyle.Critical, "Fehler in Drag&Drop")
        End Try
    End Sub

    ''' <summary>
    ''' DragOver highlights the node under the cursor and refuses template folders (project 0) as
    ''' drop targets.
    ''' </summary>
    Private Sub UltraTree1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragOver
        Dim noddy As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim pnt As New Point(e.X, e.Y)
        pnt = UltraTree1.PointToClient(pnt)
        noddy = UltraTree1.GetNodeFromPoint(pnt)

        If noddy Is Nothing Then
            e.Effect = DragDropEffects.None
            UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
        Else
            ' Tag is read late-bound here, so a node without a DOKFLR record would fail at this
            ' point.
            If noddy.Tag.FLRprojektnr = 0 Then
                e.Effect = DragDropEffects.None
                UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
            Else
                UltraTree_DropHightLight_DrawFilter.SetDropHighlightNode(noddy, pnt)
                If e.Data.GetDataPresent(GetType(Infragistics.Win.UltraWinGrid.SelectedRowsCollection)) Then
                    e.Effect = DragDropEffects.Copy
                End If
            End If
        End If
    End Sub

    Private Sub UltraTree1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.DragLeave
        UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()

    End Sub

    Private Sub UltraTree1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles UltraTree1.QueryContinueDrag
        If e.EscapePressed Then
            ' Escape cancels the drag, and the highlight is cleared so no stale marker stays
            ' drawn.
            e.Action = DragAction.Cancel

            UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
        End If

    End Sub

    Private Sub UltraTree_DropHightLight_DrawFilter_Invalidate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree_DropHightLight_DrawFilter.Invalidate
        ' The draw filter requests a repaint whenever its highlight changes.
        UltraTree1.Invalidate()

    End Sub

    Private Sub UltraTree_DropHightLight_DrawFilter_QueryStateAllowedForNode(ByVal sender As Object, ByVal e As UltraTree_DropHightLight_DrawFilter_Class.QueryStateAllowedForNodeEventArgs) Handles UltraTree_DropHightLight_DrawFilter.QueryStateAllowedForNode

        ' Drops land only on a node, never between nodes. Edge sensitivity is a third of the node
        ' height; an 18-pixel node gives 6.
        e.StatesAllowed = DropLinePositionEnum.OnNode

        UltraTree_DropHightLight_DrawFilter.EdgeSensitivity = CInt(e.Node.Bounds.Height / 3)
    End Sub
End Class
