' Creates a GFALL business case for the MVERTRAG record passed in, adds GFALL_VTL address links
' according to a category code, and then opens the new case in a modal GFALL_DTL dialog. The case
' is deleted again when the dialog ends with "exit", and any document the dialog leaves behind is
' opened for viewing. Helpers working through the shared WordApp and WordDoc objects fill
' bookmarks with text, pictures or file contents and then release Word. NaechstesAbrechnungsdatum
' computes the next date on a fixed month grid inside a date range.
Imports System.Linq
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen


Partial Public Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

#Region " CoreObjekt: Geschäftsfall"

    Private Sub Geschäftsfall(ByVal rMVK As GBO.MVERTRAG, ByVal nKategorie As String, ByVal nBezeichnung As String, ByVal nVorlage As Long)
        Dim nGFgfnr As Long
        Dim rGF As New GBO.GFALL
        Dim rVB As New GBO.GFALL_VTL
        Dim rPJ As New GBO.PROJEKT
        Try
            'Anlage
            nGFgfnr = GBO.A_BO.GetNewRecordID("GF")
            rGF.GFgfnummer = nGFgfnr
            rGF.GFkategorie = nKategorie.Split("|")(0) '"MM"
            rGF.GFklasse = "0"
            rGF.GFbezeichnung = nBezeichnung
            rGF.GFgfvorlagenr = nVorlage
            rGF.GFprojektnr = rMVK.MVKprojektnr
            rGF.GFmvertragsnr = rMVK.MVKvertragsnr
            rGF.GFsortierung = "0"
            rGF.GFstatus = "PGM"
            rGF.GFlink = ""
            ' GFvbez is copied before the cases below append " | …", so it keeps the plain label.
            rGF.GFvbez = rGF.GFbezeichnung
            rGF.GFdatum = Now.Date
            ' One rVB object is reused for every link row. Between inserts only GFVadnr and
            ' GFVsort change, so all rows share the case number, the project and the flag "P".
            rVB.GFVgfnummer = rGF.GFgfnummer
            rVB.GFVprojektnr = rGF.GFprojektnr
            rVB.GFVzuskennz = "P"
            Select Case nKategorie.Split("|")(1)
                Case "M"
                    'AD
                    rGF.GFbezeichnung = rGF.GFbezeichnung & " | " & rMVK._ADsube
                    ' Only address numbers above zero produce a link row. Both addresses of a pair
                    ' can be linked.
                    If rMVK.MVKadnr > 0 Then
                        rVB.GFVadnr = rMVK.MVKadnr
                        rVB.GFVsort = rMVK._ADsube
                        rVB.Insert_GFALL_VTL(rVB)
                    End If
                    If rMVK.MVKadnr2 > 0 Then
                        rVB.GFVadnr = rMVK.MVKadnr2
                        rVB.GFVsort = rMVK._ADsube2
                        rVB.Insert_GFALL_VTL(rVB)
                    End If

                Case "V"
                    'VE
                    rGF.GFbezeichnung = rGF.GFbezeichnung & " | " & rMVK._ADsube3
                    If rMVK.MVKadnr3 > 0 Then
                        rVB.GFVadnr = rMVK.MVKadnr3
                        rVB.GFVsort = rMVK._ADsube3
                        rVB.Insert_GFALL_VTL(rVB)
                    End If
                    If rMVK.MVKadnr4 > 0 Then
                        rVB.GFVadnr = rMVK.MVKadnr4
                        rVB.GFVsort = rMVK._ADsube4
                        rVB.Insert_GFALL_VTL(rVB)
                    End If

                Case "H"
                    'Hausverwaltung
                    rPJ = rPJ.Read_PROJEKT(rMVK.MVKprojektnr)
                    If rPJ.PJadhausverwaltung > 0 Then
                        rVB.GFVadnr = rPJ.PJadhausverwaltung
                        rVB.GFVsort = GBO.ADRESSE.GetF_ADsube(rVB.GFVadnr, False)
                        rVB.Insert_GFALL_VTL(rVB)
                    End If

                ' Any other second part creates the header without link rows.
                Case Else
            End Select

            rGF.Insert_GFALL(rGF)
            ' The stored row is read back, so the dialog works on the saved state rather than on
            ' the local object.
            rGF = rGF.Read_GFALL(nGFgfnr)
            'Vorlage

            Dim rGFArgs As New GFALL_Args(rGF)
            'aufrufen Geschäftsfalldaten
            Dim FW1 As New FormWindow
            Dim GFALL_DTL1 As New GFALL_DTL
            GFALL_DTL1.GFALL_DTL_show("", rGFArgs, True)
            FW1.Controls.Add(GFALL_DTL1)
            FW1.Text = "   Neuanlage"

            FW1.ShowDialog()
            FW1.Dispose()

            ' gCmdRC is checked only after the modal dialog has closed.
            If gCmdRC = "exit" Then
                Call GBO.A_BO.Geschäftsfall_löschen(nGFgfnr, 0)
            End If

            If GFALL_DTL1.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                VELLENIA.syFunktionen.P_OpenFile(GFALL_DTL1.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

        Catch ex As Exception
            ' The wait cursor may still be set if opening the document failed.
            Me.Cursor = Cursors.Default
            MsgBox("Fehler bei Anlage des Geschäftsfalls" & ControlChars.NewLine & ControlChars.NewLine &
                   ex.ToString, MsgBoxStyle.Information, "Geschäftsfall")
        End Try

    End Sub

#End Region

#Region " Word"

    ''' <summary>
    ''' Text is written only when both the bookmark exists and the text is non-empty. Setting
    ''' Range.Text removes a Word bookmark, so it is added again over the new range, which lets
    ''' later calls find it.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        ' Eine Textmarke im Word mit dem übergebenen Text ersetzen
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                '*7* 'vorhanden Textmarke in Datei
                Try    'wird dabei ein Fehler ausgelöst, ist keine markierte Textmarke im Dokument vorhanden
                    'dann Selektiren der eigenen Textmarker
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                Catch
                    '*6*keine Fehlermeldung
                End Try
            End If

            If WordDoc.Bookmarks.Exists(nBookmark) And nText <> "" Then
                'neue Textmarke erzeugen
                Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                rng.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)
            End If

        Catch e As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & ControlChars.NewLine & ControlChars.NewLine &
                   e.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' The bookmark is re-added over its own range and selected, so that AddPicture inserts the
    ''' picture at that spot. It is not linked to the file and is saved with the document.
    ''' </summary>
    Private Sub Word_Graphik(ByVal nBookmark As String, ByVal nFile As String)
        ' Eine Graphik im Word einfügen
        '*9*-neu
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    'neue Textmarke erzeugen "nAnrede"
                    Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    WordApp.ActiveDocument.Bookmarks.Add(nBookmark, rng)

                    'Positionieren des Package.
                    WordApp.ActiveDocument.Range.Bookmarks.Item(nBookmark).Select()
                    WordApp.Selection.InlineShapes.AddPicture(nFile, False, True)
                End If

            End If

        Catch e As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & ControlChars.NewLine & ControlChars.NewLine &
                   e.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        ' Einen Textbaustein in eine Textmarke einfügen
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    Dim rng As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                    ' The file's contents are inserted into the bookmark range, and
                    ' ConfirmConversions False suppresses Word's conversion prompt.
                    rng.InsertFile(nFile, , False)
                End If

            End If

        Catch e As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & ControlChars.NewLine & ControlChars.NewLine &
                   e.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    ''' <summary>
    ''' Word is quit only when IstGeladen is false; otherwise it is left visible. WordApp is cleared
    ''' either way, so any later Word call needs a new instance.
    ''' </summary>
    Private Sub Word_Cleanup()
        ' Word freigeben
        If Not IstGeladen Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If
        WordApp = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' DateTime.MinValue means no date. Results lie on the grid of the first candidate plus whole
    ''' multiples of stepMonths, which must be positive.
    ''' </summary>
    Public Function NaechstesAbrechnungsdatum(ByVal tag As Long, ByVal beginn As DateTime, ByVal ende As DateTime, ByVal stepMonths As Integer, ByVal heute As DateTime) As DateTime
        If ende < beginn Then
            Return DateTime.MinValue
        End If
        If heute > ende Then
            Return DateTime.MinValue
        End If
        ' The first candidate is day tag of beginn's month. A day that month lacks throws.
        Dim [next] As New DateTime(beginn.Year, beginn.Month, CInt(tag))
        If heute <= [next] Then
            If [next] <= ende Then
                Return [next]
            End If
            Return DateTime.MinValue
        End If

        ' The month count ignores days. Example: candidate on day 15, heute on day 20 five months
        ' later, stepMonths 3. diffMonths is 5, the shifted date is still before heute so it
        ' becomes 6, and ceiling(6/3)=2 gives the candidate plus 6 months.
        Dim diffMonths As Integer = CInt((heute.Year - [next].Year) * 12 + (heute.Month - [next].Month))
        Dim iterate As DateTime = [next].AddMonths(diffMonths)
        If iterate < heute Then
            diffMonths += 1
            iterate = iterate.AddMonths(1)
        End If
        Dim iterations As Integer = CInt(Math.Ceiling(diffMonths / stepMonths))
        ' AddMonths clamps to month end, so with tag 31 a 30-day month yields day 30.
        [next] = [next].AddMonths(iterations * stepMonths)
        ' Even a date on the grid is rejected when it falls after ende.
        If [next] > ende Then
            Return DateTime.MinValue
        End If
        Return [next]
    End Function

#End Region

End Class
