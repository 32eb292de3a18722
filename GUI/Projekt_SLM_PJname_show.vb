Imports VELLENIA

''' <summary>
''' Shows a modal project-selection dialog and hands its result back through public fields. The
''' constructor hosts a Projekt_SLM_PJname control in a sizable FormWindow and restores the last
''' window size from the registry, using defaults if the value is unreadable or too small. It places
''' the window at the global mouse position, or centres it if that position is 0,0, then blocks in
''' ShowDialog. Afterwards it saves the final size and copies the control's selection fields.
''' Callers create an instance and read the Erg fields once New returns.
''' </summary>
Public Class Projekt_SLM_PJname_show

    Private xAnfang As String
    Public ErgPJprojektnr As Long
    Public ErgPJprojektcode As String
    Public ErgPJname As String
    Public ErgPJprojektnrDok As Long
    Public ergPJliste As New Collections.ArrayList

    Public Sub New()

        Dim outerWindow As New FormWindow
        Dim innerControl As New Projekt_SLM_PJname

        Dim s As Integer, x As Integer

        Try
            ' A stored value that is not a number makes the conversion to Integer throw, and the
            ' Catch falls back to 640 by 710.
            s = GetSetting("Pelvetor", "PJ_SLM", "Size.Height", 640)
            x = GetSetting("Pelvetor", "PJ_SLM", "Size.Width", 710)

            Trace.WriteLine("READ-PJSLM| w=" & x & " | h=" & s)

            'ggf. Grösse korrigieren
            If s < 300 Then s = 640
            If x < 500 Then x = 710

        Catch ex As Exception
            s = 640
            x = 710
        End Try

        With outerWindow
            .AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            .FormBorderStyle = FormBorderStyle.Sizable
            .Controls.Add(innerControl)
            innerControl.Projekt_SLM_PJname_show(xAnfang)
            innerControl.Dock = DockStyle.Fill
            .Height = s
            .Width = x
        End With

        ' The global mouse position is read only after this call, which receives the final window
        ' size.
        CalcWindowPos(outerWindow.Height, outerWindow.Width)
        ' A position of 0,0 counts as no position, and the window is centred instead.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            outerWindow.StartPosition = FormStartPosition.Manual
        Else
            outerWindow.StartPosition = FormStartPosition.CenterScreen
        End If
        ' Top and Left are set in both cases; under CenterScreen the form is recentred when shown.
        outerWindow.Top = gMousePosY : outerWindow.Left = gMousePosX
        outerWindow.Text = "  Projekte auswählen"
        outerWindow.ShowDialog()

        'REGISTRY sichern: Grösse
        Try
            Trace.WriteLine("SAVE-PJSLM | w=" & outerWindow.Width & " | h=" & outerWindow.Height)
            ' Saving after ShowDialog returns keeps the size the user left, which the next
            ' instance reads back as its starting size.
            SaveSetting("Pelvetor", "PJ_SLM", "Size.Height", outerWindow.Height)
            SaveSetting("Pelvetor", "PJ_SLM", "Size.Width", outerWindow.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        outerWindow.Dispose()
        ' Copying the selection into this object's fields lets the caller read it after New
        ' returns.
        ErgPJprojektnr = innerControl.ErgPJprojektnr
        ErgPJprojektcode = innerControl.ErgPJprojektcode
        ErgPJname = innerControl.ErgPJname
        ErgPJprojektnrDok = innerControl.ErgPJprojektnrDok
        ergPJliste = innerControl.ergPJliste
    End Sub

End Class
