' Manages the outgoing invoice document for this control: replacing or deleting an invoice that
' was already created, building the list of invoice templates, and filling Word bookmarks. Both
' button handlers clear the business transaction and the stored links on the AR record and on any
' linked ER record. cmdAR_neu_Click then hands over to cmdAR_Click. RE8_Vorlagen fills the shared
' table vA and rebuilds the cmdAR_neu submenu; choosing a submenu entry stores its 1-based row in
' dxRE8 before the same handler runs. The Word helpers work on the shared WordApp and WordDoc.
Imports VELLENIA.syKonstanten
Imports GCON.modInterface
Imports GCON.modCounter
Imports Infragistics.Win.UltraWinTree
Imports Microsoft
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports GBO
Imports GBO.AR

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

#Region "    Rechnungsvorlagen"

    ''' <summary>
    ''' Recreates the invoice. If one already exists, the user must confirm its removal first;
    ''' answering No cancels the whole action, and nothing is regenerated.
    ''' </summary>
    Private Sub cmdAR_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAR_neu.Click
        Try

            ' A nonzero store id means an invoice document has already been produced for this
            ' record.
            If txtARKstoreid.Value <> 0 Then
                rC = MessageBox.Show("Bestehende Rechnung löschen und neu erstellen ?", "Rechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    ' The transaction is deleted using the number still shown in the field, so
                    ' this call has to come before the fields are zeroed.
                    A_BO.Geschäftsfall_löschen(txtARKgfnummer.Value, 0)
                    txtARKstoreid.Value = 0
                    txtARKgfnummer.Value = 0
                    txtARKgfnrpos.Value = 0

                    Dim wEar As New AR
                    ' The invoice number field is not cleared above, so the stored AR row can
                    ' still be found by it.
                    wEar = wEar.Read_AR(txtARKarechnungsnr.Value)

                    If Not IsNothing(wEar) Then
                        wEar.ARKstoreid = 0
                        wEar.ARKgfnummer = 0
                        wEar.ARKgfnrpos = 0
                        ' Only a booking flag of "1" is reset to "0" here; any other value is
                        ' kept.
                        If wEar.ARKbuchkz = "1" Then wEar.ARKbuchkz = "0"
                        wEar.Update_AR_GF(wEar)
                    End If
                    ' A linked ER record also keeps the same three link values in its second set
                    ' of fields, so they are cleared as well to avoid pointing at the deleted
                    ' transaction.
                    If Not IsNothing(wEar) AndAlso wEar.ARKernr > 0 Then
                        Dim wEER As New ER
                        wEER = wEER.Read_ER(0, wEar.ARKernr)
                        If Not IsNothing(wEER) Then
                            wEER.ERgfnummer2 = 0
                            wEER.ERgfnrpos2 = 0
                            wEER.ERstoreid2 = 0
                            wEER.Update_ER_GF2(wEER)
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' Kontextmenu is set before cmdAR_Click runs, so that handler sees this call as coming
            ' from the replace path.
            Kontextmenu = True
            cmdAR_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdAR_ersetzen")
        End Try
    End Sub
    Private Sub cmdAR_neu_Sub_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Menu item indexes start at 0 and the rows of vA are counted from 1. For example, the
        ' third entry has index 2, so dxRE8 becomes 3.
        dxRE8 = sender.index + 1
        cmdAR_neu_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Works like cmdAR_neu_Click, but does not recreate the invoice afterwards.
    ''' </summary>
    Private Sub cmdAR_löschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAR_löschen.Click
        Try

            If txtARKstoreid.Value <> 0 Then
                rC = MessageBox.Show("Bestehende Rechnung löschen ?", "Rechnung bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(txtARKgfnummer.Value, 0)
                    txtARKstoreid.Value = 0
                    txtARKgfnummer.Value = 0
                    txtARKgfnrpos.Value = 0

                    Dim wEar As New AR
                    wEar = wEar.Read_AR(txtARKarechnungsnr.Value)

                    If Not IsNothing(wEar) Then
                        wEar.ARKstoreid = 0
                        wEar.ARKgfnummer = 0
                        wEar.ARKgfnrpos = 0
                        ' Unlike the replace path, any non-empty booking flag is reset to "0"
                        ' here.
                        If wEar.ARKbuchkz <> "" Then wEar.ARKbuchkz = "0"
                        wEar.Update_AR_GF(wEar)
                    End If
                    If Not IsNothing(wEar) AndAlso wEar.ARKernr > 0 Then
                        Dim wEER As New ER
                        wEER = wEER.Read_ER(0, wEar.ARKernr)
                        If Not IsNothing(wEER) Then
                            wEER.ERgfnummer2 = 0
                            wEER.ERgfnrpos2 = 0
                            wEER.ERstoreid2 = 0
                            wEER.Update_ER_GF2(wEER)
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdAR_löschen")
        End Try
    End Sub
    ''' <summary>
    ''' Builds vA from the project's RE8 document templates, or from the code table entries when the
    ''' project has none. It then builds one cmdAR_neu submenu entry per row, in the same row order.
    ''' </summary>
    Private Sub RE8_Vorlagen(nProjektnr As Int64)
        Dim temp As New DataTable
        Dim wP As New GBO.PROJEKT
        Dim wC As New GBO.CODE_POS
        Dim wDOK As New GBO.DOKVLListe

        wP = wP.Read_PROJEKT(nProjektnr)

        ' vA is reused on every call. Rows are cleared each time, but the seven columns are only
        ' created when the table has none yet.
        vA.Clear()
        If vA.Columns.Count = 0 Then
            vA.Columns.Add("Code", GetType(String))
            vA.Columns.Add("CodeText", GetType(String))
            vA.Columns.Add("CodeText2", GetType(String))
            vA.Columns.Add("CodeText3", GetType(String))
            vA.Columns.Add("CodeText4", GetType(String))
            vA.Columns.Add("CodeText5", GetType(String))
            vA.Columns.Add("CodeText6", GetType(String))
        End If

        If nProjektnr <> 0 Then
            ' The template list is loaded only for a nonzero project. Otherwise the code table
            ' branches below fill vA.
            wDOK.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & nProjektnr & " AND DVLbereich = 'RE8'")
        End If

        'Zuerst Markierte Vorlagen die dem Rekreis zugeordnet sind
        If wDOK.Count_DOKVL > 0 Then
            For q As Int64 = 1 To wDOK.Count_DOKVL
                Dim newrow As DataRow = vA.NewRow
                newrow("Code") = ""
                newrow("CodeText") = wDOK.Get_DOKVL(q).DVLfile                     '   Dokumentendateiname
                newrow("CodeText2") = wDOK.Get_DOKVL(q).DVLbezeichnung             '   Dokumentenname oder Kurzbeschreibung
                newrow("CodeText3") = wP.PJrekreis                                 '   Rekreis als Unterordner
                newrow("CodeText4") = wP.PJmandant                                 '   Bereich für Unterordner
                newrow("CodeText5") = wP.PJvbkSF                                   '   Rechnungskreis als Unterprdner    
                newrow("CodeText6") = wP.PJbereich
                vA.Rows.Add(newrow)
            Next
        Else
            'danach die Vorlagen aus der Codetabelle DocumentTemplates
            wC = wC.Lade_CODE_POS("VORLAGEN", "RE8")
            If Not wC Is Nothing Then
                ' The entry is added only if it names a template file.
                If Len(wC.CTPtxt1) > 0 Then
                    Dim newrow As DataRow = vA.NewRow
                    newrow("Code") = ""
                    newrow("CodeText") = wC.CTPtxt1     'Vorlagen Dateiname
                    newrow("CodeText2") = wC.CTPtxt2    'Dokumentenname
                    newrow("CodeText3") = wC.CTPtxt3    'Kurzbeschreibung
                    newrow("CodeText4") = Programmoptionen.PARFB2.x5    'OrdnerBereich
                    newrow("CodeText5") = Programmoptionen.PARFB2.x1    'Rechnungskreis = Ordnername
                    newrow("CodeText6") = wC.CTPtxt6    'Dokumentenpfad
                    vA.Rows.Add(newrow)
                End If
            End If
        End If


        ' This repeats the template count check, so the VORLAGEN_RE8 rows are appended after the
        ' entry above, and only when the project has no templates.
        If wDOK.Count_DOKVL > 0 Then
        Else
            'danach die Vorlagen aus der Codetabelle DocumentTemplates
            temp = A_BO.LadeCodetabelle2("VORLAGEN_RE8")
            If temp.Rows.Count > 0 Then
                ' A "-" row is placed before the imported code table rows. It becomes a menu entry
                ' of its own.
                Dim newrow As DataRow = vA.NewRow
                newrow("Code") = ""
                newrow("CodeText") = "-"
                newrow("CodeText2") = "-"
                newrow("CodeText3") = ""
                newrow("CodeText4") = ""
                newrow("CodeText5") = ""
                newrow("CodeText6") = ""
                vA.Rows.Add(newrow)
                For i As Int64 = 1 To temp.Rows.Count
                    ' ImportRow copies values only into columns of vA whose names match the source
                    ' columns.
                    vA.ImportRow(temp.Rows(i - 1))
                Next
            End If
        End If

        cmdAR_neu.MenuItems.Clear()
        ' The submenu is built only when vA has at least two rows. With a single row, no choices
        ' are listed.
        If vA.Rows.Count > 1 Then

            cmdAR_neu.MenuItems.Clear()
            For i As Int64 = 1 To vA.Rows.Count

                Dim tsi As New System.Windows.Forms.MenuItem
                ' The entry text comes from CodeText2. Because items are added in row order, each
                ' item's index matches its row in vA, which cmdAR_neu_Sub_Click relies on.
                cmdAR_neu.MenuItems.Add(vA.Rows(i - 1)("CodeText2"), New EventHandler(AddressOf cmdAR_neu_Sub_Click))

            Next

        End If
    End Sub
    ''' <summary>
    ''' Replaces a bookmark's text with nText. The existence check uses WordDoc while the edits use
    ''' the active document, so both must refer to the same document.
    ''' </summary>
    Private Sub Word_Textmarke(nBookmark As String, nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                ' Selection errors are ignored, so a failed select does not stop the text from
                ' being written.
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch ex As Exception
                End Try
            End If
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark)
                Dim r = bookmark.Range
                r.Text = nText
                ' Writing into a bookmark's range removes the bookmark in Word, so it is added
                ' again over the new text to keep it available for later fills.
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, r)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' Puts a QR code field at the bookmark, built from nText enclosed in gAZ.
    ''' </summary>
    Private Sub Word_Textmarke_QR(nBookmark As String, nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch ex As Exception
                End Try
            End If
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim wsel = WordApp.Selection
                Dim bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark)
                Dim Range = bookmark.Range
                ' Type -1 creates an empty field whose code is given by the text. The \s 35 switch
                ' scales the barcode.
                wsel.Fields.Add(Range, -1, "displaybarcode " & gAZ & nText & gAZ & " QR \s 35", PreserveFormatting:=False)
                wsel = Nothing
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the image file at the bookmark. An empty file name or a missing bookmark skips the
    ''' insert.
    ''' </summary>
    Private Sub Word_Graphik(nBookmark As String, nFile As String)
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim bookmark = WordApp.ActiveDocument.Bookmarks(nBookmark)
                    Dim r = bookmark.Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, r)

                    'Einfügen des Bildes
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    ' The picture is not linked to the file; it is saved inside the document.
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)

                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub


#End Region


End Class
