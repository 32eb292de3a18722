''' <summary>
''' Shows a modal window holding a Gewerk_vorlage_pos_SLM_GWPgwvorlage control prepared for nGruppe
''' and nLand, then copies that control's ErgGWPlist once the dialog closes.
''' </summary>
Public Class Gewerk_vorlage_pos_SLM_GWPgwvorlage_show
    Public ErgGWPlist As New ArrayList
    Public Sub New(ByVal nGruppe As String, nLand As String)
        Dim MyForm As New FormWindow
        Dim MyItem As New Gewerk_vorlage_pos_SLM_GWPgwvorlage
        MyItem.Gewerk_vorlage_pos_SLM_GWPgwvorlage_show(nGruppe, nLand)
        MyForm.Controls.Add(MyItem)
        Call VELLENIA.syFunktionen.CalcWindowPos(MyForm.Height, MyForm.Width)
        MyForm.Text = "  Gewerkpositionen auswählen"
        ' Manual start position makes the window honor the Top and Left values set below.
        MyForm.StartPosition = FormStartPosition.Manual
        MyForm.Top = VELLENIA.syKonstanten.gMousePosY
        MyForm.Left = VELLENIA.syKonstanten.gMousePosX
        MyForm.ShowDialog()
        MyForm.Dispose()
        ' ShowDialog blocks until the window closes, so this copies the control's final list.
        ErgGWPlist = MyItem.ErgGWPlist
    End Sub
End Class
