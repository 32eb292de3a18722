Imports VELLENIA.syKonstanten

''' <summary>
''' Fragt, an welche der E-Mail-Adressen einer Adresse geschrieben wird (Haupt-, zweite und dritte
''' Adresse). xAD hält die gewählten Adressen, die erste zuerst; Abbrechen lässt xAD leer.
''' </summary>
Public Class AD_CI_Select_show

    ''' <summary>
    ''' Filled only by the OK handler, in list order, so the first checked address is also the first
    ''' entry; read it once New has returned.
    ''' </summary>
    Public xAD As New ArrayList

    Public Sub New(ByVal nMail1 As String, ByVal nMail2 As String, ByVal nMail3 As String)
        Dim frm As New FormWindow
        Dim lst As New CheckedListBox
        Dim cmdOK As New Infragistics.Win.Misc.UltraButton
        Dim cmdExit As New Infragistics.Win.Misc.UltraButton
        Dim pnl As New Panel

        For Each m As String In New String() {nMail1, nMail2, nMail3}
            ' Entries that are Nothing, empty or blank are skipped and the rest are trimmed, and
            ' only the first one added starts checked. With nMail1 empty and nMail2 set, nMail2
            ' becomes the first, checked entry.
            If m IsNot Nothing AndAlso m.Trim <> "" Then lst.Items.Add(m.Trim, lst.Items.Count = 0)
        Next
        lst.CheckOnClick = True
        lst.Dock = DockStyle.Fill
        cmdOK.Text = "OK"
        cmdOK.Size = New Size(90, 26)
        cmdOK.Location = New Point(8, 8)
        cmdExit.Text = "Abbrechen"
        cmdExit.Size = New Size(90, 26)
        cmdExit.Location = New Point(106, 8)
        pnl.Controls.Add(cmdOK)
        pnl.Controls.Add(cmdExit)
        pnl.Dock = DockStyle.Bottom
        pnl.Height = 42
        pnl.Size = New Size(320, 42)

        Dim ctl As New UserControl
        ctl.Size = New Size(320, 130)
        ctl.Controls.Add(lst)
        ctl.Controls.Add(pnl)

        AddHandler cmdOK.Click, Sub()
                                    ' Unchecked entries are left out, so OK with nothing checked
                                    ' leaves xAD empty, exactly as cancel does.
                                    For Each m As Object In lst.CheckedItems
                                        xAD.Add(CStr(m))
                                    Next
                                    frm.Close()
                                End Sub
        AddHandler cmdExit.Click, Sub() frm.Close()

        frm.Controls.Add(ctl)
        VELLENIA.syFunktionen.CalcWindowPos(frm.Height, frm.Width)
        ' The form opens at the stored mouse position when either coordinate is non-zero; at 0,0
        ' it keeps its default start position.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            frm.StartPosition = FormStartPosition.Manual
            frm.Top = gMousePosY
            frm.Left = gMousePosX
        End If
        frm.Text = "  E-Mail-Adresse auswählen"
        ' ShowDialog blocks until a button closes the form, so xAD is complete when the
        ' constructor returns.
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
