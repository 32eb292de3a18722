' Provides a document picker as a user control: Dokumente_auswählen_show fills a grid with the
' entries of a MIVILOR list, plus one record read by its id when that id is not 0. The user ticks
' rows in the "Ausw" column, and the ALLE and KEINER buttons set or clear every tick. cmdOK_Click
' turns the ticked rows back into MIVILOR objects in xST, sets gCmdRC to "ok" and disposes the
' parent container. Double-clicking a row opens its file for viewing. Column layout is loaded from
' a per-user file, or else from a config default, and is saved back whenever a column is moved.
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class Dokumente_auswählen
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ' Constants

#Region " Constants "

#End Region

    ' Events

#Region " Events "

    Public Event Dokumente_auswählen_Click As Dokumente_auswählen_EventHandler

#End Region

    ' Member-Variables, Collections

#Region " Private member variables "

    ''' <summary>
    ''' Holds the list passed to the show method, so that cmdOK_Click can map grid rows back to list
    ''' entries.
    ''' </summary>
    Private mSTliste As New GBO.MIVILORListe
    ''' <summary>
    ''' Kept across calls: later calls only clear its rows and reuse its columns.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Filled only by cmdOK_Click, which appends and never clears, so entries from an earlier OK
    ''' remain.
    ''' </summary>
    Public xST As New ArrayList
#End Region

    ' Properties

#Region " Properties "

#End Region

    ' Control Event Handlers

#Region " Control Event Handlers "

#End Region

    ' Public Methods

#Region " Public methods "

    ''' <summary>
    ''' Must run before the control is used, since the grid is bound only here. List entries come
    ''' first, in list order, followed by the nStoreid record.
    ''' </summary>
    Sub Dokumente_auswählen_show(ByVal nSTliste As GBO.MIVILORListe,
                                 ByVal nStoreid As Long,
                                 ByVal nTitel As String)

        mSTliste = nSTliste

        Try

            ' Clear removes the rows but keeps the columns, so the column check below adds the
            ' schema only on the first call.
            dT.Clear()

            ' Column order matters: cell index 1 in InitializeLayout is "Ausw", the second column
            ' added here.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Id", GetType(Long))
                dT.Columns.Add("Ausw", GetType(Boolean))
                dT.Columns.Add("Symbol", GetType(Bitmap))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("Dateiname", GetType(String))
            End If

            ' MIVILOR holen
            For i As Integer = 1 To nSTliste.Count_MIVILOR

                Dim xSTore As New GBO.MIVILOR
                ' The list is read 1-based, from 1 to Count_MIVILOR, which yields grid rows 0 to
                ' Count-1.
                xSTore = nSTliste.Get_MIVILOR(i)

                Dim dr As DataRow
                dr = dT.NewRow()
                dr.Item("Id") = xSTore.STstoreid
                dr.Item("Ausw") = False
                dr.Item("Symbol") = syFunktionen.GetFileIcon(xSTore.STfiletype)
                dr.Item("Bezeichnung") = xSTore.STtitel
                dr.Item("Dateiname") = xSTore.STfilename

                dT.Rows.Add(dr)

            Next

            ' aktuelle Datei anzeigen
            If nStoreid = 0 Then
            Else
                ' Appended after the list rows. With 3 list entries, it becomes grid row 3, whose
                ' ListIndex + 1 of 4 is past the list's end.
                Dim sSTore As New GBO.MIVILOR
                sSTore = sSTore.Read_MIVILOR(nStoreid)

                Dim dr As DataRow
                dr = dT.NewRow()
                dr.Item("Id") = nStoreid
                dr.Item("Ausw") = False
                dr.Item("Symbol") = syFunktionen.GetFileIcon(sSTore.STfiletype)
                dr.Item("Bezeichnung") = sSTore.STtitel
                dr.Item("Dateiname") = sSTore.STfilename

                dT.Rows.Add(dr)

            End If

            ' Binding raises InitializeLayout, which activates the first row. ActiveRow is then
            ' reset, so nothing starts selected.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing

            ' Preset so that closing the dialog any way other than OK reports "exit".
            gCmdRC = "exit"


        Catch ex As Exception
            ' Any failure while reading records shows the full exception, and the grid stays
            ' unbound or partly filled.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Dokumente_auswählen")
        End Try

    End Sub

#End Region

    ' Private Event Handlers

