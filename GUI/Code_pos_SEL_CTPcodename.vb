' User control that lists the CODE_POS entries of one code name and CTPtxt1 value in a grid,
' returns the chosen entry to its host and opens a detail dialog to create or change entries.
' Code_pos_SEL_CTPcodename_show must run first, because it sets the security level gSec and the
' remembered filter that the toolbar actions and the reload rely on. It loads mCODE_POSListe and
' copies the list into dT, which is bound to the grid. Selecting maps the grid row's ListIndex
' back to the 1-based list position, stores CTPmemo1 and CTPnum1 in the public result fields and
' disposes the parent form. After the detail dialog, the list reloads only when the global gCmdRC
' is "ok".
Partial Public Class Code_pos_SEL_CTPcodename
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shared by loading and selecting: the grid rows are appended in list order, so a row's
    ''' ListIndex plus one gives its list position.
    ''' </summary>
    Public mCODE_POSListe As New GBO.CODE_POSListe()
    ''' <summary>
    ''' The host reads these after the parent is disposed; cmdExit clears only ErgCTPmemo1, so an
    ''' empty memo means no selection.
    ''' </summary>
    Public ErgCTPmemo1 As String, ErgCTPnum1 As Decimal
    ''' <summary>
    ''' Kept so that a new record gets the current code name and so that the list can reload with
    ''' the same filter.
    ''' </summary>
    Private lCTPcodename As String, lCTPtxt1 As String
    ''' <summary>
    ''' Empty until the show method runs, so the toolbar's check for "2" rejects every action before
    ''' that.
    ''' </summary>
    Private gSec As String
    Private dT As New DataTable

    Public Sub Code_pos_SEL_CTPcodename_show(ByVal nAnfang As String, ByVal nBereich As String)
        lCTPcodename = nAnfang
        lCTPtxt1 = nBereich
        On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "CODE_POS")
        ' Level "0" returns before dT is cleared, so the grid keeps whatever it showed before.
        If gSec = "0" Then Exit Sub
        dT.Clear()
        ' Clear removes only the rows, so the columns are added on the first call only.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Bereich", GetType(String))
            dT.Columns.Add("Sort", GetType(Long))
            dT.Columns.Add("Code", GetType(String))
            dT.Columns.Add("Text", GetType(String))
        End If

        Dim row As DataRow
        Dim i As Integer
        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Single quotes are doubled for the SQL literals, so O'Neil becomes O''Neil; entries whose
        ' CTPloek is '*' are excluded.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE CTPcodename = '" + Replace(nAnfang, "'", "''") + "' AND CTPtxt1 = '" + Replace(nBereich, "'", "''") + "' AND CTPloek <> '*' ORDER BY CTPcodename, CTPsort"
        mCODE_POSListe.Load_CODE_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        Dim objcode_pos As GBO.CODE_POS
        ' The list is 1-based: items 1 to Count_CODE_POS.
        For i = 1 To mCODE_POSListe.Count_CODE_POS
            objcode_pos = New GBO.CODE_POS
            objcode_pos = mCODE_POSListe.Get_CODE_POS(i)
            row = dT.NewRow
            row("Bereich") = objcode_pos.CTPcodename
            row("Sort") = objcode_pos.CTPsort
            row("Code") = objcode_pos.CTPindex
            row("Text") = objcode_pos.CTPmemo1
            dT.Rows.Add(row)
        Next i
        Me.Ultragrid1.DataSource = dT
        ' No row is active after a reload, so a selection needs an explicit click, or
        ' Select_Record reports that none is chosen.
        Me.Ultragrid1.ActiveRow = Nothing
        Me.Ultragrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Exit Sub
