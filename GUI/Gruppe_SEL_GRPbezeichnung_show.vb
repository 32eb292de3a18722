''' <summary>
''' Creating an instance opens a modal group-selection window around a Gruppe_SEL_GRPbezeichnung
''' control, then copies the chosen group's values into the public fields.
''' </summary>
Public Class Gruppe_SEL_GRPbezeichnung_show

    Private xAnfang As String


    ''' <summary>
    ''' These are set only at the end of the constructor, so callers read them after New returns.
    ''' </summary>
    Public ErgGRPhgruppe As String
    Public ErgGRPProjektnr As Long
    Public ErgGRPgruppe As String
    Public ErgGRPbezeichnung As String


    Public Sub New()
        MyBase.New

        Dim LstForm As New FormWindow
        Dim LstGridUsbaustein As GUI.Gruppe_SEL_GRPbezeichnung = New GUI.Gruppe_SEL_GRPbezeichnung()

        LstGridUsbaustein.Gruppe_SEL_GRPbezeichnung_show(xAnfang)
        LstForm.Controls.Add(LstGridUsbaustein)

        VELLENIA.syFunktionen.CalcWindowPos(LstForm.Height, LstForm.Width)
        LstForm.Text = "  Gruppe auswählen"
        ' Manual positioning is needed so that the Top and Left values below take effect.
        LstForm.StartPosition = FormStartPosition.Manual
        LstForm.Top = VELLENIA.syKonstanten.gMousePosY
        LstForm.Left = VELLENIA.syKonstanten.gMousePosX

        ' Blocks until the user closes the window.
        LstForm.ShowDialog()
        LstForm.Dispose()

        ErgGRPhgruppe = LstGridUsbaustein.ErgGRPhgruppe
        ErgGRPProjektnr = LstGridUsbaustein.ErgGRPProjektnr
        ErgGRPgruppe = LstGridUsbaustein.ErgGRPgruppe
        ErgGRPbezeichnung = LstGridUsbaustein.ErgGRPbezeichnung


    End Sub


End Class