#Region " Private Event Handlers "


    ''' <summary>
    ''' Doppelklick-Zeile auslösen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Dim sFileName As String

        ' A DBNull file name becomes Nothing, which leads to the "entry missing" message instead
        ' of a path check.
        sFileName = If(IsDBNull(UltraGrid1.ActiveRow.Cells("Dateiname").Value), Nothing, UltraGrid1.ActiveRow.Cells("Dateiname").Value.ToString())
        If sFileName Is Nothing Then
            MsgBox("Dokumenteintrag in Tabelle MIVILOR nicht vorhanden !", MsgBoxStyle.OkOnly, "Schwerer Dateifehler !")
        Else
            ' The stored name is relative and is appended directly to gFilePath.
            If FileExists(gFilePath & sFileName) Then
                syFunktionen.P_OpenFile(gFilePath & sFileName, "VIEW")
            Else
                MsgBox("Datei » " & xFilePath(gFilePath & sFileName) & " « nicht vorhanden !", MsgBoxStyle.OkOnly, "Schwerer Dateifehler !")
            End If
        End If
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The config default is used only when no per-user layout exists.
        Dim xFile As String = gPath & "\config\" & "Dokumente_auswählen.layout"
        Dim xuFile As String = gUserApplPath & "\" & "Dokumente_auswählen.layout"

        If FileExists(xuFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xuFile)
        Else
            If FileExists(xFile) Then
                UltraGrid1.DisplayLayout.LoadFromXml(xFile)
            End If
        End If

        grpBottom.Appearance = gAppBottom

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        UltraGrid1.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow

        ' Runs each time a data source is bound, activating the "Ausw" cell of the first row if
        ' there is one.
        UltraGrid1.ActiveRow = UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If UltraGrid1.ActiveRow IsNot Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.ActiveRow.Cells(1)
        End If

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim usFile As String = gUserApplPath & "\" & "Dokumente_auswählen.layout"
        ' Only scroll regions, groups and unbound columns are written, and the same per-user file
        ' is read back in InitializeLayout.
        UltraGrid1.DisplayLayout.SaveAsXml(usFile,
                                           Infragistics.Win.UltraWinGrid.PropertyCategories.ColScrollRegions Or
                                           Infragistics.Win.UltraWinGrid.PropertyCategories.Groups Or
                                           Infragistics.Win.UltraWinGrid.PropertyCategories.UnboundColumns)

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim i As Long

        For i = 1 To UltraGrid1.Rows.Count
            ' Rows are visited by position, 0 to Count-1, so xST follows the grid's row order.
            If UltraGrid1.Rows(i - 1).Cells("Ausw").Value = True Then
                Dim xSTore As New GBO.MIVILOR
                ' Grid row i - 1 is matched to list entry ListIndex + 1, because the list is 1-based,
                ' so the order in which the rows were filled decides the entry. The extra row
                ' for nStoreid lies past the end of the list, and that row is reread by its Id.
                xSTore = mSTliste.Get_MIVILOR(UltraGrid1.Rows(i - 1).ListIndex + 1)
                If xSTore Is Nothing Then
                    xSTore = New GBO.MIVILOR
                    ' Only the record read by nStoreid reaches this branch. Its Id cell holds
                    ' nStoreid.
                    xSTore = xSTore.Read_MIVILOR(UltraGrid1.Rows(i - 1).Cells("Id").Value)
                End If

                xST.Add(xSTore)

            End If
        Next

        gCmdRC = "ok"
        ' The result is read through gCmdRC and xST after the container closes.
        Me.Parent.Dispose()

    End Sub

    Private Sub cmdALLE_Click(sender As Object, e As EventArgs) Handles cmdALLE.Click
        Dim i As Long

        For i = 1 To UltraGrid1.Rows.Count
            ' Only the tick value changes; xST is filled only when OK is pressed.
            UltraGrid1.Rows(i - 1).Cells("Ausw").Value = True
        Next

    End Sub

    Private Sub cmdKEINER_Click(sender As Object, e As EventArgs) Handles cmdKEINER.Click
        Dim i As Long

        For i = 1 To UltraGrid1.Rows.Count
            UltraGrid1.Rows(i - 1).Cells("Ausw").Value = False
        Next
    End Sub


    Private Sub cmdExit_Click(sender As Object, e As EventArgs)
        ' Leaves xST untouched and reports "exit", matching the value preset by the show method.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

#End Region

    ' Private Methods

#Region " Private methods "
#End Region

End Class
