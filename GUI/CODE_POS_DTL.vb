''' <summary>
''' Shows and saves one code position (CODE_POS) of a code group in a detail panel. The caller calls
''' CODE_POS_DTL_show with event args that carry the record. The security level read there decides
''' whether the fields stay editable, and whether a record came in sets Me.Tag to NEU or UPD. The
''' group's CODE record supplies the code type and the captions of the optional fields, and any
''' field without a caption is hidden. cmdOK_Click checks the input and inserts or updates according
''' to Me.Tag; both it and cmdExit_Click report the outcome in gCmdRC and then dispose the parent
''' container.
''' </summary>
Public Class CODE_POS_DTL
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Security level from GetSecurity. Only "0" and "1" are handled in the show method; any other
    ''' value leaves the fields editable.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Record loaded at show time, where Nothing means a new entry. cmdOK_Click falls back to its
    ''' change time when the change-date box is empty.
    ''' </summary>
    Private mRec As GBO.CODE_POS

    ''' <summary>
    ''' lCTPcodename names the code group. e must be a CODE_POS_Args because it is assigned to one
    ''' below, and sender is compared with the string "Portale". Any error jumps to L2, which only
    ''' shows a message box, so the panel can be left half filled.
    ''' </summary>
    Public Sub CODE_POS_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lCTPcodename As String)
        'Beschreibung: Anzeigen der Form
        On Error GoTo L2
        CODE_POS_DTL_colors()

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "CODE_POS")

        ' A caller passing "Portale" as sender gets level "1" whatever the user's rights are; a
        ' few fields are reopened further down.
        If sender = "Portale" Then
            gSec = "1"
        End If

        Dim a As CODE_POS_Args
        Dim co As GBO.CODE

        Select Case gSec
            ' Level "0" leaves before any record is loaded, so all boxes keep their designer state
            ' and mRec stays unset.
            Case "0"
                Exit Sub
            ' Level "1" makes the panel read-only: every input box is disabled and OK is hidden.
            Case "1"
                TxtCTPcodename.Enabled = False
                TxtCTPcodename.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPindex.Enabled = False
                TxtCTPindex.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPcodeart.Enabled = False
                TxtCTPcodeart.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPsort.Enabled = False
                TxtCTPsort.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt1.Enabled = False
                TxtCTPtxt1.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt2.Enabled = False
                TxtCTPtxt2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt3.Enabled = False
                TxtCTPtxt3.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt4.Enabled = False
                TxtCTPtxt4.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt5.Enabled = False
                TxtCTPtxt5.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPtxt6.Enabled = False
                TxtCTPtxt6.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPmemo1.Enabled = False
                TxtCTPmemo1.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPnum1.Enabled = False
                TxtCTPnum1.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPnum2.Enabled = False
                TxtCTPnum2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPdat1.Enabled = False
                TxtCTPdat1.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPdat2.Enabled = False
                TxtCTPdat2.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPbemerkung.Enabled = False
                TxtCTPbemerkung.Appearance = VELLENIA.syKonstanten.gAppDisabled

                TxtCTPloek.Enabled = False
                TxtCTPloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                cmdOK.Visible = False
        End Select

        ' This must run after the Select, because it reopens txt1, num1 and num2 and shows OK
        ' again on top of the read-only setup.
        If sender = "Portale" Then
            TxtCTPtxt1.Enabled = True
            TxtCTPtxt1.Appearance = Nothing

            TxtCTPnum1.Enabled = True
            TxtCTPnum1.Appearance = Nothing

            TxtCTPnum2.Enabled = True
            TxtCTPnum2.Appearance = Nothing
            cmdOK.Visible = True
        End If

        a = e
        mRec = a.CODE_POS_Get

        ' No record means a new entry, and Tag "NEU" selects the insert branch in cmdOK_Click.
        If mRec Is Nothing Then
            Me.Tag = "NEU"
            lblHeader.Text = "Codegruppe »" & lCTPcodename & "« - Neuer Code"

            TxtCTPcodename.Text = lCTPcodename
            TxtCTPcodename.Enabled = False
            TxtCTPcodename.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' The next index is formatted to three digits, so 7 becomes "007". A result of 0 gives
            ' "000", which is treated as no suggestion: the box is cleared and kept in the tab
            ' order so the user types one. Otherwise the box is skipped when tabbing.
            TxtCTPindex.Text = Format(GBO.A_BO.CODE_POS_GetNextIndex(lCTPcodename), "000")
            If TxtCTPindex.Text = "000" Then
                TxtCTPindex.Text = Nothing
                TxtCTPindex.TabStop = True
            Else
                TxtCTPindex.TabStop = False
            End If
            TxtCTPsort.Text = 0
            TxtCTPtxt1.Text = Nothing
            TxtCTPtxt2.Text = Nothing
            TxtCTPtxt3.Text = Nothing
            TxtCTPtxt4.Text = Nothing
            TxtCTPtxt5.Text = Nothing
            TxtCTPtxt6.Text = Nothing

            TxtCTPmemo1.Text = Nothing
            TxtCTPnum1.Text = 0
            TxtCTPnum2.Text = 0
            TxtCTPdat1.Text = Nothing
            TxtCTPdat2.Text = Nothing
            TxtCTPbemerkung.Text = Nothing
            TxtCTPloek.Text = Nothing

            ' Both user boxes show the current Windows user, while the date boxes stay empty
            ' because nothing has been saved yet.
            txtCTPaeda.Text = Nothing
            TxtCTPaeuser.Text = VELLENIA.syKonstanten.gWinUser
            TxtCTPerda.Text = Nothing
            TxtCTPeruser.Text = VELLENIA.syKonstanten.gWinUser
        Else
            ' Tag "UPD" makes cmdOK_Click re-read and then update the stored record.
            Me.Tag = "UPD"

            lblHeader.Text = "Codegruppe »" & mRec.CTPcodename & "« - Code »" & mRec.CTPindex & "«"

            TxtCTPcodename.Enabled = False
            TxtCTPcodename.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtCTPcodename.Text = mRec.CTPcodename

            ' Codename and index are the key used for the re-read on save, so both are locked.
            TxtCTPindex.Enabled = False
            TxtCTPindex.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtCTPindex.Text = mRec.CTPindex

            TxtCTPsort.Text = mRec.CTPsort
            TxtCTPtxt1.Text = mRec.CTPtxt1
            TxtCTPtxt2.Text = mRec.CTPtxt2
            TxtCTPtxt3.Text = mRec.CTPtxt3
            TxtCTPtxt4.Text = mRec.CTPtxt4
            TxtCTPtxt5.Text = mRec.CTPtxt5
            TxtCTPtxt6.Text = mRec.CTPtxt6

            TxtCTPmemo1.Text = mRec.CTPmemo1
            TxtCTPnum1.Text = mRec.CTPnum1
            TxtCTPnum2.Text = mRec.CTPnum2
            ' Dates that are not after 1 Jan 1900 are left blank instead of being shown.
            If mRec.CTPdat1 > #1/1/1900# Then TxtCTPdat1.Text = mRec.CTPdat1
            If mRec.CTPdat2 > #1/1/1900# Then TxtCTPdat2.Text = mRec.CTPdat2
            TxtCTPbemerkung.Text = mRec.CTPbemerkung
            TxtCTPloek.Text = mRec.CTPloek

            If mRec.CTPaeda > #1/1/1900# Then txtCTPaeda.Text = mRec.CTPaeda
            TxtCTPaeuser.Text = mRec.CTPaeuser
            If mRec.CTPerda > #1/1/1900# Then TxtCTPerda.Text = mRec.CTPerda
            TxtCTPeruser.Text = mRec.CTPeruser
        End If

        ' The group header is read in both modes, so it must exist. Its CTKcodeart fixes the code
        ' type shown, and the user cannot change it.
        co = New GBO.CODE
        co = co.Read_CODE(lCTPcodename)
        TxtCTPcodeart.DataSource = GBO.A_BO.LadeCodetabelle("CODEART", "A")
        TxtCTPcodeart.Text = co.CTKcodeart
        TxtCTPcodeart.Enabled = False
        TxtCTPcodeart.Appearance = VELLENIA.syKonstanten.gAppDisabled

        '
        'Alle nichtbenötigten Werte ausblenden
        '
        LblCTPtxt1.Text = co.CTKtxt1
        LblCTPtxt2.Text = co.CTKtxt2
        LblCTPtxt3.Text = co.CTKtxt3
        LblCTPtxt4.Text = co.CTKtxt4
        LblCTPtxt5.Text = co.CTKtxt5
        LblCTPtxt6.Text = co.CTKtxt6
        LblCTPmemo1.Text = co.CTKmemo1

        LblCTPnum1.Text = co.CTKnum1
        LblCTPnum2.Text = co.CTKnum2
        LblCTPdat1.Text = co.CTKdat1
        LblCTPdat2.Text = co.CTKdat2

        ' In VB a string compared with Nothing is also equal when it is empty, so a blank caption
        ' hides both the label and its box. Hidden boxes keep their values and are still saved by
        ' cmdOK_Click.
        If LblCTPtxt1.Text = Nothing Then
            LblCTPtxt1.Visible = False
            TxtCTPtxt1.Visible = False
        End If
        If LblCTPtxt2.Text = Nothing Then
            LblCTPtxt2.Visible = False
            TxtCTPtxt2.Visible = False
        End If
        If LblCTPtxt3.Text = Nothing Then
            LblCTPtxt3.Visible = False
            TxtCTPtxt3.Visible = False
        End If
        If LblCTPtxt4.Text = Nothing Then
            LblCTPtxt4.Visible = False
            TxtCTPtxt4.Visible = False
        End If
        If LblCTPtxt5.Text = Nothing Then
            LblCTPtxt5.Visible = False
            TxtCTPtxt5.Visible = False
        End If
        If LblCTPtxt6.Text = Nothing Then
            LblCTPtxt6.Visible = False
            TxtCTPtxt6.Visible = False
        End If
        If LblCTPmemo1.Text = Nothing Then
            LblCTPmemo1.Visible = False
            TxtCTPmemo1.Visible = False
        End If

        If LblCTPnum1.Text = Nothing Then
            LblCTPnum1.Visible = False
            TxtCTPnum1.Visible = False
        End If
        If LblCTPnum2.Text = Nothing Then
            LblCTPnum2.Visible = False
            TxtCTPnum2.Visible = False
        End If
        If LblCTPdat1.Text = Nothing Then
            LblCTPdat1.Visible = False
            TxtCTPdat1.Visible = False
        End If
        If LblCTPdat2.Text = Nothing Then
            LblCTPdat2.Visible = False
            TxtCTPdat2.Visible = False
        End If

        ' The normal path ends here so that the handler below runs only on error.
        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in CODE_POS_DTL_show")
    End Sub

    ''' <summary>
    ''' Applies the shared appearance settings to the header, tabs and bottom bar; show calls it
    ''' first.
    ''' </summary>
    Private Sub CODE_POS_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
    ''' <summary>
    ''' Validates the input, then copies every box into a CODE_POS record and inserts or updates it
    ''' according to Me.Tag.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Beschreibung   : Datensatz wiederspiegeln und speichern
        Dim CODEstring As String
        Dim rec As New GBO.CODE_POS
        On Error GoTo L0

        ' Each failed check appends one line to CODEstring. Only the first failure gets the focus,
        ' because focus is set only while CODEstring is still empty. Example: if both checks fail,
        ' the index box gets the focus and the message lists two lines.
        If Len(TxtCTPindex.Text) = 0 Then
            If Len(CODEstring) = 0 Then TxtCTPindex.Focus()
            CODEstring = CODEstring & "- Codename fehlt" & vbNewLine
        End If

        If TxtCTPcodeart.SelectedItem Is Nothing Then
            If Len(CODEstring) = 0 Then TxtCTPcodeart.Focus()
            CODEstring = CODEstring & "- Codeart ungültig" & vbNewLine
        End If

        '
        ' Nun prüfen, ob wir Textstrings von den Prüfungen erhalten haben
        '
        If Len(CODEstring) > 0 Then
            CODEstring = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & CODEstring
            MsgBox(CODEstring, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If
        '
        ' Wenn alle Abfragen erfolgreich sind, können wir nun speichern
        '
        If Me.Tag = "UPD" Then
            rec = rec.Read_CODE_POS(CStr(TxtCTPcodename.Value), CStr(TxtCTPindex.Value))
        End If

        rec.CTPcodename = TxtCTPcodename.Value
        rec.CTPindex = TxtCTPindex.Value
        ' The DataValue of the chosen list entry is stored, not the text shown.
        rec.CTPcodeart = TxtCTPcodeart.SelectedItem.DataValue
        rec.CTPsort = TxtCTPsort.Value
        rec.CTPtxt1 = TxtCTPtxt1.Value
        rec.CTPtxt2 = TxtCTPtxt2.Value
        rec.CTPtxt3 = TxtCTPtxt3.Value
        rec.CTPtxt4 = TxtCTPtxt4.Value
        rec.CTPtxt5 = TxtCTPtxt5.Value
        rec.CTPtxt6 = TxtCTPtxt6.Value
        rec.CTPmemo1 = TxtCTPmemo1.Value
        rec.CTPnum1 = TxtCTPnum1.Value
        rec.CTPnum2 = TxtCTPnum2.Value
        rec.CTPdat1 = TxtCTPdat1.Value
        rec.CTPdat2 = TxtCTPdat2.Value
        rec.CTPbemerkung = TxtCTPbemerkung.Value
        rec.CTPloek = TxtCTPloek.Value

        If Me.Tag = "NEU" Then
            ' A False result leaves without setting gCmdRC, so the panel stays open for
            ' correction.
            If Not rec.Insert_CODE_POS(rec) Then Exit Sub
        Else
            ' The change time read at load is sent along with the update.
            If Len(txtCTPaeda.Text) > 0 Then
                rec.CTPaeda = txtCTPaeda.Text
            Else
                rec.CTPaeda = mRec.CTPaeda
            End If
            ' An update that returns False also leaves the panel open, just like a failed insert.
            If Not rec.Update_CODE_POS(rec) Then Exit Sub
        End If

        ' The caller reads gCmdRC to learn the outcome, and disposing the parent closes the host
        ' container.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in CODE_POS_cmdOK_Click")
    End Sub
    ''' <summary>
    ''' Sets gCmdRC to "exit" and closes the host without saving anything.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
    ''' <summary>
    ''' Selecting all text on focus lets typing replace the whole value; the handlers below do the
    ''' same for their boxes.
    ''' </summary>
    Private Sub txtCTPdat1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCTPdat1.GotFocus
        TxtCTPdat1.SelectAll()
    End Sub
    Private Sub txtCTPdat2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCTPdat2.GotFocus
        TxtCTPdat2.SelectAll()
    End Sub
    Private Sub txtCTPsort_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCTPsort.GotFocus
        TxtCTPsort.SelectAll()
    End Sub

    Private Sub txtCTPnum1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCTPnum1.GotFocus
        TxtCTPnum1.SelectAll()
    End Sub

    Private Sub txtCTPnum2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCTPnum2.GotFocus
        TxtCTPnum2.SelectAll()
    End Sub
End Class
