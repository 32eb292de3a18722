' A user control that shows a project's folder hierarchy in an Infragistics tree and lets the user
' add, rename and delete folders, or copy the template folders into the project. The tree is built
' recursively from rows returned by A_BO.LadeOrdner. Each node's Key and DataKey hold the folder
' id, and its Tag holds the DOKFLR record, which the click, edit, delete and drag handlers read
' back. Clicking a node raises Ordner_Selected with that record, and dropping grid rows onto a
' node moves their MIVILOR records into that folder. ListTree should run first, because it stores
' the project number that CreateTree uses and installs the drop highlight draw filter.
Imports GBO
Imports VELLENIA.syKonstanten

Public Class OrdnerTree
    ''' <summary>
    ''' Raised from UltraTree1_Click with a DOKFLR_Args that wraps the record in the active node's
    ''' Tag.
    ''' </summary>
    Public Event Ordner_Selected As OrdnerTree_EventHandler
    ''' <summary>
    ''' Becomes True once ListTree has attached the draw filter, so the filter is assigned only on
    ''' the first call.
    ''' </summary>
    Dim nInit As Boolean
    ''' <summary>
    ''' Permission code: creating, renaming and deleting a folder go ahead only when it equals "2".
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Project number from the most recent ListTree call; CreateTree uses it as the target project.
    ''' </summary>
    Dim lProjektnr As Long
    ''' <summary>
    ''' Declared WithEvents so that its Invalidate and QueryStateAllowedForNode events reach the
    ''' handlers at the end of the class.
    ''' </summary>
    Private WithEvents UltraTree_DropHightLight_DrawFilter As New UltraTree_DropHightLight_DrawFilter_Class

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Adds the folders of one level below xParent under xParentNode, or at the root when
    ''' xParentNode is Nothing, then calls itself for each one with level + 1. A call with level 0,
    ''' parent 0 and Nothing therefore rebuilds the whole tree. Example: a row with FLRid 5 becomes
    ''' a node with key "5" and DataKey 5, and its children are loaded with xParent 5 at level 1.
    ''' </summary>
    Public Sub ListTree(ByVal xLevel As Long, ByVal xProjektnr As Long, ByVal xParent As Long, ByVal xParentNode As Infragistics.Win.UltraWinTree.UltraTreeNode)

        Dim thetable As DataTable
        Dim newnode As Infragistics.Win.UltraWinTree.UltraTreeNode 'define dynamic node
        Dim nodeID, nodeText As String
        Dim nodeData As Integer

        Try
            lProjektnr = xProjektnr
            ' Only the top-level call clears the tree; the recursive calls add to it.
            If xLevel = 0 Then
                Me.UltraTree1.Nodes.Clear()
            End If
            ' With project 0 the tree is filled only when the control sits directly in a parent
            ' named "FormWindow"; anywhere else it stays empty after the clear.
            If lProjektnr = 0 Then
                If Me.Parent.Name <> "FormWindow" Then Exit Sub
            End If

            If nInit = False Then
                Me.UltraTree1.DrawFilter = Me.UltraTree_DropHightLight_DrawFilter
                nInit = True
            End If

            thetable = New DataTable
            ' This replaces the table created above. Each row must supply FLRbezeichnung, FLRid
            ' and an FLR column that holds the DOKFLR record.
            thetable = A_BO.LadeOrdner(xLevel, xProjektnr, xParent, False)
            For Each thisrow As DataRow In thetable.Rows
                nodeText = Trim(thisrow("FLRbezeichnung"))
                nodeID = CStr(thisrow("FLRid"))
                nodeData = thisrow("FLRid")
                If xParentNode Is Nothing Then
                    newnode = Me.UltraTree1.Nodes.Add(nodeID, nodeText)
                Else
                    newnode = xParentNode.Nodes.Add(nodeID, nodeText)
                End If
                newnode.DataKey = nodeData
                newnode.Tag = thisrow("FLR")
                ' A folder with id 0 is added but its children are not loaded; the root level
                ' itself is loaded with parent 0.
                If nodeID <> 0 Then
                    ListTree((xLevel + 1), xProjektnr, nodeData, newnode)
                End If
            Next thisrow
        Catch ex As Exception
            ' Any exception stops the walk at this level, and the nodes already added stay in the
            ' tree.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ListTree")
        End Try

    End Sub

    Public Sub ExpandAll()
        Me.UltraTree1.ExpandAll()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. New and rename check gSec here, delete checks it inside
    ''' Delete_record, and creating from the template does no permission check.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        On Error GoTo ErrorHandler
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung DOK_PJ")
                    Exit Sub
                End If
                Call Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung DOK_PJ")
                    Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                Call Delete_record()
            Case "Ordnerstruktur anlegen"
                CreateTree()
        End Select
        Exit Sub
