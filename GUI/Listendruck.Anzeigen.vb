' Sets up and validates a list-printing dialog. Listendruck_show stores the caller's list area and
' project, address and contract numbers in fields, then fills the list, output, printer and
' selection controls. cmdOK_Click checks only the selection inputs whose Sel/Inp flags are both
' set, then passes the chosen list row to Print_Crystal. The editor-button handlers open lookup
' dialogs and copy their results into the selection fields. Listendruck_show must run before OK,
' because OK indexes lDl, and gCmdRC tells the hosting form whether the user printed ("ok") or
' cancelled ("exit").
Imports GBO
Imports VELLENIA
Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl



    Public Sub Listendruck_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal nListBereich As String, Optional ByVal nProjektnr As Long = 0, Optional ByVal nAdnr As Long = 0, Optional ByVal nKvertragsnr As Long = 0)

        lListbereich = nListBereich
        lProjektnr = nProjektnr
        lAdnr = nAdnr
        lKVertragsnr = nKvertragsnr
        lstMIVILOR.Clear()

        ' The caller's values above are stored before error trapping starts, so they survive a
        ' failure; any error from here on jumps to L0 and is only reported in a message box.
        On Error GoTo L0

        Call Listendruck_colors()

        ' The printer list is fetched once and then reused on later calls, as long as the cached
        ' table still has rows.
        If UserPrinters.Rows.Count = 0 Then
            UserPrinters = syFunktionen.GetPrinters(UserDefaultPrinter)
        End If
        Me.Tag = "NEU"
        lblHeader.Text = "Listendruck"
        lDl = A_BO.LadeDrucklisten(nListBereich)
        txtListe.DataSource = lDl
        txtListe.SelectedIndex = 0
        txtAusgabe.SelectedIndex = 0
        ' Output starts as screen, so the copies and printer controls start hidden; BringToFront
        ' keeps them above overlapping controls whenever they are made visible.
        txtAusgabe.Value = "Bildschirm"
        txtDrucker.DataSource = UserPrinters
        txtDrucker.Text = A_BO.gUSR.USRdrucker
        txtCopies.Value = 0
        LblCopies.Visible = False
        txtCopies.Visible = False
        LblDrucker.Visible = False
        txtDrucker.Visible = False
        LblCopies.BringToFront()
        txtCopies.BringToFront()
        LblDrucker.BringToFront()
        txtDrucker.BringToFront()

        ' Only with project security "2" and a user whose USRbersystem is not "2" is the
        ' user-restricted area list used. For example, security "2" with USRbersystem "1" gives
        ' LadeCodetabelle_BEREICH("USR"), while security "1" always gives the full BEREICH table.
        If gProjektSicherheit <> "2" Or (gProjektSicherheit = "2" And A_BO.gUSR.USRbersystem = "2") Then
            txtSelBereich.DataSource = A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            txtSelBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("USR")
        End If
        txtSelBereich.SelectedIndex = 0

        txtSelProjektnr.Value = 0
        ' The passed project number is only taken over when SelProjektnr is 1; otherwise the field
        ' stays 0 and the name lookup below runs for 0.
        If SelProjektnr = 1 Then txtSelProjektnr.Value = lProjektnr
        txtPJNAME.Text = PROJEKT.GetF_PJname(CType(txtSelProjektnr.Value, Long))
        txtSelKvertragsnr.Value = lKVertragsnr
        txtSUBEkv.Text = KVERTRAG.GetF_Käufer(CType(txtSelKvertragsnr.Value, Long))
        txtSelBrutto.Text = "Brutto"
        txtSELzustaendig.Text = gWinUser


        ' "Alle" and "L" are always offered; options "1" to "3" appear only where the matching
        ' PARPJA text is non-empty.
        txtSelPJAselect.Items.Clear()
        txtSelPJAselect.Items.Add("Alle", "Alle")
        txtSelPJAselect.Items.Add("L", "Kennzeichen Listendruck")
        If Len(Programmoptionen.PARPJA.x1) > 0 Then txtSelPJAselect.Items.Add("1", Programmoptionen.PARPJA.x1)
        If Len(Programmoptionen.PARPJA.x2) > 0 Then txtSelPJAselect.Items.Add("2", Programmoptionen.PARPJA.x2)
        If Len(Programmoptionen.PARPJA.x3) > 0 Then txtSelPJAselect.Items.Add("3", Programmoptionen.PARPJA.x3)
        txtSelPJAselect.SelectedIndex = 0
        txtSelPJAselect2.SelectedIndex = 0

        ' Trades are only loaded when a project was passed; OK falls back to index 0 if nothing is
        ' selected.
        If lProjektnr > 0 Then txtSelGewerk.DataSource = A_BO.LadeMängelGewerke(lProjektnr)
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Listendruck_show")
    End Sub

    Private Sub Listendruck_colors()

        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' sFehler starts as Nothing, whose Len is 0, so only the first failing field receives
        ' focus while every failure is still collected.
        Dim sFehler As String
        If SelProjektnr = 1 And InpProjektnr = 1 Then
            txtPJNAME.Text = PROJEKT.GetF_PJname(CType(txtSelProjektnr.Value, Long))
            If Len(txtPJNAME.Text) = 0 Then
                If Len(sFehler) = 0 Then txtSelProjektnr.Focus()
                sFehler = sFehler & "- Projekt ist ungülig" & vbCrLf
            End If
            ' The project record is re-read on every OK; a missing record is replaced by an empty
            ' PROJEKT so the PJlogo access below cannot hit Nothing.
            rPJ = rPJ.Read_PROJEKT(CType(txtSelProjektnr.Value, Long))
            If IsNothing(rPJ) Then rPJ = New PROJEKT
        End If

        If SelEinheitennr = True And InpEinheitennr = True Then
            If Len(txtSelEinheitennr.Text) = 0 Then
                If Len(sFehler) = 0 Then txtSelEinheitennr.Focus()
                sFehler = sFehler & "- Einheit fehlt" & vbCrLf
            End If
        End If


        If SelAdressnr = True And InpAdressnr = True Then
            txtSUBE.Text = ADRESSE.GetF_ADsube(CType(txtSelAdressnr.Value, Long), False)
            If Len(txtSUBE.Text) = 0 Then
                If Len(sFehler) = 0 Then txtSelAdressnr.Focus()
                sFehler = sFehler & "- Adressnummer ist ungülig" & vbCrLf
            End If
        End If

        If SelKVertragsnr = 1 And InpKVertragsnr = 1 Then
            txtSUBEkv.Text = KVERTRAG.GetF_Käufer(CType(txtSelKvertragsnr.Value, Long))
            If Len(txtSUBEkv.Text) = 0 Then
                If Len(sFehler) = 0 Then txtSelKvertragsnr.Focus()
                sFehler = sFehler & "- Kaufvertrag ist ungülig" & vbCrLf
            End If
        End If

        If SelMonat = True And InpMonat = True Then
            If txtSelMonat.Value = Nothing Then
                If Len(sFehler) = 0 Then txtSelMonat.Focus()
                sFehler = sFehler & "- Monat muss eingegeben werden" & vbCrLf
            End If
        End If

        If SelZuständig = True And InpZuständig = True Then
            If txtSELzustaendig.Value = Nothing Then
                If Len(sFehler) = 0 Then txtSELzustaendig.Focus()
                sFehler = sFehler & "- Eingabe erforderlich" & vbCrLf
            End If
        End If
        ' The area is required only when its control is visible and SelProjektnr is 4; "0" counts
        ' as no selection.
        If txtSelBereich.Visible And SelProjektnr = 4 And txtSelBereich.Value = "0" Then
            If Len(sFehler) = 0 Then txtSelBereich.Focus()
            sFehler = sFehler & "- Eingabe erforderlich" & vbCrLf
        End If

        If Len(sFehler) > 0 Then
            sFehler = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & sFehler
            MsgBox(sFehler, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
        Else
            ' E-mail output is abandoned silently if the Outlook check fails; the cursor and
            ' gCmdRC are not yet changed at that point.
            If txtAusgabe.SelectedItem.DataValue = "eMail" Then
                If syFunktionen.CHeckOutlook(False) = False Then
                    Exit Sub
                End If
            End If
            If txtSelGewerk.SelectedItem Is Nothing Then
                txtSelGewerk.SelectedIndex = 0
            End If

            Me.Cursor = Cursors.WaitCursor
            gCmdRC = "ok"
            ' A project logo, if present, is passed as the last argument; otherwise CodeNum1 of
            ' the chosen list row is passed, formatted without decimals (3 becomes "3").
            If Len(rPJ.PJlogo) > 0 Then
                Call Print_Crystal(sender, e, lDl.Rows(txtListe.SelectedIndex).Item("Codetext"), lDl.Rows(txtListe.SelectedIndex).Item("Codetext2"), rPJ.PJlogo)
            Else
                Call Print_Crystal(sender, e, lDl.Rows(txtListe.SelectedIndex).Item("Codetext"), lDl.Rows(txtListe.SelectedIndex).Item("Codetext2"), Format(lDl.Rows(txtListe.SelectedIndex).Item("CodeNum1"), "0"))
            End If


            Me.Cursor = Cursors.Default
            ' Screen output keeps the dialog open for another run and clears the shared x*
            ' selection strings; every other output closes the host.
            If txtAusgabe.Text = "Bildschirm" Then
                xTitel = ""
                xSelect = ""
                xWhere = ""
                xDatVon = ""
                xDatBis = ""
                xSeldatum = ""
            Else
                Me.Cursor = Cursors.Default
                gCmdRC = "ok"
                Me.Parent.Dispose()
            End If
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' "exit" lets the caller tell a cancel apart from a finished print.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub txtSelAdressnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSelAdressnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' The selection is read from the dialog's properties right after construction; a non-empty
        ' name (Len converted to True) means something was chosen.
        Dim dummy As New GUI.Adresse_SEL_ADsube_show
        If Len(dummy.ErgADsube) Then
            txtSelAdressnr.Text = dummy.ErgADadnr
            txtSUBE.Text = dummy.ErgADsube
        End If
    End Sub

    Private Sub txtSelProjektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSelProjektnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim dummy As New GUI.Projekt_SEL_PJname_show
        If Len(dummy.ErgPJname) Then
            txtSelProjektnr.Text = dummy.ErgPJprojektnr
            txtPJNAME.Text = dummy.ErgPJname
            ' Picking a project also reloads rPJ and the trade list for that project and selects
            ' its first trade.
            rPJ = rPJ.Read_PROJEKT(dummy.ErgPJprojektnr)
            txtSelGewerk.DataSource = A_BO.LadeMängelGewerke(rPJ.PJprojektnr)
            txtSelGewerk.SelectedIndex = 0

        End If
    End Sub

    Private Sub txtSelEinheitennr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSelEinheitennr.EditorButtonClick
        ' Units can only be looked up within a project, so a zero project number stops here.
        If txtSelProjektnr.Value = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden.", , "Einheit auswählen")
            Exit Sub
        End If
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim dummy As New GUI.Top_SEL_TOPprojektnr_show(txtSelProjektnr.Value, "", "")
        If Len(dummy.ErgTOPeinheitennr) Then txtSelEinheitennr.Text = dummy.ErgTOPeinheitennr
    End Sub

    Private Sub txtSelKvertragsnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSelKvertragsnr.EditorButtonClick
        ' Without a project, the user is first asked for one; cancelling that lookup aborts the
        ' contract lookup as well.
        If txtSelProjektnr.Value = 0 Then
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim dummy As New GUI.Projekt_SEL_PJname_show
            If Len(dummy.ErgPJname) Then
                txtSelProjektnr.Text = dummy.ErgPJprojektnr
                txtPJNAME.Text = dummy.ErgPJname
            Else
                Exit Sub
            End If
        End If
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim dummy2 As New GUI.Kvertrag_SEL_KVKvertragsnr_show(txtSelProjektnr.Value)
        ' A non-zero contract number counts as a selection; 0 converts to False and leaves the
        ' fields unchanged.
        If dummy2.ErgKVKvertragsnr Then
            txtSelKvertragsnr.Value = dummy2.ErgKVKvertragsnr
            txtSUBEkv.Text = dummy2.ErgXXXKäufer
        End If
    End Sub


    Private Sub txtSelMvertragsnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSelMvertragsnr.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' A hidden project field is reset to 0 so a stale project number does not restrict the
        ' rental contract lookup.
        If txtSelProjektnr.Visible = False Then
            txtSelProjektnr.Value = 0
        End If
        Dim dummy2 As New GUI.Mvertrag_SEL_MVKvertragsnr_show(txtSelProjektnr.Value)
        If dummy2.ErgMVKvertragsnr Then
            txtSelMvertragsnr.Value = dummy2.ErgMVKvertragsnr
            ' The tenant name goes into the same display field used for the buyer of a purchase
            ' contract.
            txtSUBEkv.Text = dummy2.ErgXXXMieter
        End If
    End Sub
    Private Sub txtSELzustaendig_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSELzustaendig.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim dummy As New GUI.Benutzer_SEL_USRname_show("")
        ' The user lookup is opened with an empty argument; only a non-empty returned user name
        ' replaces the responsible-person field.
        If Len(dummy.ErgUSRbenutzer) Then txtSELzustaendig.Text = dummy.ErgUSRbenutzer
    End Sub


End Class
