' Handles clicks and selection changes on the program options form. Picker buttons write a chosen
' document path or folder into their editor field. Several buttons run bulk maintenance jobs over
' the database, each only after a yes/no confirmation: recomputing unit net prices, generating
' project addresses for each contract, marking incoming invoices as paid by a direct SQL update,
' recalculating the forecast column, and rebuilding the per-trade paid totals from their invoices.
' The combo boxes are also linked: KM5x4 set to "T" forces KM2x3 to "N" and locks it, and the
' KM2x3 value decides whether cmdProjektadressen is visible.
Imports OleDb
Imports Infragistics.Win.UltraWinEditors
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Sets the shared return code to "exit" and then disposes the parent container, which also
        ' disposes this control.
        gCmdRC = "exit" : Me.Parent.Dispose()
    End Sub

#Region "Dokumentenbauwstein"
    ''' <summary>
    ''' Opens the file dialog in gDokPath and stores the chosen file relative to it. For example,
    ''' gDokPath "C:\Dok" and file "C:\Dok\Briefe\a.docx" give "Briefe\a.docx".
    ''' </summary>
    Private Sub SY5x1_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SY5x1.EditorButtonClick
        Dim fi As System.IO.FileInfo

        OpenFileDialog.Title = "Word-Baustein auswählen"
        OpenFileDialog.InitialDirectory = gDokPath
        OpenFileDialog.ShowDialog()
        If OpenFileDialog.FileName <> "" Then
            fi = New System.IO.FileInfo(OpenFileDialog.FileName)
            ' Stores the path relative to gDokPath, and the + 1 drops the separator. A file
            ' outside gDokPath is not taken over.
            If fi.FullName.StartsWith(gDokPath & IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                SY5x1.Text = fi.FullName.Substring(gDokPath.Length + 1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same path-picking steps as the SY5x1 handler, but for SY5x2.
    ''' </summary>
    Private Sub SY5x2_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles SY5x2.EditorButtonClick
        Dim fi As System.IO.FileInfo

        OpenFileDialog.Title = "Word-Baustein auswählen"
        OpenFileDialog.InitialDirectory = gDokPath
        OpenFileDialog.ShowDialog()
        If OpenFileDialog.FileName <> "" Then
            fi = New System.IO.FileInfo(OpenFileDialog.FileName)
            ' The separator is appended before the prefix test, so a sibling folder such as
            ' gDokPath followed by "Alt" is not counted as inside gDokPath. The comparison ignores
            ' case.
            If fi.FullName.StartsWith(gDokPath & IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                SY5x2.Text = fi.FullName.Substring(gDokPath.Length + 1)
            End If
        End If
    End Sub
#End Region

#Region "Eigenablage"
    ' ELBx1 wird auf eigene Ablage gesetzt   20170825
    Private Sub ELBx1_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles ELBx1.EditorButtonClick
        '================================================================
        FolderBrowser.Description = "Verzeichnis auswählen"
        ' Rooting at the desktop lets the user browse the whole folder tree, while SelectedPath
        ' opens the dialog at gUserApplPath.
        FolderBrowser.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowser.SelectedPath = gUserApplPath
        '================================================================
        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The field changes only when the dialog returns OK, so a cancel keeps the previous
            ' folder.
            ELBx1.Text = FolderBrowser.SelectedPath
        End If
    End Sub

    ' FB2x3 wird auf eigene Ablage gesetzt   20170825 
    Private Sub FB2x3_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles FB2x3.EditorButtonClick
        '================================================================
        FolderBrowser.Description = "Verzeichnis auswählen"
        FolderBrowser.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowser.SelectedPath = gUserApplPath
        '================================================================
        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FB2x3.Text = FolderBrowser.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Same folder-picking steps as the ELBx1 and FB2x3 handlers, writing into FB2x4.
    ''' </summary>
    Private Sub FB2x4_EditorButtonClick(ByVal sender As Object, ByVal e As EditorButtonEventArgs) Handles FB2x4.EditorButtonClick
        '================================================================
        FolderBrowser.Description = "Verzeichnis auswählen"
        FolderBrowser.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowser.SelectedPath = gUserApplPath
        '================================================================
        If FolderBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FB2x4.Text = FolderBrowser.SelectedPath
        End If
    End Sub
#End Region

#Region "Nettopreis neu berechnen"
    '================================================================================
    Private Sub cmdBerechnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBerechnen.Click
        '================================================================================
        Dim TOPSL As TOPSListe, TOPS As TOPS
        Dim vbjn As MsgBoxResult, i As Long, aufab As Double = 0.0
        Dim runden As Integer, vka As String

        vbjn = MsgBox("Nettopreise aller nicht verkauften Einheiten neu berechnen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Nettopreise berechnen")
        If vbjn = MsgBoxResult.No Then Exit Sub

        ' The rounding code from VK3z2 is decoded below into a decimal count and an offset. The
        ' VK4x3 value picks which of the two tax formulas is used.
        runden = VK3z2.SelectedItem.DataValue
        vka = VK4x3.SelectedItem.DataValue
        ' Codes 0, 1, 2 and 4 round to that many decimals with no offset. Codes 10, 11 and 12 add
        ' a positive offset, and 20, 21 and 22 subtract one, then round to 0, 1 or 2 decimals.
        Select Case runden
            Case 0, 1, 2, 4 : aufab = 0.0
            Case 12 : aufab = 0.5 : runden = 2
            Case 11 : aufab = 5 : runden = 1
            Case 10 : aufab = 50 : runden = 0
            Case 22 : aufab = -0.5 : runden = 2
            Case 21 : aufab = -5 : runden = 1
            Case 20 : aufab = -50 : runden = 0
            ' Any other code rounds to 4 decimals with no offset.
            Case Else : runden = 4 : aufab = 0.0
        End Select

        TOPSL = New TOPSListe
        ' Only units whose TOPehstatus is not '4' are loaded, matching the prompt's "not sold"
        ' wording.
        TOPSL.Load_TOPS_Liste("", "WHERE TOPehstatus <> '4'", False)
        For i = 1 To TOPSL.Count_TOPS
            TOPS = New TOPS
            TOPS = TOPSL.Get_TOPS(i)
            ' Prices are divided by 100 before rounding and multiplied back, so 2 decimals means
            ' whole units and 0 decimals means hundreds. With "J" the percentage is treated as
            ' included in the gross price; with "N" that percentage of the gross is subtracted.
            ' Example with code 10, "J", gross 12000 and 19%: tax 1915.97, then 12000 + 50 -
            ' 1915.97 = 10134.03, /100 = 101.34, rounded to 101, giving net 10100. Code 20 gives
            ' 10034.03, then 100, giving net 10000.
            If TOPS._PJustproz <> 0 Then
                If vka = "J" Then TOPS.TOPvkpreisnetto = MathRound((CDbl(TOPS.TOPvkpreisbrutto) + aufab - CDbl((TOPS.TOPvkpreisbrutto * TOPS._PJustproz / (CDec(100) + TOPS._PJustproz)))) / 100, runden) * 100
                If vka = "N" Then TOPS.TOPvkpreisnetto = MathRound((CDbl(TOPS.TOPvkpreisbrutto) + aufab - CDbl((TOPS.TOPvkpreisbrutto * TOPS._PJustproz / CDec(100)))) / 100, runden) * 100
            End If
            ' The actual-price pair is recomputed with the same formula. A unit with a percentage
            ' of 0, or a VK4x3 value other than J or N, keeps its old net values but is still
            ' written back.
            If TOPS._PJustproz <> 0 Then
                If vka = "J" Then TOPS.TOPvkISTnetto = MathRound((CDbl(TOPS.TOPvkISTbrutto) + aufab - CDbl((TOPS.TOPvkISTbrutto * TOPS._PJustproz / (CDec(100) + TOPS._PJustproz)))) / 100, runden) * 100
                If vka = "N" Then TOPS.TOPvkISTnetto = MathRound((CDbl(TOPS.TOPvkISTbrutto) + aufab - CDbl((TOPS.TOPvkISTbrutto * TOPS._PJustproz / CDec(100)))) / 100, runden) * 100
            End If
            TOPS.Update_TOPS(TOPS)
        Next i
        ' After the loop, i is Count_TOPS + 1, so i - 1 is the number of units processed,
        ' including unchanged ones.
        MsgBox("Nettopreise für " & (i - 1) & " Einheiten neu berechnet.", MsgBoxStyle.Information, "Nettopreise berechnen")
    End Sub
#End Region

#Region "Projektadressen generieren"
    '================================================================================
    Private Sub cmdProjektadressen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdProjektadressen.Click
        '================================================================================
        Dim vbjn As MsgBoxResult, i As Long, WVL As WVERTRAGListe, WV As WVERTRAG, anz As Long

        vbjn = MsgBox("Projektadressen für alle Projekte generieren?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Projektadressen generieren")
        If vbjn = MsgBoxResult.No Then Exit Sub

        WVL = New WVERTRAGListe
        WVL.Load_WVERTRAG_Liste("", "")
        For i = 1 To WVL.Count_WVERTRAG
            WV = New WVERTRAG
            WV = WVL.Get_WVERTRAG(i)
            ' The else branch is reached only when the code is "0", and it passes "0". Both
            ' branches therefore pass the same values, so every loaded contract is sent with mode
            ' "NEW" and counted.
            If WV.WVarbeitenCode <> "0" Then
                A_BO.PJA_erzeugen(WV.WVprojektnr, WV.WVwvnr, WV.WVadnr, WV.WVbauleiter, WV.WVarbeitenCode, "NEW", WV.WVgewgruppe)
                anz = anz + 1
            Else
                A_BO.PJA_erzeugen(WV.WVprojektnr, WV.WVwvnr, WV.WVadnr, WV.WVbauleiter, "0", "NEW", WV.WVgewgruppe)
                anz = anz + 1
            End If
        Next i
        MsgBox(anz & " Projektadressen wurden erstellt/aktualisiert", MsgBoxStyle.Information, "Projektadressen generieren")
    End Sub
#End Region

#Region "Eigenablage AMS einrichten"
    '================================================================================
    Private Sub KM2x3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KM2x3.ValueChanged
        '================================================================================

        If KM2x3.SelectedItem.DataValue <> "N" Then
            cmdProjektadressen.Visible = True
        Else
            cmdProjektadressen.Visible = False
        End If
    End Sub
#End Region

#Region "Benutzerverwaltung"
    Private Sub SY2x1_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles SY2x1.AfterCloseUp
        ' Only a reminder; nothing is stored here when "J" is chosen.
        If SY2x1.SelectedItem.DataValue = "J" Then
            MsgBox("Hinweis: Nach Aktivierung dieser Option müssen bei allen" & vbCrLf & _
                   "Projekten die berechtigten Benutzer eingetragen werden !", MsgBoxStyle.Information, "HINWEIS")
        End If
    End Sub
#End Region

#Region "Auftragsdokumentation"
    Private Sub KM5x4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KM5x4.ValueChanged
        ' Setting "T" forces KM2x3 to "N" and greys it out, and the button is hidden here directly
        ' as well. Any other value only unlocks KM2x3, leaving its value and the button's
        ' visibility as they are.
        If KM5x4.SelectedItem.DataValue = "T" Then
            KM2x3.Text = "N"
            KM2x3.Appearance = gAppDisabled
            KM2x3.Enabled = False
            cmdProjektadressen.Visible = False
        Else
            KM2x3.Appearance = Nothing
            KM2x3.Enabled = True
        End If
    End Sub
    ' veraendert am: 20120927
    Private Sub KM2x4_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles KM2x4.AfterCloseUp
        Dim cmd As OleDbCommand
        Dim sqlstr As String
        '
        If KM2x4.SelectedItem.DataValue = "1" Or KM2x4.SelectedItem.DataValue = "2" Then
            If MsgBox("Sollen die Eingangsrechnungen gem. aktueller Auswahl" & vbCrLf & _
                       "als bezahlt markiert werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Programmoptionen") = MsgBoxResult.Yes Then
                '
                Select Case KM2x4.SelectedItem.DataValue
                    Case "1"
                        ' "1" marks every invoice with a nonzero ERgfnummer; "2" marks only those
                        ' with ERbuchkz '2'. Both statements are fixed text, with no input
                        ' concatenated into them.
                        sqlstr = "UPDATE ER SET ERbezahlt = -1 where ERgfnummer <> 0"
                    Case "2"
                        sqlstr = "UPDATE ER SET ERbezahlt = -1 where ERbuchkz = '2'"
                End Select
                ' Runs on the shared connection gCnn through OleCommand, tagged with the table
                ' name "ER".
                cmd = New OleDbCommand(sqlstr, gCnn)
                OleCommand(cmd, "ER")
                '
                MsgBox("Verarbeitung beendet.", MsgBoxStyle.OkOnly, "Programmoptionen")
            End If
        End If
    End Sub
#End Region

#Region "Prognosespalte neu berechnen"
    Private Sub cmdBerechnenPrognose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBerechnenPrognose.Click
        Dim answ As MsgBoxResult

        answ = MsgBox("Spalte Prognose in allen Gewerken neu berechnen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Prognose neu berechnen")

        If answ = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The KM4 selections are copied into PARKM4 and saved, then reloaded from "*PAR"/"KM4"
        ' before defaults are reset. This way the recalculation of all trades runs only after the
        ' new settings are stored.
        PARKM4.x1 = KM4x1.SelectedItem.DataValue
        PARKM4.x2 = KM4x2.SelectedItem.DataValue
        PARKM4.x3 = KM4x3.SelectedItem.DataValue
        PARKM4.x4 = KM4x4.SelectedItem.DataValue
        PARKM4.x5 = KM4x5.SelectedItem.DataValue
        PARKM4.z1 = KM4z1.Value
        PARKM4.z2 = KM4z2.Value
        '
        PARKM4.Code_schreiben(PARKM4)
        PARKM4.Code_lesen("*PAR", "KM4")

        Parameter.Standardwerte_initialisieren()
        A_BO.Gewerk_neu_berechnen(0, Nothing, Nothing, Nothing)

        Me.Cursor = Cursors.Default
        MsgBox("Neuberechnung Prognose abgeschlossen.", MsgBoxStyle.Information, "Prognose neu berechnen")

    End Sub
#End Region

#Region "Spalte bezahlt neu berechnen"
    Private Sub cmdERbezahltBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdERbezahltBerechnen.Click
        Dim answ As MsgBoxResult
        Dim GEWL As GEWERKEListe
        Dim ERL As ERListe
        Dim GEW As GEWERKE
        Dim ER As ER
        Dim i As Long, j As Long

        answ = MsgBox("Wollen sie die Neuberechnung der Spalte" & vbCrLf & _
                      "'bezahlt' für alle Projekte durchführen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Neuberechnung Spalte bezahlt")

        If answ = MsgBoxResult.No Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' For each trade, the paid totals are zeroed and then rebuilt from its invoices. These are
        ' matched on project, baulos, group and trade number, with single quotes doubled in the
        ' text values.
        GEWL = New GEWERKEListe
        GEWL.Load_GEWERKE_Liste("", "")
        For i = 1 To GEWL.Count_GEWERKE
            GEW = New GEWERKE
            GEW = GEWL.Get_GEWERKE(i)
            GEW.GEWza_brutto = 0
            GEW.GEWza_netto = 0
            GEW.GEWza_ust = 0

            ERL = New ERListe
            ERL.Load_ER_Liste("", "WHERE ERprojektnr = " & GEW.GEWprojektnr & _
                                  " AND   ERbaulos = '" & Replace(GEW.GEWbaulos, "'", "''") & "'" & _
                                  " AND   ERgewgruppe = '" & Replace(GEW.GEWgewgruppe, "'", "''") & "'" & _
                                  " AND   ERgewerknr = '" & Replace(GEW.GEWgewerknr, "'", "''") & "'", False)
            For j = 1 To ERL.Count_ER
                ER = New ER
                ER = ERL.Get_ER(j)
                ' veraendert am 20120921
                If (KM1x6.SelectedItem.DataValue = "1") Or (KM1x6.SelectedItem.DataValue = "2" And ER.Erbezahlt <> 0) Then
                    ' Invoices of type "HR" use the contract rate _WVustproz instead of the
                    ' invoice's own ERustfikt.
                    If ER.ERrechnungsart <> "HR" Then
                        If ER.ERrevCharge <> "J" Then
                            ' Here the payment is gross. Net is the gross / (100 + rate) * 100,
                            ' rounded to 2 decimals, and VAT is the remainder, both scaled by
                            ' ERwkurs. For example, 119.00 at 19% gives net 100.00 and VAT 19.00.
                            GEW.GEWza_netto += (MathRound(ER.ERzahlbetrag / (100 + ER.ERustfikt) * 100, 2) * ER.ERwkurs)
                            GEW.GEWza_ust += ((ER.ERzahlbetrag - MathRound(ER.ERzahlbetrag / (100 + ER.ERustfikt) * 100, 2)) * ER.ERwkurs)
                        Else
                            ' With reverse charge "J", the payment is taken as net and VAT is
                            ' added on top, so 100.00 at 19% gives net 100.00 and VAT 19.00.
                            GEW.GEWza_netto += (ER.ERzahlbetrag * ER.ERwkurs)
                            GEW.GEWza_ust += (MathRound(ER.ERzahlbetrag * ER.ERustfikt / 100, 2) * ER.ERwkurs)
                        End If
                    Else
                        If ER.ERrevCharge <> "J" Then
                            GEW.GEWza_netto += (MathRound(ER.ERzahlbetrag / (100 + ER._WVustproz) * 100, 2) * ER.ERwkurs)
                            GEW.GEWza_ust += ((ER.ERzahlbetrag - MathRound(ER.ERzahlbetrag / (100 + ER._WVustproz) * 100, 2)) * ER.ERwkurs)
                        Else
                            GEW.GEWza_netto += (ER.ERzahlbetrag * ER.ERwkurs)
                            GEW.GEWza_ust += (MathRound(ER.ERzahlbetrag * ER._WVustproz / 100, 2) * ER.ERwkurs)
                        End If
                    End If
                End If
            Next j
            ' Gross paid is derived only after all invoices are summed. The invoiced gross is also
            ' rebuilt from the stored net and VAT before both update calls write the trade back.
            GEW.GEWza_brutto = GEW.GEWza_netto + GEW.GEWza_ust
            GEW.GEWre_brutto = GEW.GEWre_netto + GEW.GEWre_ust
            GEW.Update_GEWERKE_ZA(GEW)
            GEW.Update_GEWERKE_PRA(GEW)
        Next i

        Me.Cursor = Cursors.Default
        MsgBox("Neuberechnung der Spalte bezahlt" & vbCrLf & _
               "für alle Projekt durchgeführt.", MsgBoxStyle.OkOnly, "Neueberechnung Spalte bezahlt")
    End Sub
#End Region

#Region "Datenbank umschreiben"
    Private Sub KM5x4_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles KM5x4.AfterCloseUp
        ' The notice appears only when switching to "A" while the stored PARKM5.x4 is not yet "A".
        ' Nothing in the database is changed here.
        If KM5x4.SelectedItem.DataValue = "A" And PARKM5.x4 <> "A" Then
            Dim str As String
            str = "HINWEIS:" & vbCrLf & _
                  "========" & vbCrLf & _
                  "Um diese Funktion zu nutzen, muss die Datenbank umgeschrieben werden: " & _
                  "Bitte nehmen Sie Kontakt auf, um diese Umstellung vornehmen zu lassen!"
            MsgBox(str, MsgBoxStyle.Information, "Datenbank umschreiben")
        End If
    End Sub
#End Region

End Class
