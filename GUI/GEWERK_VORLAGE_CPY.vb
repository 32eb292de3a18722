''' <summary>
''' Copies a stored Gewerk template under a new key, together with all of its positions. The show
''' handler checks the user's permission and fills read-only fields from the record passed in the
''' event args. cmdOK checks the new key, reads the source header again and inserts it under the new
''' key. It then clears any positions already stored under that key and copies the source positions
''' one by one. A failed position insert, or an error after the header exists, deletes everything
''' under the new key, and gCmdRC tells the caller which button closed the host.
''' </summary>
Public Class GEWERK_VORLAGE_CPY

    Private gSec As String
    Private mRec As GBO.GEWERK_VORLAGE

    Public Sub GEWERK_VORLAGE_CPY_show(ByVal sender As Object, ByVal e As EventArgs)
outError: On Error GoTo errorH

        Call GEWERK_VORLAGE_CPY_colors()

        ' A security level of "0" leaves before any field is filled; "1" and every other value
        ' carry on the same way.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GEWERK_VORLAGE")

        Select Case gSec
            Case "0"
                Exit Sub
            Case "1"

            Case Else

        End Select

        Dim mArgs As GEWERK_VORLAGE_Args

        ' The assignment expects e to be a GEWERK_VORLAGE_Args; any other type raises an error and
        ' jumps to errorH.
        mArgs = e

        mRec = mArgs.GEWERK_VORLAGE_Get()


        Me.Tag = "UPD"
        lblHeader.Text = "Gewerkvorlage »" & mRec.GWKgwvorlage & " « kopieren"
        TxtGWKgwvorlage.Enabled = False
        TxtGWKgwvorlage.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGWKgwvorlage.Text = mRec.GWKgwvorlage
        TxtGWKbezeichnung.Enabled = False
        TxtGWKbezeichnung.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGWKbezeichnung.Text = mRec.GWKbezeichnung
        TxtGWKbemerkung.Enabled = False
        TxtGWKbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtGWKbemerkung.Text = mRec.GWKbemerkung
        ' Dates at or before 1900-01-01 count as unset and leave the text box empty; the same rule
        ' applies to GWKerda below.
        If mRec.GWKaeda > #1900-01-01# Then TxtGWKaeda.Text = mRec.GWKaeda
        TxtGWKaeuser.Text = mRec.GWKaeuser
        If mRec.GWKerda > #1900-01-01# Then TxtGWKerda.Text = mRec.GWKerda
        txtGWKeruser.Text = mRec.GWKeruser

        Exit Sub
errorH:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_CPY_show")

    End Sub

    Private Sub GEWERK_VORLAGE_CPY_colors()

        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
outError: On Error GoTo errorH

        Dim mErrorMsg As String
        ' This local shadows the field mRec and is used only for the existence check.
        Dim mRec As New GBO.GEWERK_VORLAGE
        Dim mKopfAngelegt As Boolean = False

        If Len(txtNEUgwvorlage.Text) = 0 Then
            If Len(mErrorMsg) = 0 Then txtNEUgwvorlage.Focus()
            mErrorMsg += "- Vorlage NEU ist erforderlich" & vbNewLine
        End If

        ' The lookup runs even when the key is empty; a non-Nothing result means the new key is
        ' already taken. Both checks add to one message, and only the first failing check takes
        ' the focus.
        mRec = mRec.Read_GEWERK_VORLAGE(txtNEUgwvorlage.Text)
        If Not mRec Is Nothing Then
            If Len(mErrorMsg) = 0 Then txtNEUgwvorlage.Focus()
            mErrorMsg += "- Vorlage NEU bereits vorhanden" & vbNewLine
        End If

        If Len(mErrorMsg) > 0 Then
            mErrorMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & mErrorMsg
            MsgBox(mErrorMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        Dim mGEWERK_VORLAGE As New GBO.GEWERK_VORLAGE

        ' The header is read again by the source key, so every other column keeps its stored
        ' value; only the key, Bezeichnung and Bemerkung come from the form.
        mGEWERK_VORLAGE = mGEWERK_VORLAGE.Read_GEWERK_VORLAGE(TxtGWKgwvorlage.Value)

        mGEWERK_VORLAGE.GWKgwvorlage = txtNEUgwvorlage.Value
        mGEWERK_VORLAGE.GWKbezeichnung = TxtGWKbezeichnung.Value
        mGEWERK_VORLAGE.GWKbemerkung = TxtGWKbemerkung.Value

        ' Insert der neuen Vorlage

        If mGEWERK_VORLAGE.Insert_GEWERK_VORLAGE(mGEWERK_VORLAGE) = False Then
            Exit Sub
        End If

        ' errorH undoes only once this flag is set, so an error before the header insert deletes
        ' nothing under the new key.
        mKopfAngelegt = True

        ' alle Positonen löschen

        GBO.A_BO.Delete_ALL("GEWERK_VORLAGE_POS", "GWPgwvorlage ='" & Replace(txtNEUgwvorlage.Text, "'", "''") & "'")

        ' alle Positionen der Vorlage einlesen und kopieren

        Dim mGEWERK_VORLAGE_POSListe As New GBO.GEWERK_VORLAGE_POSListe
        Dim mGEWERK_VORLAGE_POS As New GBO.GEWERK_VORLAGE_POS

        ' The list loader reads its clauses from these shared globals, so both must be set just
        ' before the call.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE GWPgwvorlage = '" & Replace(TxtGWKgwvorlage.Text, "'", "''") & "'"

        mGEWERK_VORLAGE_POSListe.Load_GEWERK_VORLAGE_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        ' Positions are fetched with 1-based indexes up to the count.
        For i As Long = 1 To mGEWERK_VORLAGE_POSListe.Count_GEWERK_VORLAGE_POS
            mGEWERK_VORLAGE_POS = mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(i)
            mGEWERK_VORLAGE_POS.GWPgwvorlage = txtNEUgwvorlage.Text
            If mGEWERK_VORLAGE_POS.Insert_GEWERK_VORLAGE_POS(mGEWERK_VORLAGE_POS) = False Then
                ' Undo removes the new header and the positions already copied.
                Call GEWERK_VORLAGE_CPY_undo(txtNEUgwvorlage.Text)
                Exit Sub
            End If
        Next

        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()

        Exit Sub
errorH:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_cmdOK_Click")
        ' Rolls back a header that was already inserted, along with any positions copied before
        ' the error.
        If mKopfAngelegt Then Call GEWERK_VORLAGE_CPY_undo(txtNEUgwvorlage.Text)

    End Sub

    ''' <summary>
    ''' Positions are deleted before the header, and single quotes are doubled so the key can sit
    ''' inside the SQL literal.
    ''' </summary>
    Private Sub GEWERK_VORLAGE_CPY_undo(ByVal pVorlage As String)
        GBO.A_BO.Delete_ALL("GEWERK_VORLAGE_POS", "GWPgwvorlage ='" & Replace(pVorlage, "'", "''") & "'")
        GBO.A_BO.Delete_ALL("GEWERK_VORLAGE", "GWKgwvorlage ='" & Replace(pVorlage, "'", "''") & "'")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" tells the caller the dialog closed without copying.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

End Class
