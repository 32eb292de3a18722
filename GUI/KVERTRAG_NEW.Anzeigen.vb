' Sets up a user control for entering a new contract for a given address and project number, and
' routes its toolbar commands. The show method loads the project record and checks the user's
' security level for "KVERTRAG". At level "0" or "1" it stops before any field is filled.
' Otherwise it takes a record from the event arguments, draws a new record ID, fills dropdowns
' from code tables and copies project defaults such as payment plan and bank data. Country version
' and program options then decide which fields and tabs are shown. The toolbar handler reads the
' level stored in gSec and allows updates only at level "2".
Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    Public Sub KVERTRAG_NEW_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lKVKadnr As Long, ByVal lKVKprojektnr As Long)

        ' Any runtime error below jumps to the handler at the end, which shows the error number
        ' and text, and the remaining setup steps are skipped.
        On Error GoTo Err_Renamed
        KVERTRAG_NEW_colors()

        ' The project record supplies the country version, header text, payment plan and bank
        ' defaults used further down.
        rPJ = rPJ.Read_PROJEKT(lKVKprojektnr)
        Länderversion = rPJ.PJland

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG")

        ' Levels "0" and "1" both leave before the fields are filled, so the control stays empty
        ' for these users.
        Select Case gSec
            Case "0" 'keine Berechtigung
                Exit Sub
            Case "1" 'nur Anzeige
                Exit Sub
        End Select
        ' e is assigned to a KVERTRAG_Args variable, so arguments of another type fail here and
        ' reach the error handler.
        Dim Args As KVERTRAG_Args = e
        rKVK = Args.KVERTRAG_Get()

        ' Tag "NEU" marks the control as holding a contract that has not been stored yet.
        Me.Tag = "NEU"

        lblHeader.Text = rPJ.PJname

        ' A fresh contract number is drawn and locked so the user cannot edit it.
        txtKVKvertragsnr.Text = GBO.A_BO.GetNewRecordID("KVK")
        txtKVKvertragsnr.Enabled = False
        txtKVKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtKVKadnr.Text = lKVKadnr
        txtKVKadnr2.Text = 0
        txtKVKadnr3.Text = 0

        txtprojektnr.Text = lKVKprojektnr

        txtKVKvertragsart.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAGSART", "A")
        txtKVKvertragsart.Text = "1"
        txtKVKvertragsart.Enabled = False
        txtKVKvertragsart.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtKVKdatum.Text = CStr(Date.MinValue)
        txtKVKvorlagenr.DataSource = GBO.A_BO.LadeDokvl(txtprojektnr.Value, "KV")
        txtKVKvorlagenr.SelectedIndex = 0

        txtKVKzpname.DataSource = GBO.A_BO.LadeZahlpläne("KV", Länderversion, False)
        ' A payment plan of a single blank counts as unset, so the first entry of the list is
        ' chosen instead.
        If rPJ.PJzahlplan <> " " Then
            txtKVKzpname.Text = rPJ.PJzahlplan
        Else
            txtKVKzpname.SelectedIndex = 0
        End If

        txtKVKsteuertyp.DataSource = GBO.A_BO.LadeCodetabelle("STEUERTYP", "A")
        txtKVKsteuertyp.Text = "1"

        txtKVKanleger.Text = "0"

        txtKVKwbf.Text = "N"
        txtKVKgarantie.Text = "N"
        txtKVKchkbefr.Text = "N"

        txtKVKgueterstand.DataSource = GBO.A_BO.LadeCodetabelle("GÜTERSTAND", "A")
        ' For version "IT" the list is replaced by the Italian table, and the start value "0" is
        ' set after either load.
        If Länderversion = "IT" Then
            txtKVKgueterstand.DataSource = GBO.A_BO.LadeCodetabelle("GÜTERSTAND_IT", "A")
        End If
        txtKVKgueterstand.Text = "0"

        txtKVKfreikonv.DataSource = GBO.A_BO.LadeCodetabelle("BINDUNG", "A")
        txtKVKfreikonv.Text = "0"

        txtKVKverkaeufer.DataSource = GBO.A_BO.LadeCodetabelle("VERKÄUFER", "A")
        txtKVKverkaeufer.Text = "0"

        txtKVKpauschRG.Value = "0"

        txtKVKmwstproz.Text = 0
        txtKVKbesonderes.Text = Nothing

        txtKVKthbankbez.Text = rPJ.PJbankTH
        txtKVKthbic.Text = rPJ.PJbankbicTH
        txtKVKthiban.Text = rPJ.PJbankibanTH
        txtKVKthkontobez.Text = rPJ.PJbankWortlautTH

        txtKVKaeda.Text = Nothing
        txtKVKaeuser.Text = VELLENIA.syKonstanten.gWinUser
        txtKVKerda.Text = Nothing
        txtKVKeruser.Text = VELLENIA.syKonstanten.gWinUser

        txtprojektnr.Enabled = False
        txtprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtprojektnr.ButtonsRight.Clear()

        txtprojektnr2.Value = txtprojektnr.Value
        txtprojektnr2.Enabled = False
        txtprojektnr2.Appearance = VELLENIA.syKonstanten.gAppDisabled
        txtprojektnr2.ButtonsRight.Clear()
        txtPJNAME.Text = rPJ.PJname
        txtPJNAME2.Text = rPJ.PJname

        Call Einheiten_aktualisieren()

        ' When option PARVK1.x5 is "N", the seller field is hidden but keeps its value "0".
        If GBO.Programmoptionen.PARVK1.x5 = "N" Then
            lblKVKverkaeufer.Visible = False
            txtKVKverkaeufer.Visible = False
        End If

        ' The numeric code for the project's second country overwrites the "0" set earlier, and a
        ' result of 0 hides the field and its three labels.
        txtKVKpauschRG.Value = GBO.A_BO.LadeCodeNum1("VERKAUFSSTEUERUNG", rPJ.PJland2)

        If txtKVKpauschRG.Value = 0 Then
            txtKVKpauschRG.Visible = False
            lblKVKpauschRG.Visible = False
            lblKVKpauschRG2.Visible = False
            lblKVKpauschRG3.Visible = False
        End If

        ' Both "IT" and "I" count here: three yes/no fields are hidden, the VAT field moves to x
        ' 9/176 at y 188, and the grid becomes 340 high instead of 390.
        If Länderversion = "IT" Or Länderversion = "I" Then
            lblKVKwbf.Visible = False
            txtKVKwbf.Visible = False
            lblKVKgarantie.Visible = False
            txtKVKgarantie.Visible = False
            lblKVKchkbefr.Visible = False
            txtKVKchkbefr.Visible = False
            lblKVKmwstproz.Location = New Point(9, 188)
            lblKVKmwstproz.Visible = True
            lblKVKmwstproz.Text = VELLENIA.syKonstanten.gMwStText & " %"

            txtKVKmwstproz.Location = New Point(176, 188)
            txtKVKmwstproz.Visible = True

            lblKVKgueterstand.Visible = True
            txtKVKgueterstand.Visible = True

            lblKVKfreikonv.Visible = True
            txtKVKfreikonv.Visible = True

            UltraGrid1.Size = New Size(692, 340)
        Else
            UltraGrid1.Size = New Size(692, 390)
        End If

        ' Tabs KVB and SNU are hidden unless these options are "J"; the German branch below shows
        ' them again regardless.
        If GBO.Programmoptionen.PARVK6.x3 <> "J" Then TabControl.Tabs("KVB").Visible = False
        If GBO.Programmoptionen.PARVK6.x4 <> "J" Then TabControl.Tabs("SNU").Visible = False

        ' Both "DE" and "D" count here; the WEK tab is shown only in this branch, and the new
        ' contract number is passed to Kvertrag_ad_LST2.
        If Länderversion = "DE" Or Länderversion = "D" Then
            lblKVKwbf.Visible = False
            txtKVKwbf.Visible = False
            lblKVKgarantie.Visible = False
            txtKVKgarantie.Visible = False
            lblKVKchkbefr.Visible = False
            txtKVKchkbefr.Visible = False
            lblKVKmwstproz.Location = New Point(9, 188)
            lblKVKmwstproz.Visible = True

            txtKVKmwstproz.Location = New Point(176, 188)
            txtKVKmwstproz.Visible = True

            lblKVKgueterstand.Visible = True
            txtKVKgueterstand.Visible = True

            TabControl.Tabs("KVB").Visible = True
            TabControl.Tabs("SNU").Visible = True
            TabControl.Tabs("WEK").Visible = True

            Kvertrag_ad_LST2.Kvertrag_ad_LST_show(CLng(txtKVKvertragsnr.Value))
        Else
            TabControl.Tabs("WEK").Visible = False
        End If

        TabControl.Tabs("KVK").Active = True
        TabControl.Tabs("KVK").Selected = True

        ' Option PARVK6.x6 "P" locks the four bank fields, so the project values copied above
        ' cannot be changed.
        If GBO.Programmoptionen.PARVK6.x6 = "P" Then
            txtKVKthbankbez.Enabled = False
            txtKVKthbankbez.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtKVKthbic.Enabled = False
            txtKVKthbic.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtKVKthiban.Enabled = False
            txtKVKthiban.Appearance = VELLENIA.syKonstanten.gAppDisabled

            txtKVKthkontobez.Enabled = False
            txtKVKthkontobez.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        Exit Sub

Err_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in KVERTRAG_NEW_show")
    End Sub

    ''' <summary>
    ''' Applies shared appearance settings to the header, tabs and bottom group, and is called first
    ''' in the show method.
    ''' </summary>
    Private Sub KVERTRAG_NEW_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    ''' <summary>
    ''' Only the keys "Ändern" and "Spalten" are handled, and other keys do nothing.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo Err_Renamed

        Select Case e.Tool.Key
            Case "Ändern"
                ' Saving needs level "2", read from the gSec value that the show method stored.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Spalten"
                ' Opens the column chooser for UltraGrid1, with the parent form as its owner.
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
        End Select

        Exit Sub

Err_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

End Class
