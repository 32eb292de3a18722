' Prepares the new-invoice dialog for a single contract or, when the contract number is 0, for a
' whole project in collective mode. AR_NEW_show first loads the standard options, applies colours
' and checks the user's permission. It then fills the combo boxes and the shared DataTable dT of
' selectable payment dates, taken either from the contract's positions or from the code table for
' the project's country. The grid is bound to dT and printer and copy defaults are set. In
' collective mode KVK_laden fills the contract tab, which is hidden otherwise, and any exception
' ends the setup with a message box.
Option Explicit On
Option Infer On

Imports GBO
Imports GBO.AR
Imports GBO.PROJEKT
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GUI.AR_Args
Imports GBO.Programmoptionen

Imports GBO.KVERTRAG_POS
Imports GBO.KVERTRAG_POSListe

Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Expects e to be an AR_Args; lARKprojektnr is read only when lARKvertragsnr is 0, since the
    ''' contract branch takes the project from the contract record.
    ''' </summary>
    Public Sub AR_NEW_show(ByVal sender As Object, ByVal e As System.EventArgs, ByVal lARKvertragsnr As Long, ByVal lARKprojektnr As Long)
        Dim sDrucker As String = Nothing
        Dim lCount As Integer

        Try

            '###########################################
            '       globale Optionen aus MDB laden
            '###########################################
            Call PARSTD.Code_lesen("*STD", "1")

            '###########################################
            '           Farbgebung des Dialoges
            '###########################################
            Call AR_NEW_colors()

            '###########################################
            '       Userberechtigung überprüfen
            '###########################################
            gSec = A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "AR")
            ' Security levels "0" and "1" leave the dialog unfilled, and every other value
            ' continues.
            Select Case gSec
                Case "0"
                    Exit Sub
                Case "1"
                    ' Access denied :-)
                    Exit Sub
                Case Else

            End Select

            ' An EventArgs of any other type makes CType throw, which lands in the catch block.
            Dim E1 As AR_Args = CType(e, AR_Args)
            mRec = E1.AR_Get()

            Tag = "NEU"

            ' A contract number of 0 selects collective mode; both flags start out equal here.
            SammelFlag = (lARKvertragsnr = 0)
            SammelFlagNeu = (lARKvertragsnr = 0)

            xxxFUERbenutzer.Text = VELLENIA.syKonstanten.gWinUser
            ' The contract record supplies the tax type, and without a record the type defaults to
            ' "1"; that value then filters the ABRUFTYP list below.
            recKVK = recKVK.Read_KVERTRAG(lARKvertragsnr)
            If recKVK IsNot Nothing Then
                Steuertyp = recKVK.KVKsteuertyp
            Else
                Steuertyp = "1"
            End If

            '###########################################
            '          Rest der Steuerelemente laden
            '###########################################
            txtXXXabrufart.DataSource = A_BO.LadeCodetabelle("ABRUFART", "A")
            txtXXXabruftyp.DataSource = A_BO.LadeCodetabelle_ABRUFTYP("ABRUFTYP", Steuertyp, PARVK1.x2, PARVK0.x1)
            txtXXXfaelligkeit.DataSource = A_BO.LadeCodetabelle("FÄLLIGKEIT", "A")
            txtXXXbankverbindung.DataSource = A_BO.LadeCodetabelle("BANKVERBINDUNG", "A")
            txtXXXbankverbindung.SelectedIndex = 0
            txtXXXabrufart.SelectedIndex = 0

            ' The call type selector is hidden when PARVK0.x1 is "2", the same option that is
            ' passed to the ABRUFTYP load above.
            If PARVK0.x1 = "2" Then
                lblXXXabrufart.Visible = False
                txtXXXabrufart.Visible = False
            End If
            txtARKdatum.Value = Now
            ' The default due date comes from the standard options that Code_lesen loaded at the
            ' start, so that call has to run before this line.
            txtXXXfaelligkeit.Text = PARSTD.x2

            If lARKvertragsnr <> 0 Then
                lblHeader.Text = "Neue Rechnung für Vertrag » " & CStr(lARKvertragsnr) & " «"
                ' This branch reads recKVK fields directly, so if no contract record was found the
                ' reference throws and the catch block reports it.
                rPJ = rPJ.Read_PROJEKT(recKVK.KVKprojektnr)
                txtARKvertragsnr.Value = lARKvertragsnr
                txtARKvertragsnr.Enabled = False
                txtARKvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtSUBE1.Text = recKVK._ADsube & vbCrLf & recKVK._ADsube2
                txtARKprojektnr.Value = recKVK.KVKprojektnr
                txtARKprojektnr.Enabled = False
                txtARKprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtPJNAME.Text = PROJEKT.GetF_PJname(recKVK.KVKprojektnr)
                txtXXXbeilagen.Text = recKVK.KVKbesonderes

                ' Clear removes only rows, and columns are added only while the table has none, so
                ' repeated calls reuse the same schema.
                dT.Clear()
                If dT.Columns.Count = 0 Then
                    dT.Columns.Add("Ausw", GetType(Boolean))
                    dT.Columns.Add("Code", GetType(String))
                    dT.Columns.Add("Zahlungstermin", GetType(String))
                    dT.Columns.Add("Code2", GetType(String))
                End If

                ' Loads the contract's payment-date positions using the project's country, which
                ' is why rPJ is read first.
                mKVERTRAG_POSListe.Load_KVERTRAG_POS_Zahlungstermine_Liste(lARKvertragsnr, rPJ.PJland)
                Dim dR As DataRow
                ' With gTHpgm set, the grid label comes from the third text; otherwise from the
                ' first. Code and Code2 are filled the same way in both loops.
                If Not VELLENIA.syKonstanten.gTHpgm Then
                    ' Positions are fetched by 1-based index from 1 to Count; a count of 0 adds no
                    ' rows.
                    For lCount = 1 To CInt(mKVERTRAG_POSListe.Count_KVERTRAG_POS)
                        Dim rKVP As New KVERTRAG_POS
                        rKVP = mKVERTRAG_POSListe.Get_KVERTRAG_POS(lCount)
                        dR = dT.NewRow()
                        dR("Ausw") = False
                        dR("Code") = rKVP.KVPzahlung
                        dR("Zahlungstermin") = rKVP._CTPtxt1
                        dR("Code2") = rKVP._CTPtxt2
                        dT.Rows.Add(dR)
                    Next
                Else
                    For lCount = 1 To CInt(mKVERTRAG_POSListe.Count_KVERTRAG_POS)
                        Dim rKVP As New KVERTRAG_POS
                        rKVP = mKVERTRAG_POSListe.Get_KVERTRAG_POS(lCount)
                        dR = dT.NewRow()
                        dR("Ausw") = False
                        dR("Code") = rKVP.KVPzahlung
                        dR("Zahlungstermin") = rKVP._CTPtxt3
                        dR("Code2") = rKVP._CTPtxt2
                        dT.Rows.Add(dR)
                    Next
                End If

                ' A non-empty contract description is shown highlighted, while an empty one hides
                ' both the field and its label.
                If Len(recKVK.KVKbezeichnung) > 0 Then
                    txtKVKbezeichnung.Text = recKVK.KVKbezeichnung
                    txtKVKbezeichnung.Visible = True
                    lblKVKbezeichnung.Visible = True
                    txtKVKbezeichnung.Appearance.BackColor = Color.LightYellow
                Else
                    txtKVKbezeichnung.Visible = False
                    lblKVKbezeichnung.Visible = False
                End If
            Else
                lblHeader.Text = "Neue Rechnungen für Projekt erstellen"
                rPJ = rPJ.Read_PROJEKT(lARKprojektnr)
                txtARKprojektnr.Enabled = False
                txtARKprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                txtARKprojektnr.Text = CStr(lARKprojektnr)
                txtPJNAME.Text = PROJEKT.GetF_PJname(lARKprojektnr)
                txtARKvertragsnr.Text = CStr(0)
                lblARKvertragsnr.Visible = False
                txtARKvertragsnr.Visible = False

                ' The construction lot selector appears only when the project has at least one
                ' lot.
                txtSELbaulos.DataSource = A_BO.LadeBaulose_alle(lARKprojektnr, False)
                If txtSELbaulos.Items.Count > 0 Then
                    lblSELbaulos.Visible = True
                    lblSELbaulos.BringToFront()
                    txtSELbaulos.Visible = True
                    txtSELbaulos.BringToFront()
                End If

                dT.Clear()
                If dT.Columns.Count = 0 Then
                    dT.Columns.Add("Ausw", GetType(Boolean))
                    dT.Columns.Add("Code", GetType(String))
                    dT.Columns.Add("Zahlungstermin", GetType(String))
                    dT.Columns.Add("Code2", GetType(String))
                End If

                Dim dTcode As New DataTable
                ' In project mode the payment dates come from the ZAHLUNGSTERMIN code table for
                ' the project's country instead of from contract positions.
                dTcode = A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", rPJ.PJland)
                If Not VELLENIA.syKonstanten.gTHpgm Then
                    For Each rCode As DataRow In dTcode.Rows
                        Dim rNeu As DataRow = dT.NewRow()
                        rNeu("Ausw") = False
                        rNeu("Code") = rCode("Code")
                        rNeu("Zahlungstermin") = rCode("CodeText")
                        rNeu("Code2") = rCode("CodeText2")
                        dT.Rows.Add(rNeu)
                    Next
                Else
                    ' In gTHpgm mode, codes with an empty CodeText3 are skipped, so the grid can
                    ' hold fewer rows than the code table.
                    For Each rCode As DataRow In dTcode.Rows
                        If rCode("CodeText3") <> "" Then
                            Dim rNeu As DataRow = dT.NewRow()
                            rNeu("Ausw") = False
                            rNeu("Code") = rCode("Code")
                            rNeu("Zahlungstermin") = rCode("CodeText3")
                            rNeu("Code2") = rCode("CodeText2")
                            dT.Rows.Add(rNeu)
                        End If
                    Next
                End If
                txtKVKbezeichnung.Visible = False
            End If

            ' Both branches set rPJ, so the country version always follows the project in use.
            Länderversion = rPJ.PJland

            UltraGrid1.DataSource = dT
            ' Clearing ActiveRow leaves no payment date preselected, and every Ausw flag starts as
            ' False.
            UltraGrid1.ActiveRow = Nothing
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

            txtDrucker.DataSource = GetPrinters(sDrucker)
            txtDrucker.Text = A_BO.gUSR.USRdrucker
            ' A user without a stored printer gets whatever sDrucker holds after GetPrinters.
            If Len(A_BO.gUSR.USRdrucker) = 0 Then txtDrucker.Text = sDrucker
            txtCopies.Value = PARSTD.z1
            xxxProforma.Value = "N"
            txtXXXabruftyp.SelectedIndex = 0

            ' Only collective mode loads the project's contracts into the KVK tab; for a single
            ' contract that tab is hidden.
            If SammelFlag = True Then
                Call KVK_laden(txtARKprojektnr.Value)
            Else
                TabControl.Tabs("KVK").Visible = False
            End If

        Catch ex As System.Exception
            ' Any failure during setup is reported with the full exception text, and the dialog
            ' stays filled only up to that point.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in AR_NEW_show")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared appearance constants to the header, tab control and bottom group; it runs
    ''' before any control is filled.
    ''' </summary>
    Private Sub AR_NEW_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
End Class