ErrorHandler:
        MsgBox(CStr(Err().Number) & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Also called directly with Nothing arguments after a new folder is inserted and after a drop,
    ''' so that listeners reload for the active node.
    ''' </summary>
    Private Sub UltraTree1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.Click
        If UltraTree1.ActiveNode Is Nothing Then
            Exit Sub
        End If
        Dim FLR As New DOKFLR

        FLR = CType(UltraTree1.ActiveNode.Tag, DOKFLR)
        Dim args As New DOKFLR_Args(FLR)
        RaiseEvent Ordner_Selected(Me, args)
    End Sub

    ''' <summary>
    ''' "NEW" inserts a child record under the active folder and makes the new node active. In both
    ''' modes the method ends by opening label edit on the active node, and AfterLabelEdit saves the
    ''' typed name. A parent with a negative id is refused without a message.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        If UltraTree1.ActiveNode Is Nothing Then
            MsgBox("Kein Ordner ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        If nModus = "NEW" Then
            Dim ParentFLR As New DOKFLR
            ParentFLR = CType(UltraTree1.ActiveNode.Tag, DOKFLR)
            If ParentFLR.FLRid < 0 Then
                Exit Sub
            End If
            Dim FLR As New DOKFLR
            ' The id is taken from A_BO.GetNewRecordID before the insert, and the project number
            ' is copied from the parent folder.
            FLR.FLRid = A_BO.GetNewRecordID("FLR")
            FLR.FLRparent = ParentFLR.FLRid
            FLR.FLRprojektnr = ParentFLR.FLRprojektnr
            FLR.FLRbezeichnung = "Neuer Ordner"
            FLR.Insert_DOKFLR(FLR)
            Dim newnodeText = "Neuer Ordner"
            Dim newnodeID = CStr(FLR.FLRid)
            Dim newnodeData = CInt(FLR.FLRid)
            Dim newnode As Infragistics.Win.UltraWinTree.UltraTreeNode
            ' A parent with id 0 puts the new node at the root rather than under the active node,
            ' which matches how ListTree loads root folders with parent 0.
            If ParentFLR.FLRid = 0 Then
                newnode = Me.UltraTree1.Nodes.Add(newnodeID, newnodeText)
                System.Diagnostics.Trace.WriteLine("Root = " & newnodeText)
            Else
                newnode = Me.UltraTree1.ActiveNode.Nodes.Add(newnodeID, newnodeText)
                System.Diagnostics.Trace.WriteLine(UltraTree1.ActiveNode.Text & " = " & newnodeText)
            End If
            newnode.DataKey = newnodeData
            newnode.Tag = FLR
            UltraTree1.ActiveNode = newnode
            UltraTree1_Click(Me, Nothing)
        End If
        UltraTree1.ActiveNode.BeginEdit()
    End Sub

    ''' <summary>
    ''' Writes the edited label into the DOKFLR held in the node's Tag and saves it with
    ''' Update_DOKFLR, so that record also carries the new name.
    ''' </summary>
    Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Dim FLR As New DOKFLR
        FLR = CType(e.TreeNode.Tag, DOKFLR)
        FLR.FLRbezeichnung = e.TreeNode.Text
        FLR.Update_DOKFLR((FLR))
        UltraTree1.ActiveNode.Selected = True
    End Sub

    ''' <summary>
    ''' Deletes a folder only when all of these hold: gSec is "2", a node is selected, its Tag holds
    ''' a record with an id above 0, no MIVILOR entry points to it through STflrid, no folder has it
    ''' as parent, and the user answers Yes. The record is deleted from the database first, and the
    ''' node is removed afterwards.
    ''' </summary>
    Private Sub Delete_record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung")
            Exit Sub
        End If


        If UltraTree1.ActiveNode Is Nothing Then
            MsgBox("Kein Ordner ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim FLR As New DOKFLR
        FLR = CType(UltraTree1.ActiveNode.Tag, DOKFLR)
        If FLR Is Nothing Then
            Exit Sub
        End If
        If FLR.FLRid <= 0 Then
            MsgBox("Dieser Ordner kann nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Fehler in Toolbar")
            Exit Sub
        End If
        Dim STListe As New MIVILORListe
        STListe.Load_MIVILOR_Liste("XX", "", "WHERE STflrid = " & CStr(FLR.FLRid))
        Dim FLRListe As New DOKFLRListe
        FLRListe.Load_DOKFLR_Liste("", "WHERE DOKFLR.FLRparent = " & CStr(FLR.FLRid))
        ' A folder that still has child folders is refused with the same message as one that holds
        ' documents.
        If STListe.Count_MIVILOR > 0 Or FLRListe.Count_DOKFLR > 0 Then
            MsgBox("Ordner » " & FLR.FLRbezeichnung & " « enthält Dokumente.und kann daher nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Fehler in Toolbar")
            Exit Sub
        Else
            rC = MsgBox("Ordner » " & FLR.FLRbezeichnung & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
            If rC = vbYes Then
                FLR.Delete_DOKFLR(FLR)
                UltraTree1.ActiveNode.Remove()
                UltraTree1.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Delete key goes through Delete_record, so the same permission and content checks apply.
    ''' </summary>
    Private Sub Ultratree1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraTree1.KeyDown
        If UltraTree1.ActiveNode Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Call Delete_record()
        End If
    End Sub

    ''' <summary>
    ''' Copies the template structure into lProjektnr, but only when that project has no folders yet
    ''' and the user confirms. It then rebuilds the tree with ListTree.
    ''' </summary>
    Private Sub CreateTree()
        Dim FLRListe As New DOKFLRListe

        Try
            If lProjektnr > 0 Then
                FLRListe.Load_DOKFLR_Liste("", "WHERE DOKFLR.FLRprojektnr = " & CStr(lProjektnr))
                If FLRListe.Count_DOKFLR > 0 Then
                    MsgBox("Es sind bereits Ordner für dieses Projekt angelegt.", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    rC = MsgBox("Ordnerstruktur aus Vorlage übernehmen?", MsgBoxStyle.YesNo, "Bestätigen")
                    If rC = vbYes Then
                        CreateTreeNode(0, lProjektnr, 0, 0)
                        ListTree(0, lProjektnr, 0, Nothing)
                    End If
                End If
            Else
                MsgBox("Kein Projekt ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in CreateTree")
        End Try

    End Sub

    ''' <summary>
    ''' Reads the template folders (project 0) under xParent and inserts a copy of each one, with a
    ''' fresh id, under xParentNew. It then recurses with the template id as the source and the new
    ''' id as the target. Example: template folder 12 under the root becomes a new folder, say 40,
    ''' with parent 0, and the template children of 12 are copied with parent 40. New records take
    ''' the field lProjektnr.
    ''' </summary>
    Private Sub CreateTreeNode(ByVal xLevel As Long, ByVal xProjektnr As Long, ByVal xParent As Long, ByVal xParentNew As Long)

        Dim thetable As New DataTable
        thetable = A_BO.LadeOrdner(xLevel, 0, xParent, False)
        For Each thisrow As DataRow In thetable.Rows
            Dim FLR As New DOKFLR
            FLR = CType(thisrow("FLR"), DOKFLR)
            ' Template rows with an id of 0 or less are skipped together with their subtrees.
            If FLR.FLRid > 0 Then
                Dim newFLR As New DOKFLR
                newFLR.FLRprojektnr = lProjektnr
                newFLR.FLRid = A_BO.GetNewRecordID("FLR")
                newFLR.FLRbezeichnung = FLR.FLRbezeichnung
                newFLR.FLRparent = xParentNew
                newFLR.Insert_DOKFLR((newFLR))
                CreateTreeNode((xLevel + 1), xProjektnr, FLR.FLRid, newFLR.FLRid)
            End If
        Next thisrow
    End Sub

    ''' <summary>
    ''' Accepts a drag only when its first data format is an Infragistics grid row selection.
    ''' </summary>
    Private Sub UltraTree1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragEnter
        e.Effect = DragDropEffects.Copy
        If e.Data.GetFormats(True)(0) <> "Infragistics.Win.UltraWinGrid.SelectedRowsCollection" Then e.Effect = DragDropEffects.None
    End Sub

    ''' <summary>
    ''' Finds the node under the cursor and sets STflrid on each dragged row's MIVILOR record to
    ''' that node's key, saving each record. An exception skips the remaining rows, but the records
    ''' already saved stay changed.
    ''' </summary>
    Private Sub UltraTree1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragDrop
        Dim SelectedRows As Infragistics.Win.UltraWinGrid.SelectedRowsCollection
        Dim lStid As Long
        Dim MyTreeNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim p As Point
        Try
            ' The drag event coordinates are in screen space and are converted to the tree's
            ' client space before the hit test.
            p = Me.UltraTree1.PointToClient(New Point(e.X, e.Y))
            MyTreeNode = Me.UltraTree1.GetNodeFromPoint(p)
            If MyTreeNode Is Nothing Then
                MsgBox("Kein Zielordner ausgewählt", MsgBoxStyle.OkOnly, "Fehler in Drag&Drop")
                Exit Sub
            Else
                SelectedRows = e.Data.GetData(e.Data.GetFormats(True)(0))
                For Each oRow As Infragistics.Win.UltraWinGrid.UltraGridRow In SelectedRows
                    ' The source grid must have a column named "miviLor AblageId"; otherwise the
                    ' exception ends the drop.
                    lStid = CLng(oRow.Cells("miviLor AblageId").Value)
                    Dim ST As New MIVILOR
                    ST = ST.Read_MIVILOR(lStid)
                    If Not (ST Is Nothing) Then
                        ST.STflrid = CLng(MyTreeNode.Key)
                        ST.Update_MIVILOR(ST)
                    End If
                Next
                Me.UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
                ' Re-raises the selection for the active node, not for the drop target.
                Call UltraTree1_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox("Ungültige Auswahl für Drag & Drop", MsgBoxStyle.Critical, "Fehler in Drag&Drop")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each mouse move during a drag. The effect set here replaces the one set in
    ''' DragEnter, and the highlight is cleared whenever the drop is refused, so no highlight is
    ''' left behind.
    ''' </summary>
    Private Sub UltraTree1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraTree1.DragOver
        Dim MyNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim p As Point
        p = Me.UltraTree1.PointToClient(New Point(e.X, e.Y))
        MyNode = Me.UltraTree1.GetNodeFromPoint(p)
        If MyNode Is Nothing Then
            e.Effect = DragDropEffects.None
            Me.UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
        Else
            ' Folders with project number 0 belong to the template and refuse drops.
            ' Data that is not a grid row selection is refused as well, as in DragEnter.
            If e.Data.GetFormats(True)(0) <> "Infragistics.Win.UltraWinGrid.SelectedRowsCollection" OrElse MyNode.Tag.FLRprojektnr = 0 Then
                e.Effect = DragDropEffects.None
                Me.UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
            Else

                Me.UltraTree_DropHightLight_DrawFilter.SetDropHighlightNode(MyNode, p)
                e.Effect = DragDropEffects.Copy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the highlight when the drag leaves the tree.
    ''' </summary>
    Private Sub UltraTree1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree1.DragLeave
        Me.UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
    End Sub

    ''' <summary>
    ''' Escape cancels the drag and removes the highlight.
    ''' </summary>
    Private Sub UltraTree1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles UltraTree1.QueryContinueDrag
        If e.EscapePressed = True Then
            e.Action = DragAction.Cancel
            Me.UltraTree_DropHightLight_DrawFilter.ClearDropHighlight()
        End If
    End Sub

    ''' <summary>
    ''' The filter raises Invalidate when the highlight changes, and the tree is repainted so the
    ''' change shows.
    ''' </summary>
    Private Sub UltraTree_DropHightLight_DrawFilter_Invalidate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraTree_DropHightLight_DrawFilter.Invalidate
        Me.UltraTree1.Invalidate()
    End Sub

    ''' <summary>
    ''' Allows dropping only onto a node, never between nodes. Edge sensitivity is one third of the
    ''' node height: for an 18-pixel node, CInt(6) gives 6.
    ''' </summary>
    Private Sub UltraTree_DropHightLight_DrawFilter_QueryStateAllowedForNode(ByVal sender As Object, ByVal e As UltraTree_DropHightLight_DrawFilter_Class.QueryStateAllowedForNodeEventArgs) Handles UltraTree_DropHightLight_DrawFilter.QueryStateAllowedForNode
        e.StatesAllowed = DropLinePositionEnum.OnNode
        UltraTree_DropHightLight_DrawFilter.EdgeSensitivity = CInt(e.Node.Bounds.Height / 3)
    End Sub

End Class

''' <summary>
''' Carries the folder record for Ordner_Selected; DOKFLR_Get returns the instance that was passed
''' to the constructor.
''' </summary>
Public Class DOKFLR_Args
    Inherits EventArgs
    Protected mDOKFLR As New DOKFLR
    Public Sub New(ByVal DOKFLR As DOKFLR)
        mDOKFLR = DOKFLR
    End Sub
    Public Function DOKFLR_Get() As DOKFLR
        Return mDOKFLR
    End Function
End Class
