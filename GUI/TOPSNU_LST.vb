' Shows two unit lists side by side so units in the right grid can be assigned to a unit chosen in
' the left grid. TOPSNU_LST_show must run first: it fills both tables, binds them, and takes the
' project number and the default target unit from the first entry of nEH. Clicking a left row
' changes the target unit. Ticking a right row's checkbox writes that target into its zugeordnet
' cell, and unticking clears the cell. Grid layouts and the splitter width are kept per user
' between sessions.
Imports VELLENIA
Imports VELLENIA.syKonstanten

Public Class TOPSNU_LST
    ''' <summary>
    ''' Backs the left grid with unit number and type text only; it is filled only by
    ''' TOPSNU_LST_show.
    ''' </summary>
    Dim dTe As New DataTable
    ''' <summary>
    ''' Backs the right grid; being public, code outside the form can read each row's Ausw flag and
    ''' zugeordnet value after editing.
    ''' </summary>
    Public dTz As New DataTable
    ''' <summary>
    ''' Comes from the first nEH entry and is copied into TSNprojektnr for every edited right-hand
    ''' row.
    ''' </summary>
    Dim xTOPprojektnr As Long
    ''' <summary>
    ''' The target unit for newly ticked rows; it starts as the first nEH unit and is replaced by
    ''' EH_Click.
    ''' </summary>
    Dim xTOPeinheitennr As String
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region


    ''' <summary>
    ''' Clear empties rows but keeps columns, so repeated calls reuse the schema built on the first
    ''' call.
    ''' </summary>
    Public Sub TOPSNU_LST_show(ByVal nProjektnr As Long, ByVal nEH As ArrayList, ByVal nEHZ As ArrayList)

        dTe.Clear() : dTz.Clear()

        If dTe.Columns.Count = 0 Then
            dTe.Columns.Add("Einheit", GetType(String))
            dTe.Columns.Add("Art", GetType(String))
        End If
        If dTz.Columns.Count = 0 Then
            dTz.Columns.Add("Ausw", GetType(Boolean))
            dTz.Columns.Add("Einheit", GetType(String))
            dTz.Columns.Add("Art", GetType(String))
            dTz.Columns.Add("zugeordnet", GetType(String))
        End If

        '*** Einheiten in dTe laden ***
        Dim I As Integer
        Dim x As Integer = nEH.Count
        Dim xEHT As GBO.TOPS
        Dim ZZD As DataRow
        ' The loop counts from 1, so the list is read at I - 1; an empty list adds no rows.
        For I = 1 To x
            xEHT = New GBO.TOPS
            xEHT = CType(nEH.Item(I - 1), GBO.TOPS)

            ZZD = dTe.NewRow
            ZZD.Item("Einheit") = xEHT.TOPeinheitennr
            ZZD.Item("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", xEHT.TOPeinheitenart, "A")
            dTe.Rows.Add(ZZD)

            ' Only the first unit sets the defaults; with an empty nEH, both fields keep whatever
            ' they held before.
            If I = 1 Then
                xTOPprojektnr = xEHT.TOPprojektnr
                xTOPeinheitennr = xEHT.TOPeinheitennr
            End If
        Next

        '*** Einheiten in dTz laden ***
        Dim x1 As Integer = nEHZ.Count
        Dim xEHTs As GBO.TOPS
        Dim xTOPSNU As GBO.TOPSNU
        For I = 1 To x1
            xEHTs = New GBO.TOPS
            xEHTs = CType(nEHZ.Item(I - 1), GBO.TOPS)
            xTOPSNU = New GBO.TOPSNU
            ' The instance returned by Read_TOPSNU replaces the one just created, so the row shows
            ' the stored assignment for this unit.
            xTOPSNU = xTOPSNU.Read_TOPSNU(xEHTs.TOPprojektnr, xEHTs.TOPeinheitennr)

            ZZD = dTz.NewRow
            ZZD.Item("Ausw") = False
            ZZD.Item("Einheit") = xEHTs.TOPeinheitennr
            ZZD.Item("Art") = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", xEHTs.TOPeinheitenart, "A")
            ZZD.Item("zugeordnet") = xTOPSNU.TSNzugeordnet
            ' A row is pre-ticked when the stored record carries a unit number; Len returns 0 for
            ' Nothing as well as for an empty string.
            If Len(xTOPSNU.TSNeinheitennr) > 0 Then ZZD.Item("Ausw") = True
            dTz.Rows.Add(ZZD)
        Next

        ' Binding happens after both tables are filled, so the grids raise InitializeRow on
        ' complete rows.
        EH.DataSource = dTe
        EHZ.DataSource = dTz

    End Sub

    Private Sub EH_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles EH.InitializeLayout

        Dim filename As String = gPath & "\config\TOPSNU_LST_EH.layout"
        Dim filenameU As String = gUserApplPath & "\TOPSNU_LST_EH.layout"
        ' A per-user layout saved by AfterColPosChanged wins over the shared file in the config
        ' folder; with neither, the default layout stays.
        If syFunktionen.FileExists(filenameU) Then
            EH.DisplayLayout.LoadFromXml(filenameU)
        Else
            If syFunktionen.FileExists(filename) Then
                EH.DisplayLayout.LoadFromXml(filename)
            End If
        End If

        ' Applied after loading so the stored layout cannot override the common header and
        ' hot-track look.
        EH.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        EH.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub

    Private Sub EHz_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles EHZ.InitializeLayout

        Dim filename As String = gPath & "\config\TOPSNU_LST_EHz.layout"
        Dim filenameU As String = gUserApplPath & "\TOPSNU_LST_EHz.layout"
        If syFunktionen.FileExists(filenameU) Then
            EHZ.DisplayLayout.LoadFromXml(filenameU)
        Else
            If syFunktionen.FileExists(filename) Then
                EHZ.DisplayLayout.LoadFromXml(filename)
            End If
        End If

        EHZ.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        EHZ.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
    End Sub
    Private Sub EH_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles EH.AfterColPosChanged

        Dim filenameU As String = gUserApplPath & "\TOPSNU_LST_EH.layout"
        ' Written only to the per-user path, so later sessions load this layout instead of the
        ' shared one.
        EH.DisplayLayout.SaveAsXml(filenameU, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub EHz_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles EHZ.AfterColPosChanged

        Dim filenameU As String = gUserApplPath & "\TOPSNU_LST_EHz.layout"
        EHZ.DisplayLayout.SaveAsXml(filenameU, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub


    Private Sub EH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EH.Click
        If EH.ActiveRow Is Nothing Then Exit Sub
        ' Only rows ticked afterwards get the new unit; rows already ticked keep their earlier
        ' zugeordnet value.
        xTOPeinheitennr = EH.ActiveRow.Cells("Einheit").Value
    End Sub

    Private Sub EHZ_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles EHZ.CellChange

        If e.Cell.Column.Key = "Ausw" Then
            ' The Text of the cell is read because it reflects the edit in progress while
            ' CellChange fires.
            If CBool(EHZ.ActiveRow.Cells("Ausw").Text) Then
                Dim xTOPSNU As New GBO.TOPSNU
                xTOPSNU.TSNprojektnr = xTOPprojektnr
                xTOPSNU.TSNeinheitennr = EHZ.ActiveRow.Cells("Einheit").Value
                xTOPSNU.TSNzugeordnet = xTOPeinheitennr
                EHZ.ActiveRow.Cells("zugeordnet").Value = xTOPeinheitennr
            Else
                Dim xTOPSNU As New GBO.TOPSNU
                xTOPSNU.TSNprojektnr = xTOPprojektnr
                xTOPSNU.TSNeinheitennr = EHZ.ActiveRow.Cells("Einheit").Value
                EHZ.ActiveRow.Cells("zugeordnet").Value = ""
            End If
        End If
    End Sub

    Private Sub EH_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles EH.InitializeRow
        ' Makes the left grid read-only, so it serves only to pick the target unit.
        e.Row.Cells("Einheit").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        e.Row.Cells("Art").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    End Sub

    Private Sub Splitter1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter1.SplitterMoved
        ' Stores the left grid's width, which Control_Load restores on the next open, falling back
        ' to 200 when nothing is stored.
        SaveSetting("Pelvetor", "TOPSNU", "Splitter", EH.Width)
    End Sub

    Private Sub Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xBreite As Integer = GetSetting("Pelvetor", "TOPSNU", "Splitter", 200)
        EH.Width = xBreite
    End Sub

End Class
