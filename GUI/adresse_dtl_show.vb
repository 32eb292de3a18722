''' <summary>
''' Loads the address for a given number and shows it in an ADRESSE_DTL control inside a modal
''' FormWindow, either centred on the parent or placed from a given mouse position via shared
''' position globals.
''' </summary>
Public Class Adresse_DTL_show

    Public Sub New(ByVal nAdrnr As Long, ByVal gSec As String, ByVal MouseX As Long, ByVal MouseY As Long, Optional lAbsage As Boolean = False)

        Dim strError As String

        strError = ""
        If nAdrnr = 0 Then strError = strError & "- Adressnummer nicht eingegeben" & vbNewLine

        ' A zero address number aborts with a message box before anything is loaded or shown.
        If Len(strError) > 0 Then
            strError = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & strError
            MsgBox(strError, MsgBoxStyle.OkOnly, "")
            Return
        End If

        Dim tadresse As GBO.ADRESSE = New GBO.ADRESSE
        tadresse = tadresse.Read_ADRESSE(nAdrnr, False)

        Dim args As ADRESSE_Args = New ADRESSE_Args(tadresse)
        Dim fw As FormWindow = New FormWindow()
        Dim adressen As New ADRESSE_DTL
        adressen.ADRESSE_DTL_show("", args, 0, lAbsage)
        VELLENIA.syKonstanten.gMousePosX = Windows.Forms.Cursor.Position.X
        ' Passing 0 for both coordinates selects centring; the cursor X stored just before is then
        ' left in the global.
        If MouseX = 0 And MouseY = 0 Then
            fw.StartPosition = FormStartPosition.CenterParent
        Else
            'Mausposition X/Y berechnen
            VELLENIA.syKonstanten.gMousePosX = MouseX
            ' The window is lifted 250 pixels above the click, e.g. MouseY 400 gives 150.
            VELLENIA.syKonstanten.gMousePosY = MouseY - 250

            ' Top and Left are read from the globals only after this call.
            VELLENIA.syFunktionen.CalcWindowPos(adressen.Height, adressen.Width)
            fw.Top = VELLENIA.syKonstanten.gMousePosY
            fw.Left = VELLENIA.syKonstanten.gMousePosX
            fw.StartPosition = FormStartPosition.Manual
        End If
        fw.Controls.Add(adressen)
        fw.Text = "   Ändern"
        ' Only "1" yields the display title; any other value keeps "Ändern".
        If gSec = "1" Then fw.Text = "   Anzeige"
        fw.Activate()
        fw.ShowDialog()
        fw.Dispose()
    End Sub
End Class
