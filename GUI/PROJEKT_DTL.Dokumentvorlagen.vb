' Maintains the project's document-template grid (DOKVL) and the project master sheet. Picking a
' template checks its type and folder and stores a path relative to that folder in the row. Grid
' edits are checked before commit, then inserted or updated through GBO.DOKVL and mirrored into
' the project field for the row's area, and the grid is reloaded. The toolbar delete and the
' row-update handlers both keep the project fields in step with the grid. The master-sheet buttons
' create, open, delete or replace one stored file whose id is kept in mRec.PJstamm;
' cmdSTAMM_ersetzen_Click deletes and then reuses cmdSTAMM_Click to create anew.
Imports System.IO
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both buttons require Bereich and Bezeichnung on the active row first. Bereich "997" is the
    ''' logo case: a JPG below the Report folder under the start-up path. Every other area takes a
    ''' Word/Excel file below gDokPath.
    ''' </summary>
    Private Sub ec_file_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ec_file.EditorButtonClick
        If CheckDBNull(DOKVL.ActiveRow.Cells("Bereich").Value, enumObjectType.StrType) = "" _
            Or CheckDBNull(DOKVL.ActiveRow.Cells("Bezeichnung").Value, enumObjectType.StrType) = "" Then
            MsgBox("Bitte zuerst Bereich und Bezeichnung angeben", , "Vorlage eingeben")
            Exit Sub
        End If
        ' Only the keys "Auswahl" and "Bearbeiten" act; any other key falls through and does
        ' nothing.
        Select Case e.Button.Key
            Case "Auswahl"
                'Datei auswählen
                OpenFileDialog.Title = "Vorlagedokument auswählen"
                OpenFileDialog.FileName = ""
                ' Directory and filter only guide the dialog; the user can still type any name, so
                ' extension and folder are checked again after OK.
                If DOKVL.ActiveRow.Cells("Bereich").Value = "997" Then
                    OpenFileDialog.InitialDirectory = Application.StartupPath & "\Report"
                    OpenFileDialog.Filter = "Bilddateien|*.jpg;*.jpeg"
                Else
                    OpenFileDialog.InitialDirectory = gDokPath
                    OpenFileDialog.Filter = "Word/Excel|*.doc;*.docx;*.xls;*.xlsx"
                End If
                If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If OpenFileDialog.FileName = "" Then Exit Sub
                    Dim lFI As New System.IO.FileInfo(OpenFileDialog.FileName)
                    If DOKVL.ActiveRow.Cells("Bereich").Value = "997" Then
                        If lFI.Extension.ToLower <> ".jpg" And lFI.Extension.ToLower <> ".jpeg" Then
                            MsgBox("Nur JPG-Dateien können als Logo verwendet werden", , "Logo-Vorlage")
                            Exit Sub
                        End If
                        ' Cuts off the start-up path plus the 8 characters of "\Report\", so only
                        ' the name inside the report folder is stored. Example:
                        ' "C:\App\Report\logo.jpg" with start-up path "C:\App" gives "logo.jpg". A
                        ' file outside that folder is not taken.
                        If Not lFI.FullName.StartsWith(IO.Path.Combine(Application.StartupPath, "Report") & IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Das Logo muss im Report-Verzeichnis liegen", , "Logo-Vorlage")
                            Exit Sub
                        End If
                        ec_file.Text = lFI.FullName.Substring(Application.StartupPath.Length + 8)
                    Else
                        If lFI.Extension.ToLower <> ".doc" And lFI.Extension.ToLower <> ".docx" _
                            And lFI.Extension.ToLower <> ".xls" And lFI.Extension.ToLower <> ".xlsx" Then
                            MsgBox("Nur Word/Excel-Dokumente können als Vorlage verwendet werden", , "Dokumentvorlage")
                            Exit Sub
                        End If
                        ' The separator appended to gDokPath keeps a sibling folder from matching,
                        ' e.g. "D:\Dok2\a.docx" is refused for gDokPath "D:\Dok". gDokPath is
                        ' taken to have no trailing separator, as the +1 below also assumes.
                        If Not lFI.FullName.StartsWith(gDokPath & IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                            MsgBox("Die Vorlage muss im Dokumentverzeichnis liegen", , "Dokumentvorlage")
                            Exit Sub
                        End If
                        ' Drops the folder and its separator. Example: gDokPath "D:\Dok" and
                        ' "D:\Dok\RE\rech.docx" give "RE\rech.docx".
                        ec_file.Text = lFI.FullName.Substring(gDokPath.Length + 1)
                    End If
                    ' Writing into the cell is what makes the row dirty, so the update events
                    ' below later validate and store this relative name.
                    DOKVL.ActiveRow.Cells("Datei").Value = ec_file.Text
                End If
            Case "Bearbeiten"
                If CheckDBNull(DOKVL.ActiveRow.Cells("Datei").Value, enumObjectType.StrType) = "" Then
                    MsgBox("Dateiname muss angegeben werden", , "Dokumentvorlage")
                    Exit Sub
                End If
                If DOKVL.ActiveRow.Cells("Bereich").Value = "997" Then
                    MsgBox("Logo kann hier nicht bearbeitet werden", , "Loog-Vorlage")
                    Exit Sub
                End If

                ' The full path is rebuilt from gDokPath and the stored relative name; this only
                ' fits non-logo rows, which is why the logo area is refused just above.
                Dim lFN As String = gDokPath & "\" & DOKVL.ActiveRow.Cells("Datei").Text
                Dim lTAG As String = "VIEW"
                P_OpenFile(lFN, lTAG)

        End Select
    End Sub

    ''' <summary>
    ''' Messages are gathered in l_Err and shown together; any message cancels the commit, so
    ''' DOKVL_AfterRowUpdate does not run for that edit.
    ''' </summary>
    Private Sub DOKVL_BeforeRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles DOKVL.BeforeRowUpdate
        Dim l_Err As String
        ' The area counts as invalid when it is "Leer", empty, or when its stored value and its
        ' displayed text are equal; a valid area therefore needs a display text different from its
        ' code.
        If CheckDBNull(e.Row.Cells("Bereich").Value, enumObjectType.StrType) = "Leer" _
        Or CheckDBNull(e.Row.Cells("Bereich").Value, enumObjectType.StrType) = "" _
        Or CheckDBNull(e.Row.Cells("Bereich").Value, enumObjectType.StrType) = CheckDBNull(e.Row.Cells("Bereich").Text, enumObjectType.StrType) Then
            l_Err = "- Verwendungsbereich ungültig" & vbCrLf
        End If
        If CheckDBNull(e.Row.Cells("Bezeichnung").Value, enumObjectType.StrType) = "" Then
            ' An empty name is filled with the area's display text; this happens even when the
            ' commit is later cancelled.
            e.Row.Cells("Bezeichnung").Value = e.Row.Cells("Bereich").Text
        End If
        If CheckDBNull(e.Row.Cells("Datei").Value, enumObjectType.StrType) = "" Then
            l_Err &= "- Vorlagedokument fehlt" & vbCrLf
        End If
        ' l_Err stays Nothing when no check fails, and Len(Nothing) is 0, so no error leads on to
        ' the save.
        If Len(l_Err) > 0 Then
            MsgBox(l_Err, , "Dokumentvorlage")
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Saves only rows that have a file. Lfdnr 0 marks a row not yet stored, which is inserted with
    ''' the next position for the project from DVL_GetPosnr; any other Lfdnr is read back, changed
    ''' and updated.
    ''' </summary>
    Private Sub DOKVL_AfterRowUpdate(sender As Object, e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles DOKVL.AfterRowUpdate
        Dim lRec As New GBO.DOKVL
        If CheckDBNull(e.Row.Cells("Datei").Value, enumObjectType.StrType) <> "" Then
            If CheckDBNull(e.Row.Cells("Lfdnr").Value, enumObjectType.LngType) = 0 Then
                'neuer Eintrag
                lRec.DVLprojektnr = txtPJprojektnr.Value
                lRec.DVLlfdnr = A_BO.DVL_GetPosnr(txtPJprojektnr.Value)
                lRec.DVLbezeichnung = e.Row.Cells("Bezeichnung").Value
                lRec.DVLbereich = e.Row.Cells("Bereich").Value
                lRec.DVLfile = CheckDBNull(e.Row.Cells("Datei").Value, enumObjectType.StrType)
                lRec.Insert_DOKVL(lRec)
            Else
                lRec = lRec.Read_DOKVL(txtPJprojektnr.Value, CheckDBNull(e.Row.Cells("Lfdnr").Value, enumObjectType.LngType))
                lRec.DVLbereich = e.Row.Cells("Bereich").Value
                lRec.DVLbezeichnung = e.Row.Cells("Bezeichnung").Value
                lRec.DVLfile = CheckDBNull(e.Row.Cells("Datei").Value, enumObjectType.StrType)
                lRec.Update_DOKVL(lRec)
            End If
            ' Copies the file name into the project field for the area; KV1 and KV2 have no field,
            ' and unlisted areas change nothing.
            Select Case e.Row.Cells("Bereich").Value
                Case "KV1"
                Case "KV2"
                Case "RE0"
                    txtPJdokRE0.Text = lRec.DVLfile
                Case "RE1"
                    txtPJdokRE1.Text = lRec.DVLfile
                Case "RE2"
                    txtPJdokRE2.Text = lRec.DVLfile
                Case "RE3"
                    txtPJdokRE3.Text = lRec.DVLfile
                Case "RE4"
                    txtPJdokRE4.Text = lRec.DVLfile
                Case "RE5"
                    txtPJdokRE5.Text = lRec.DVLfile
                Case "RE6"
                    txtPJdokRE6.Text = lRec.DVLfile
                Case "RE7"
                    txtPJdokRE7.Text = lRec.DVLfile
                Case "RE8"
                    txtPJdokRE8.Text = lRec.DVLfile
                Case "WVW"
                    txtPJwvdokument.Text = lRec.DVLfile
                Case "WVN"
                    txtPJwvdokument2.Text = lRec.DVLfile
                Case "ZF1"
                    txtPJzfdokument.Text = lRec.DVLfile
                Case "997"
                    txtPJlogo.Text = lRec.DVLfile
            End Select
            ' Exit is disabled after any save; nothing in the shown code enables it again.
            cmdExit.Enabled = False
        End If
        ' The grid is reloaded even when the row had no file and nothing was saved.
        DOKVL_einlesen()
    End Sub

    ''' <summary>
    ''' On Error GoTo sends any runtime error in this handler to the message at Err_Handler instead
    ''' of letting it escape the event.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_Handler

        Select Case e.Tool.Key
            Case "Löschen"
                If DOKVL.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Dim lRec As New GBO.DOKVL
                    ' The record is found by position, not by key: the grid's zero-based ListIndex
                    ' plus one, so the third row (ListIndex 2) asks for Get_DOKVL(3). lDVL must be
                    ' in the same order as the grid rows.
                    lRec = lDVL.Get_DOKVL(DOKVL.ActiveRow.ListIndex + 1)
                    If lRec Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Löschen")
                        Exit Sub
                    Else
                        rC = MsgBox("Vorlage » " & lRec.DVLfile & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
                        If rC = vbYes Then
                            lRec.Delete_DOKVL(lRec)
                            ' The area is read from the grid row, which still exists because the
                            ' grid is reloaded only afterwards; the matching project field is
                            ' cleared.
                            Select Case DOKVL.ActiveRow.Cells("Bereich").Value
                                Case "KV1"
                                Case "KV2"
                                Case "RE0"
                                    txtPJdokRE0.Text = ""
                                Case "RE1"
                                    txtPJdokRE1.Text = ""
                                Case "RE2"
                                    txtPJdokRE2.Text = ""
                                Case "RE3"
                                    txtPJdokRE3.Text = ""
                                Case "RE4"
                                    txtPJdokRE4.Text = ""
                                Case "RE5"
                                    txtPJdokRE5.Text = ""
                                Case "RE6"
                                    txtPJdokRE6.Text = ""
                                Case "RE7"
                                    txtPJdokRE7.Text = ""
                                Case "RE8"
                                    txtPJdokRE8.Text = ""
                                Case "WVW"
                                    txtPJwvdokument.Text = ""
                                Case "WVN"
                                    txtPJwvdokument2.Text = ""
                                Case "ZF1"
                                    txtPJzfdokument.Text = ""
                                Case "997"
                                    txtPJlogo.Text = ""
                            End Select
                            DOKVL_einlesen()
                        End If
                    End If
                End If
        End Select

        Exit Sub

Err_Handler:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Saves the project through cmdOK_Click and reads it back, so PJstamm and the change date and
    ''' user are current. With no sheet yet it offers a template, else it stores an empty file; then
    ''' it opens the stored file.
    ''' </summary>
    Private Sub cmdSTAMM_Click(sender As Object, e As System.EventArgs) Handles cmdSTAMM.Click
        Try

            Dim lRecST As New MIVILOR
            Dim lFileneu As Long
            Dim lFileName As String

            ' Example: project number 1234 with name "Halle" gives "Projektstammblatt_1234_Halle".
            Dim lBez As String = "Projektstammblatt_" & CStr(mRec.PJprojektnr & "_" & mRec.PJname)
            cmdOK_Click(sender, e)
            mRec = mRec.Read_PROJEKT(mRec.PJprojektnr)
            txtPJaeda.Text = CStr(mRec.PJaeda)
            txtPJaeuser.Text = mRec.PJaeuser
lstammneu:
            If mRec.PJstamm = 0 Then
                Dim lCT As New CODE_POS
                ' Looks for a country-specific template code "VORLAGEN_" plus PJland2 under key
                ' "STB", then the general "VORLAGEN"; an empty CODE_POS is the last fallback, so
                ' CTPtxt1 can always be read.
                lCT = lCT.Lade_CODE_POS("VORLAGEN" & "_" & mRec.PJland2, "STB")
                If lCT Is Nothing Then
                    lCT = New CODE_POS
                    lCT = lCT.Lade_CODE_POS("VORLAGEN", "STB")
                    If lCT Is Nothing Then lCT = New CODE_POS
                End If
                If Len(lCT.CTPtxt1) > 0 Then
                    rC = MessageBox.Show("Neues Projektstammblatt aus Vorlage »" & lCT.CTPtxt1 & "« erstellen ?",
                                        "Projektstammblatt bearbeiten", MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If rC = vbYes Then
                        ' A new id is drawn, but it becomes PJstamm only when Datei_laden reports
                        ' success; on failure it is left unused.
                        lFileneu = A_BO.GetNewRecordID("ST")
                        If A_BO.Datei_laden(mRec.PJprojektnr, "PJ", lFileneu, "", lBez, gDokPath & "\" & lCT.CTPtxt1) Then
                            mRec.PJstamm = lFileneu
                            mRec.Update_PROJEKT_stamm(mRec)
                        End If
                    End If
                End If
            End If
            ' Still 0 when no template exists, the offer was declined or loading failed; an empty
            ' file is then stored instead.
            If mRec.PJstamm = 0 Then
                'neue Datei speichern
                lFileneu = A_BO.GetNewRecordID("ST")
                If A_BO.Datei_laden(mRec.PJprojektnr, "PJ", lFileneu, "", lBez, "") Then
                    mRec.PJstamm = lFileneu
                    mRec.Update_PROJEKT_stamm(mRec)
                End If
            End If

            If mRec.PJstamm > 0 Then
                lRecST = lRecST.Read_MIVILOR(mRec.PJstamm)
                If lRecST IsNot Nothing Then
                    ' gFilePath and STfilename are joined without a separator, so one of them must
                    ' supply it.
                    lFileName = gFilePath & lRecST.STfilename
                    cmdSTAMM_edit(lFileName)
                    P_OpenFile(lFileName, "VIEW")
                Else
                    ' The file record is gone, so the id is dropped in memory and creation starts
                    ' over at lstammneu; the new id is written by Update_PROJEKT_stamm there.
                    mRec.PJstamm = 0
                    GoTo lstammneu

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdSTAMM_click")

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the stored file record if it still exists and always clears and saves PJstamm
    ''' afterwards; with PJstamm 0 nothing happens.
    ''' </summary>
    Private Sub cmdSTAMM_delete_Click(sender As Object, e As System.EventArgs) Handles cmdSTAMM_delete.Click
        Dim lrecST As New MIVILOR

        Try
            If mRec.PJstamm <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen ?",
                                        "Stammblatt bearbeiten", MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    lrecST = lrecST.Read_MIVILOR(mRec.PJstamm)
                    If lrecST IsNot Nothing Then lrecST.Delete_MIVILOR(lrecST)
                    mRec.PJstamm = 0
                    mRec.Update_PROJEKT_stamm(mRec)
                Else
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdKALK_delete")

        End Try

    End Sub

    ''' <summary>
    ''' Same deletion as cmdSTAMM_delete_Click, then cmdSTAMM_Click creates a new sheet and offers
    ''' the template again. With no sheet it goes straight to creation; declining the question
    ''' creates nothing.
    ''' </summary>
    Private Sub cmdSTAMM_ersetzen_Click(sender As Object, e As System.EventArgs) Handles cmdSTAMM_ersetzen.Click
        Dim lrecST As New MIVILOR

        Try
            If mRec.PJstamm <> 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neue Vorlage zuordnen ?" & vbCrLf & vbCrLf & "ACHTUNG: Bestehende Excel-Tabelle wird dabei gelöscht !",
                                        "Stammblatt bearbeiten", MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    lrecST = lrecST.Read_MIVILOR(mRec.PJstamm)
                    If lrecST IsNot Nothing Then lrecST.Delete_MIVILOR(lrecST)
                    mRec.PJstamm = 0
                    mRec.Update_PROJEKT_stamm(mRec)
                Else
                    Exit Sub
                End If
            End If

            ' cmdSTAMM_Click has its own Try, so its errors show under its own title and do not
            ' reach the Catch here.
            cmdSTAMM_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdSTAMM_ersetzen")

        End Try
    End Sub
End Class
