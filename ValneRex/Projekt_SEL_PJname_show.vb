' Shows a project-selection control in a modal, resizable window and copies the chosen project's
' number, code and name into the public fields once the window closes. The window size is read
' from user settings before display and saved back afterwards.
Imports VELLENIA

Public Class Projekt_SEL_PJname_show
    Dim xAnfang As String

    Public ErgPJprojektnr As Long
    Public ErgPJprojektcode As String
    Public ErgPJname As String

    Public Sub New()
        Dim myWND As New FormWindow
        Dim myA As New Projekt_SEL_PJname
        Dim Hoehe As Integer
        Dim Breite As Integer

        Try
            ' A stored size under 300 high or 500 wide, or any error while reading it, falls back
            ' to 640 by 710.
            Hoehe = GetSetting("Pelvetor", "PJ_SEL", "Size.Height", 640)
            Breite = GetSetting("Pelvetor", "PJ_SEL", "Size.Width", 710)
            If (Hoehe < 300) Then Hoehe = 640
            If (Breite < 500) Then Breite = 710
        Catch ex As Exception
            Hoehe = 640
            Breite = 710
        End Try

        myWND.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi

        myWND.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

        myWND.Height = Hoehe
        myWND.Width = Breite

        myWND.Controls.Add(myA)
        myA.Projekt_SEL_PJname_show(xAnfang)

        myA.Dock = DockStyle.Fill
        Call CalcWindowPos(myWND.Height, myWND.Width)
        ' If either global position is non-zero the window opens there; otherwise it is centred.
        If (gMousePosX <> 0 Or gMousePosY <> 0) Then
            myWND.StartPosition = FormStartPosition.Manual
        Else
            myWND.StartPosition = FormStartPosition.CenterScreen
        End If
        myWND.Top = gMousePosY
        myWND.Left = gMousePosX

        myWND.Text = "  Projekt auswählen"
        ' This call blocks until the window closes, so the size saved next is the one the user
        ' left.
        myWND.ShowDialog()

        Try
            SaveSetting("Pelvetor", "PJ_SEL", "Size.Height", CStr(myWND.Height))
            SaveSetting("Pelvetor", "PJ_SEL", "Size.Width", CStr(myWND.Width))
        Catch excMsg As Exception
            MsgBox(excMsg.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Fehler bei SaveSetting")
        End Try

        myWND.Dispose()
        ' The results are copied only after the window has closed and been disposed.
        ErgPJprojektnr = myA.ErgPJprojektnr
        ErgPJprojektcode = myA.ErgPJprojektcode
        ErgPJname = myA.ErgPJname
    End Sub

End Class
