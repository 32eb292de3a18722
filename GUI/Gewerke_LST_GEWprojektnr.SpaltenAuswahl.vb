' Builds the column selection and user interaction for a grid that lists rows for one project
' number. Filter changes on the "Angebote", "vergeben" and "abgerechnet" columns are encoded into
' the FilterAngebote, FilterVergeben and FilterAbgerechnet fields. The CHK checkboxes drive
' SpaltenAuswahl, which hides or shows band-0 columns from three inputs: the amount-type boxes
' (netto/USt/brutto), the cost-stage boxes, and program options. The project number box, the F4
' key, the filter handler and the detail box reload the grid, always calling
' Gewerke_LST_GEWprojektnr_init before Gewerke_LST_GEWprojektnr_show with txtPROJEKTNR.Value. The
' print and Excel export handlers adjust the printer choice and the exported cell values.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Globalization
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports GBO
Imports VELLENIA

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Encodes each filter as 0 for no restriction, 1 for a True-only condition and 2 for a
    ''' False-only condition. For example, conditions True and False give 1 + 2 = 3, which is above
    ''' 2 and resets the filter to 0, because both values together restrict nothing.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(sender As Object, e As AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged

        ' Matching is done on the header caption, so renaming one of these captions stops its
        ' filter from being recorded.
        Select Case e.Column.Header.Caption
            Case "Angebote"
                If e.NewColumnFilter.FilterConditions.Count = 0 Then
                    FilterAngebote = 0
                Else
                    ' The field is reset before summing so that the previous filter state does not
                    ' add to the new one.
                    FilterAngebote = 0
                    For Each fc As FilterCondition In e.NewColumnFilter.FilterConditions
                        If fc.CompareValue.ToString = "True" Then
                            FilterAngebote += 1
                        End If
                        If fc.CompareValue.ToString = "False" Then
                            FilterAngebote += 2
                        End If
                    Next fc
                    If FilterAngebote > 2 Then FilterAngebote = 0
                End If
            ' Same encoding as for "Angebote": 1 for True only, 2 for False only, 0 for none or
            ' both.
            Case "vergeben"
                If e.NewColumnFilter.FilterConditions.Count = 0 Then
                    FilterVergeben = 0
                Else
                    FilterVergeben = 0
                    For Each fc As FilterCondition In e.NewColumnFilter.FilterConditions
                        If fc.CompareValue.ToString = "True" Then
                            FilterVergeben += 1
                        End If
                        If fc.CompareValue.ToString = "False" Then
                            FilterVergeben += 2
                        End If
                    Next fc
                    If FilterVergeben > 2 Then FilterVergeben = 0
                End If
            ' Same encoding again: 1 for True only, 2 for False only, 0 for none or both.
            Case "abgerechnet"
                If e.NewColumnFilter.FilterConditions.Count = 0 Then
                    FilterAbgerechnet = 0
                Else
                    FilterAbgerechnet = 0
                    For Each fc As FilterCondition In e.NewColumnFilter.FilterConditions
                        If fc.CompareValue.ToString = "True" Then
                            FilterAbgerechnet += 1
                        End If
                        If fc.CompareValue.ToString = "False" Then
                            FilterAbgerechnet += 2
                        End If
                    Next fc
                    If FilterAbgerechnet > 2 Then FilterAbgerechnet = 0
                End If
        End Select
        ''init
        Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
        ' The reload runs after every filter change, including changes on columns not listed
        ' above, and always uses the current project number.
        Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)


    End Sub


    ''' <summary>
    ''' Every column checkbox except CHKdetail only recomputes visibility. A new checkbox needs both
    ''' a handler like this one and a flag in SpaltenAuswahl.
    ''' </summary>
    Private Sub CHKnetto_CheckedChanged(sender As Object, e As EventArgs) Handles CHKnetto.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKust_CheckedChanged(sender As Object, e As EventArgs) Handles CHKust.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKbrutto_CheckedChanged(sender As Object, e As EventArgs) Handles CHKbrutto.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKka_CheckedChanged(sender As Object, e As EventArgs) Handles CHKka.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKps_CheckedChanged(sender As Object, e As EventArgs) Handles CHKps.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKks_CheckedChanged(sender As Object, e As EventArgs) Handles CHKks.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKvs_CheckedChanged(sender As Object, e As EventArgs) Handles CHKvs.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKpr_CheckedChanged(sender As Object, e As EventArgs) Handles CHKpr.CheckedChanged
        SpaltenAuswahl()
    End Sub


    Private Sub CHKre_CheckedChanged(sender As Object, e As EventArgs) Handles CHKre.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKza_CheckedChanged(sender As Object, e As EventArgs) Handles CHKza.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKdif_CheckedChanged(sender As Object, e As EventArgs) Handles CHKdif.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKproz_CheckedChanged(sender As Object, e As EventArgs) Handles CHKproz.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKkennzahlen_CheckedChanged(sender As Object, e As EventArgs) Handles CHKkennzahlen.CheckedChanged
        SpaltenAuswahl()
    End Sub

    Private Sub CHKabzf_CheckedChanged(sender As Object, e As EventArgs) Handles CHKabzf.CheckedChanged
        SpaltenAuswahl()
    End Sub

    ''' <summary>
    ''' Unlike the other checkboxes, CHKdetail reloads the data instead of only toggling columns,
    ''' and SpaltenAuswahl does not read it.
    ''' </summary>
    Private Sub CHKdetail_CheckedChanged(sender As Object, e As EventArgs) Handles CHKdetail.CheckedChanged
        ''init
        Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
        Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
    End Sub

    ''' <summary>
    ''' Each flag is True when its checkbox is unchecked, and each column is hidden if any of its
    ''' flags is True. A column therefore shows only when all of its boxes are checked. For example,
    ''' with CHKnetto checked and CHKps unchecked, "Preis netto" gets False Or True, so it is
    ''' hidden.
    ''' </summary>
    Private Sub SpaltenAuswahl()
        Dim bnetto As Boolean = Not CHKnetto.Checked
        Dim bust As Boolean = Not CHKust.Checked
        Dim bbrutto As Boolean = Not CHKbrutto.Checked
        Dim bdif As Boolean = Not CHKdif.Checked
        Dim bproz As Boolean = Not CHKproz.Checked
        Dim bkz As Boolean = Not CHKkennzahlen.Checked
        Dim babzf As Boolean = Not CHKabzf.Checked

        Dim bVKA As Boolean = Not CHKka.Checked
        Dim bPS As Boolean = Not CHKps.Checked
        Dim bKS As Boolean = Not CHKks.Checked
        Dim bVS As Boolean = Not CHKvs.Checked
        Dim bPR As Boolean = Not CHKpr.Checked
        Dim bRS As Boolean = Not CHKre.Checked
        Dim bZB As Boolean = Not CHKza.Checked

        ' Only the top-level band is changed, so column settings in child bands are left as they
        ' are.
        Dim gridBand As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        ' While lFirst is not True, the method changes nothing, and every column keeps its current
        ' hidden state.
        If lFirst = True Then
            'Spalten ausblenden
            gridBand.Columns("Vorkalkulation netto").Hidden = bnetto Or bVKA
            gridBand.Columns("Vorkalkulation USt").Hidden = bust Or bVKA
            gridBand.Columns("Vorkalkulation brutto").Hidden = bbrutto Or bVKA

            gridBand.Columns("Preis netto").Hidden = bnetto Or bPS
            gridBand.Columns("Preis USt").Hidden = bust Or bPS
            gridBand.Columns("Preis brutto").Hidden = bbrutto Or bPS

            gridBand.Columns("Kostenschätzung netto").Hidden = bnetto Or bKS
            gridBand.Columns("Kostenschätzung USt").Hidden = bust Or bKS
            gridBand.Columns("Kostenschätzung brutto").Hidden = bbrutto Or bKS

            gridBand.Columns("Vergabesumme netto").Hidden = bnetto Or bVS
            gridBand.Columns("Vergabesumme USt").Hidden = bust Or bVS
            gridBand.Columns("Vergabesumme brutto").Hidden = bbrutto Or bVS

            gridBand.Columns("Prognose netto").Hidden = bnetto Or bPR
            gridBand.Columns("Prognose USt").Hidden = bust Or bPR
            gridBand.Columns("Prognose brutto").Hidden = bbrutto Or bPR

            gridBand.Columns("Rechnungssumme netto").Hidden = bnetto Or bRS
            gridBand.Columns("Rechnungssumme USt").Hidden = bust Or bRS
            gridBand.Columns("Rechnungssumme brutto").Hidden = bbrutto Or bRS

            gridBand.Columns("bezahlt netto").Hidden = bnetto Or bZB
            gridBand.Columns("bezahlt USt").Hidden = bust Or bZB
            gridBand.Columns("bezahlt brutto").Hidden = bbrutto Or bZB

            'Kennzahlen - DSM2/3/Eh
            gridBand.Columns("DSm2-netto").Hidden = bnetto Or bkz
            ' The key-figure columns exist only as netto and brutto, so CHKust has no effect on
            ' them, while unchecking CHKkennzahlen hides all six.
            gridBand.Columns("DSm2-brutto").Hidden = bbrutto Or bkz

            gridBand.Columns("DSm3-netto").Hidden = bnetto Or bkz
            gridBand.Columns("DSm3-brutto").Hidden = bbrutto Or bkz

            gridBand.Columns("DSeh-netto").Hidden = bnetto Or bkz
            gridBand.Columns("DSeh-brutto").Hidden = bbrutto Or bkz

            ' Only the values "0", "1" and "2" are handled. Any other value leaves the difference
            ' columns (PS-KS, KS-VS, KS-PR, KS-RE, RE-ZA) in whatever hidden state they already
            ' had.
            Select Case Programmoptionen.PARKM1.x4 'Parkmodell vom Projekt
                ' The PARKM7.x3 option decides which first stage a PS-KS column depends on: CHKka
                ' when the option is not "N", and CHKps when it is "N".
                Case "0"
                    '0 - Abrechnungsprojekt
                    If Programmoptionen.PARKM7.x3 <> "N" Then
                        'Kostenstelle
                        gridBand.Columns("PS-KS netto").Hidden = bnetto Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS USt").Hidden = bust Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS brutto").Hidden = bbrutto Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS %").Hidden = bproz Or bVKA Or bKS
                    Else
                        'Preisspiegel
                        gridBand.Columns("PS-KS netto").Hidden = bnetto Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS USt").Hidden = bust Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS brutto").Hidden = bbrutto Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS %").Hidden = bproz Or bPS Or bKS
                    End If

                    ' When PARKM7.x6 is "J", the KS-VS amount columns follow only the amount-type
                    ' boxes and ignore CHKdif and the stage boxes. The KS-VS % column below still
                    ' follows CHKproz, CHKks and CHKvs.
                    If Programmoptionen.PARKM7.x6 = "J" Then
                        gridBand.Columns("KS-VS netto").Hidden = bnetto
                        gridBand.Columns("KS-VS USt").Hidden = bust
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto
                    Else
                        gridBand.Columns("KS-VS netto").Hidden = bnetto Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS USt").Hidden = bust Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto Or bdif Or bKS Or bVS
                    End If
                    ' Percent columns ignore the amount-type boxes and CHKdif and depend on
                    ' CHKproz plus the two compared stages.
                    gridBand.Columns("KS-VS %").Hidden = bproz Or bKS Or bVS

                    ' In this project mode, the KS-PR columns are hidden whatever the checkboxes
                    ' say.
                    gridBand.Columns("KS-PR netto").Hidden = True
                    gridBand.Columns("KS-PR USt").Hidden = True
                    gridBand.Columns("KS-PR brutto").Hidden = True
                    gridBand.Columns("KS-PR %").Hidden = True

                    ' A non-empty gCustOpt27 makes the KS-RE amount columns depend only on
                    ' netto/USt/brutto, in the same way as the PARKM7.x6 case above.
                    If syKonstanten.gCustOpt27 <> "" Then ' 27-Customer Prognose erhöht Rechnungssumme
                        gridBand.Columns("KS-RE netto").Hidden = bnetto
                        gridBand.Columns("KS-RE USt").Hidden = bust
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto
                    Else
                        ' In mode "0", KS-RE depends on the Prognose and Rechnungssumme boxes.
                        ' Mode "1" uses Kostenschätzung and Rechnungssumme instead.
                        gridBand.Columns("KS-RE netto").Hidden = bnetto Or bdif Or bPR Or bRS
                        gridBand.Columns("KS-RE USt").Hidden = bust Or bdif Or bPR Or bRS
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto Or bdif Or bPR Or bRS
                    End If
                    gridBand.Columns("KS-RE %").Hidden = bproz Or bPR Or bRS

                    ' A difference column needs four checked boxes: its amount type, CHKdif, and
                    ' both stages. For example, "RE-ZA netto" shows only when CHKnetto, CHKdif,
                    ' CHKre and CHKza are all checked.
                    gridBand.Columns("RE-ZA netto").Hidden = bnetto Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA USt").Hidden = bust Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA brutto").Hidden = bbrutto Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA %").Hidden = bproz Or bRS Or bZB

                ' This mode matches mode "0" except that the KS-PR columns follow the checkboxes,
                ' and KS-RE uses CHKks rather than CHKpr.
                Case "1"
                    'Vergabemodell
                    If Programmoptionen.PARKM7.x3 <> "N" Then
                        'Kostenstelle
                        gridBand.Columns("PS-KS netto").Hidden = bnetto Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS USt").Hidden = bust Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS brutto").Hidden = bbrutto Or bdif Or bVKA Or bKS
                        gridBand.Columns("PS-KS %").Hidden = bproz Or bVKA Or bKS
                    Else
                        'Preisspiegel
                        gridBand.Columns("PS-KS netto").Hidden = bnetto Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS USt").Hidden = bust Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS brutto").Hidden = bbrutto Or bdif Or bPS Or bKS
                        gridBand.Columns("PS-KS %").Hidden = bproz Or bPS Or bKS
                    End If

                    If Programmoptionen.PARKM7.x6 = "J" Then
                        gridBand.Columns("KS-VS netto").Hidden = bnetto
                        gridBand.Columns("KS-VS USt").Hidden = bust
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto
                    Else
                        gridBand.Columns("KS-VS netto").Hidden = bnetto Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS USt").Hidden = bust Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto Or bdif Or bKS Or bVS
                    End If
                    gridBand.Columns("KS-VS %").Hidden = bproz Or bKS Or bVS

                    gridBand.Columns("KS-PR netto").Hidden = bnetto Or bdif Or bKS Or bPR
                    gridBand.Columns("KS-PR USt").Hidden = bust Or bdif Or bKS Or bPR
                    gridBand.Columns("KS-PR brutto").Hidden = bbrutto Or bdif Or bKS Or bPR
                    gridBand.Columns("KS-PR %").Hidden = bproz Or bKS Or bPR

                    If syKonstanten.gCustOpt27 <> "" Then ' 27-Customer Prognose erhöht Rechnungssumme
                        gridBand.Columns("KS-RE netto").Hidden = bnetto
                        gridBand.Columns("KS-RE USt").Hidden = bust
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto
                    Else
                        gridBand.Columns("KS-RE netto").Hidden = bnetto Or bdif Or bKS Or bRS
                        gridBand.Columns("KS-RE USt").Hidden = bust Or bdif Or bKS Or bRS
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto Or bdif Or bKS Or bRS
                    End If
                    gridBand.Columns("KS-RE %").Hidden = bproz Or bKS Or bRS

                    gridBand.Columns("RE-ZA netto").Hidden = bnetto Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA USt").Hidden = bust Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA brutto").Hidden = bbrutto Or bdif Or bRS Or bZB
                    gridBand.Columns("RE-ZA %").Hidden = bproz Or bRS Or bZB

                ' In this mode there is no PARKM7.x3 branch. PS-KS always uses CHKps, and KS-PR,
                ' KS-RE and RE-ZA use CHKps in place of their first stage box.
                Case "2"
                    'Ausschreibung
                    gridBand.Columns("PS-KS netto").Hidden = bnetto Or bdif Or bPS Or bKS
                    gridBand.Columns("PS-KS USt").Hidden = bust Or bdif Or bPS Or bKS
                    gridBand.Columns("PS-KS brutto").Hidden = bbrutto Or bdif Or bPS Or bKS
                    gridBand.Columns("PS-KS %").Hidden = bproz Or bPS Or bKS
                    If Programmoptionen.PARKM7.x6 = "J" Then
                        gridBand.Columns("KS-VS netto").Hidden = bnetto
                        gridBand.Columns("KS-VS USt").Hidden = bust
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto
                    Else
                        gridBand.Columns("KS-VS netto").Hidden = bnetto Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS USt").Hidden = bust Or bdif Or bKS Or bVS
                        gridBand.Columns("KS-VS brutto").Hidden = bbrutto Or bdif Or bKS Or bVS
                    End If
                    gridBand.Columns("KS-VS %").Hidden = bproz Or bKS Or bVS
                    gridBand.Columns("KS-PR netto").Hidden = bnetto Or bdif Or bPS Or bPR
                    gridBand.Columns("KS-PR USt").Hidden = bust Or bdif Or bPS Or bPR
                    gridBand.Columns("KS-PR brutto").Hidden = bbrutto Or bdif Or bPS Or bPR
                    gridBand.Columns("KS-PR %").Hidden = bproz Or bPS Or bPR
                    If syKonstanten.gCustOpt27 <> "" Then ' 27-Customer Prognose erhöht Rechnungssumme
                        gridBand.Columns("KS-RE netto").Hidden = bnetto
                        gridBand.Columns("KS-RE USt").Hidden = bust
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto
                    Else
                        gridBand.Columns("KS-RE netto").Hidden = bnetto Or bdif Or bPS Or bRS
                        gridBand.Columns("KS-RE USt").Hidden = bust Or bdif Or bPS Or bRS
                        gridBand.Columns("KS-RE brutto").Hidden = bbrutto Or bdif Or bPS Or bRS
                    End If
                    gridBand.Columns("KS-RE %").Hidden = bproz Or bPS Or bRS

                    gridBand.Columns("RE-ZA netto").Hidden = bnetto Or bdif Or bPS Or bZB
                    gridBand.Columns("RE-ZA USt").Hidden = bust Or bdif Or bPS Or bZB
                    gridBand.Columns("RE-ZA brutto").Hidden = bbrutto Or bdif Or bPS Or bZB
                    gridBand.Columns("RE-ZA %").Hidden = bproz Or bPS Or bZB
            End Select

            'Spalten Vergabe/Nachträge ein/ausblenden
            If Programmoptionen.PARKM7.x5 = "J" Then
                gridBand.Columns("Vergabe netto").Hidden = bnetto Or bVS
                gridBand.Columns("Vergabe USt").Hidden = bust Or bVS
                gridBand.Columns("Vergabe brutto").Hidden = bbrutto Or bVS
                gridBand.Columns("Nachträge netto").Hidden = bnetto Or bVS
                gridBand.Columns("Nachträge USt").Hidden = bust Or bVS
                gridBand.Columns("Nachträge brutto").Hidden = bbrutto Or bVS
            End If

            ' The abzf columns depend on CHKabzf alone, independent of the amount-type and stage
            ' boxes.
            gridBand.Columns("Prognose abzf").Hidden = babzf
            gridBand.Columns("Rechnungssumme abzf").Hidden = babzf

        End If

        gridBand = Nothing

    End Sub

    ''' <summary>
    ''' Preselects the printer stored in the user record, then asks the user. Setting e.Cancel on
    ''' Cancel stops the preview from printing. The dialog result is kept in the shared
    ''' syKonstanten.rC, where other code can also see it.
    ''' </summary>
    Private Sub UltraPrintPreviewDialog1_Printing(sender As Object, e As Infragistics.Win.Printing.PrintingEventArgs) Handles UltraPrintPreviewDialog1.Printing
        ' ändert den Standarddrucker auf den in der USR-Tabelle eingetragenen
        PrintDialog1.PrinterSettings.PrinterName = A_BO.gUSR.USRdrucker
        syKonstanten.rC = PrintDialog1.ShowDialog()
        ' wenn abgebrochen wurde, soll nicht gedruckt werden
        If syKonstanten.rC = DialogResult.Cancel Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' F4 in the project number box opens the same project selection as the editor button. The key
    ''' is still passed on to the base class, so normal key processing continues.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            ' The handler does not read its arguments, so an empty sender and Nothing are enough
            ' here.
            If txtPROJEKTNR.Focused Then txtPROJEKTNR_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Stores the mouse position in shared fields before creating the selection object. Its results
    ''' are read right after New with no further call.
    ''' </summary>
    Private Sub txtPROJEKTNR_EditorButtonClick(sender As Object, e As EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        syKonstanten.gMousePosX = Windows.Forms.Control.MousePosition.X
        syKonstanten.gMousePosY = Windows.Forms.Control.MousePosition.Y
        Dim PJsel As Projekt_SEL_PJname_show
        PJsel = New Projekt_SEL_PJname_show
        ' An empty ErgPJname means no project was chosen, and the box, the name and the grid stay
        ' unchanged.
        If (Len(PJsel.ErgPJname) <> 0) Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = PJsel.ErgPJprojektnr
            txtPJNAME.Text = PJsel.ErgPJname & " (" & PJsel.ErgPJprojektcode & ")"
            ''init
            Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
            Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
        End If

    End Sub

    ''' <summary>
    ''' Runs on every key press: a blank or "0" entry is normalized to text "0" and value 0 before
    ''' the key is handled.
    ''' </summary>
    Private Sub txtPROJEKTNR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then 'ALLE
            txtPROJEKTNR.Text = "0" : txtPROJEKTNR.Value = 0
        End If
        If e.KeyCode = Keys.Return Then
            txtPROJEKTNR.SelectAll()
            ' A project number of 0 is replaced by syKonstanten.mProjektnr. For example, a blank
            ' box plus Enter gives 0 above and then the number held in mProjektnr.
            If txtPROJEKTNR.Value = 0 Then txtPROJEKTNR.Value = syKonstanten.mProjektnr
            txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
            ' An empty name from GetF_PJname is treated as an unknown project, so the grid is not
            ' reloaded.
            If (txtPJNAME.Text = "") Then
                MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                Exit Sub
            End If
            Gewerke_LST_GEWprojektnr_init(txtPROJEKTNR.Value)
            Gewerke_LST_GEWprojektnr_show(txtPROJEKTNR.Value)
        End If

    End Sub

    Private Sub txtPROJEKTNR_GotFocus(sender As Object, e As EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' Applies the same blank-to-0 normalization when focus leaves, so the box never holds an empty
    ''' value.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(sender As Object, e As EventArgs) Handles txtPROJEKTNR.Leave
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then 'ALLE
            txtPROJEKTNR.Text = "0" : txtPROJEKTNR.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Exports boolean cells as "" for False and "x" for True. The Nothing check comes first
    ''' because ToString on an empty cell value would throw.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported

        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "" ' False wird zu "" geschoben
            ' After the previous line has turned False into "", this comparison reads "" and
            ' leaves the cell alone.
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x" ' True wird zu "x" geschoben
        End If

    End Sub

    ''' <summary>
    ''' Reuses the grid column's .NET format string as the Excel number format, so exported values
    ''' keep the grid's formatting.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    ''' <summary>
    ''' Sets the workbook to the invariant culture, so the copied format strings do not depend on
    ''' the regional settings of the machine running the export.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub

End Class