L0:
        ' Any error after On Error, including during the load, ends here with a message box.
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in CODE_POS_LST_show")
    End Sub

    ''' <summary>
    ''' Only the keys "Neu" and "Ändern" do anything, and both need security level "2".
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Neu"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE_POS")
                        Exit Sub
                    End If
                    Call Update_Record("NEW")
                Case "Ändern"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE_POS")
                        Exit Sub
                    End If
                    Call Update_Record("UPD")
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles Ultragrid1.DoubleClickRow
        Call Select_Record()
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Ultragrid1.InitializeLayout
        Dim sLayoutFilePath As String
        Dim sLayoutFile As String

        ' A user-specific layout file takes priority over the shared one in the config folder.
        sLayoutFilePath = VELLENIA.syKonstanten.gPath & "\config\Code_pos_SEL_CTPcodename.layout"
        sLayoutFile = VELLENIA.syKonstanten.gUserApplPath & "\Code_pos_SEL_CTPcodename.layout"
        If VELLENIA.syFunktionen.FileExists(sLayoutFile) Then
            Ultragrid1.DisplayLayout.LoadFromXml(sLayoutFile)
        ElseIf VELLENIA.syFunktionen.FileExists(sLayoutFilePath) Then
            Ultragrid1.DisplayLayout.LoadFromXml(sLayoutFilePath)
        End If
        Dim sTBFilePath As String
        Dim sTBFile As String

        sTBFilePath = VELLENIA.syKonstanten.gPath & "\config\Code_pos_SEL_CTPcodename.toolbar"
        sTBFile = VELLENIA.syKonstanten.gUserApplPath & "\Code_pos_SEL_CTPcodename.toolbar"
        Ultragrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles Ultragrid1.AfterColPosChanged
        Dim strFile As String
        strFile = VELLENIA.syKonstanten.gUserApplPath & "\Code_pos_SEL_CTPcodename.layout"
        ' Saving to the user file on every column move makes the next InitializeLayout restore the
        ' new order.
        Ultragrid1.DisplayLayout.SaveAsXml(strFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        Call Select_Record()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ErgCTPmemo1 = ""
        Me.Parent.Dispose()
    End Sub

    Private Sub Select_Record()
        If Me.Ultragrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Select_Record")
            Exit Sub
        End If
        Dim objCODE_POS As New GBO.CODE_POS
        Dim pvIndex As String
        ' ListIndex is 0-based, so the first row (0) maps to list item 1.
        pvIndex = Me.Ultragrid1.ActiveRow.ListIndex.ToString + 1

        objCODE_POS = mCODE_POSListe.Get_CODE_POS(pvIndex)
        ErgCTPmemo1 = objCODE_POS.CTPmemo1
        ErgCTPnum1 = objCODE_POS.CTPnum1
        Me.Parent.Dispose()

    End Sub

    Private Sub Update_Record(ByVal nModus As String)
        Dim strcodename As String
        Dim strcodeindex As String
        Dim objCODE_POS As New GBO.CODE_POS

        If nModus = "UPD" Then
            If Me.Ultragrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' strcodename briefly holds the list position, by the same +1 mapping, before it
            ' receives the code name.
            strcodename = Me.Ultragrid1.ActiveRow.ListIndex + 1
            objCODE_POS = mCODE_POSListe.Get_CODE_POS(strcodename)
            strcodename = objCODE_POS.CTPcodename
            strcodeindex = objCODE_POS.CTPindex
        Else
            ' A new entry needs the code name passed to the show method.
            If Len(lCTPcodename) = 0 Then
                MsgBox("Zuerst muß eine Codegruppe ausgewählt werden", MsgBoxStyle.Critical, "Code erstellen")
                Exit Sub
            End If
            strcodename = lCTPcodename
            strcodeindex = ""
        End If
        ' For an update this is the selected record's type; type "S" also needs system permission.
        If objCODE_POS.CTPcodeart = "S" Then
            If GBO.A_BO.ChkBERsystem(VELLENIA.syKonstanten.gWinUser) = False Then
                MsgBox("Keine Berechtigung für Codeart SYSTEM", MsgBoxStyle.OkOnly, "Berechtigung")
                Exit Sub
            End If
        End If
        ' Reads the record again by code name and index, with an empty index for a new entry.
        objCODE_POS = objCODE_POS.Read_CODE_POS(strcodename, strcodeindex)
        Dim objArgs As New CODE_POS_Args(objCODE_POS)
        Dim objFD As New FormWindow
        Dim objUC As New CODE_POS_DTL
        objUC.CODE_POS_DTL_show("", objArgs, strcodename)
        objFD.Controls.Add(objUC)
        If nModus = "NEW" Then objFD.Text = "   Neuanlage"
        If nModus = "UPD" Then objFD.Text = "   Ändern"
        If gSec = "1" Then objFD.Text = "   Anzeige"
        objFD.ShowDialog()
        objFD.Dispose()
        ' gCmdRC is global; only "ok" reloads, with the stored code name and CTPtxt1 filter.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Me.Code_pos_SEL_CTPcodename_show(lCTPcodename, lCTPtxt1)
        End If
    End Sub

End Class
