' Manages the contract and supplement document actions of this user control: loading, creating,
' editing and deleting the business-case records that link a document to the project. Contract
' actions use txtWVgfnummer and txtWVgfnrpos, supplement actions use txtWVgfnummer2 and
' txtWVgfnrpos2, and a value of 0 in a number field means no document is attached. Edit and update
' clicks all go to cmdVertragEdit_Click, and most document changes then disable cmdExit and hide
' the parent form's control box. The file also opens a code-table popup and has helpers that write
' text or whole files into Word bookmarks, using late binding that relies on Option Strict Off.
Option Strict Off
Option Explicit On
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.Programmoptionen

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Properties"
#End Region

    ''' <summary>
    ''' Update uses the same shared edit handler as a plain edit, so both behave the same.
    ''' </summary>
    Private Sub cmdVertragUpdate_Click(sender As Object, e As EventArgs) Handles cmdVertragUpdate.Click
        Try
            cmdVertragEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragUpate_Click")
        End Try
    End Sub
    Private Sub cmdVertragDelete_Click(sender As Object, e As EventArgs) Handles cmdVertragDelete.Click
        Try

            ' Only a positive business-case number counts as an existing contract; 0 falls through
            ' to the information message.
            If txtWVgfnummer.Value > 0 Then
                rC = MessageBox.Show("Bestehenden Vertrag löschen ?", "Werkvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    ' After the record is removed, both fields are reset to 0 so later clicks see
                    ' no contract.
                    A_BO.Geschäftsfall_löschen(txtWVgfnummer.Value, 0)
                    txtWVgfnummer.Value = 0
                    txtWVgfnrpos.Value = 0
                    ' This button is never shown; it is built only so cmdOK_Click gets a sender
                    ' whose Text is "Werkvertrag".
                    Dim button As New Infragistics.Win.Misc.UltraButton
                    button.Text = "Werkvertrag"
                    cmdOK_Click(button, e)
                End If
            Else
                MessageBox.Show("Es wurde noch kein Vertragsdokument erstellt", "Werkvertrag bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragDelete_Click")
        End Try
    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, and sender is late-bound, so it must expose text and
    ''' index. For example, index 0 sets dxWV to 1. The caption is switched to "Vertrag neu
    ''' erstellen" only while cmdVertragNeu_Click runs, then set back.
    ''' </summary>
    Private Sub cmdVertragNeu_Sub_Click(sender As Object, e As EventArgs)
        Dim sText As String = sender.text

        dxWV = sender.index + 1
        sender.text = "Vertrag neu erstellen"
        cmdVertragNeu_Click(sender, e)
        sender.text = sText

    End Sub

    ''' <summary>
    ''' The optional nFile is passed on to Datei_laden; a normal button click leaves it empty.
    ''' </summary>
    Private Sub cmdVertragLoad_Click(sender As Object, e As EventArgs, Optional nFile As String = "") Handles cmdVertragLoad.Click
        Try
            Dim sys As New GBO.MIVILOR
            Dim sbez As String = "Werkvertrag_" & txtWVwvnr.Value & "_" & txtSUBE.Text & "_" & txtWVprojektnr.Value
            ' Characters that Windows file names forbid become underscores or brackets or are
            ' removed, so the label can be used as a file name.
            sbez = sbez.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            sbez = sbez.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            ' Each pass of Replace turns a run of n underscores into ceil(n/2). Five passes
            ' therefore reduce any run of up to 32 underscores to one; for example, 6 becomes 3,
            ' then 2, then 1.
            sbez = sbez.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")
' Control comes back here after an existing contract is deleted; by then the number is 0, so the
' load branch runs.
RESTART:
            If txtWVgfnummer.Value = 0 Then
                ' One new ID is fetched first and given to both Datei_laden and the linking
                ' object, which ties the stored file to the new business case.
                Dim sid As Long = GetNewRecordID("ST")
                ' The number fields are filled only if Datei_laden returns True; on False the
                ' contract stays unset.
                If Datei_laden(txtWVprojektnr.Value, "WV", sid, "", sbez, nFile) Then
                    Dim gf As New GFALL_verlinken_WVNT_ext("WV", txtWVprojektnr.Value, txtWVadnr.Value, txtWVwvnr.Value, 0, sid)
                    txtWVgfnummer.Value = gf.aaGfnummer
                    txtWVgfnrpos.Value = gf.aaGfnrpos
                    If Me.Tag = "UPD" Then
                    End If
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                End If
            Else
                ' Choosing No keeps the existing contract and loads nothing.
                rC = MessageBox.Show("Bestehenden Vertrag löschen und neues Dokument laden?", "Werkvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(txtWVgfnummer.Value, 0)
                    txtWVgfnummer.Value = 0
                    txtWVgfnrpos.Value = 0
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                    GoTo RESTART
                End If
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdVertragLoad_click")
        End Try
    End Sub

    ''' <summary>
    ''' If a supplement already exists, it is deleted only after the user confirms; choosing No ends
    ''' the handler before editing starts.
    ''' </summary>
    Private Sub cmdNachtragNeu_Click(sender As Object, e As EventArgs) Handles cmdNachtragNeu.Click
        Try
            If txtWVgfnummer2.Value > 0 Then
                rC = MessageBox.Show("Bestehenden Nachtrag löschen und neu erstellen ?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(txtWVgfnummer2.Value, 0)
                    txtWVgfnummer2.Value = 0
                    txtWVgfnrpos2.Value = 0
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                Else
                    Exit Sub
                End If
            End If
            ' The supplement edit handler in turn calls cmdVertragEdit_Click, so a new supplement
            ' ends in the shared edit path.
            cmdNachtragEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragNeu_Click")
        End Try
    End Sub
    ''' <summary>
    ''' The supplement edit uses the contract edit handler and passes along the original sender.
    ''' </summary>
    Private Sub cmdNachtragEdit_Click(sender As Object, e As EventArgs) Handles cmdNachtragEdit.Click
        Try
            cmdVertragEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragEdit_Click")
        End Try
    End Sub
    Private Sub cmdNachtragUpdate_Click(sender As Object, e As EventArgs) Handles cmdNachtragUpdate.Click
        Try
            cmdVertragEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragUpdate_Click")
        End Try
    End Sub

    ''' <summary>
    ''' This works like the contract delete but on the supplement fields, and also passes a button
    ''' labelled "Werkvertrag" to cmdOK_Click.
    ''' </summary>
    Private Sub cmdNachtragDelete_Click(sender As Object, e As EventArgs) Handles cmdNachtragDelete.Click
        Try
            If txtWVgfnummer2.Value > 0 Then
                rC = MessageBox.Show("Bestehenden Nachtrag löschen ?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(txtWVgfnummer2.Value, 0)
                    txtWVgfnummer2.Value = 0
                    txtWVgfnrpos2.Value = 0
                    Dim button As New Infragistics.Win.Misc.UltraButton
                    button.Text = "Werkvertrag"
                    cmdOK_Click(button, e)
                End If
            Else
                MessageBox.Show("Es wurde noch kein Nachtragsdokument erstellt", "Nachtrag bearbeiten", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdNachtragDelete_Click")
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors cmdVertragNeu_Sub_Click but sets dxNT and uses the supplement caption while
    ''' cmdNachtragNeu_Click runs.
    ''' </summary>
    Private Sub cmdNachtragNeu_Sub_Click(sender As Object, e As EventArgs)
        Dim sText As String = sender.text

        dxNT = sender.index + 1
        sender.text = "Nachtrag neu erstellen"
        cmdNachtragNeu_Click(sender, e)
        sender.text = sText
    End Sub
    ''' <summary>
    ''' This matches the contract load, except the name gets the prefix "Werkvertrag_Nachtrag_" and
    ''' the link type is "NT"; Datei_laden still receives "WV".
    ''' </summary>
    Private Sub cmdNachtragLoad_Click(sender As Object, e As EventArgs, Optional nFile As String = "") Handles cmdNachtragLoad.Click
        Try
            Dim sys As New GBO.MIVILOR
            Dim sbez As String = "Werkvertrag_Nachtrag_" & txtWVwvnr.Value & "_" & txtSUBE.Text & "_" & txtWVprojektnr.Value
            sbez = sbez.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
            sbez = sbez.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(",", "_")
            sbez = sbez.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")
RESTART:
            If txtWVgfnummer2.Value = 0 Then
                Dim sid As Long = GetNewRecordID("ST")
                If Datei_laden(txtWVprojektnr.Value, "WV", sid, "", sbez, nFile) Then
                    ' The result goes into the supplement fields (suffix 2), so the contract
                    ' fields stay unchanged.
                    Dim gf As New GFALL_verlinken_WVNT_ext("NT", txtWVprojektnr.Value, txtWVadnr.Value, txtWVwvnr.Value, 0, sid)
                    txtWVgfnummer2.Value = gf.aaGfnummer
                    txtWVgfnrpos2.Value = gf.aaGfnrpos
                    If Me.Tag = "UPD" Then
                    End If
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                End If
            Else
                rC = MessageBox.Show("Bestehenden Nachtrag löschen und neues Dokument laden?", "Nachtrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(txtWVgfnummer2.Value, 0)
                    txtWVgfnummer2.Value = 0
                    txtWVgfnrpos2.Value = 0
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                    GoTo RESTART

                End If
            End If
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdNachtragLoad_click")
        End Try
    End Sub

    ''' <summary>
    ''' Only txtWVarbeitenCode is handled. For any other active control the type stays Nothing,
    ''' which VB treats as equal to "", so the popup exits before opening a window.
    ''' </summary>
    Private Sub context_Code_Popup(sender As Object, e As EventArgs) Handles context_Code.Popup
        Dim sCODE_CTKTYP As String = Nothing
        Dim sCODE_CTKCODE As String = Nothing
        Dim win = New FormWindow
        Dim code = New Code_pos_LST_CTPcodename
        Select Case Me.ActiveControl.Name
            Case "txtWVarbeitenCode"
                sCODE_CTKTYP = "ARBEITEN"
                ' When the project country is neither of the two listed values, the table name
                ' gets that country added, as "ARBEITEN_" followed by the country.
                If rPJ.PJland <> PARSY8.x4 And rPJ.PJland <> "bt" Then sCODE_CTKTYP = "ARBEITEN_" & rPJ.PJland
                ' The current code is saved so it can be selected again after the list is
                ' reloaded.
                sCODE_CTKCODE = txtWVarbeitenCode.Value
        End Select
        If sCODE_CTKTYP = "" Then Exit Sub
        code.Code_pos_LST_CTPcodename_show(sCODE_CTKTYP)
        code.Dock = DockStyle.Fill

        ' The mouse position is stored in the globals before CalcWindowPos runs, and the window is
        ' placed from those globals afterwards.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        CalcWindowPos()
        win.StartPosition = FormStartPosition.Manual
        win.Top = gMousePosY
        win.Left = gMousePosX
        win.Controls.Add(code)
        win.Height = 488
        win.Width = 384
        win.Text = "   Codetabelle verwalten - " & sCODE_CTKTYP
        ' The dialog is modal, so the refresh below runs only after the user closes the code-table
        ' window.
        win.ShowDialog()
        win.Dispose()

        ' The code table is refreshed and the combo is rebound, so edits made in the dialog show
        ' up, and then the saved code is assigned again.
        A_BO.RefreshCodetabelle(sCODE_CTKTYP)
        Select Case Me.ActiveControl.Name
            Case "txtWVarbeitenCode"
                txtWVarbeitenCode.DataSource = GBO.A_BO.LadeCodetabelle(sCODE_CTKTYP, "A")
                txtWVarbeitenCode.Value = sCODE_CTKCODE

        End Select

    End Sub

    ''' <summary>
    ''' A click in the supplement list counts as a change, so it locks closing in the same way as
    ''' the document actions.
    ''' </summary>
    Public Sub Nachtrag_Update(sender As Object, e As EventArgs) Handles Wvertrag_nachtrag_LST_WVNwvnr2.Wvertrag_nachtrag_LST_WVNwvnr_Click
        cmdExit.Enabled = False
        Me.ParentForm.ControlBox = False
    End Sub
#Region " AnH "

    Public Sub Anlagen_Update(sender As Object, e As EventArgs) Handles Dokument_Anhänge.Dokument_Anhänge_Click
        ' e is narrowed to Dokument_Anhänge_Args without a cast check, which Option Strict Off
        ' allows; any other argument type would throw here.
        Dim da_args As Dokument_Anhänge_Args = e
        Dim docCount As Long = da_args.MIVILOR_Count_Get

        ' The tab caption shows the document count, for example 3 gives "Anlagen (3)", and 0 gives
        ' the plain "Anlagen".
        If docCount > 0 Then
            TabControl2.Tabs("Anlagen").Text = "Anlagen (" & docCount & ")"
        End If
        If docCount = 0 Then
            TabControl2.Tabs("Anlagen").Text = "Anlagen"
        End If

    End Sub
#End Region
#Region " Word "
    ''' <summary>
    ''' The bookmark is first selected, and any error there is ignored. Then its range text is
    ''' replaced and the bookmark is added again, because setting a bookmark range's Text in Word
    ''' removes the bookmark. A missing bookmark leaves the document unchanged.
    ''' </summary>
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        Try
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Try
                    WordApp.ActiveDocument.Range().Bookmarks.Item(nBookmark).Select()
                Catch
                End Try
            End If
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                Dim bmRange As Object = WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                bmRange.Text = nText
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, bmRange)
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, vbInformation, "Microsoft Word")
        End Try
    End Sub
    ''' <summary>
    ''' Nothing happens if the file path is empty or the bookmark is missing. The whole file is
    ''' inserted at the bookmark with ConfirmConversions set to False, and errors are shown rather
    ''' than rethrown.
    ''' </summary>
    Private Sub Word_Baustein(ByVal nBookmark As String, ByVal nFile As String)
        Try
            If nFile <> "" Then
                If WordDoc.Bookmarks.Exists(nBookmark) Then
                    With WordApp.ActiveDocument.Bookmarks(nBookmark).Range
                        .InsertFile(nFile, , False)
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbCrLf & vbCrLf & ex.ToString, vbInformation, "Microsoft Word")
        End Try
    End Sub
#End Region
End Class
