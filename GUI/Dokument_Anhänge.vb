Imports VELLENIA.syKonstanten

''' <summary>
''' Die Anlagen eines Objekts (Adresse "AD", Ausgangsrechnung "AR", Geschäftsfall "GF", Gewerk "GW",
''' Kaufvertrag "KV", Mangel "MG", Mietvertrag "MV", Werkvertrag "WV"): die verknüpften Dokumente
''' der Ablage. Dateien kommen über Hinzufügen oder durch Ziehen auf die Liste dazu, Doppelklick
''' öffnet, Entfernen löscht Verknüpfung und Dokument. Nach jedem Laden meldet
''' Dokument_Anhänge_Click die Anzahl der Anlagen (Dokument_Anhänge_Args).
''' </summary>
Public Class Dokument_Anhänge
    Inherits System.Windows.Forms.UserControl

    Public Event Dokument_Anhänge_Click As Dokument_Anhänge_EventHandler

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdNeu As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOpen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDelete As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' The normalized art code that chooses the link table in Verknüpfung.
    ''' </summary>
    Private lArt As String = ""
    Private lProjektnr As Long
    ''' <summary>
    ''' Numeric key of the owning record; GW uses lProjektnr and lKey2 instead.
    ''' </summary>
    Private lKey As Long
    Private lKey2 As String = ""
    ''' <summary>
    ''' Rebuilt on every load; it holds the documents behind the shown rows.
    ''' </summary>
    Private mListe As New GBO.MIVILORListe

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdNeu = New Infragistics.Win.Misc.UltraButton
        Me.cmdOpen = New Infragistics.Win.Misc.UltraButton
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.AllowDrop = True
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Columns.Add("Titel", 260)
        Me.ListView1.Columns.Add("Typ", 50)
        Me.ListView1.Columns.Add("Datum", 110)
        Me.ListView1.Columns.Add("Beschreibung", 200)
        Me.grpBottom.Controls.Add(Me.cmdNeu)
        Me.grpBottom.Controls.Add(Me.cmdOpen)
        Me.grpBottom.Controls.Add(Me.cmdDelete)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(500, 34)
        Me.cmdNeu.Location = New System.Drawing.Point(4, 5)
        Me.cmdNeu.Name = "cmdNeu"
        Me.cmdNeu.Size = New System.Drawing.Size(90, 24)
        Me.cmdNeu.Text = "Hinzufügen"
        Me.cmdOpen.Location = New System.Drawing.Point(98, 5)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(90, 24)
        Me.cmdOpen.Text = "Öffnen"
        Me.cmdDelete.Location = New System.Drawing.Point(192, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(90, 24)
        Me.cmdDelete.Text = "Entfernen"
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.grpBottom)
        Me.Name = "Dokument_Anhänge"
        Me.Size = New System.Drawing.Size(500, 150)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Zeigt die Anlagen von nKey (beim Gewerk: Projekt nProjektnr und nKey2 "Baulos|Gruppe|Gewerk")
    ''' und gibt ihre Anzahl zurück.
    ''' </summary>
    Public Function Dokument_Anhänge_show(ByVal nArt As String, ByVal nProjektnr As Long, ByVal nKey As Long, ByVal nKey2 As String) As Long
        ' Trim and UCase let " ad" match Case "AD".
        lArt = UCase(Trim(If(nArt, "")))
        lProjektnr = nProjektnr
        lKey = nKey
        lKey2 = If(nKey2, "")
        ' Returns the same count that Anlagen_laden reports through the event.
        Return Anlagen_laden()
    End Function

    ''' <summary>
    ''' Verknüpfungstabelle, ihre Schlüsselspalten (ohne die Ablagenummer) und deren Werte.
    ''' </summary>
    Private Function Verknüpfung(ByRef nTabelle As String, ByRef nStoreSpalte As String) As KeyValuePair(Of String, Object)()
        ' An art code outside the cases returns Nothing and leaves the ByRef arguments unchanged;
        ' callers treat Nothing as "no link possible".
        Select Case lArt
            Case "AD" : nTabelle = "DOK_AD" : nStoreSpalte = "DADstoreid" : Return {New KeyValuePair(Of String, Object)("DADadnr", lKey)}
            Case "AR" : nTabelle = "DOK_AR" : nStoreSpalte = "DARstoreid" : Return {New KeyValuePair(Of String, Object)("DARrechnungsnr", lKey)}
            Case "GF" : nTabelle = "DOK_GF" : nStoreSpalte = "DGFstoreid" : Return {New KeyValuePair(Of String, Object)("DGFgfnummer", lKey)}
            Case "KV" : nTabelle = "DOK_KV" : nStoreSpalte = "DVKstoreid" : Return {New KeyValuePair(Of String, Object)("DVKvertragsnr", lKey)}
            Case "MG" : nTabelle = "DOK_MNG" : nStoreSpalte = "DMGstoreid" : Return {New KeyValuePair(Of String, Object)("DMGmngid", lKey)}
            Case "MV" : nTabelle = "DOK_MV" : nStoreSpalte = "DMVstoreid" : Return {New KeyValuePair(Of String, Object)("DMVvertragsnr", lKey)}
            Case "WV" : nTabelle = "DOK_WV" : nStoreSpalte = "DWVstoreid" : Return {New KeyValuePair(Of String, Object)("DWVwvnr", lKey)}
            Case "GW"
                ' Appending "||" ensures that t(0) to t(2) exist. For example, "A|3" becomes
                ' {"A","3","",""}, so the Gewerk number is empty, and "" becomes three empty
                ' parts.
                Dim t() As String = (lKey2 & "||").Split("|"c)
                nTabelle = "DOK_GEW" : nStoreSpalte = "DGWstoreid"
                ' The Gewerk link key is the project plus three strings; lKey is not used for GW.
                Return {New KeyValuePair(Of String, Object)("DGWprojektnr", lProjektnr), New KeyValuePair(Of String, Object)("DGWbaulos", t(0)),
                        New KeyValuePair(Of String, Object)("DGWgewgruppe", t(1)), New KeyValuePair(Of String, Object)("DGWgewerknr", t(2))}
        End Select
        Return Nothing
    End Function

    Private ReadOnly Property Bereit As Boolean
        Get
            ' Passing literals to the ByRef parameters hands over temporaries, so only the result
            ' is tested. The control is ready when the art is known and the owner exists: for
            ' example, "AD" with lKey 0 (not yet saved) gives False, which disables Hinzufügen and
            ' rejects dropped files.
            Return Verknüpfung("", "") IsNot Nothing AndAlso (lKey <> 0 Or (lArt = "GW" And lProjektnr <> 0))
        End Get
    End Property

    Private Function Anlagen_laden() As Long
        ' List and mListe are cleared first, so a failed query leaves no stale rows.
        ListView1.Items.Clear()
        mListe = New GBO.MIVILORListe
        Dim tabelle As String = "", storeSpalte As String = ""
        Dim schlüssel = Verknüpfung(tabelle, storeSpalte)
        Try
            If schlüssel IsNot Nothing Then
                Dim where As String = "WHERE "
                ' Strings are quoted with apostrophes doubled, and numbers are inserted through
                ' CStr. Each pair ends with " AND ", which joins it to the STloek condition, for
                ' example "WHERE DOK_GEW.DGWprojektnr = 12 AND DOK_GEW.DGWbaulos = 'B''1' AND
                ' (MIVILOR…".
                For Each k In schlüssel
                    where &= tabelle & "." & k.Key & " = " & If(TypeOf k.Value Is String, "'" & Replace(CStr(k.Value), "'", "''") & "'", CStr(k.Value)) & " AND "
                Next
                mListe.Load_MIVILOR_Liste(lArt, "", where & "(MIVILOR.STloek IS NULL OR MIVILOR.STloek <> '*') ORDER BY MIVILOR.STdatum DESC")
                ' The MIVILORListe is read with 1-based indexes up to Count_MIVILOR.
                For i As Integer = 1 To mListe.Count_MIVILOR
                    Dim st As GBO.MIVILOR = mListe.Get_MIVILOR(i)
                    Dim it As New ListViewItem(st.STtitel)
                    it.SubItems.Add(st.STfiletype)
                    ' Dates not later than the literal cutoff are shown blank, so an unset date
                    ' gives an empty cell.
                    it.SubItems.Add(If(st.STdatum > #1/1/1900#, st.STdatum.ToString("dd.MM.yyyy HH:mm"), ""))
                    it.SubItems.Add(st.STdescription)
                    ' The Tag keeps the record, so opening and deleting need no further lookup.
                    it.Tag = st
                    ListView1.Items.Add(it)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Laden der Anlagen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Hinzufügen is re-enabled or disabled after every load, including after an error.
        cmdNeu.Enabled = Bereit
        grpBottom.Appearance = gAppBottom
        ' The event fires on every load, with the number of rows actually shown (0 after an early
        ' failure).
        RaiseEvent Dokument_Anhänge_Click(Me, New Dokument_Anhänge_Args(Nothing, ListView1.Items.Count))
        Return ListView1.Items.Count
    End Function

    Private Sub Dateien_ablegen(ByVal nDateien As IEnumerable(Of String))
        ' Files cannot be linked before the owner has a key.
        If Not Bereit Then
            MsgBox("Bitte zuerst speichern", MsgBoxStyle.Information, "Anlagen")
            Exit Sub
        End If
        Dim tabelle As String = "", storeSpalte As String = ""
        Dim schlüssel = Verknüpfung(tabelle, storeSpalte)
        Me.Cursor = Cursors.WaitCursor
        Try
            For Each datei As String In nDateien
                ' Each file gets its own store id; a file that Datei_laden rejects is skipped and
                ' the rest continue.
                Dim storeid As Long = GBO.A_BO.GetNewRecordID("ST")
                If Not GBO.A_BO.Datei_laden(lProjektnr, lArt, storeid, "", "", datei) Then Continue For
                ' The store id is the first column and parameter, and the key pairs follow in the
                ' same order, so the placeholders line up. For example, AD with lKey 42 and
                ' storeid 900 gives "INSERT INTO DOK_AD (DADstoreid, DADadnr) VALUES (?, ?)" with
                ' 900 and 42.
                Dim spalten As String = storeSpalte, fragen As String = "?"
                Using cmd As New OleDb.OleDbCommand("", gCnn)
                    cmd.Parameters.AddWithValue("?", storeid)
                    For Each k In schlüssel
                        spalten &= ", " & k.Key
                        fragen &= ", ?"
                        cmd.Parameters.AddWithValue("?", k.Value)
                    Next
                    cmd.CommandText = "INSERT INTO " & tabelle & " (" & spalten & ") VALUES (" & fragen & ")"
                    cmd.ExecuteNonQuery()
                End Using
            Next
        Catch ex As Exception
            ' An exception stops the remaining files; files already filed keep their link.
            MessageBox.Show(ex.Message, "Fehler beim Ablegen der Anlage", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        ' Always reloads, so the list and the count event reflect whatever was filed.
        Anlagen_laden()
    End Sub

    Private Sub cmdNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNeu.Click
        Using dlg As New OpenFileDialog With {.Title = "Anlage hinzufügen", .Multiselect = True, .CheckFileExists = True}
            ' Cancelling the dialog changes nothing.
            If dlg.ShowDialog() = DialogResult.OK Then Dateien_ablegen(dlg.FileNames)
        End Using
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOpen.Click
        Anlage_öffnen()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListView1.DoubleClick
        Anlage_öffnen()
    End Sub

    Private Sub Anlage_öffnen()
        ' Only the first selected item is opened.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim st As GBO.MIVILOR = CType(ListView1.SelectedItems(0).Tag, GBO.MIVILOR)
        VELLENIA.syFunktionen.P_OpenFile(gFilePath & st.STfilename, "VIEW")
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Keine Anlage ausgewählt", MsgBoxStyle.Critical, "Entfernen")
            Exit Sub
        End If
        If MsgBox("Die gewählten Anlagen löschen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Entfernen") <> MsgBoxResult.Yes Then Exit Sub
        Dim tabelle As String = "", storeSpalte As String = ""
        Dim schlüssel = Verknüpfung(tabelle, storeSpalte)
        Try
            ' Every selected item is processed; an error stops at that item, and earlier deletions
            ' remain.
            For Each it As ListViewItem In ListView1.SelectedItems
                Dim st As GBO.MIVILOR = CType(it.Tag, GBO.MIVILOR)
                ' Deletes every row of the link table that has this store id, not only the one for
                ' the current owner, before the document itself is deleted.
                Using cmd As New OleDb.OleDbCommand("DELETE FROM " & tabelle & " WHERE " & storeSpalte & " = ?", gCnn)
                    cmd.Parameters.AddWithValue("?", st.STstoreid)
                    cmd.ExecuteNonQuery()
                End Using
                GBO.A_BO.miviLor_löschen(st.STstoreid)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Entfernen der Anlage", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Reloads even after an error, so the list shows what is actually left.
        Anlagen_laden()
    End Sub

    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListView1.DragEnter, Me.DragEnter
        ' Handled on both the list and the control itself; only file lists are accepted, and only
        ' while Bereit is true.
        If e.Data.GetDataPresent(DataFormats.FileDrop) AndAlso Bereit Then e.Effect = DragDropEffects.Copy Else e.Effect = DragDropEffects.None
    End Sub

    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListView1.DragDrop, Me.DragDrop
        ' FileDrop data is an array of file paths, which is passed straight to Dateien_ablegen.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then Dateien_ablegen(CType(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub
End Class
