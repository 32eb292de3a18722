Imports System.IO
Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Vorschau des Dokuments eines Geschäftsfalls (GFAstoreid, Ablage MIVILOR unter gFilePath):
''' bei einer Mail (.msg, .eml) Kopf und Text, bei anderen Dateien nur der Dateiname. LoadMsg(-1)
''' leert die Vorschau.
''' </summary>
Public Class GFALL_DTLvorschau
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents txtText As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The layout is built in code. txtText is added before lblTitel so that the Fill-docked text
    ''' box takes only the space the Top-docked label leaves.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.lblTitel = New System.Windows.Forms.Label
        Me.txtText = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        Me.lblTitel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitel.Height = 22
        Me.lblTitel.AutoEllipsis = True
        Me.lblTitel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitel.Name = "lblTitel"
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtText.Multiline = True
        Me.txtText.ReadOnly = True
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtText.WordWrap = True
        Me.txtText.BackColor = System.Drawing.Color.White
        Me.txtText.Name = "txtText"
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.lblTitel)
        Me.BackColor = System.Drawing.Color.White
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Size = New System.Drawing.Size(360, 480)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>Zeigt das abgelegte Dokument nStoreid; -1 (oder kein Eintrag) leert die Vorschau.</summary>
    Public Sub LoadMsg(ByVal nStoreid As Long)
        ' Both fields are cleared first. Every early exit below therefore shows an empty or partly
        ' filled preview, never the previous document.
        lblTitel.Text = ""
        txtText.Text = ""
        ' Zero and negative ids, including -1, stop here without any database read.
        If nStoreid <= 0 Then Exit Sub
        Try
            Dim rST As MIVILOR = New MIVILOR().Read_MIVILOR(nStoreid)
            If rST Is Nothing OrElse rST.STfilename = "" Then Exit Sub
            Dim xDatei As String = VELLENIA.syFunktionen.xFilePath(gFilePath & rST.STfilename)
            ' Backslashes become slashes before GetFileName, so a stored name "GF\12\Brief.pdf"
            ' shows the title "Brief.pdf".
            lblTitel.Text = Path.GetFileName(rST.STfilename.Replace("\", "/"))
            ' A missing file keeps the file name as title and shows the full path it looked for in
            ' the text box.
            If Not File.Exists(xDatei) Then
                txtText.Text = "Datei nicht gefunden: " & xDatei
                Exit Sub
            End If

            ' The extension is lower-cased, so ".MSG" and ".Eml" also match. Any other extension
            ' leaves only the file name as title and an empty text.
            Select Case LCase(Path.GetExtension(xDatei.Replace("\", "/")))
                Case ".msg"
                    Dim msg As New OutlookMSGreader(xDatei)
                    ' A message whose IOflag is "Empty" ends here, with the file name as title and
                    ' no text.
                    If msg.IOflag = "Empty" Then Exit Sub
                    If msg.Subject <> "" Then lblTitel.Text = msg.Subject
                    txtText.Text = Zeilen(msg.TextBody)
                Case ".eml"
                    Dim eml As MsgReader.Mime.Message = MsgReader.Mime.Message.Load(New FileInfo(xDatei))
                    If eml.Headers.Subject <> "" Then lblTitel.Text = eml.Headers.Subject
                    ' Four header lines and a blank line come before the body. The send date is
                    ' converted to local time and formatted with "g" (short date and short time).
                    Dim t As String = "Von: " & Convert.ToString(eml.Headers.From) & vbCrLf &
                                      "Gesendet: " & eml.Headers.DateSent.ToLocalTime.ToString("g") & vbCrLf &
                                      "An: " & String.Join("; ", eml.Headers.To) & vbCrLf &
                                      "Betreff: " & eml.Headers.Subject & vbCrLf & vbCrLf
                    ' Without a plain-text body, only the header lines are shown.
                    If eml.TextBody IsNot Nothing Then t &= eml.TextBody.GetBodyAsText()
                    txtText.Text = Zeilen(t)
            End Select
        Catch ex As Exception
            ' Only the message text is shown. The title set before the failure stays visible.
            MessageBox.Show(ex.Message, "Fehler in GFALL_DTLvorschau", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' Die TextBox bricht nur bei CR LF um.
    Private Shared Function Zeilen(ByVal nText As String) As String
        ' The order matters. Turning CR LF into LF first keeps it from becoming two breaks. For
        ' example, "a" CR "b" CR LF "c" becomes "a" LF "b" LF "c", and then "a" CR LF "b" CR LF
        ' "c". Nothing yields an empty string.
        Return If(nText, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, vbCrLf)
    End Function
End Class
