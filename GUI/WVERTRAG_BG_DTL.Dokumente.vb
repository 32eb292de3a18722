' Implements the bank-guarantee detail control's event logic: bank lookups, select-all on focus,
' loading the work contract's retention data, paying that retention out, and managing one attached
' document per guarantee. TxtWVBwvnr_AfterExitEditMode loads the contract into the shared field
' rWV and enables cmdHaftrl only when the contract is readable, so cmdHaftrl_Click always works on
' that loaded contract. txtWVBstoreid holds the attached document's store id, with 0 meaning none.
' cmdDOC_Click, the delete and replace handlers and New_Record all keep that value equal to the
' WVBstoreid of the guarantee record for the shown contract and position.
Imports GBO.projekt
Imports GBO.Projekt.Parameter.ProjektParameter
Imports Vintasoft.Imaging
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class WVERTRAG_BG_DTL
    Inherits System.Windows.Forms.UserControl
    '-------------------------------------
    ' Bankgarantie DETAIL USERCONTROL
    '-------------------------------------

#Region " Declare Section "

#End Region

    ''' <summary>
    ''' Opens the address search and copies the chosen address number and short name into the bank
    ''' fields. The result properties are read straight after the form is constructed, and an empty
    ''' ErgADsube is treated as no selection, so both fields then stay unchanged.
    ''' </summary>
    Private Sub txtWVBadnrbank_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtWVBadnrbank.EditorButtonClick
        Dim FRM As Adresse_SEL_ADsube_show

        '-- Aufruf Suchmaske -----
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        FRM = New Adresse_SEL_ADsube_show()

        '-- Daten printen --
        If Len(FRM.ErgADsube) <> 0 Then
            Me.TxtWVBadnrbank.Text = FRM.ErgADadnr
            Me.txtSUBEbank.Text = FRM.ErgADsube

            ' The button for showing the bank address becomes visible only after a successful
            ' pick.
            cmdADshowBank.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Works like the first bank lookup, but passes the short name already shown in txtSUBEbank as
    ''' the second constructor argument.
    ''' </summary>
    Private Sub TxtWVBadnrbankP_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtWVBadnrbankP.EditorButtonClick
        Dim FRM As Adresse_SEL_ADsube_show

        '-- Aufruf Suchmaske -----
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        FRM = New Adresse_SEL_ADsube_show("", Me.txtSUBEbank.Text)

        '-- Daten printen --
        If Len(FRM.ErgADsube) <> 0 Then
            Me.TxtWVBadnrbankP.Text = FRM.ErgADadnr
            Me.txtSUBEbankP.Text = FRM.ErgADsube

            cmdADshowbankP.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Each GotFocus handler below selects the whole content, so typing replaces the old value
    ''' instead of appending to it.
    ''' </summary>
    Private Sub txtWVBwvnr_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBwvnr.GotFocus
        TxtWVBwvnr.SelectAll()
    End Sub

    Private Sub txtWVBposnr_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBposnr.GotFocus
        TxtWVBposnr.SelectAll()
    End Sub

    Private Sub txtWVBadnrbank_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBadnrbank.GotFocus
        TxtWVBadnrbank.SelectAll()
    End Sub

    Private Sub TxtWVBadnrbankP_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBadnrbankP.GotFocus
        TxtWVBadnrbankP.SelectAll()
    End Sub

    Private Sub txtWVBbetrag_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBbetrag.GotFocus
        TxtWVBbetrag.SelectAll()
    End Sub

    Private Sub txtWVBdatausgestellt_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBdatausgestellt.GotFocus
        TxtWVBdatausgestellt.SelectAll()
    End Sub

    Private Sub txtWVBdatablauf_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBdatablauf.GotFocus
        TxtWVBdatablauf.SelectAll()
    End Sub

    Private Sub txtWVBdatrueckgabe_GotFocus(sender As Object, e As EventArgs) Handles TxtWVBdatrueckgabe.GotFocus
        TxtWVBdatrueckgabe.SelectAll()
    End Sub

#Region " WVNR-Änderung "
    ''' <summary>
    ''' Disabling cmdHaftrl first means it stays disabled when the number is 0 or the contract
    ''' cannot be read. In the unreadable case rWV becomes Nothing, but the supplier and retention
    ''' fields keep whatever they showed before.
    ''' </summary>
    Private Sub TxtWVBwvnr_AfterExitEditMode(sender As Object, e As EventArgs) Handles TxtWVBwvnr.AfterExitEditMode
        Me.cmdHaftrl.Enabled = False
        If Me.TxtWVBwvnr.Value <> 0 Then
            rWV = New GBO.WVERTRAG
            rWV = rWV.Read_WVERTRAG(CLng(Me.TxtWVBwvnr.Value))

            If rWV IsNot Nothing Then
                Me.txtLIEF.Text = GBO.ADRESSE.GetF_ADsube(rWV.WVadnr, False)
                ' The payout button is enabled only for a nonzero retention amount whose flag is
                ' not "J". A "J" flag is displayed as "Ja", and any other value as "Nein".
                If rWV.WVhaftrl <> 0 Then
                    If rWV.WVhaftrlbez <> "J" Then
                        cmdHaftrl.Enabled = True
                    Else
                        cmdHaftrl.Enabled = False
                    End If
                    Me.txtWVhaftrl.Value = rWV.WVhaftrl
                    If rWV.WVhaftrlbez = "J" Then
                        Me.txtWVhaftrlbez.Text = "Ja"
                    Else
                        Me.txtWVhaftrlbez.Text = "Nein"
                    End If
                Else
                    txtWVhaftrl.Value = 0
                    cmdHaftrl.Enabled = False
                    txtWVhaftrlbez.Text = ""
                End If
            End If
        Else
            txtWVhaftrl.Value = 0
            cmdHaftrl.Enabled = False
            txtWVhaftrlbez.Text = ""
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Pays out the contract's retention: it warns when the guarantee is smaller, stores a new "HR"
    ''' invoice with its deduction row, and lets the user confirm it in a modal detail dialog. If
    ''' the dialog is not confirmed, the invoice is deleted again.
    ''' </summary>
    Private Sub cmdHaftrl_Click(sender As Object, e As EventArgs) Handles cmdHaftrl.Click
        ' Without RevCharge, the guarantee amount is compared with the gross retention. Exactly
        ' one of the two checks can apply, because RevCharge is either set or not.
        If Me.TxtWVBbetrag.Value < rWV.WVhaftrl And Not RevCharge Then
            rC = MsgBox("Haftrücklass:" & vbTab & Format(rWV.WVhaftrl, "####,###0.00") & vbCrLf &
                    "Bankgarantie:" & vbTab & Format(Me.TxtWVBbetrag.Value, "####,###0.00") & vbCrLf & vbCrLf &
                    "Haftrücklass trotz Differenz auszahlen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Warnung")
            If rC = vbNo Then Exit Sub
        End If
        ' With RevCharge, the comparison uses the net retention instead. For example, WVhaftrl
        ' 1200 with WVustproz 20 gives 1200 / 120 * 100 = 1000, so a guarantee of 950 raises the
        ' warning and one of 1000 does not.
        If Me.TxtWVBbetrag.Value < rWV.WVhaftrl / (100 + rWV.WVustproz) * 100 And RevCharge Then
            rC = MsgBox("Haftrücklass:" & vbTab & Format(rWV.WVhaftrl / (100 + rWV.WVustproz) * 100, "####,###0.00") & vbCrLf &
                    "Bankgarantie:" & vbTab & Format(Me.TxtWVBbetrag.Value, "####,###0.00") & vbCrLf & vbCrLf &
                    "Haftrücklass trotz Differenz auszahlen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Warnung")
            If rC = vbNo Then Exit Sub
        End If
        ' An unsaved detail record is saved through the OK handler first. The payout continues
        ' only if gCmdRC comes back as "done"; Tag is set to "UPD" in either case.
        If mRec Is Nothing Then
            cmdOK_Click(sender, e)
            Me.Tag = "UPD"
            If gCmdRC <> "done" Then Exit Sub
        End If
        Dim objerl As New GBO.ERListe
        Dim objER As New GBO.ER
        ' The first "SR" invoice of the contract is used only for its paid date. A new empty ER
        ' stands in when none exists, so the date comparison further down still has an object to
        ' read.
        objerl.Load_ER_Liste("", "WHERE ERwvnr = " & rWV.WVwvnr & " and ERrechnungsart = 'SR'", False)
        objER = objerl.Get_ER(1)
        If objER Is Nothing Then objER = New GBO.ER
        rPJ = rPJ.Read_PROJEKT(rWV.WVprojektnr)
        If rPJ Is Nothing Then rPJ = New GBO.PROJEKT
        Dim rADR As New GBO.ADRESSE

        rADR = rADR.Read_ADRESSE(rWV.WVadnr, False)

        Dim objNewER As New GBO.ER
        objNewER.ERprojektnr = rWV.WVprojektnr
        objNewER.ERbaulos = rWV.WVbaulos
        objNewER.ERgewgruppe = rWV.WVgewgruppe
        objNewER.ERgewerknr = rWV.WVgewerknr
        objNewER.ERwvnr = Me.TxtWVBwvnr.Value
        objNewER.ERadnr = rWV.WVadnr
        ' The position number is taken per contract from ER_GetPosnr. That contract/position pair
        ' then keys the deduction rows, the paid-marking call and the re-read.
        objNewER.ERposnr = GBO.A_BO.ER_GetPosnr(objNewER.ERwvnr)
        objNewER.ERrechnungsart = "HR"
        objNewER.ERdatum = Today.ToShortDateString
        objNewER.ERgeprueft = gWinUser
        objNewER.ERbrutto = rWV.WVhaftrl
        objNewER.ERustproz = rWV.WVustproz
        ' Net is derived from gross and the VAT percentage, then passed through Runden. For
        ' example, gross 1200 at 20 percent gives Runden(1000).
        objNewER.ERnetto = Runden(CDbl(objNewER.ERbrutto / (100 + objNewER.ERustproz) * 100))
        objNewER.ERnetto2 = objNewER.ERnetto
        objNewER.ERbrutto2 = objNewER.ERbrutto
        objNewER.ERdatbezahlt = objNewER.ERdatum
        ' The paid date is today, unless the existing "SR" invoice carries a paid date of today or
        ' later, in which case that date is taken over.
        If objER.ERdatbezahlt >= Now.Date Then
            objNewER.ERdatbezahlt = objER.ERdatbezahlt
        End If
        objNewER.ERzahlbetrag = 0
        ' The payment amount stays 0 unless the supplier address has reverse charge "J". In that
        ' case it equals the net amount.
        If rADR.ADrevCharge = "J" Then objNewER.ERzahlbetrag = objNewER.ERnetto
        objNewER.ERbemerkung = "Auszahlung Haftrücklass"
        objNewER.ERrevCharge = rADR.ADrevCharge
        objNewER.ERfbUser = rPJ.PJuserfibu
        objNewER.ERfbUser2 = rPJ.PJuserZF
        objNewER.Insert_ER(objNewER)

        ' Any deduction rows already stored under this contract/position are removed before a new
        ' one may be inserted, so at most one row from this step exists afterwards.
        GBO.A_BO.Delete_ALL("ER_EINBEHALTE", "EREwvnr =" & objNewER.ERwvnr & " AND EREposnr = " & objNewER.ERposnr)

        Dim objWVEAL As New GBO.WVERTRAG_EAListe
        ' Only deductions with type 'S' and base '8' qualify. Because of the ORDER BY, the one
        ' with the lowest WVEeanr is copied.
        objWVEAL.Load_WVERTRAG_EA_Liste(gSQLlimit, "WHERE WVEwvnr = " & objNewER.ERwvnr &
                                        " AND WVEabzugsart = 'S' AND WVEberbassr = '8' ORDER BY WVEeanr")

        If objWVEAL.Count_WVERTRAG_EA > 0 Then
            Dim objWVEA As New GBO.WVERTRAG_EA
            objWVEA = objWVEAL.Get_WVERTRAG_EA(1)
            Dim objEREINB As New GBO.ER_EINBEHALTE
            objEREINB.EREwvnr = objNewER.ERwvnr
            objEREINB.EREposnr = objNewER.ERposnr
            objEREINB.EREeavorlagenr = rWV.WVeavorlagenr
            objEREINB.EREeanr = objWVEA.WVEeanr
            objEREINB.EREprojektnr = objNewER.ERprojektnr
            objEREINB.EREadnr = objNewER.ERadnr
            objEREINB.EREbezeichnung = objWVEA.WVEbezeichnung
            objEREINB.EREabzugsart = objWVEA.WVEabzugsart
            objEREINB.EREberbas = objWVEA.WVEberbassr
            objEREINB.EREtage = objWVEA.WVEtage
            objEREINB.EREproz = objWVEA.WVEprozent
            objEREINB.EREbetrag = objWVEA.WVEbetrag
            ' A failed insert ends the payout here, before the paid-marking call and before the
            ' dialog is shown.
            If Not objEREINB.Insert_ER_EINBEHALTE(objEREINB) Then
                Exit Sub
            End If
        End If

        GBO.A_BO.WVERTRAG_Haftrl_bezahlt(objNewER.ERwvnr, objNewER.ERposnr)


        ' The invoice is read back so the dialog works on the stored record rather than the
        ' in-memory object.
        objNewER = objNewER.Read_ER(objNewER.ERwvnr, objNewER.ERposnr)

        Dim ERargs As New ER_Args(objNewER)
        Dim frmWin As New FormWindow
        Dim USERCON As New GUI.Er_DTL

        ' The invoice detail control is hosted in a generic FormWindow and shown modally. The
        ' window is disposed as soon as the dialog closes.
        USERCON.ER_DTL_show("", ERargs,
                            objNewER.ERprojektnr,
                            objNewER.ERwvnr,
                            objNewER.ERbaulos,
                            objNewER.ERgewgruppe,
                            objNewER.ERgewerknr,
                            Nothing)

        frmWin.Controls.Add(USERCON)

        frmWin.Text = "   Haftrücklass auszahlen"
        frmWin.ShowDialog()
        frmWin.Dispose()

        ' gCmdRC, as left by the dialog, decides the outcome. On "ok", exit and payout are
        ' disabled and HaftrücklassERB is set.
        If gCmdRC = "ok" Then
            cmdExit.Enabled = False
            cmdHaftrl.Enabled = False
            HaftrücklassERB = True
        Else
            ' On any other result, only the new invoice is deleted here.
            objNewER.Delete_ER(objNewER)
            HaftrücklassERB = False
        End If


    End Sub

#Region " Word-Menüs "

    ''' <summary>
    ''' Opens the attached document, or creates and stores one when none is linked yet.
    ''' </summary>
    Private Sub cmdDOC_Click(sender As Object, e As EventArgs) Handles cmdDOC.Click
        Dim rDOC As GBO.MIVILOR
        Dim lErg As Long
        Dim Austragung As String
        Try
            rDOC = New GBO.MIVILOR

            ' The stored file name is built from the contract number and the supplier text, which
            ' may span several lines.
            Dim strFN As String = "Bankgarantie_" & TxtWVBwvnr.Value & "_" & txtLIEF.Text

            ' If the name ends with a line break, all CRLFs are removed; otherwise each one
            ' becomes "_". For example, "A\r\nB" becomes "A_B", but "A\r\nB\r\n" becomes "AB".
            If strFN.EndsWith(vbCrLf) Then
                strFN = strFN.Replace(vbCrLf, "")
            Else
                strFN = strFN.Replace(vbCrLf, "_")
            End If

            ' The loop runs at most twice. A second pass happens only when a linked store record
            ' has vanished, which resets the id to 0 so a new document is created.
            Do While True

                If txtWVBstoreid.Value = 0 Then

                    Dim rRecWV = New GBO.WVERTRAG
                    rRecWV = rRecWV.Read_WVERTRAG(Me.TxtWVBwvnr.Value)
                    If rRecWV Is Nothing Then
                        MsgBox("Werkvertrag ist ungültig", vbCritical, "Dokument")
                        Exit Sub
                    End If

                    ' A new "ST" record id is reserved before storing. It is linked to the
                    ' guarantee only if Datei_laden succeeds; if it fails, nothing is changed and
                    ' the loop ends.
                    lErg = GBO.A_BO.GetNewRecordID("ST")

                    ' An empty source path is passed here, whereas New_Record passes the dropped
                    ' file.
                    If GBO.A_BO.Datei_laden(rRecWV.WVprojektnr, "BG", lErg, "", strFN, "") Then

                        Dim rRec = New GBO.WVERTRAG_BG
                        rRec = rRec.Read_WVERTRAG_BG(Me.TxtWVBwvnr.Value, Me.TxtWVBposnr.Value)

                        If rRec IsNot Nothing Then
                            rRec.WVBstoreid = lErg
                            rRec.Update_WVERTRAG_BG_doc(rRec)
                        End If

                        txtWVBstoreid.Value = lErg
                        cmdExit.Enabled = False
                    End If

                Else
                    'Dateiname ermitteln
                    rDOC = rDOC.Read_MIVILOR(txtWVBstoreid.Value)
                    ' An existing store record is opened in "VIEW" mode from gFilePath plus its
                    ' stored file name.
                    If Not rDOC Is Nothing Then
                        P_OpenFile(gFilePath & rDOC.STfilename, "VIEW")
                    Else
                        'Datei wurde inzwischen (evt) gelöscht
                        txtWVBstoreid.Value = 0
                        ' The record is gone, so the id is cleared and the loop restarts into the
                        ' creation branch.
                        Continue Do
                    End If
                End If
                Exit Do
            Loop

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_click")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the linked store record and sets the store id to 0 both in the
    ''' field and in the guarantee record. With no linked document, nothing happens.
    ''' </summary>
    Private Sub cmdDOC_delete_Click(sender As Object, e As EventArgs) Handles cmdDOC_delete.Click
        Try
            If txtWVBstoreid.Value <> 0 Then

                rC = MessageBox.Show("Bestehendes Dokument löschen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    'Store-Rec holen und löschen
                    Dim rDOC As New GBO.MIVILOR
                    rDOC.STstoreid = txtWVBstoreid.Value
                    rDOC.Delete_MIVILOR(rDOC)
                    txtWVBstoreid.Value = 0

                    Dim rADR = New GBO.WVERTRAG_BG
                    rADR = rADR.Read_WVERTRAG_BG(Me.TxtWVBwvnr.Value, Me.TxtWVBposnr.Value)
                    If rADR IsNot Nothing Then
                        rADR.WVBstoreid = 0
                        rADR.Update_WVERTRAG_BG_doc(rADR)
                    End If
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_delete")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the linked document like the delete handler, then calls cmdDOC_Click, which now sees
    ''' id 0 and creates a new one. With no linked document it goes straight to creation; answering
    ''' No cancels both steps.
    ''' </summary>
    Private Sub cmdDOC_ersetzen_Click(sender As Object, e As EventArgs) Handles cmdDOC_ersetzen.Click
        Try
            If txtWVBstoreid.Value <> 0 Then

                rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If rC = vbYes Then

                    'Store-Rec holen und löschen
                    Dim rDOC As New GBO.MIVILOR
                    rDOC.STstoreid = txtWVBstoreid.Value
                    rDOC.Delete_MIVILOR(rDOC)
                    txtWVBstoreid.Value = 0

                    Dim rADR = New GBO.WVERTRAG_BG
                    rADR = rADR.Read_WVERTRAG_BG(Me.TxtWVBwvnr.Value, Me.TxtWVBposnr.Value)
                    If rADR IsNot Nothing Then
                        rADR.WVBstoreid = 0
                        rADR.Update_WVERTRAG_BG_doc(rADR)
                    End If
                Else
                    Exit Sub
                End If

            End If
            cmdDOC_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in cmdDOC_ersetzen")
        End Try
    End Sub

#End Region

#Region " Drag/Drop "
    ''' <summary>
    ''' Accepts ordinary file lists and virtual files described by FileGroupDescriptor, with or
    ''' without FileContents.
    ''' </summary>
    Private Sub cmdDOC_DragEnter(sender As Object, e As DragEventArgs) Handles cmdDOC.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso
               e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            ' A descriptor without contents is accepted here, but cmdDOC_DragDrop handles only the
            ' descriptor-plus-contents case, so such a drop does nothing.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Stores dropped files through New_Record. Real files are passed directly; virtual files are
    ''' first written to a temp file.
    ''' </summary>
    Private Sub cmdDOC_DragDrop(sender As Object, e As DragEventArgs) Handles cmdDOC.DragDrop
        Dim FileNames As String() = Nothing
        Try

            If e.Data.GetDataPresent(DataFormats.FileDrop, False) = True Then
                FileNames = CType(e.Data.GetData(DataFormats.FileDrop), String())
                ' Processing stops at the first file New_Record rejects. After the first stored
                ' file the store id is nonzero, so each further file triggers the replace prompt.
                For Each nFile As String In FileNames
                    If Not New_Record(nFile) Then
                        Exit For
                    End If
                Next

            ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso
                   e.Data.GetDataPresent("FileContents") Then
                ' FileGroupDescriptor --> die Datei wird in eine Temp.-Datei gespeichert

                ' den Text aus FileGroupDescriptor holen
                Dim theStream As System.IO.Stream = e.Data.GetData("FileGroupDescriptor")
                ' Only the first 512 bytes of the descriptor are read, so only the first virtual
                ' file's name is used.
                Dim fileDescriptorPointer As [Byte]() = New [Byte](511) {}
                theStream.Read(fileDescriptorPointer, 0, 512)
                Dim fileName As New System.Text.StringBuilder("")
                ' The name is read from this fixed offset up to the first zero byte, with each
                ' byte taken as one character.
                Dim i As Integer = &H4C
                ' Outlook 2003/2007/2010

                While fileDescriptorPointer(i) <> 0
                    fileName.Append(Convert.ToChar(fileDescriptorPointer(i)))
                    i += 1
                End While
                theStream.Close()
                ' The temp file lands in the user's temp folder under the descriptor name.
                ' FileMode.Create overwrites any existing file of that name.
                Dim FileNameFullPath As String = gUserApplPath + "\temp\" & fileName.ToString()

                Dim fContent As System.IO.MemoryStream = CType(e.Data.GetData("FileContents", True), System.IO.MemoryStream)
                If fContent Is Nothing Then
                    Exit Sub
                End If
                ' The whole content stream is copied into one array, sized from its length, before
                ' being written to disk.
                Dim array As [Byte]() = New [Byte](fContent.Length - 1) {}
                fContent.Position = 0
                fContent.Read(array, 0, CInt(fContent.Length))
                ' Use FileStream object to write file to disk
                Using fs As New System.IO.FileStream(FileNameFullPath, System.IO.FileMode.Create)
                    fs.Write(array, 0, array.Length)
                End Using

                ' nachsehen ob die Datei erstellt wurde
                Dim fi As System.IO.FileInfo = New System.IO.FileInfo(FileNameFullPath)
                ' The temp file is deleted only after New_Record succeeds. On False the handler
                ' exits and the file stays in place.
                If fi.Exists Then
                    If Not New_Record(FileNameFullPath) Then
                        Exit Sub
                    End If
                    fi.Delete()
                Else
                    MsgBox("Fehler beim Erstellen der temp. Datei", MsgBoxStyle.OkOnly, "DragDrop")
                End If
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der temp. Datei: " & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.OkOnly, "DragDrop")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the given file as the guarantee's document and returns True once it is linked. It
    ''' returns False when the contract is invalid, storing fails, the file is the one already
    ''' linked, or the user declines to replace the current document.
    ''' </summary>
    Private Function New_Record(nFile As String) As Boolean
        Dim rDOC As GBO.MIVILOR
        Dim lErg As Long
        Dim Austragung As String
        Try
            rDOC = New GBO.MIVILOR

            ' Unlike cmdDOC_Click, the name here also carries lProjektnr.
            Dim strFN As String = "Bankgarantie_" & TxtWVBwvnr.Value & "_" & txtLIEF.Text & "_" & lProjektnr

            If strFN.EndsWith(vbCrLf) Then
                strFN = strFN.Replace(vbCrLf, "")
            Else
                strFN = strFN.Replace(vbCrLf, "_")
            End If

            Do While True

                If txtWVBstoreid.Value = 0 Then

                    Dim rRecWV = New GBO.WVERTRAG
                    rRecWV = rRecWV.Read_WVERTRAG(Me.TxtWVBwvnr.Value)
                    If rRecWV Is Nothing Then
                        MsgBox("Werkvertrag ist ungültig", vbCritical, "Dokument")
                        Return False
                    End If

                    lErg = GBO.A_BO.GetNewRecordID("ST")

                    If GBO.A_BO.Datei_laden(rRecWV.WVprojektnr, "BG", lErg, "", strFN, nFile) Then

                        Dim rRec = New GBO.WVERTRAG_BG
                        rRec = rRec.Read_WVERTRAG_BG(Me.TxtWVBwvnr.Value, Me.TxtWVBposnr.Value)
                        If rRec IsNot Nothing Then
                            rRec.WVBstoreid = lErg
                            rRec.Update_WVERTRAG_BG_doc(rRec)
                        End If

                        txtWVBstoreid.Value = lErg
                        cmdExit.Enabled = False
                    Else
                        Return False
                    End If

                Else
                    'Dateiname ermitteln
                    Dim rDOC2 = New GBO.MIVILOR
                    rDOC2 = rDOC2.Read_MIVILOR(txtWVBstoreid.Value)
                    If rDOC2 IsNot Nothing Then
                        ' Dropping the currently stored file itself, matched by full path, is
                        ' refused without a prompt.
                        If nFile = gFilePath & rDOC2.STfilename Then
                            Return False
                        End If
                    End If

                    ' Confirming the prompt deletes the old link, and the loop then stores the new
                    ' file.
                    rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Bankgarantie bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                    If rC = vbYes Then

                        'Store-Rec holen und löschen

                        rDOC2 = New GBO.MIVILOR
                        rDOC2.STstoreid = txtWVBstoreid.Value
                        rDOC2.Delete_MIVILOR(rDOC2)
                        txtWVBstoreid.Value = 0

                        Dim rADR = New GBO.WVERTRAG_BG
                        rADR = rADR.Read_WVERTRAG_BG(Me.TxtWVBwvnr.Value, Me.TxtWVBposnr.Value)
                        If rADR IsNot Nothing Then
                            rADR.WVBstoreid = 0
                            rADR.Update_WVERTRAG_BG_doc(rADR)
                        End If
                        ' After the reset the id is 0, so the next pass takes the storing branch
                        ' and then leaves the loop.
                        Continue Do
                    Else
                        Return False
                    End If

                End If
                Exit Do
            Loop
            ' True means the dropped file was stored; a failed Datei_laden returns False above.
            Return True

        Catch ex As Exception
            MsgBox("Fehler bei Drag&Drop" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "New_Record")
            Return False
        End Try
    End Function
#End Region

End Class
