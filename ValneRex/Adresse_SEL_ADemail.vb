Imports GBO

''' <summary>
''' Fragt, ob die Adresse einer Mail schon im Adressstamm steht: zeigt die Adressen mit dieser
''' E-Mail (sonst die Suche) zur Auswahl oder legt mit "Neue Adresse" eine an.
''' ErgADadnr bleibt 0, wenn nichts gewählt wurde.
''' </summary>
Public Class Adresse_SEL_ADemail
    Inherits System.Windows.Forms.Form

    Public ErgADadnr As Long
    Public ErgADsube As String = ""
    Private lEmail As String = ""

    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AdresseSEL As Adresse_SEL_ADsube
    Friend WithEvents cmdNeu As Infragistics.Win.Misc.UltraButton

    Public Sub New()
        MyBase.New()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.AdresseSEL = New Adresse_SEL_ADsube
        Me.cmdNeu = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        Me.lblHeader.Dock = DockStyle.Top
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(600, 24)
        Me.AdresseSEL.Dock = DockStyle.Fill
        Me.AdresseSEL.Name = "AdresseSEL"
        Me.cmdNeu.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Right, AnchorStyles)
        Me.cmdNeu.Location = New System.Drawing.Point(380, 10)
        Me.cmdNeu.Name = "cmdNeu"
        Me.cmdNeu.Size = New System.Drawing.Size(106, 26)
        Me.cmdNeu.Text = "Neue Adresse"
        Me.AdresseSEL.grpBottom.Controls.Add(Me.cmdNeu)
        Me.ClientSize = New System.Drawing.Size(600, 408)
        Me.Controls.Add(Me.AdresseSEL)
        Me.Controls.Add(Me.lblHeader)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Adresse_SEL_ADemail"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "  Adresse zur E-Mail auswählen"
        Me.ResumeLayout(False)
    End Sub

    ' Die Auswahl schließt das Fenster mit Dispose. Unter Mono gibt ShowDialog die Fenster, die es
    ' gesperrt hat, erst in OnFormClosed wieder frei, das es für einen verworfenen Dialog nicht aufruft.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.Modal Then Me.OnFormClosed(New FormClosedEventArgs(CloseReason.None))
        MyBase.Dispose(disposing)
    End Sub

    Public Sub Adresse_SEL_ADemail_show(ByVal nAnfang As String, ByVal nEmail As String)
        lEmail = Trim(If(nEmail, ""))
        lblHeader.Text = If(lEmail = "", "  Adresse auswählen", "  E-Mail: " & lEmail)
        cmdNeu.Visible = lEmail <> ""
        If lEmail <> "" AndAlso ADRESSE.GetF_ADadnr(lEmail, "") <> 0 Then
            AdresseSEL.Adresse_SEL_ADsube_show(lEmail, "")
        Else
            AdresseSEL.Adresse_SEL_ADsube_show(nAnfang, "")
        End If
    End Sub

    Private Sub AdresseSEL_Adresse_SEL_ADsube_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AdresseSEL.Adresse_SEL_ADsube_Click
        ErgADadnr = AdresseSEL.ErgADadnr
        ErgADsube = AdresseSEL.ErgADsube
    End Sub

    ' Neuanlage mit der E-Mail der Mail; danach gilt die Adresse mit dieser E-Mail als gewählt.
    Private Sub cmdNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNeu.Click
        Try
            Dim fForm As New FormWindow
            Dim xDTL As New ADRESSE_DTL
            fForm.Controls.Add(xDTL)
            fForm.Text = "   Neuanlage"
            xDTL.ADRESSE_DTL_show("", New ADRESSE_Args(Nothing), 0, lEmail)
            fForm.ShowDialog()
            fForm.Dispose()
            Dim nr As Long = ADRESSE.GetF_ADadnr(lEmail, "")
            If nr = 0 Then Exit Sub
            ErgADadnr = nr
            ErgADsube = ADRESSE.GetF_ADsube(nr, False)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei der Neuanlage", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
