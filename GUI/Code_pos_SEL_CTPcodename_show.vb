' Opens a modal, resizable window that hosts the text-module selection control, started with the
' two constructor arguments, and hands back what the user picked. The window size is read from
' user settings before showing and written back after closing.
Imports VELLENIA

Public Class Code_pos_SEL_CTPcodename_show

    ''' <summary>
    ''' Both result fields are copied from the hosted control's fields of the same name once the
    ''' dialog has closed.
    ''' </summary>
    Public ErgCTPmemo1 As String
    Public ErgCTPnum1 As Decimal

    Public Sub New(ByVal xAnfang As String, ByVal xBereich As String)

        Dim objForm As New FormWindow
        Dim objInstance As New GUI.Code_pos_SEL_CTPcodename
        Dim y As Integer
        Dim x As Integer


        'attach the Class Instance
        Try
            y = GetSetting(AppName:="Pelvetor", Section:="Textbausteine", Key:="Size.Height", Default:=200)
            x = GetSetting(AppName:="Pelvetor", Section:="Textbausteine", Key:="Size.Width", Default:=600)
            ' A stored size that is too small, or a failed read, falls back to 200 by 600, so a
            ' saved height of 80 opens at 200.
            If y < 100 Then y = 200
            If x < 400 Then x = 600
        Catch ex As Exception
            y = 200
            x = 600
        End Try
        objForm.FormBorderStyle = FormBorderStyle.Sizable

        objForm.Controls.Add(objInstance)
        objInstance.Code_pos_SEL_CTPcodename_show(xAnfang, xBereich)
        objInstance.Dock = DockStyle.Fill
        objForm.Height = y
        objForm.Width = x

        CalcWindowPos(objForm.Height, objForm.Width)
        objForm.StartPosition = FormStartPosition.Manual
        objForm.Top = gMousePosY
        objForm.Left = gMousePosX
        objForm.Text = "  Textbaustein auswählen"
        ' This blocks until the user closes the window, so the size saved next is whatever the
        ' user resized it to.
        objForm.ShowDialog()
        Try
            SaveSetting(AppName:="Pelvetor", Section:="Textbausteine", Key:="Size.Height", Setting:=objForm.Height)
            SaveSetting(AppName:="Pelvetor", Section:="Textbausteine", Key:="Size.Width", Setting:=objForm.Width)
        Catch ex As System.Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        objForm.Dispose()
        ' The results are read after Dispose, which still works because they are plain fields on
        ' the control.
        Me.ErgCTPmemo1 = objInstance.ErgCTPmemo1
        Me.ErgCTPnum1 = objInstance.ErgCTPnum1

    End Sub

End Class
