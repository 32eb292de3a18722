' Opens the address search control Adresse_SUCHEN in a resizable FormWindow, sized from stored
' settings and placed at the shared mouse position. Clicks raised by the control are forwarded as
' this class's own Adresse_SUCHEN_Click event. For call codes "FT" and "AD" the window opens
' modelessly and the constructor returns at once, so ErgListe stays unset. Any other code opens
' the window modally and copies the control's ErgListe after the dialog closes.
Imports VELLENIA
Public Class Adresse_SUCHEN_show
    Public Event Adresse_SUCHEN_Click As Adresse_SUCHEN_EventHandler
    Public ErgListe As DataTable
    Public Sub New(ByVal nAufruf As String)
        Dim xfrmADrSuc As New FormWindow, xADrSuc As New Adresse_SUCHEN
        Dim xHeight As Integer
        Dim xwidth As Integer

        AddHandler xADrSuc.Adresse_SUCHEN_Click, AddressOf call_Adresse_SUCHEN_Click
        Try
            ' Stored size is raised to at least 700 high and 750 wide, so a stored height of 500
            ' becomes 700. Any failure while reading falls back to the same values.
            xHeight = GetSetting("Pelvetor", "AD_SUC", "Size.Height", 700)
            xwidth = GetSetting("Pelvetor", "AD_SUC", "Size.Width", 750)
            If xHeight < 700 Then xHeight = 700
            If xwidth < 750 Then xwidth = 750
        Catch ex As Exception
            xHeight = 700
            xwidth = 750
        End Try

        xfrmADrSuc.AutoScaleMode = AutoScaleMode.Dpi
        xfrmADrSuc.FormBorderStyle = FormBorderStyle.Sizable
        xfrmADrSuc.Controls.Add(xADrSuc)
        xADrSuc.Adresse_SUCHEN_show(nAufruf)
        xADrSuc.Dock = DockStyle.Fill
        xfrmADrSuc.Height = xHeight
        xfrmADrSuc.Width = xwidth
        syFunktionen.CalcWindowPos()
        ' This shifts the shared x position left so the window stays on the primary screen. For
        ' example, a screen width of 1920, a form width of 750 and x 1500 give x 1170.
        If (syKonstanten.gMousePosX + xfrmADrSuc.Width) > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Size.Width Then
            syKonstanten.gMousePosX = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Size.Width - xfrmADrSuc.Width
        End If
        If syKonstanten.gMousePosX <> 0 Or syKonstanten.gMousePosY <> 0 Then
            xfrmADrSuc.StartPosition = FormStartPosition.Manual
            xfrmADrSuc.Top = syKonstanten.gMousePosY
            xfrmADrSuc.Left = syKonstanten.gMousePosX
        End If
        ' Pressing Enter triggers the control's search button.
        xfrmADrSuc.AcceptButton = xADrSuc.cmdSearch
        xfrmADrSuc.Text = "  Adressen suchen"
        Select Case nAufruf
            Case "FT", "AD"
                xfrmADrSuc.ShowInTaskbar = True
                xfrmADrSuc.Show()
                Exit Sub
        End Select
        xfrmADrSuc.ShowDialog()
        xfrmADrSuc.Dispose()
        ErgListe = xADrSuc.ErgListe
    End Sub
    ''' <summary>
    ''' Relays the inner control's event with its original sender and arguments.
    ''' </summary>
    Private Sub call_Adresse_SUCHEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RaiseEvent Adresse_SUCHEN_Click(sender, e)
    End Sub
End Class
