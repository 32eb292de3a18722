Imports VELLENIA.syKonstanten

''' <summary>
''' Kurzerfassung eines Geschäftsfalls als Notiz (z.B. Anruf, Absage): Bezeichnung, Datum,
''' Kategorie, Notiztext und Wiedervorlage zu einem schon angelegten Geschäftsfall. OK speichert
''' und meldet "ok", Abbrechen meldet "exit" (der Aufrufer löscht dann den neuen Fall). Mit
''' nBezeichnungFest bleibt die vorgegebene Bezeichnung unverändert.
''' </summary>
Public Class GFALL_DTLnotiz
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The case record taken over in GFALL_DTLnotiz_show. cmdOK_Click writes the edited fields back
    ''' into this same object and saves it, so OK relies on the show method having run first.
    ''' </summary>
    Private mRec As GBO.GFALL

    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGFbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGFdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblGFkategorie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFkategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGFbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGFwvdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFwvdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.lblGFbezeichnung = New Infragistics.Win.Misc.UltraLabel
        Me.txtGFbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGFdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtGFdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblGFkategorie = New Infragistics.Win.Misc.UltraLabel
        Me.txtGFkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblGFbemerkung = New Infragistics.Win.Misc.UltraLabel
        Me.txtGFbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGFwvdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtGFwvdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        Me.lblHeader.Location = New System.Drawing.Point(8, 8)
        Me.lblHeader.Size = New System.Drawing.Size(480, 20)
        Me.lblHeader.Name = "lblHeader"
        Me.lblGFbezeichnung.Location = New System.Drawing.Point(8, 40)
        Me.lblGFbezeichnung.Size = New System.Drawing.Size(100, 20)
        Me.lblGFbezeichnung.Text = "Bezeichnung"
        Me.txtGFbezeichnung.Location = New System.Drawing.Point(112, 38)
        Me.txtGFbezeichnung.Size = New System.Drawing.Size(376, 21)
        Me.txtGFbezeichnung.Name = "txtGFbezeichnung"
        Me.lblGFdatum.Location = New System.Drawing.Point(8, 68)
        Me.lblGFdatum.Size = New System.Drawing.Size(100, 20)
        Me.lblGFdatum.Text = "Datum"
        Me.txtGFdatum.Location = New System.Drawing.Point(112, 66)
        Me.txtGFdatum.Size = New System.Drawing.Size(120, 21)
        Me.txtGFdatum.Name = "txtGFdatum"
        Me.lblGFkategorie.Location = New System.Drawing.Point(248, 68)
        Me.lblGFkategorie.Size = New System.Drawing.Size(80, 20)
        Me.lblGFkategorie.Text = "Kategorie"
        Me.txtGFkategorie.Location = New System.Drawing.Point(332, 66)
        Me.txtGFkategorie.Size = New System.Drawing.Size(156, 21)
        Me.txtGFkategorie.Name = "txtGFkategorie"
        Me.lblGFbemerkung.Location = New System.Drawing.Point(8, 96)
        Me.lblGFbemerkung.Size = New System.Drawing.Size(100, 20)
        Me.lblGFbemerkung.Text = "Notiz"
        Me.txtGFbemerkung.Location = New System.Drawing.Point(112, 94)
        Me.txtGFbemerkung.Multiline = True
        Me.txtGFbemerkung.Size = New System.Drawing.Size(376, 150)
        Me.txtGFbemerkung.Name = "txtGFbemerkung"
        Me.lblGFwvdatum.Location = New System.Drawing.Point(8, 254)
        Me.lblGFwvdatum.Size = New System.Drawing.Size(100, 20)
        Me.lblGFwvdatum.Text = "Wiedervorlage"
        Me.txtGFwvdatum.Location = New System.Drawing.Point(112, 252)
        Me.txtGFwvdatum.Size = New System.Drawing.Size(120, 21)
        Me.txtGFwvdatum.Name = "txtGFwvdatum"
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Size = New System.Drawing.Size(500, 44)
        Me.grpBottom.Name = "grpBottom"
        Me.cmdOK.Location = New System.Drawing.Point(288, 10)
        Me.cmdOK.Size = New System.Drawing.Size(96, 26)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.Name = "cmdOK"
        Me.cmdExit.Location = New System.Drawing.Point(392, 10)
        Me.cmdExit.Size = New System.Drawing.Size(96, 26)
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.Name = "cmdExit"
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New Control() {Me.lblHeader, Me.lblGFbezeichnung, Me.txtGFbezeichnung, Me.lblGFdatum, Me.txtGFdatum, Me.lblGFkategorie,
                             Me.txtGFkategorie, Me.lblGFbemerkung, Me.txtGFbemerkung, Me.lblGFwvdatum, Me.txtGFwvdatum, Me.grpBottom})
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "GFALL_DTLnotiz"
        Me.Size = New System.Drawing.Size(500, 330)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The event args must be a GFALL_Args. Any other type fails in the cast and is reported in the
    ''' message box, which leaves mRec unset. The sender parameter is not read.
    ''' </summary>
    Public Sub GFALL_DTLnotiz_show(ByVal sender As Object, ByVal e As EventArgs, ByVal nBezeichnungFest As Boolean)
        Try
            mRec = CType(e, GFALL_Args).GFALL_Get()
            lblHeader.Text = "Geschäftsfall » " & mRec.GFgfnummer & " «"
            ' The category list is bound before its Value is set a few steps below, so the stored
            ' category can be matched against the loaded entries.
            txtGFkategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE", "A")
            txtGFbezeichnung.Text = mRec.GFbezeichnung
            ' A date on or before 1 Jan 1900 counts as unset. An unset case date shows the current
            ' time, so a blank date is never saved from this form.
            txtGFdatum.Value = If(mRec.GFdatum > #1/1/1900#, mRec.GFdatum, Now)
            txtGFkategorie.Value = mRec.GFkategorie
            txtGFbemerkung.Text = mRec.GFbemerkung
            ' An unset follow-up date clears the editor, and cmdOK_Click then writes Nothing back
            ' for it.
            If mRec.GFwvdatum > #1/1/1900# Then txtGFwvdatum.Value = mRec.GFwvdatum Else txtGFwvdatum.Value = Nothing
            If nBezeichnungFest Then
                txtGFbezeichnung.Enabled = False
                txtGFbezeichnung.Appearance = gAppDisabled
            End If
            grpBottom.Appearance = gAppBottom
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Fehler in GFALL_DTLnotiz_show", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' A title of only spaces is rejected here, before any field of mRec is changed.
        If Trim(txtGFbezeichnung.Text) = "" Then
            MsgBox("- Bezeichnung fehlt", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            txtGFbezeichnung.Focus()
            Exit Sub
        End If
        Try
            mRec.GFbezeichnung = txtGFbezeichnung.Text
            ' An empty date editor leaves the stored case date unchanged. The follow-up date below
            ' is treated differently: an empty editor clears it.
            If txtGFdatum.Value IsNot Nothing Then mRec.GFdatum = CDate(txtGFdatum.Value)
            mRec.GFkategorie = If(txtGFkategorie.Value Is Nothing, "", CStr(txtGFkategorie.Value))
            mRec.GFbemerkung = txtGFbemerkung.Text
            mRec.GFwvdatum = If(txtGFwvdatum.Value Is Nothing, Nothing, CDate(txtGFwvdatum.Value))
            ' If Update_GFALL reports a failure, the control stays open and gCmdRC keeps whatever
            ' value it had before.
            If Not mRec.Update_GFALL(mRec) Then Exit Sub
            gCmdRC = "ok"
            ' gCmdRC is set before the parent is disposed, so the result is already in place when
            ' the hosting window closes.
            Me.Parent.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Fehler beim Speichern der Notiz", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' Nothing from the editors is copied into mRec on this path.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
End Class
