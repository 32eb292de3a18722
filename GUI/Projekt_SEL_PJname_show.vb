' Runs a modal, resizable project-selection dialog and copies the chosen project's values into
' public fields. The constructor does everything: it restores the window size from user settings,
' fills the window with the selection control, blocks on ShowDialog, saves the final size and then
' copies the control's results.
Imports VELLENIA

Public Class Projekt_SEL_PJname_show

  Dim xAnfang As String
  Public ErgPJprojektnr As Long
  Public ErgPJprojektcode As String
  Public ErgPJname As String
  Public ErgPJprojektnrDok As Long
  Public ErgProjektart As String
  Public ErgPJ As New GBO.PROJEKT

  Sub New()
    Dim CH As New FormWindow
    Dim PubTest As New GUI.Projekt_SEL_PJname
    Dim H, w As Integer
    Try
      H = GetSetting("Pelvetor", "PJ_SEL", "Size.Height", 640)
      w = GetSetting("Pelvetor", "PJ_SEL", "Size.Width", 710)
      Trace.WriteLine("READ-PJSEL| w=" & w & " | h=" & H)
      ' Too-small saved sizes fall back to defaults, e.g. a stored height of 120 becomes 640.
      If H < 300 Then H = 640
      If w < 500 Then w = 710
    Catch ex As Exception
      ' A non-numeric stored setting makes the conversion throw, so defaults are used.
      H = 640
      w = 710
    End Try
    CH.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
    CH.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    CH.Controls.Add(PubTest)
    PubTest.Projekt_SEL_PJname_show(xAnfang)
    PubTest.Dock = DockStyle.Fill
    CH.Height = H
    CH.Width = w
    CalcWindowPos(CH.Height, CH.Width)
    ' Manual placement applies when either global coordinate is nonzero; otherwise the window is
    ' centred.
    If gMousePosX <> 0 Or gMousePosY <> 0 Then
      CH.StartPosition = FormStartPosition.Manual
    Else
      CH.StartPosition = FormStartPosition.CenterScreen
    End If
    CH.Top = gMousePosY
    CH.Left = gMousePosX
    CH.Text = "  Projekt auswählen"
    CH.ShowDialog()
    Try
      Trace.WriteLine("SAVE-PJSEL | w=" & CH.Width & " | h=" & CH.Height)
      SaveSetting("Pelvetor", "PJ_SEL", "Size.Height", CH.Height)
      SaveSetting("Pelvetor", "PJ_SEL", "Size.Width", CH.Width)
    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
    End Try
    CH.Dispose()
    ' Results are copied after Dispose, reading fields on the control object.
    ErgPJprojektnr = PubTest.ErgPJprojektnr
    ErgPJprojektcode = PubTest.ErgPJprojektcode
    ErgPJname = PubTest.ErgPJname
    ErgPJprojektnrDok = PubTest.ErgPJprojektnrDok
    ErgProjektart = PubTest.ErgProjektart
    ErgPJ = PubTest.ErgPJ
  End Sub
End Class
