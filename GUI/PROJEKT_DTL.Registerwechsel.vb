Imports GBO
Imports VELLENIA.syKonstanten

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Das Web-Kennzeichen schaltet die Reiter wie beim Anzeigen: Internet mit dem Kennzeichen (oder
    ''' PARPC1.x1), Portal nur mit Immobilienportal (gPgmIP), Portal-2 nur, wenn PARWWY Texte hat.
    ''' </summary>
    Private Sub ChkPJweb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPJweb.CheckedChanged
        ' Internet shows when the web flag is on or PARPC1.x1 sorts above "0" as a string. An
        ' empty x1 sorts below "0" and so counts as off.
        If ChkPJweb.Checked = True Or Programmoptionen.PARPC1.x1 > "0" Then TabControl.Tabs("Internet").Visible = True Else TabControl.Tabs("Internet").Visible = False
        If ChkPJweb.Checked = True And gPgmIP > 0 Then
            ' With the portal program active (gPgmIP > 0), an x1 of exactly "0" hides Internet
            ' again, even though the line above showed it for the checked flag.
            If Programmoptionen.PARPC1.x1 = "0" Then TabControl.Tabs("Internet").Visible = False
            TabControl.Tabs("Portal").Visible = True
            ' Portal-2 appears only when its first label text in PARWWY is filled.
            TabControl.Tabs("Portal-2").Visible = (PARWWY.x1 <> "")
        Else
            ' In every other case both portal tabs are hidden, whatever their earlier state.
            TabControl.Tabs("Portal").Visible = False
            TabControl.Tabs("Portal-2").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Beim Verlassen eines Portal-Reiters gehen seine Eingaben in die Felder, die cmdOK speichert.
    ''' SelectedTab ist hier noch der Reiter, der verlassen wird.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        ' Before any tab has been selected there is no tab being left, so there is nothing to
        ' copy.
        If TabControl.SelectedTab Is Nothing Then Exit Sub
        Select Case TabControl.SelectedTab.Key
            Case "Portal"
                ' cmdOK copies these fields only when Portal is still selected at save time. This
                ' handler covers the case where the user left the tab before saving.
                txtWWtext1.Text = txtWWtext1a.Text
                txtWWtext2.Text = txtWWtext2a.Text
                txtWWtext3.Text = txtWWtext3a.Text
            Case "Portal-2"
                txtWWtext4.Text = txtWWtext4a.Text
                ' Packs the six checkboxes in order into J/N characters. For example, only box 2
                ' checked gives "NJNNNN", the format that the Portal-2 branch below reads back.
                txtWWtext5a.Text = IIf(chkWWindiv1.Checked = True, "J", "N") & IIf(chkWWindiv2.Checked = True, "J", "N") & IIf(chkWWindiv3.Checked = True, "J", "N") & IIf(chkWWindiv4.Checked = True, "J", "N") & IIf(chkWWindiv5.Checked = True, "J", "N") & IIf(chkWWindiv6.Checked = True, "J", "N")
                txtWWtext5.Text = txtWWtext5a.Text
        End Select
    End Sub

    ''' <summary>
    ''' Jeder Reiter lädt seine Daten beim ersten Aufruf (Tabdata...), die Planung bei jedem. Der Knopf
    ''' "alle Benutzer" gehört zu den Berechtigungen.
    ''' </summary>
    Private Sub TabControl_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TabControl.SelectedTabChanged
        ' This runs before the LoadData check, so the button follows the tab even while loading is
        ' off.
        cmdAllUser.Visible = (e.Tab.Key = "Berechtigungen")
        ' While LoadData is False, no Tabdata flag is set, so each tab still loads on its first
        ' visit after loading is turned on.
        If Not LoadData Then Exit Sub
        Try
            Select Case e.Tab.Key
                Case "Kennzahlen"
                    ' Die Kennzahlen brauchen die Projektart, wie beim Speichern.
                    If Not TabdataWerte And txtPJprojektart.SelectedItem IsNot Nothing Then
                        ' The flag is set only after the calculation, so a missing Projektart or
                        ' an exception leads to another try on the next visit.
                        Werte_berechnen()
                        TabdataWerte = True
                    End If
                Case "Adressen"
                    If Not TabdataPJA Then
                        Projekt_ad_LST_PJAprojektnr2.Projekt_ad_LST_PJAprojektnr_show(txtPJprojektnr.Value)
                        txtSUBEbauherr.Text = ADRESSE.GetF_ADsube(txtPJadbauherr.Value, False)
                        txtSUBEbauleiter.Text = ADRESSE.GetF_ADsube(txtPJadbauleiter.Value, False)
                        txtSUBEenergie.Text = ADRESSE.GetF_ADsube(txtPJadenergie.Value, False)
                        txtSUBEbank.Text = ADRESSE.GetF_ADsube(txtPJadfinbank.Value, False)
                        txtSUBEgas.Text = ADRESSE.GetF_ADsube(txtPJadgas.Value, False)
                        txtSUBEhv.Text = ADRESSE.GetF_ADsube(txtPJadhausverwaltung.Value, False)
                        txtSUBEanwalt.Text = ADRESSE.GetF_ADsube(txtPJadtreuhaender.Value, False)
                        txtSUBEversicherung.Text = ADRESSE.GetF_ADsube(txtPJadversicherung.Value, False)
                    End If
                    ' An exception in the block above skips this line, so the addresses are loaded
                    ' again on the next visit.
                    TabdataPJA = True
                Case "Liquidität"
                    ' Liquidität has no load flag. It reruns the checkbox handler on every visit
                    ' and passes on this event's sender and arguments.
                    chkPJlqbbf_CheckedValueChanged(sender, e)
                Case "Projektfortschritt"
                    If Not TabdataBL Then Baulos_LST_BLprojektnr1.Baulos_LST_BLprojektnr_show(txtPJprojektnr.Value)
                    TabdataBL = True
                Case "Vorlagen"
                    If Not TabdataDVL Then
                        DOKVL_einlesen()
                        ' Each name is looked up only for a number above zero. Otherwise the label
                        ' keeps its current text.
                        If txtPJprojektnrDok.Value > 0 Then txtPJnameDok.Text = PROJEKT.GetF_PJname(txtPJprojektnrDok.Value)
                        If txtPJprojektnrMng.Value > 0 Then txtPJnameMng.Text = PROJEKT.GetF_PJname(txtPJprojektnrMng.Value)
                    End If
                    TabdataDVL = True
                Case "Internet"
                    If Not TabdataWWW Then
                        ' Die Bezeichnungen der fünf Texte stehen im Satz "P" 0 (Programmoptionen).
                        Dim xWWW As New WWW
                        xWWW = xWWW.Read_WWW("P", 0, "*")
                        ' If no record is found, the labels keep their current text. The flag
                        ' below is still set, so no further read is tried.
                        If xWWW IsNot Nothing Then
                            lblWWtext1.Text = xWWW.WWtext1
                            lblWWtext2.Text = xWWW.WWtext2
                            lblWWtext3.Text = xWWW.WWtext3
                            lblWWtext4.Text = xWWW.WWtext4
                            lblWWtext5.Text = xWWW.WWtext5
                        End If
                    End If
                    TabdataWWW = True
                Case "Portal"
                    If Not TabdataPTL Then
                        ' Both lists load once per form, with "B" and "D" as the first argument.
                        pBilder.Dokumente_Immoportale_Load("B", txtPJprojektnr.Value, "")
                        pDokumente.Dokumente_Immoportale_Load("D", txtPJprojektnr.Value, "")
                        txtSUBEwww.Text = ADRESSE.GetF_ADsube(txtWWadnr.Value, False)
                    End If
                    TabdataPTL = True
                Case "Portal-2"
                    ' Die sechs Kennzeichen des Projekts (WWtext5, "J"/"N") tragen die Texte aus PARWWY;
                    ' ein Kennzeichen ohne Text bleibt verborgen.
                    lblWWindiv1.Text = PARWWY.x1
                    ' Portal-2 has no load flag. Labels and checkboxes are rebuilt on every visit
                    ' from txtWWtext5a, which the leaving handler rewrites, so the checkbox state
                    ' carries over between visits.
                    lblWWindiv2.Text = PARWWY.x2
                    lblWWindiv3.Text = PARWWY.x3
                    lblWWindiv4.Text = PARWWY.x4
                    lblWWindiv5.Text = PARWWY.x5
                    lblWWindiv6.Text = PARWWY.x6
                    chkWWindiv1.Visible = (lblWWindiv1.Text <> "")
                    chkWWindiv2.Visible = (lblWWindiv2.Text <> "")
                    chkWWindiv3.Visible = (lblWWindiv3.Text <> "")
                    chkWWindiv4.Visible = (lblWWindiv4.Text <> "")
                    chkWWindiv5.Visible = (lblWWindiv5.Text <> "")
                    chkWWindiv6.Visible = (lblWWindiv6.Text <> "")
                    ' Any value shorter than six characters is replaced completely. For example,
                    ' "JJ" becomes all off. This guard keeps the Substring calls below from
                    ' throwing. Characters after the sixth are ignored.
                    If Len(txtWWtext5a.Text) < 6 Then txtWWtext5a.Text = "NNNNNN"
                    chkWWindiv1.Checked = (txtWWtext5a.Text.Substring(0, 1) = "J")
                    chkWWindiv2.Checked = (txtWWtext5a.Text.Substring(1, 1) = "J")
                    chkWWindiv3.Checked = (txtWWtext5a.Text.Substring(2, 1) = "J")
                    chkWWindiv4.Checked = (txtWWtext5a.Text.Substring(3, 1) = "J")
                    chkWWindiv5.Checked = (txtWWtext5a.Text.Substring(4, 1) = "J")
                    chkWWindiv6.Checked = (txtWWtext5a.Text.Substring(5, 1) = "J")
                Case "Berechtigungen"
                    ' The form's Tag is passed along unchanged. cmdOK reads the same Tag as "NEU"
                    ' or "UPD".
                    If Not TabdataBER Then Projekt_usr_LST_PJUprojektnr2.Projekt_usr_LST_PJUprojektnr_show(txtPJprojektnr.Value, Me.Tag)
                    TabdataBER = True
            End Select
        Catch ex As Exception
            ' Any loading error shows the full exception text. The affected tab's flag stays unset
            ' only when the exception comes before its assignment.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in PROJEKT_DTL TabControl")
        End Try
    End Sub

End Class
