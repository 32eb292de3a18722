' Manages parts of a purchase-contract detail control: lookup fields, sub-list refreshes, dragging
' a contract document in and out of the edit button, and code-table popups. Dropped files, whether
' file paths or Outlook attachment streams, each pass through New_Record, which asks before
' replacing and loads the file into the store named by the contract's GFALL record. Dragging out
' reads that same GFALL and MIVILOR pair to find the stored file path. The code-table popup edits
' a table in a modal window and then rebinds the combo that was active when the popup opened.
Imports System.IO

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl

Imports GBO
Imports VELLENIA


Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl


#Region "Suchfelder SUBE          "
    Private Sub TxtKVKadnr2_Leave(sender As Object, e As System.EventArgs) Handles TxtKVKadnr2.Leave
        ' Zero clears the search text, and a positive number with Programmoptionen.PARSY9.z1 above
        ' zero fills it from ADRESSE.GetF_ADsube; a negative number leaves the text unchanged.
        If TxtKVKadnr2.Value = 0 Then txtSUBE2.Text = ""
        If TxtKVKadnr2.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtSUBE2.Text = ADRESSE.GetF_ADsube(TxtKVKadnr2.Value, False)
    End Sub
    Private Sub txtKVKadnr3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtKVKadnr3.KeyDown
        ' When Programmoptionen.PARSY9.z1 is zero, every key except the two key values 48 and 96
        ' is suppressed; otherwise typing is not restricted.
        If Not e.KeyValue = "48" And Not e.KeyValue = "96" And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    ''' <summary>
    ''' Same pattern as the field above: zero clears the search text and a positive number fetches
    ''' it.
    ''' </summary>
    Private Sub TxtKVKadnr3_Leave(sender As Object, e As System.EventArgs) Handles txtKVKadnr3.Leave
        If txtKVKadnr3.Value = 0 Then txtSUBE3.Text = ""
        If txtKVKadnr3.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtSUBE3.Text = ADRESSE.GetF_ADsube(txtKVKadnr3.Value, False)
    End Sub
    Private Sub TxtKVBadnrbank_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtKVBadnrbank.KeyDown
        ' Same key filter, applied to the bank address field.
        If Not e.KeyValue = "48" And Not e.KeyValue = "96" And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    Private Sub TxtKVBadnrbank_Leave(sender As Object, e As System.EventArgs) Handles TxtKVBadnrbank.Leave
        If TxtKVBadnrbank.Value = 0 Then txtSUBEbank.Text = ""
        If TxtKVBadnrbank.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbank.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbank.Value, False)
    End Sub
    Private Sub TxtKVBadnrbankP_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtKVBadnrbankP.KeyDown
        If Not e.KeyValue = "48" And Not e.KeyValue = "96" And Programmoptionen.PARSY9.z1 = 0 Then e.SuppressKeyPress = True
    End Sub
    ''' <summary>
    ''' Leave handlers pair each address-number field with its own search text box.
    ''' </summary>
    Private Sub TxtKVBadnrbankP_Leave(sender As Object, e As System.EventArgs) Handles TxtKVBadnrbankP.Leave
        If TxtKVBadnrbankP.Value = 0 Then txtSUBEbankP.Text = ""
        If TxtKVBadnrbankP.Value > 0 And Programmoptionen.PARSY9.z1 > 0 Then txtSUBEbankP.Text = ADRESSE.GetF_ADsube(TxtKVBadnrbankP.Value, False)
    End Sub
#End Region


    ''' <summary>
    ''' Shows the attachment count in the "Anlagen" tab caption, for example "Anlagen (3)", or the
    ''' plain caption when the count is zero.
    ''' </summary>
    Public Sub Anlagen_Update(sender As System.Object, e As System.EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        Dim aEventArgs As Dokument_Anhänge_Args = e
        Dim nStore As Long

        nStore = aEventArgs.MIVILOR_Count_Get()
        If nStore > 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen (" & nStore & ")"
        If nStore = 0 Then TabControl.Tabs("Anlagen").Text = "Anlagen"

    End Sub

    ''' <summary>
    ''' Any click in the top list reloads both the top and the position lists for the contract in
    ''' mRec, not for the clicked row.
    ''' </summary>
    Public Sub Einheiten_Update(sender As System.Object, e As System.EventArgs) Handles Kvertrag_top_LST_KVTvertragsnr2.Kvertrag_top_LST_KVTvertragsnr_Click

        Kvertrag_top_LST_KVTvertragsnr2.Kvertrag_top_LST_KVTvertragsnr_show(mRec.KVKvertragsnr)
        Kvertrag_pos_LST_KVPvertragsnr2.Kvertrag_pos_LST_KVPvertragsnr_show(mRec.KVKvertragsnr)

    End Sub

    Public Sub Sonderwunsch_Update(sender As System.Object, e As System.EventArgs) Handles Kvertrag_swk_LST_KSKvertragsnr2.Kvertrag_swk_LST_KSKvertragsnr_Click

        Dim aEventArgs As KVERTRAG_SWK_Args = e
        ' KSKswnr is used as a condition, so any nonzero number shows the label and zero clears
        ' it; the positions list is reloaded in either case.
        If aEventArgs.KVERTRAG_swk_Get().KSKswnr Then
            lblSWPpositionen.Text = "Positionen zu Sonderwunsch " & aEventArgs.KVERTRAG_swk_Get().KSKswnr
        Else
            lblSWPpositionen.Text = ""
        End If
        Kvertrag_swp_LST_KSPvertragsnr2.Kvertrag_swp_LST_KSPvertragsnr_show(aEventArgs.KVERTRAG_swk_Get().KSKvertragsnr, aEventArgs.KVERTRAG_swk_Get().KSKswnr)

    End Sub

    ''' <summary>
    ''' Copy is allowed for file paths or an Outlook-style descriptor; a descriptor without
    ''' "FileContents" is still accepted, but the drop handler then takes neither branch.
    ''' </summary>
    Private Sub cmdVertragEdit_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles cmdVertragEdit.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Das gezogene Element kopieren
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
        Else
            'Das gezogene Element nicht kopieren
            e.Effect = DragDropEffects.None
        End If

    End Sub


    Private Sub cmdVertragEdit_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles cmdVertragEdit.DragDrop

        Dim FileString As String()
        Try
            If e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
                FileString = e.Data.GetData(DataFormats.FileDrop)
                ' Files are handled in the dropped order, and the first one for which New_Record
                ' returns False stops the loop.
                For Each FilePath As String In FileString
                    'Ziel hinzufügen 

                    If New_Record(FilePath) = False Then Exit For

                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") = True AndAlso e.Data.GetDataPresent("FileContents") Then 'Outlook2000

                Dim _OutlookStream As Stream
                ' Only the first 512 descriptor bytes are read, and the attachment name is taken
                ' one byte per character from offset 76 up to the first zero byte.
                _OutlookStream = e.Data.GetData("FileGroupDescriptor")
                Dim filegroupdescriptor() As Byte
                ReDim filegroupdescriptor(511)
                _OutlookStream.Read(filegroupdescriptor, 0, 512)
                Dim _AttachedFile As New Text.StringBuilder("")
                Dim i As Integer = 76
                While filegroupdescriptor(i) <> 0

                    _AttachedFile.Append(Convert.ToChar(filegroupdescriptor(i)))

                    i = i + 1
                End While
                _OutlookStream.Close()

                ' Path.GetFileName drops any folder part, so the file always lands in the user's
                ' temp folder.
                Dim _ZielFile As String = VELLENIA.syKonstanten.gUserApplPath + "\temp\" + Path.GetFileName(_AttachedFile.ToString)

                Dim _OutlookMemStream As MemoryStream

                '(3) einen Stream für den Dateiinhalt (Eine E-Mail kann aus mehreren Dateien bestehen) 
                _OutlookMemStream = e.Data.GetData("FileContents", True)

                If Not (_OutlookMemStream Is Nothing) Then
                    Dim data(_OutlookMemStream.Length - 1) As Byte
                    _OutlookMemStream.Position = 0
                    _OutlookMemStream.Read(data, 0, _OutlookMemStream.Length)
                    Dim fs As New FileStream(_ZielFile, FileMode.Create)
                    fs.Write(data, 0, data.Length)
                    fs.Close()
                End If

                Dim Finfo As FileInfo = New FileInfo(_ZielFile)
                ' The temp file is deleted only after a successful load; when New_Record returns
                ' False the method exits and leaves it in place.
                If Finfo.Exists Then
                    If New_Record(_ZielFile) = False Then Exit Sub
                    Finfo.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", , "DragDrop")
                End If

            End If
        Catch ex As Exception
            ' Any exception in either branch ends the drop and shows the full exception text.
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbNewLine & vbNewLine & ex.ToString, , "DragDrop")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms and Datei_laden succeeds; answering No falls
    ''' through to the end of the function, which returns the default False.
    ''' </summary>
    Private Function New_Record(nFile As String) As Boolean

        rC = MessageBox.Show("Bestehendes Dokument ersetzen?", "Kaufvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If rC = vbYes Then
            Dim GFAL As GFALL = New GFALL
            ' The GFALL record for the contract's document number supplies the store id that
            ' Datei_laden writes to.
            GFAL = GFAL.Read_GFALL(TxtKVKkvgfnummer.Value)

            If A_BO.Datei_laden(TxtKVKprojektnr.Value, "KV", GFAL.GFAstoreid, "", "", nFile) Then

                Dim Store As MIVILOR = New MIVILOR
                ' The store is read again after loading so that its file type can be copied to the
                ' GFALL record.
                Store = Store.Read_MIVILOR(GFAL.GFAstoreid)
                GFAL.GFgfnummer = TxtKVKkvgfnummer.Value
                GFAL.GFfiletype = Store.STfiletype
                GFAL.Update_GFALL_GFfiletype(GFAL)

                Return True
            Else
                Return False
            End If
        End If


    End Function

    Private Sub cmdVertragEdit_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdVertragEdit.MouseDown
        'Position der Maus
        PrevMouse = e
    End Sub

    Private Sub cmdVertragEdit_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmdVertragEdit.MouseMove

        If PrevMouse IsNot Nothing AndAlso PrevMouse.Button = MouseButtons.Left AndAlso e.Button = MouseButtons.Left Then

            Dim mGFAL As GFALL = New GFALL
            Dim mStore As MIVILOR = New MIVILOR
            Dim aDataObject As System.Windows.Forms.DataObject = New System.Windows.Forms.DataObject
            Dim filePaths As New ArrayList

            ' A document number of zero means there is no linked document to drag.
            If TxtKVKkvgfnummer.Value = 0 Then Exit Sub
            mGFAL = mGFAL.Read_GFALL(TxtKVKkvgfnummer.Value)
            mStore = mStore.Read_MIVILOR(mGFAL.GFAstoreid)
            If mStore Is Nothing Then Exit Sub
            ' OutDrag is set only when the stored file exists, so a missing file silently starts
            ' no drag.
            If syFunktionen.FileExists(syKonstanten.gFilePath + mStore.STfilename) Then
                OutDrag = True
                filePaths.Add(syFunktionen.xFilePath((syKonstanten.gFilePath + mStore.STfilename)))
            End If

            If OutDrag = True Then

                'Datenobjekte bereitstellen
                aDataObject.SetData(System.Windows.Forms.DataFormats.FileDrop, filePaths.ToArray(GetType(String)))

                'Drag & Drop-Vorgang starten

                cmdVertragEdit.DoDragDrop(aDataObject, System.Windows.Forms.DragDropEffects.Copy)
                ' DoDragDrop returns only when the drag ends, so OutDrag is reset after each
                ' completed drag.
                OutDrag = False
            End If

        End If
    End Sub

#Region "Combo-Popups"

    Private Sub context_Code_Popup(sender As Object, e As System.EventArgs) Handles context_Code.Popup
        Dim SelValue As String
        Dim SelCTSTammtabelle As String

        Dim FrmWin As New FormWindow

        Dim frmC As New GUI.Code_pos_LST_CTPcodename

        ' The name of the focused control picks which code table is edited.
        Dim cName As String = Me.ActiveControl.Name

        Select Case cName

            Case "txtKVKverkaeufer"
                SelCTSTammtabelle = "VERKÄUFER"
                SelValue = txtKVKverkaeufer.Value

            Case "txtKVKfreikonv"
                SelCTSTammtabelle = "BINDUNG"
                SelValue = txtKVKfreikonv.Value

        End Select

        ' For any other control SelCTSTammtabelle is Nothing, which VB treats as equal to "", so
        ' both new windows are disposed before anything is shown.
        If SelCTSTammtabelle = "" Then FrmWin.Dispose() : frmC.Dispose() : Exit Sub

        frmC.Code_pos_LST_CTPcodename_show(SelCTSTammtabelle)
        frmC.Dock = DockStyle.Fill
        ' The mouse position goes into gMousePosX and gMousePosY, and CalcWindowPos is called
        ' before they are used as the window's top-left corner.
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        CalcWindowPos()

        FrmWin.StartPosition = FormStartPosition.Manual
        FrmWin.Top = gMousePosY
        FrmWin.Left = gMousePosX
        FrmWin.Controls.Add(frmC)
        FrmWin.Height = 488
        FrmWin.Width = 384
        FrmWin.Text = "   Codetabelle verwalten - " & SelCTSTammtabelle
        ' The window is modal, so the refresh and rebinding below run only after it closes.
        FrmWin.ShowDialog()
        FrmWin.Dispose()

        A_BO.RefreshCodetabelle(SelCTSTammtabelle)

        ' The active control is checked again after the dialog; replacing the DataSource resets
        ' the combo, so the earlier value is put back afterwards.
        Select Case Me.ActiveControl.Name

            Case "txtKVKverkaeufer"

                txtKVKverkaeufer.DataSource = A_BO.LadeCodetabelle("VERKÄUFER", "A")
                txtKVKverkaeufer.Value = SelValue

            Case "txtKVKfreikonv"

                txtKVKfreikonv.DataSource = A_BO.LadeCodetabelle("BINDUNG", "A")
                txtKVKfreikonv.Value = SelValue

        End Select

    End Sub

#End Region

End Class
