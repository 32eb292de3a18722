' Opens a modal, resizable window that hosts a Top_SEL_TOPprojektnr control, then copies the
' control's project number, unit number, gross and net price and button result into public fields.
' All the work happens in the constructor, so the results can be read as soon as New returns. The
' window size is remembered between runs in the "Pelvetor/TOP_SEL" settings.
Imports VELLENIA

Public Class Top_SEL_TOPprojektnr_show
    Dim xAnfang As Long
    Public ErgTOPprojektnr As Long
    Public ErgTOPeinheitennr As String
    Public ErgTOPpreisbrutto As Long
    Public ErgTOPpreisnetto As Long

    Public ErgButton As String

    Public Sub New(ByVal xAnfang As Long, ByVal xSelect As String)

        Dim Frm As New FormWindow
        Dim frmControl As New Top_SEL_TOPprojektnr

        Dim iFormHeight As Integer
        Dim iFormWidth As Integer

        Try
            ' The stored size is kept at no less than 640x400, and any read or conversion error
            ' falls back to 640x400.
            iFormHeight = GetSetting("Pelvetor", "TOP_SEL", "Size.Height", 400)
            iFormWidth = GetSetting("Pelvetor", "TOP_SEL", "Size.Width", 640)
            If iFormHeight < 400 Then iFormHeight = 400
            If iFormWidth < 640 Then iFormWidth = 640
        Catch ex As Exception
            iFormHeight = 400
            iFormWidth = 640
        End Try

        Frm.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        Frm.FormBorderStyle = FormBorderStyle.Sizable

        Frm.Height = iFormHeight
        Frm.Width = iFormWidth

        Frm.Controls.Add(frmControl)
        ' The control gets the start value and selection text before it is docked to fill the
        ' window.
        frmControl.Top_SEL_TOPprojektnr_show(xAnfang, xSelect)
        frmControl.Dock = DockStyle.Fill

        ' CalcWindowPos receives the final size, and the window is then placed at
        ' gMousePosY/gMousePosX.
        Call CalcWindowPos(Frm.Height, Frm.Width)

        Frm.StartPosition = FormStartPosition.Manual
        Frm.Top = gMousePosY
        Frm.Left = gMousePosX

        Frm.Text = "  TOP auswählen"

        Frm.ShowDialog()

        Try
            ' The size is saved after the dialog closes, so the user's resizing carries over to
            ' the next opening; a save error shows a message box instead of throwing.
            SaveSetting("Pelvetor", "TOP_SEL", "Size.Height", Frm.Height)
            SaveSetting("Pelvetor", "TOP_SEL", "Size.Width", Frm.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        Frm.Dispose()

        ' The results are copied from the control after the dialog has closed.
        ErgTOPprojektnr = frmControl.ErgTOPprojektnr
        ErgTOPeinheitennr = frmControl.ErgTOPeinheitennr
        ErgTOPpreisbrutto = frmControl.ErgTOPpreisbrutto
        ErgTOPpreisnetto = frmControl.ErgTOPpreisnetto

        ErgButton = frmControl.ErgButton
    End Sub
End Class
