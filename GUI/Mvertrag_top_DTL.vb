' Detail form for one unit row of a contract (GBO.MVERTRAG_TOP). MVERTRAG_TOP_DTL_show loads a
' record from the event args, or prepares a blank entry when there is none, and sets Tag to "NEU"
' or "UPD"; cmdOK_Click reads that Tag to choose between insert and update. The fields
' lVertragsnr, lProjektnr and rMVK are filled by show and read again on save to write TOP_STATUS
' rows and the rent values in TOPS. Value-changed handlers keep the tax and gross fields in step
' with net and percent. The form closes through cmdOK or cmdExit, which set the global gCmdRC to
' "ok" or "exit" and dispose the parent container.
Partial Class Mvertrag_top_DTL

    ''' <summary>
    ''' Security level returned by GetSecurity for "MVERTRAG". Show stops on "0" and makes the form
    ''' read-only on "1"; any other value leaves every field editable.
    ''' </summary>
    Private gSec As String


    ''' <summary>
    ''' Record taken from the event args in show. Nothing means a new entry, which puts Tag at
    ''' "NEU".
    ''' </summary>
    Private mRec As GBO.MVERTRAG_TOP

    ''' <summary>
    ''' Replaced by the contract passed to show. Its project name and country come from here, and on
    ''' save its MVKadnr to MVKadnr4 numbers feed TOP_STATUS and TOPS.
    ''' </summary>
    Dim rMVK As New GBO.MVERTRAG

    Private Länderversion As String
    ''' <summary>
    ''' Copies of the show parameters. Save uses them for the TOP_STATUS key and remark rather than
    ''' the values in the text fields.
    ''' </summary>
    Private lVertragsnr As Long
    Private lProjektnr As Long

    ''' <summary>
    ''' Must run before the form is used, because it sets Tag and the shared fields that cmdOK_Click
    ''' depends on. The event args e must be a MVERTRAG_TOP_Args; any other type fails at the
    ''' conversion below and ends in the catch block.
    ''' </summary>
    Public Sub MVERTRAG_TOP_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nMVK As GBO.MVERTRAG, ByVal nVertragsnr As Long, ByVal nProjektnr As Long)

        lProjektnr = nProjektnr
        lVertragsnr = nVertragsnr


        rMVK = nMVK

        Dim arg As MVERTRAG_TOP_Args
        Try

            ' Colours are applied before the security check, so the header is styled even when
            ' level "0" ends the method early.
            MVERTRAG_TOP_DTL_colors()

            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "MVERTRAG")

            ' Level "0" exits before any data is loaded. Tag then stays unset, and cmdOK_Click
            ' will neither insert nor update.
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    Me.txtMVTvertragsnr.Enabled = False
                    Me.txtMVTvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTprojektnr.Enabled = False
                    Me.txtMVTprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTeinheitennr.Enabled = False
                    Me.txtMVTeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTdatum.Enabled = False
                    Me.txtMVTdatum.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTnetto.Enabled = False
                    Me.txtMVTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwst.Enabled = False
                    Me.txtMVTmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwstproz.Enabled = False
                    Me.txtMVTmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTbrutto.Enabled = False
                    Me.txtMVTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTdatum2.Enabled = False
                    Me.txtMVTdatum2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTnetto2.Enabled = False
                    Me.txtMVTnetto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwstproz2.Enabled = False
                    Me.txtMVTmwstproz2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwst2.Enabled = False
                    Me.txtMVTmwst2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTbrutto2.Enabled = False
                    Me.txtMVTbrutto2.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTnettoA.Enabled = False
                    Me.txtMVTnettoA.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwstA.Enabled = False
                    Me.txtMVTmwstA.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTbruttoA.Enabled = False
                    Me.txtMVTbruttoA.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTnetto2A.Enabled = False
                    Me.txtMVTnetto2A.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTmwst2A.Enabled = False
                    Me.txtMVTmwst2A.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTbrutto2A.Enabled = False
                    Me.txtMVTbrutto2A.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    Me.txtMVTloek.Enabled = False
                    Me.txtMVTloek.Appearance = VELLENIA.syKonstanten.gAppDisabled
                    ' With OK hidden, the read-only form can only be closed through cmdExit.
                    Me.cmdOK.Visible = False
            End Select

            ' Implicit narrowing conversion. A wrong argument type raises an exception here, which
            ' the catch block below reports.
            arg = e

            mRec = arg.MVERTRAG_TOP_Get

            Länderversion = rMVK._PJland

            If mRec Is Nothing Then
                Me.Tag = "NEU"
                Me.lblHeader.Text = "Mietvertrag » " & CStr(nVertragsnr) & " « - neue Einheit "
                Me.txtMVTvertragsnr.Enabled = False
                Me.txtMVTvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.txtMVTvertragsnr.Text = CStr(nVertragsnr)
                Me.txtMVTprojektnr.Enabled = False
                Me.txtMVTprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.txtMVTprojektnr.Text = CStr(nProjektnr)


                ' Dates are cleared and amounts zeroed. Setting net and percent fires the
                ' recompute handlers, which also produce 0 for tax and gross.
                Me.txtMVTdatum.Value = Nothing
                Me.txtMVTnetto.Value = 0
                Me.txtMVTmwstproz.Value = 0
                Me.txtMVTmwst.Value = 0
                Me.txtMVTbrutto.Value = 0
                Me.txtMVTdatum2.Value = Nothing

                Me.txtMVTnetto2.Value = 0
                Me.txtMVTmwstproz2.Value = 0
                Me.txtMVTmwst2.Value = 0
                Me.txtMVTbrutto2.Value = 0


                Me.txtMVTloek.Text = " "
                ' Audit fields show the current time and Windows user for display only. Insert
                ' does not copy them into the record.
                Me.txtMVTaeda.Text = CStr(Now)
                Me.txtMVTaeuser.Text = VELLENIA.syKonstanten.gWinUser
                Me.txtMVTerda.Text = CStr(Now)
                Me.txtMVTeruser.Text = VELLENIA.syKonstanten.gWinUser

            Else
                Me.Tag = "UPD"
                Me.lblHeader.Text = "Mietvertrag » " & mRec.MVTvertragsnr & " « - Einheit » " & mRec.MVTeinheitennr & " «"
                Me.txtMVTvertragsnr.Enabled = False
                Me.txtMVTvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.txtMVTvertragsnr.Text = CStr(mRec.MVTvertragsnr)
                Me.txtMVTprojektnr.Enabled = False
                Me.txtMVTprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.txtMVTprojektnr.Text = CStr(mRec.MVTprojektnr)

                Me.txtMVTeinheitennr.Enabled = False
                Me.txtMVTeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                Me.txtMVTeinheitennr.Text = mRec.MVTeinheitennr
                ' Dates on or before 1900-01-01 count as empty, so the control keeps its current
                ' value. A stored 1/1/1900 therefore leaves the field and the label untouched.
                If mRec.MVTdatum > #1/1/1900# Then
                    Me.txtMVTdatum.Value = mRec.MVTdatum
                End If
                If mRec.MVTdatum > #1/1/1900# Then
                    Me.lblMVTdatum.Text = "Miete ab  " & mRec.MVTdatum.ToShortDateString
                End If
                ' Setting net and then percent fires the recompute handler. The stored tax and
                ' gross assigned on the next lines come last, so the stored values are what is
                ' shown even if they differ from a fresh calculation.
                Me.txtMVTnetto.Value = mRec.MVTnetto
                Me.txtMVTmwstproz.Value = mRec.MVTmwstproz
                Me.txtMVTmwst.Value = mRec.MVTmwst
                Me.txtMVTbrutto.Value = mRec.MVTbrutto

                If mRec.MVTdatum2 > #1/1/1900# Then
                    Me.txtMVTdatum2.Value = mRec.MVTdatum2
                End If
                Me.txtMVTnetto2.Value = mRec.MVTnetto2
                Me.txtMVTmwstproz2.Value = mRec.MVTmwstproz2
                Me.txtMVTmwst2.Value = mRec.MVTmwst2
                Me.txtMVTbrutto2.Value = mRec.MVTbrutto2
                ' Only "J" checks the box. Save writes back "J" or an empty string.
                Me.chkMVTbkindex.Checked = IIf(mRec.MVTbkindex = "J", True, False)

                ' These A-suffixed amounts are shown and disabled only; cmdOK_Click never writes
                ' them back.
                Me.txtMVTnettoA.Value = mRec.MVTnettoA
                Me.txtMVTmwstA.Value = mRec.MVTmwstA
                Me.txtMVTbruttoA.Value = mRec.MVTbruttoA


                Me.txtMVTnetto2A.Value = mRec.MVTnetto2A
                Me.txtMVTmwst2A.Value = mRec.MVTmwst2A
                Me.txtMVTbrutto2A.Value = mRec.MVTbrutto2A


                Me.txtMVTloek.Text = mRec.MVTloek
                If mRec.MVTaeda > #1/1/1900# Then Me.txtMVTaeda.Text = CStr(mRec.MVTaeda)
                Me.txtMVTaeuser.Text = mRec.MVTaeuser
                If mRec.MVTerda > #1/1/1900# Then Me.txtMVTerda.Text = CStr(mRec.MVTerda)
                Me.txtMVTeruser.Text = mRec.MVTeruser
            End If
            Me.txtPJNAME.Text = rMVK._PJname

            ' Tax and gross are always disabled in both modes because the ValueChanged handlers
            ' compute them.
            Me.txtMVTmwst.Enabled = False
            Me.txtMVTmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTbrutto.Enabled = False
            Me.txtMVTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTmwst2.Enabled = False
            Me.txtMVTmwst2.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTbrutto2.Enabled = False
            Me.txtMVTbrutto2.Appearance = VELLENIA.syKonstanten.gAppDisabled

            Me.txtMVTnettoA.Enabled = False
            Me.txtMVTnettoA.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTmwstA.Enabled = False
            Me.txtMVTmwstA.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTbruttoA.Enabled = False
            Me.txtMVTbruttoA.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTnetto2A.Enabled = False
            Me.txtMVTnetto2A.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTmwst2A.Enabled = False
            Me.txtMVTmwst2A.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Me.txtMVTbrutto2A.Enabled = False
            Me.txtMVTbrutto2A.Appearance = VELLENIA.syKonstanten.gAppDisabled

            ' The label is only ever set with the "Miete ab  " prefix, so this match can hold only
            ' when no date after 1900 was loaded. In that case all A-suffixed amounts are hidden.
            If Me.lblMVTdatum.Text = "01.01.1900" Then
                Me.lblMVTdatum.Visible = False
                Me.txtMVTnettoA.Visible = False
                Me.txtMVTmwstA.Visible = False
                Me.txtMVTbruttoA.Visible = False
                Me.txtMVTnetto2A.Visible = False
                Me.txtMVTmwst2A.Visible = False
                Me.txtMVTbrutto2A.Visible = False
            End If

            ' When the box is unchecked, the second group of A-suffixed amounts is hidden as well.
            If Me.chkMVTbkindex.Checked = False Then
                Me.txtMVTnetto2A.Visible = False
                Me.txtMVTmwst2A.Visible = False
                Me.txtMVTbrutto2A.Visible = False

            End If


        Catch ex As Exception
            ' The full exception text is shown, and the form stays open with whatever was filled
            ' before the failure.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in MVERTRAG_TOP_DTL_show")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and bottom group.
    ''' </summary>
    Private Sub MVERTRAG_TOP_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub


    ''' <summary>
    ''' Checks that the unit exists in TOPS, copies the form into a record, then inserts or updates
    ''' according to Tag. After a successful save it updates TOPS, and for a new entry also
    ''' TOP_STATUS. A False result from Insert or Update exits without a message and leaves the form
    ''' open, while runtime errors jump to the label at the end.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim mNrec As New GBO.MVERTRAG_TOP
        Dim txt As String
        ' Collects error lines; the Len(txt) = 0 checks make sure only the first failing field
        ' gets focus.
        txt = ""


        Dim rTOPSnr As New GBO.TOPS
        On Error GoTo Err_cmdOK_Click
        ' Looks the unit up by project and unit number. A Nothing result means the unit is
        ' invalid, and the save stops at the message below.
        rTOPSnr = rTOPSnr.Read_TOPS(Me.txtMVTprojektnr.Value, Me.txtMVTeinheitennr.Value, "")
        If rTOPSnr Is Nothing Then
            If Len(txt) = 0 Then
                Me.txtMVTeinheitennr.Focus()
            End If
            txt = txt & "- Einheit ist ungültig" & vbNewLine
        End If
        If Len(txt) > 0 Then
            txt = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & txt
            MsgBox(txt, MsgBoxStyle.OkOnly, "Einheit anlegen")
            Exit Sub
        End If

        ' A unit whose TOPehstatus2 is "6" only triggers a notice for a new entry; the save still
        ' continues after the message box.
        If Me.Tag = "NEU" And rTOPSnr.TOPehstatus2 = "6" Then
            If Len(txt) = 0 Then
                Me.txtMVTeinheitennr.Focus()
            End If
            txt = txt & "Hinweis: Einheit ist nicht frei" & vbNewLine
            MsgBox(txt, MsgBoxStyle.OkOnly, "Einheit anlegen")

        End If

        If Me.Tag = "UPD" Then
            ' Reloads the stored row, keyed by contract and unit number, so that columns the form
            ' does not set keep their stored values. If the read gives Nothing, the next
            ' assignment raises an error that goes to the handler.
            mNrec = mNrec.Read_MVERTRAG_TOP(Me.txtMVTvertragsnr.Value, Me.txtMVTeinheitennr.Value)
        End If


        mNrec.MVTvertragsnr = Me.txtMVTvertragsnr.Value
        mNrec.MVTprojektnr = Me.txtMVTprojektnr.Value
        mNrec.MVTeinheitennr = Me.txtMVTeinheitennr.Value
        ' A cleared date control converts to the default Date. Show treats that as empty because
        ' it is not after 1900.
        mNrec.MVTdatum = Me.txtMVTdatum.Value
        mNrec.MVTnetto = CDec(Me.txtMVTnetto.Value)
        mNrec.MVTmwstproz = CDec(Me.txtMVTmwstproz.Value)
        mNrec.MVTmwst = CDec(Me.txtMVTmwst.Value)
        mNrec.MVTbrutto = CDec(Me.txtMVTbrutto.Value)
        mNrec.MVTdatum2 = CDate(Me.txtMVTdatum2.Value)
        mNrec.MVTnetto2 = CDec(Me.txtMVTnetto2.Value)
        mNrec.MVTmwstproz2 = CDec(Me.txtMVTmwstproz2.Value)
        mNrec.MVTmwst2 = CDec(Me.txtMVTmwst2.Value)
        mNrec.MVTbrutto2 = CDec(Me.txtMVTbrutto2.Value)
        mNrec.MVTbkindex = IIf(Me.chkMVTbkindex.Checked = True, "J", "")
        mNrec.MVTloek = Me.txtMVTloek.Value

        If Me.Tag = "NEU" Then

            ' Each step in this branch runs only after the unit row was inserted. A False result
            ' exits, and the form stays open.
            If mNrec.Insert_MVERTRAG_TOP(mNrec) = True Then

                If rTOPSnr Is Nothing Then
                Else
                    Dim rTopStatus As New GBO.TOP_STATUS

                    ' Status rows are keyed by project, unit and the contract's MVKadnr. A missing
                    ' row is created with status "6", status EH "0", this contract number and a
                    ' remark; an existing row is updated in place.
                    If GBO.TOP_STATUS.Check_TOP_STATUS(lProjektnr, mNrec.MVTeinheitennr, rMVK.MVKadnr) = False Then
                        rTopStatus.TSTprojektnr = lProjektnr
                        rTopStatus.TSTeinheitennr = mNrec.MVTeinheitennr
                        rTopStatus.TSTadnr = rMVK.MVKadnr
                        rTopStatus.TSTvkstatus = "6"
                        rTopStatus.TSTvertragsnr = lVertragsnr
                        rTopStatus.TSTbemerkung = "Mietvertrag " & Trim(CStr(lVertragsnr))
                        rTopStatus.TSTvkstatusEH = "0"
                        rTopStatus.Insert_TOP_STATUS(rTopStatus)
                    Else
                        rTopStatus = rTopStatus.Read_TOP_STATUS(lProjektnr, mNrec.MVTeinheitennr, rMVK.MVKadnr)


                        ' An existing remark gets the new line appended. For example, "X" becomes
                        ' "X", a line break, then "Mietvertrag 123" for contract 123.
                        If Len(rTopStatus.TSTbemerkung) > 0 Then
                            rTopStatus.TSTbemerkung = rTopStatus.TSTbemerkung & vbNewLine & "Mietvertrag " & Trim(CStr(lVertragsnr))
                        Else
                            rTopStatus.TSTbemerkung = "Mietvertrag " & Trim(CStr(lVertragsnr))
                        End If

                        ' Status "4" is kept; any other status is overwritten with "6".
                        If rTopStatus.TSTvkstatus <> "4" Then
                            rTopStatus.TSTvkstatus = "6"
                        End If
                        rTopStatus.TSTvertragsnr = lVertragsnr

                        rTopStatus.Update_TOP_STATUS(rTopStatus, rTopStatus.TSTprojektnr, rTopStatus.TSTeinheitennr, rTopStatus.TSTadnr)
                    End If

                    'MSTAATUS2
                    If rMVK.MVKadnr2 > 0 Then
                        ' Same rule for the second address, MVKadnr2, applied only when it is
                        ' positive. The same rTopStatus object is reused, so properties the insert
                        ' branch does not set still hold values from the first row.
                        If GBO.TOP_STATUS.Check_TOP_STATUS(lProjektnr, mNrec.MVTeinheitennr, rMVK.MVKadnr2) = False Then
                            rTopStatus.TSTprojektnr = lProjektnr
                            rTopStatus.TSTeinheitennr = mNrec.MVTeinheitennr
                            rTopStatus.TSTadnr = rMVK.MVKadnr2
                            rTopStatus.TSTvkstatus = "6"
                            rTopStatus.TSTvertragsnr = lVertragsnr
                            rTopStatus.TSTbemerkung = "Mietvertrag " & Trim(CStr(lVertragsnr))
                            rTopStatus.TSTvkstatusEH = "0"
                            rTopStatus.Insert_TOP_STATUS(rTopStatus)
                        Else
                            rTopStatus = rTopStatus.Read_TOP_STATUS(lProjektnr, mNrec.MVTeinheitennr, rMVK.MVKadnr2)


                            If Len(rTopStatus.TSTbemerkung) > 0 Then
                                rTopStatus.TSTbemerkung = rTopStatus.TSTbemerkung & vbNewLine & "Mietvertrag " & Trim(CStr(lVertragsnr))
                            Else
                                rTopStatus.TSTbemerkung = "Mietvertrag " & Trim(CStr(lVertragsnr))
                            End If
                            If rTopStatus.TSTvkstatus <> "4" Then
                                rTopStatus.TSTvkstatus = "6"
                            End If
                            rTopStatus.TSTvertragsnr = lVertragsnr


                            rTopStatus.Update_TOP_STATUS(rTopStatus, rTopStatus.TSTprojektnr, rTopStatus.TSTeinheitennr, rTopStatus.TSTadnr)
                        End If
                    End If

                    ' Runs after every status row for the unit has been written in this save.
                    GBO.A_BO.TOPS_UpdateVKstatus(lProjektnr, mNrec.MVTeinheitennr)

                    'Mieter / Eigentümer in TOPS eintragen

                    If rMVK.MVKadnr3 > 0 Then rTOPSnr.TOPvkadnr = rMVK.MVKadnr3
                    ' As on the line above, only a positive number replaces the TOPS value. A zero
                    ' keeps what the unit already has.
                    If rMVK.MVKadnr4 > 0 Then rTOPSnr.TOPvkadnr2 = rMVK.MVKadnr4


                    ' Rent values are taken from the form controls. Net, percent and gross are
                    ' copied for both groups, but the tax amounts are not.
                    rTOPSnr.TOPmieteN = CDec(Me.txtMVTnetto.Value)
                    rTOPSnr.TOPmieteMwstP = CDec(Me.txtMVTmwstproz.Value)
                    rTOPSnr.TOPmieteB = CDec(Me.txtMVTbrutto.Value)
                    rTOPSnr.TOPbkN = CDec(Me.txtMVTnetto2.Value)
                    rTOPSnr.TOPbkMwstP = CDec(Me.txtMVTmwstproz2.Value)
                    rTOPSnr.TOPbkB = CDec(Me.txtMVTbrutto2.Value)

                    rTOPSnr.Update_TOPS_Mietwerte(rTOPSnr)

                End If

            Else
                Exit Sub
            End If
        Else
            'Update
            mNrec.MVTaeda = CDate(Me.txtMVTaeda.Text)

            ' The update path first parses the audit date text with CDate, and text that is not a
            ' date raises an error that ends in the handler. After a successful update only TOPS
            ' is written; TOP_STATUS is not touched.
            If mNrec.Update_MVERTRAG_TOP(mNrec) = True Then
                If rTOPSnr Is Nothing Then
                Else
                    If rMVK.MVKadnr3 > 0 Then rTOPSnr.TOPvkadnr = rMVK.MVKadnr3
                    If rMVK.MVKadnr4 > 0 Then rTOPSnr.TOPvkadnr2 = rMVK.MVKadnr4

                    rTOPSnr.TOPmieteN = CDec(Me.txtMVTnetto.Value)
                    rTOPSnr.TOPmieteMwstP = CDec(Me.txtMVTmwstproz.Value)
                    rTOPSnr.TOPmieteB = CDec(Me.txtMVTbrutto.Value)
                    rTOPSnr.TOPbkN = CDec(Me.txtMVTnetto2.Value)
                    rTOPSnr.TOPbkMwstP = CDec(Me.txtMVTmwstproz2.Value)
                    rTOPSnr.TOPbkB = CDec(Me.txtMVTbrutto2.Value)

                    rTOPSnr.Update_TOPS_Mietwerte(rTOPSnr)
                End If
            Else
                Exit Sub
            End If
        End If
        ' The caller reads gCmdRC to learn that a save happened. The form is closed by disposing
        ' its parent container.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
        Exit Sub

Err_cmdOK_Click:
        ' Reports the VB error number and description; nothing closes, so the user can correct the
        ' input and retry.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_TOP_cmdOK_Click")
    End Sub

    ''' <summary>
    ''' Closes without saving and reports "exit" through the same global that cmdOK_Click sets to
    ''' "ok".
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Selecting everything on focus lets typing replace the value. The handlers below do the same
    ''' for the other editable fields.
    ''' </summary>
    Private Sub txtMVTvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTvertragsnr.GotFocus
        Me.txtMVTvertragsnr.SelectAll()
    End Sub

    Private Sub txtMVTprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTprojektnr.GotFocus
        Me.txtMVTprojektnr.SelectAll()
    End Sub

    Private Sub txtMVTnetto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTnetto.GotFocus
        Me.txtMVTnetto.SelectAll()
    End Sub

    Private Sub txtMVTmwstproz_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTmwstproz.GotFocus
        Me.txtMVTmwstproz.SelectAll()
    End Sub

    Private Sub txtMVTnetto2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTnetto2.GotFocus
        Me.txtMVTnetto2.SelectAll()
    End Sub

    Private Sub txtMVTmwstproz2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTmwstproz2.GotFocus
        Me.txtMVTmwstproz2.SelectAll()
    End Sub

    Private Sub txtMVTMIETE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTnetto.ValueChanged, txtMVTmwstproz.ValueChanged
        ' Example: net 500 at 20 percent gives tax 100.00 and gross 600.00. This also fires while
        ' show and the unit picker set values.
        Me.txtMVTmwst.Value = VELLENIA.syFunktionen.MathRound((Me.txtMVTnetto.Value * txtMVTmwstproz.Value) / 100, 2)
        Me.txtMVTbrutto.Value = Me.txtMVTnetto.Value + Me.txtMVTmwst.Value
    End Sub

    Private Sub txtMVTbetriebskosten_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMVTnetto2.ValueChanged, txtMVTmwstproz2.ValueChanged
        ' Same calculation for the second amount group. Example: net 123.40 at 10 percent gives
        ' tax 12.34 and gross 135.74.
        Me.txtMVTmwst2.Value = VELLENIA.syFunktionen.MathRound((Me.txtMVTnetto2.Value * txtMVTmwstproz2.Value) / 100, 2)
        Me.txtMVTbrutto2.Value = Me.txtMVTnetto2.Value + Me.txtMVTmwst2.Value
    End Sub


    ''' <summary>
    ''' F4 opens the unit picker only while the unit field has focus. Every key is then passed on to
    ''' the base processing, so keys are still handled normally.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If Me.txtMVTeinheitennr.Focused Then
                ' Calls the picker handler directly with an empty sender and no args; the handler
                ' reads neither.
                Me.txtMVTeinheitennr_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Stores the mouse position in the globals, then builds the unit picker from the project
    ''' number, the condition text "AND TOPmiete &lt;&gt; 0" and "MV". Its results are read right
    ''' after construction, and they are copied only when ErgButton is "ok".
    ''' </summary>
    Private Sub txtMVTeinheitennr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtMVTeinheitennr.EditorButtonClick
        VELLENIA.syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim sel_TOPS As New Top_SEL_TOPprojektnr_show(Me.txtMVTprojektnr.Value, "AND TOPmiete <> 0", "MV")

        If sel_TOPS.ErgButton = "ok" Then
            ' Setting net and percent here fires the recompute handlers, so tax and gross follow
            ' without being copied from the picker.
            Me.txtMVTeinheitennr.Value = sel_TOPS.ErgTOPeinheitennr
            Me.txtMVTnetto.Value = sel_TOPS.ErgTOPmieteN
            Me.txtMVTmwstproz.Value = sel_TOPS.ErgTOPmieteMwstP

            Me.txtMVTnetto2.Value = sel_TOPS.ErgTOPbkN
            Me.txtMVTmwstproz2.Value = sel_TOPS.ErgTOPbkMwstP

        End If

    End Sub
End Class
