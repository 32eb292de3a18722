''' <summary>
''' Shows a resizable modal window that hosts a GUI.Top_SEL_TOPprojektnr control for picking a TOP,
''' then exposes the picked values in its public fields. The constructor does all the work: it
''' restores the saved window size, sets up the control, places the window and blocks in ShowDialog.
''' Once the window closes, it saves the size and copies each result field from the control. Callers
''' read the Erg fields after construction.
''' </summary>
Public Class Top_SEL_TOPprojektnr_show
    Private xAnfang As Long
    Public ErgTOP As New GBO.TOPS
    Public ErgButton As String
    Public ErgTOPprojektnr As Long
    Public ErgTOPeinheitennr As String
    Public ErgTOPpreisbrutto As Double
    Public ErgTOPpreisnetto As Double
    Public ErgTOPbruttoIST As Double
    Public ErgTOPnettoIST As Double
    Public ErgTOPmieteN As Double
    Public ErgTOPmieteMwstP As Double
    Public ErgTOPbkN As Double
    Public ErgTOPbkMwstP As Double
    Public ErgTOPvkadnr As Long
    Public ErgTOPvkadnr2 As Long
    Public ErgDoppelClick As Boolean

    Public Sub New(ByVal xAnfang As Long, ByVal xSelect As String, Optional ByVal xMV As String = "")
        Dim xf As New FormWindow
        Dim x As New GUI.Top_SEL_TOPprojektnr
        Dim xWH, xWW As Integer

        Try
            ' Any read or conversion failure falls back to 400 x 640, and smaller stored values
            ' are raised to that minimum.
            xWH = GetSetting("Pelvetor", "TOP_SEL", "Size.Height", 400)
            xWW = GetSetting("Pelvetor", "TOP_SEL", "Size.Width", 640)
            If xWH < 400 Then xWH = 400
            If xWW < 640 Then xWW = 640
        Catch ex As Exception
            xWH = 400
            xWW = 640
        End Try

        With xf
            .AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        End With
        xf.Controls.Add(x)
        x.Top_SEL_TOPprojektnr_show(xAnfang, xSelect, xMV)
        x.Dock = DockStyle.Fill
        xf.Height = xWH
        xf.Width = xWW
        ' The final size is passed before the window is placed at the global mouse coordinates.
        Call VELLENIA.syFunktionen.CalcWindowPos(xf.Height, xf.Width)
        xf.StartPosition = FormStartPosition.Manual
        xf.Top = VELLENIA.syKonstanten.gMousePosY
        xf.Left = VELLENIA.syKonstanten.gMousePosX
        xf.Text = "  TOP auswählen"
        ' Blocks until the user closes the window, so the save and copy steps below run
        ' afterwards.
        xf.ShowDialog()

        Try
            ' A save failure only shows a message box, and the results are still copied.
            SaveSetting("Pelvetor", "TOP_SEL", "Size.Height", xf.Height)
            SaveSetting("Pelvetor", "TOP_SEL", "Size.Width", xf.Width)
        Catch ex As System.Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        xf.Dispose()

        ' The results are read from the control's fields after the form has been disposed.
        Me.ErgButton = x.ErgButton
        Me.ErgTOP = x.ErgTOP
        Me.ErgTOPprojektnr = x.ErgTOPprojektnr
        Me.ErgTOPeinheitennr = x.ErgTOPeinheitennr
        Me.ErgTOPpreisbrutto = x.ErgTOPpreisbrutto
        Me.ErgTOPpreisnetto = x.ErgTOPpreisnetto
        Me.ErgTOPbruttoIST = x.ErgTOPbruttoIST
        Me.ErgTOPnettoIST = x.ErgTOPnettoIST
        Me.ErgTOPmieteN = x.ErgTOPmieteN
        Me.ErgTOPmieteMwstP = x.ErgTOPmieteMwstP
        Me.ErgTOPbkN = x.ErgTOPbkN
        Me.ErgTOPbkMwstP = x.ErgTOPbkMwstP
        Me.ErgTOPvkadnr = x.ErgTOPvkadnr
        Me.ErgTOPvkadnr2 = x.ErgTOPvkadnr2
        Me.ErgDoppelClick = x.ErgDoppelClick

    End Sub

End Class
