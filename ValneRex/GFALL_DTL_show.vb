' Shows a modal window that hosts the GFALL_DTL user control, feeds it the item data it was called
' with, and waits until the user closes it. The form is sized from the control, and its title and
' the forward and reply buttons depend on the item type and the outgoing-mail flag. Once the
' dialog returns, the user's choices are copied from the control into the public GFX fields.
' Callers read those fields after the constructor has finished.
Imports VELLENIA.syKonstanten
Imports Outlook = Microsoft.Office.Interop.Outlook

Public Class GFALL_DTL_show
    Public GFXnummer As Long
    Public GFXtest As String
    Public GFXbezeichnung As String
    Public GFXbemerkung As String
    Public GFXdatum As Date
    Public GFXprojektnr As Long
    Public GFXeinheitennr As String
    Public GFXkategorie As String
    Public GFXklasse As String
    Public GFXmaildelete As Boolean
    Public GFXmangelid As Long
    Public GFXmvertragsnr As Long
    Public GFXforward As Boolean
    Public GFXreply As Boolean
    Public GFXvertraulich As String
    Public Sub New(ItemType As Long, GFnummer As String, GFbezeichnung As String, GFbemerkung As String, GFdatum As Date, GFprojektnr As Long, GFkategorie As String, nMove2Folder As String, nOutMail As Boolean, xSUBE As String)

        Dim myform As New FormWindow()
        Dim myUserControl As New GFALL_DTL

        myform.AutoScaleMode = AutoScaleMode.Dpi
        ' The form takes its size from the control so that the control fills the window.
        myform.Height = myUserControl.Height + 26
        myform.Width = myUserControl.Width

        myform.Controls.Add(myUserControl)
        ' The control is filled before the form is shown, so it opens with the given values.
        myUserControl.GFALL_DTL_show(ItemType, GFnummer, GFbezeichnung, GFbemerkung, GFdatum, GFprojektnr, GFkategorie, nMove2Folder, nOutMail, xSUBE)
        ' The form's exit button is pushed behind the control and taken out of the tab order.
        myform.cmdExit.SendToBack()
        myform.cmdExit.TabStop = False
        If (gMousePosX <> 0) Or (gMousePosY <> 0) Then
            myform.StartPosition = FormStartPosition.CenterScreen
        Else
            myform.StartPosition = FormStartPosition.CenterScreen
        End If
        Dim sfg As String = "Geschäftsfall"
        ' Item types other than mail or appointment keep the form's default title.
        If ItemType = Outlook.OlObjectClass.olMail Then
            myform.Text = "  Pelvetor: " + sfg + " aus eMail erstellen"
        End If
        If ItemType = Outlook.OlObjectClass.olAppointment Then
            myform.Text = "  Pelvetor: " + sfg + " aus Termin erstellen"
            myUserControl.cmdForward.Visible = False
            myUserControl.cmdReply.Visible = False
        End If
        ' Outgoing mail hides forward and reply just as appointments do.
        If nOutMail = True Then
            myUserControl.cmdForward.Visible = False
            myUserControl.cmdReply.Visible = False
        End If
        ' ShowDialog blocks, so the constructor only returns after the user closes the window.
        myform.ShowDialog()
        myform.Dispose()
        GFXbezeichnung = myUserControl.GFbezeichnung
        GFXbemerkung = myUserControl.GFbemerkung
        GFXdatum = myUserControl.GFdatum
        GFXprojektnr = myUserControl.GFprojektnr
        GFXeinheitennr = myUserControl.GFeinheitennr
        GFXkategorie = myUserControl.GFkategorie
        GFXklasse = myUserControl.GFklasse
        GFXmaildelete = myUserControl.GFmaildelete
        GFXmangelid = myUserControl.GFmangelid
        GFXmvertragsnr = myUserControl.GFmvertragsnr
        GFXforward = myUserControl.GFforward
        GFXreply = myUserControl.GFreply
        GFXvertraulich = myUserControl.GFvertraulich
    End Sub
End Class
