' Opens a modal window that hosts a VPV_LST_VPVguid control, sized to fit it and placed at the
' stored mouse coordinates or centred on screen.
Imports VELLENIA

Public Class VPV_LST_VPVguid_show
    Sub New()
        Dim myWindow As New FormWindow
        Dim myObject As New VPV_LST_VPVguid
        ' Fenster muss passen 
        myWindow.Height = myObject.Height + 26
        myWindow.Width = myObject.Width
        myWindow.Controls.Add(myObject)

        myObject.VPV_LST_VPVguid_show()
        myObject.Dock = DockStyle.Fill
        Call CalcWindowPos()

        ' If either coordinate is nonzero, the window opens at the coordinates set below; if both
        ' are zero, it is centred.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            myWindow.StartPosition = FormStartPosition.Manual
        Else
            myWindow.StartPosition = FormStartPosition.CenterScreen
        End If

        myWindow.Top = gMousePosY
        myWindow.Left = gMousePosX

        myWindow.Text = "  Indices verwalten "
        ' ShowDialog blocks until the user closes the window, so Dispose runs only after that.
        myWindow.ShowDialog()
        myWindow.Dispose()
    End Sub
End Class
