' Validates and saves the business case edited in this control, and for a new case seeds its
' distribution list and runs it. cmdOK_Click collects every validation message in Fehler, checks
' that a distribution list exists, copies the form values into the GFALL object and calls
' Update_GFALL. In "NEU" mode it then inserts GFALL_VTL rows and calls GFALL_durchführen, whose
' global flags decide between closing, staying open or deleting the case again. Me.Tag ("NEU" or
' "UPD") selects the mode throughout. cmdExit_Click and cmdExecute_Click share the same case
' number, the delete sequence and the GFdokument and xClose state.
Imports GBO
Imports GBl
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports System.Drawing
Imports IS24reader
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Applies the shared appearance settings from syKonstanten to the header, the tab control and
    ''' its active tab and client area, and the bottom group.
    ''' </summary>
    Private Sub GFALL_DTL_colors()
        Me.grpHeader.Appearance = syKonstanten.gAppHeader
        Me.TabControl.Appearance = syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = syKonstanten.gAppBottom

    End Sub


    ''' <summary>
    ''' Aborts at the first gate that fails and leaves the form open, except where the case is
    ''' closed or deleted at the end. A focus call runs only while Fehler is still empty, so the
    ''' first invalid control gets the focus while later messages are only appended.
    ''' </summary>
    Public Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Fehler starts as Nothing, and Len(Nothing) is 0 in VB, so the first failed check sets
        ' the focus.
        Dim Fehler As String

        Dim aGFALL As New GFALL
        Dim aKVERTRAG As New KVERTRAG
        Dim aWVERTRAG As New WVERTRAG
        Dim aER As New ER
        Dim aTOPS As New TOPS
        Dim aMAENGEL As New MAENGEL
        Dim aMVERTRAG As New MVERTRAG
        Dim aGFALL_VTL As New GFALL_VTLListe
        Try
            ' The stored record supplies GFfiletype for the document check further down, and the
            ' form values are written into this same object before saving.
            aGFALL = aGFALL.Read_GFALL(TxtGFgfnummer.Value)

            If TxtGFgfvorlagenr.SelectedItem Is Nothing Then
                If Len(Fehler) = 0 Then
                    TxtGFgfvorlagenr.Focus()
                End If
                Fehler = Fehler & "- Vorlage wurde nicht ausgewählt" & vbNewLine
            End If

            ' An empty description defaults to the display text of the chosen template.
            If Len(TxtGFbezeichnung.Text) = 0 AndAlso TxtGFgfvorlagenr.SelectedItem IsNot Nothing Then
                TxtGFbezeichnung.Text = TxtGFgfvorlagenr.SelectedItem.DisplayText
            End If

            ' The project name lookup doubles as validation: an empty name means the project
            ' number does not exist.
            If TxtGFprojektnr.Value <> 0 Then
                Me.txtPJNAME.Text = PROJEKT.GetF_PJname(Me.TxtGFprojektnr.Text)
                If Len(Me.txtPJNAME.Text) = 0 Then
                    If Len(Fehler) = 0 Then
                        TxtGFprojektnr.Focus()
                    End If
                    Fehler = Fehler & "- Projekt ist ungülig" & vbNewLine
                End If
            End If

            ' A visible but zero purchase contract ends the save without a collected error. Only
            ' for type "EK" is the user told that this template must be started from the purchase
            ' contract overview.
            If TxtGFkvertragsnr.Visible Then
                If TxtGFkvertragsnr.Value = 0 Then
                    If txtGFAart.Text = "EK" Then
                        MsgBox("Diese Dokumentvorlage kann nur über das Kontextmenü" & vbNewLine & "in der Übersicht Kaufverträge verwendet werden !", , Me.ParentForm.Text)
                    End If
                    Exit Sub
                ElseIf txtGFAart.Text = "EK" Then
                    aKVERTRAG = aKVERTRAG.Read_KVERTRAG(TxtGFkvertragsnr.Value)
                    If aKVERTRAG Is Nothing Then
                        If Len(Fehler) = 0 Then
                            TxtGFkvertragsnr.Focus()
                        End If
                        Fehler = Fehler & "- Kaufvertrag ist ungültig" & vbNewLine
                    End If
                End If
            End If
            ' This check also runs when the contract field is hidden. The aKVERTRAG it loads
            ' supplies the buyer addresses for the distribution list later on.
            If txtGFAart.Text = "EK" And TxtGFkvertragsnr.Value <> 0 Then
                aKVERTRAG = aKVERTRAG.Read_KVERTRAG(TxtGFkvertragsnr.Value)
                If aKVERTRAG Is Nothing Then
                    If Len(Fehler) = 0 Then
                        TxtGFkvertragsnr.Focus()
                    End If
                    Fehler = Fehler & "- Kaufvertrag ist ungültig" & vbNewLine
                End If
            End If

            ' This is the same pattern for rental contracts with type "EV".
            If txtGFmvertragsnr.Visible Then
                If txtGFmvertragsnr.Value = 0 Then
                    If txtGFAart.Text = "EV" Then
                        MsgBox("Diese Dokumentvorlage kann nur über das Kontextmenü" & vbNewLine & "in der Übersicht Mietverträge verwendet werden !", , Me.ParentForm.Text)
                    End If
                    Exit Sub
                ElseIf txtGFAart.Text = "EV" Then
                    aMVERTRAG = aMVERTRAG.Read_MVERTRAG(txtGFmvertragsnr.Value)
                    If aMVERTRAG Is Nothing Then
                        If Len(Fehler) = 0 Then
                            txtGFmvertragsnr.Focus()
                        End If
                        Fehler = Fehler & "- Mietvertrag ist ungültig" & vbNewLine
                    End If
                End If
            End If

            ' The works contract is checked here only when the invoice-position field is hidden,
            ' because a visible invoice position is handled in the next block.
            If TxtGFwvertragsnr.Visible And txtGFerposnr.Visible = False Then
                If TxtGFwvertragsnr.Value = 0 Then
                    MsgBox("Diese Dokumentvorlage kann nur über das Kontextmenü" & vbNewLine & "in der Übersicht Werkverträge verwendet werden !", , Me.ParentForm.Text)
                    Exit Sub
                Else
                    aWVERTRAG = aWVERTRAG.Read_WVERTRAG(TxtGFwvertragsnr.Value)
                    If aWVERTRAG Is Nothing Then
                        If Len(Fehler) = 0 Then
                            TxtGFwvertragsnr.Focus()
                        End If
                        Fehler = Fehler & "- Werkvertrag ist ungültig" & vbNewLine
                    End If
                End If
            End If

            If txtGFerposnr.Visible Then
                If txtGFerposnr.Value = 0 Then
                    MsgBox("Diese Dokumentvorlage kann nur über das Kontextmenü" & vbNewLine & "in der Übersicht Eingangsrechnungen verwendet werden !", , Me.ParentForm.Text)
                    Exit Sub
                Else
                    ' An incoming invoice is identified by the works contract number plus the
                    ' invoice position, so both fields take part in the lookup.
                    aER = aER.Read_ER(TxtGFwvertragsnr.Value, txtGFerposnr.Value)
                    If aER Is Nothing Then
                        If Len(Fehler) = 0 Then
                            txtGFerposnr.Focus()
                        End If
                        Fehler = Fehler & "- Eingangsrechnung ist ungültig" & vbNewLine
                    End If
                End If
            End If

            ' The unit is optional: a blank entry skips the check, and a non-blank entry is looked
            ' up within the current project.
            If TxtGFeinheitennr.Visible Then
                If TxtGFeinheitennr.Text <> "" Then
                    aTOPS = aTOPS.Read_TOPS(TxtGFprojektnr.Value, TxtGFeinheitennr.Value, "")
                    If aTOPS Is Nothing Then
                        If Len(Fehler) = 0 Then
                            TxtGFeinheitennr.Focus()
                        End If
                        Fehler = Fehler & "- Einheit ist ungültig" & vbNewLine
                    End If
                End If
            End If

            ' A nonzero defect id that is found also fills an empty project number from the
            ' defect's MNGprojektnr. For example, project 0 with a defect in project 4711 makes
            ' the case use 4711.
            If txtGFmangelId.Visible Then
                If txtGFmangelId.Value <> 0 Then
                    aMAENGEL = aMAENGEL.Read_MAENGEL(txtGFmangelId.Value)
                    If aMAENGEL Is Nothing And txtGFmangelId.Value > 0 Then
                        If Len(Fehler) = 0 Then
                            txtGFmangelId.Focus()
                        End If
                        Fehler = Fehler & "- Mangel-Id ist ungültig" & vbNewLine
                    Else
                        If TxtGFprojektnr.Value = 0 Then
                            TxtGFprojektnr.Value = aMAENGEL.MNGprojektnr
                        End If
                    End If
                End If
            End If

            ' All collected messages appear in one box under a heading, and nothing is saved.
            If Len(Fehler) > 0 Then
                Fehler = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & Fehler
                MsgBox(Fehler, , Me.ParentForm.Text)
                Exit Sub
            End If

            ' In new mode a "TOP 1" query only tests whether any distribution row exists. It is
            ' required only for a purchase contract case whose type is not "EK", because "EK"
            ' cases get their buyer rows inserted after saving.
            If Me.Tag = "NEU" Then
                aGFALL_VTL.Load_GFALL_VTL_Liste(" TOP 1 ", "WHERE GFVgfnummer = " & CLng(TxtGFgfnummer.Value), True)
                If TxtGFkvertragsnr.Value > 0 And Not txtGFAart.Text = "EK" Then
                    If aGFALL_VTL.Count_GFALL_VTL = 0 Then
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Geschäftsfall besitzt keinen Verteiler", Me.ParentForm.Text, MessageBoxButtons.OK)
                        Exit Sub
                    End If
                End If
            End If

            ' An existing case can never be saved without at least one distribution row.
            If Me.Tag = "UPD" Then
                aGFALL_VTL.Load_GFALL_VTL_Liste(" TOP 1 ", "WHERE GFVgfnummer = " & CLng(TxtGFgfnummer.Value), True)
                If aGFALL_VTL.Count_GFALL_VTL = 0 Then
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Geschäftsfall besitzt keinen Verteiler", Me.ParentForm.Text, MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If

#Region "selbstnachführung im dokument"
            ' In update mode, a changed "on behalf of" user on a document whose file type begins
            ' with "doc" needs confirmation. Cancel stops the save; OK stores the new user as the
            ' baseline and regenerates the document through cmdExecute_Click before the record is
            ' saved.
            If Me.Tag = "UPD" And BenutzerFürOriginal <> xxxFUERbenutzer.Text And aGFALL.GFfiletype.StartsWith("doc") Then
                rC = MsgBox("Das Datenfeld » Im Namen von « wurde geändert." & vbNewLine & "Das Dokument muss aktualisiert werden", MsgBoxStyle.OkCancel, "Hinweis")
                If rC = vbCancel Then       ' Cancel
                    Exit Sub
                End If
                BenutzerFürOriginal = xxxFUERbenutzer.Text
                cmdExecute_Click(sender, e)
            End If
#End Region

            ' A template is certain to be selected here, because a missing one produced an error
            ' earlier. For the email template (5) the save stops when the Outlook check fails.
            If TxtGFgfvorlagenr.SelectedItem.DataValue = 5 Then         ' 5 = Email
                kzMail = True
                If Not syFunktionen.CHeckOutlook(False) Then
                    Exit Sub
                End If
            End If

            ' The form values overwrite the loaded record field by field.
            aGFALL.GFgfnummer = TxtGFgfnummer.Value
            aGFALL.GFprojektnr = TxtGFprojektnr.Value
            aGFALL.GFgfvorlagenr = TxtGFgfvorlagenr.Value
            aGFALL.GFkvertragsnr = TxtGFkvertragsnr.Value
            aGFALL.GFwvertragsnr = TxtGFwvertragsnr.Value
            aGFALL.GFmvertragsnr = txtGFmvertragsnr.Value
            aGFALL.GFerposnr = txtGFerposnr.Value
            aGFALL.GFeinheitennr = TxtGFeinheitennr.Value
            aGFALL.GFbezeichnung = TxtGFbezeichnung.Value
            aGFALL.GFbemerkung = TxtGFbemerkung.Value
            aGFALL.GFdatum = TxtGFdatum.Value
            aGFALL.GFmangelId = txtGFmangelId.Value
            aGFALL.GFbenutzerFuer = xxxFUERbenutzer.Text
            ' GFvbez is refreshed only while the template combo is enabled; otherwise the stored
            ' text is kept.
            If TxtGFgfvorlagenr.Enabled Then
                aGFALL.GFvbez = TxtGFgfvorlagenr.SelectedItem.DisplayText
            End If
            aGFALL.GFloek = TxtGFloek.Value
            aGFALL.GFwvdatum = TxtGFwvdatum.Value
            aGFALL.GFsortierung = TxtGFsortierung.SelectedItem.DataValue
            ' An empty category is saved as Nothing, while an empty class or confidentiality level
            ' defaults to "0".
            If Me.txtGFkategorie.SelectedItem IsNot Nothing Then
                aGFALL.GFkategorie = txtGFkategorie.SelectedItem.DataValue
            Else
                aGFALL.GFkategorie = Nothing
            End If
            If Me.txtGFklasse.SelectedItem IsNot Nothing Then
                aGFALL.GFklasse = txtGFklasse.SelectedItem.DataValue
            Else
                aGFALL.GFklasse = "0"
            End If
            If Me.txtGFvertraulich.SelectedItem IsNot Nothing Then
                aGFALL.GFvertraulich = txtGFvertraulich.SelectedItem.DataValue
            Else
                aGFALL.GFvertraulich = "0"
            End If
            ' The status is always reset to an empty string, and the change date is overwritten
            ' only when the form shows one.
            aGFALL.GFstatus = ""
            If Not TxtGFaeda.Text = "" Then
                aGFALL.GFaeda = TxtGFaeda.Text
            End If
            aGFALL.GFAart = txtGFAart.Text
            aGFALL.GFAvorlage = txtGFAvorlage.Text
            aGFALL.GFApgm = txtGFApgm.Text
            aGFALL.GFAstoreid = txtGFAstoreid.Value
            aGFALL.GFAjournal = txtGFAjournal.Value

            ' A failed update leaves the form open. On success xClose is cleared.
            If aGFALL.Update_GFALL(aGFALL) Then
                ' gespeichert!
                xClose = False
            Else
                Exit Sub
            End If

            ' Only a new case whose follow-up date is later than 1 Jan 1900 gets a follow-up entry
            ' created through cmdWVcreate_Click.
            If Me.Tag = "NEU" And Me.TxtGFwvdatum.Value > #1/1/1900# Then
                cmdWVcreate_Click(sender, e)
            End If


            ' A new purchase contract case of type "EK" gets one row for each nonzero buyer
            ' address: KVKadnr always, then KVKadnr2 and KVKadnr3. One object is refilled and
            ' inserted each time. GFVkopie is -1 on the first two rows only when a third buyer
            ' exists, and 0 on the third row. For example, buyers 101, 0 and 303 give row 101 with
            ' -1 and row 303 with 0.
            If Me.Tag = "NEU" Then

                ' Kaufvertrag Käufer
                If TxtGFkvertragsnr.Value > 0 And txtGFAart.Value = "EK" Then
                    Dim aGFALL_VTL1 = New GFALL_VTL
                    Dim aKaeuferAdresse = New Adresse_lesen(aKVERTRAG.KVKadnr)
                    aGFALL_VTL1.GFVgfnummer = TxtGFgfnummer.Value
                    aGFALL_VTL1.GFVadnr = aKaeuferAdresse.aaAdnr
                    aGFALL_VTL1.GFVprojektnr = TxtGFprojektnr.Value
                    aGFALL_VTL1.GFVkvertragsnr = TxtGFkvertragsnr.Value
                    aGFALL_VTL1.GFVzuskennz = "P"
                    ' The sort key is the address's aaSube value.
                    aGFALL_VTL1.GFVsort = aKaeuferAdresse.aaSube
                    aGFALL_VTL1.GFVkopie = 0
                    If aKVERTRAG.KVKadnr3 > 0 Then
                        aGFALL_VTL1.GFVkopie = -1
                    End If
                    aGFALL_VTL1.GFVkaeufer = 1
                    aGFALL_VTL1.Insert_GFALL_VTL_nocheck(aGFALL_VTL1)

                    If aKVERTRAG.KVKadnr2 <> 0 Then
                        aKaeuferAdresse = New Adresse_lesen(aKVERTRAG.KVKadnr2)
                        aGFALL_VTL1.GFVgfnummer = TxtGFgfnummer.Value
                        aGFALL_VTL1.GFVadnr = aKaeuferAdresse.aaAdnr
                        aGFALL_VTL1.GFVprojektnr = TxtGFprojektnr.Value
                        aGFALL_VTL1.GFVkvertragsnr = TxtGFkvertragsnr.Value
                        aGFALL_VTL1.GFVzuskennz = "P"
                        aGFALL_VTL1.GFVsort = aKaeuferAdresse.aaSube
                        aGFALL_VTL1.GFVkaeufer = 1
                        aGFALL_VTL1.GFVkopie = 0
                        If aKVERTRAG.KVKadnr3 > 0 Then
                            aGFALL_VTL1.GFVkopie = -1
                        End If

                        aGFALL_VTL1.Insert_GFALL_VTL_nocheck(aGFALL_VTL1)
                    End If

                    If aKVERTRAG.KVKadnr3 <> 0 Then
                        aKaeuferAdresse = New Adresse_lesen(aKVERTRAG.KVKadnr3)
                        aGFALL_VTL1.GFVgfnummer = TxtGFgfnummer.Value
                        aGFALL_VTL1.GFVadnr = aKaeuferAdresse.aaAdnr
                        aGFALL_VTL1.GFVprojektnr = TxtGFprojektnr.Value
                        aGFALL_VTL1.GFVkvertragsnr = TxtGFkvertragsnr.Value
                        aGFALL_VTL1.GFVzuskennz = "P"
                        aGFALL_VTL1.GFVsort = aKaeuferAdresse.aaSube
                        aGFALL_VTL1.GFVkaeufer = 1
                        aGFALL_VTL1.GFVkopie = 0

                        aGFALL_VTL1.Insert_GFALL_VTL_nocheck(aGFALL_VTL1)
                    End If
                End If

                ' A works contract case without an invoice position gets one row for the
                ' contractor address. Its zuskennz comes from the address, not the fixed "P" used
                ' for buyers.
                If TxtGFwvertragsnr.Value > 0 And txtGFerposnr.Value = 0 Then
                    Dim aGFALL_VTL1 = New GFALL_VTL
                    Dim xWvAdnr = WVERTRAG.GetF_WVadnr(TxtGFwvertragsnr.Value)
                    Dim aAdresse = New Adresse_lesen(xWvAdnr)
                    aGFALL_VTL1.GFVgfnummer = TxtGFgfnummer.Value
                    aGFALL_VTL1.GFVadnr = xWvAdnr
                    aGFALL_VTL1.GFVprojektnr = TxtGFprojektnr.Value
                    aGFALL_VTL1.GFVzuskennz = aAdresse.aaZuskennz
                    aGFALL_VTL1.GFVsort = aAdresse.aaSube
                    aGFALL_VTL1.GFVkopie = 0
                    aGFALL_VTL1.Insert_GFALL_VTL_nocheck(aGFALL_VTL1)
                End If

                ' Runs the saved case, then reads the global flags. gEXIT or GFemail jumps to
                ' Ende, which deletes the case completely. gOK False reloads the record to show
                ' the new change date and keeps the form open.
                GFALL_durchführen(TxtGFgfnummer.Value)
                If gEXIT = True Then
                    GoTo Ende
                End If
                If GFemail = True Then
                    GoTo Ende
                End If
                If gOK = False Then
                    aGFALL = aGFALL.Read_GFALL(TxtGFgfnummer.Value)
                    Me.TxtGFaeda.Text = aGFALL.GFaeda
                    Exit Sub
                End If
            End If

            ' On success the caller reads "ok" from gCmdRC, and disposing the parent closes the
            ' host.
            gCmdRC = "ok"
            Me.Parent.Dispose()
            Exit Sub

' This removes every trace of the case number: the Geschäftsfall_löschen call plus GFALL, its
' distribution, GFALL_MG, document links and follow-ups. It is the same sequence cmdExit_Click
' uses for new cases, and it reports "exit" to the caller.
Ende:

            A_BO.Geschäftsfall_löschen(CLng(Me.TxtGFgfnummer.Text), 0)

            A_BO.Delete_ALL("GFALL", "GFgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & CLng(Me.TxtGFgfnummer.Text))

            gCmdRC = "exit"
            Me.Parent.Dispose()

        Catch ex As Exception
            ' Any exception is only shown with its full text. Rows already written stay stored,
            ' and the form stays open.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in GFALL_cmdOK_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Canceling a new case deletes everything stored under its number, the same way Ende does. In
    ''' update mode the stored data is left untouched, and both modes report "exit" and close the
    ''' host.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        xClose = False
        If Me.Tag = "NEU" Then
            A_BO.Geschäftsfall_löschen(CLng(Me.TxtGFgfnummer.Text), 0)

            A_BO.Delete_ALL("GFALL", "GFgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("GFALL_VTL", "GFVgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("GFALL_MG", "GFMgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("DOK_GF", "DGFgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
            A_BO.Delete_ALL("WIEDERVORLAGE", "TMNgfnummer = " & CLng(Me.TxtGFgfnummer.Text))
        End If

        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    ''' <summary>
    ''' Runs the case without saving the form fields. If GFALL_durchführen set a document path, that
    ''' file is opened for viewing under a wait cursor. Clearing GFdokument afterwards keeps the
    ''' next call from reopening the same file.
    ''' </summary>
    Private Sub cmdExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExecute.Click
        xClose = False
        GFALL_durchführen(TxtGFgfnummer.Value)
        If GFdokument <> "" Then
            Cursor = Cursors.WaitCursor
            syFunktionen.P_OpenFile(GFdokument, "VIEW")
            Cursor = Cursors.Default
        End If
        GFdokument = ""

    End Sub

End Class
