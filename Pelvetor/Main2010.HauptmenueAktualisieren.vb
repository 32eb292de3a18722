' Shows or hides the tabs, groups and tools of the form's main ribbon according to the current
' user's rights, the licensed program modules and the program options. Each rights check passes
' gWinUser and a right key to GBO.A_BO.GetSecurity and compares the returned string: "0" hides a
' feature, and some features need "2". The module flags gPgmVM, gPgmKM and gPgmGU are checked
' after the rights, so they can hide what a right has just shown. Many ribbon lookups sit in Try
' blocks because an unknown key throws. Some of those handlers delete Pelvetor2.layout under
' gUserApplPath, set FlagNoSave and call mExit_Click(True).
#Region "Imports"
Imports System.Drawing.Printing
Imports System.IO
Imports System.Resources
Imports System.Security.Cryptography
Imports VELLENIA
Imports GUI
Imports GBO
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports VB = Microsoft.VisualBasic

#End Region

Partial Public Class Main2010
    Inherits System.Windows.Forms.Form

#Region "Methoden"
    ''' <summary>
    ''' The steps run top to bottom, and several tools are set more than once, so the last
    ''' assignment decides what is visible. Moving a block can change the result. The method also
    ''' writes the global gSecVKpreise in one branch.
    ''' </summary>
    Private Sub Refresh_Hauptmenü()


        ' System
        With UltraToolbarsManager1
            ' The System tab is shown when the system right is exactly "2" or the user-management
            ' right is anything other than "0".
            If GBO.A_BO.GetSecurity(gWinUser, "USRbersystem") = "2" Then
                .Ribbon.Tabs("System").Visible = True
            Else
                If GBO.A_BO.GetSecurity(gWinUser, "USRberbenutzer") <> "0" Then
                    .Ribbon.Tabs("System").Visible = True
                Else
                    .Ribbon.Tabs("System").Visible = False
                End If
            End If
            ' REORG and SQL are shown only for the user name "pelvetor". SQL is wrapped in Try
            ' because indexing a tool key that is not in the collection throws, and that must not
            ' stop the rest of the menu setup.
            If gWinUser <> "pelvetor" Then
                .Tools("REORG").SharedProps.Visible = False
                Try
                    .Tools("SQL").SharedProps.Visible = False
                Catch
                End Try
            Else
                .Tools("REORG").SharedProps.Visible = True
                Try
                    .Tools("SQL").SharedProps.Visible = True
                Catch
                End Try
            End If
            ' FIR is only ever hidden here, for an XML main database. It is never switched back
            ' on, so it keeps whatever visibility it had before.
            If gMainDbType = "XML" Then
                .Tools("FIR").SharedProps.Visible = False
            End If

            ' PGMOPT uses the same "2" threshold as the System tab, and USER uses the same non-"0"
            ' test. This keeps each tool in line with its tab.
            If GBO.A_BO.GetSecurity(gWinUser, "USRbersystem") = "2" Then
                .Tools("PGMOPT").SharedProps.Visible = True
            Else
                .Tools("PGMOPT").SharedProps.Visible = False
            End If
            If GBO.A_BO.GetSecurity(gWinUser, "USRberbenutzer") <> "0" Then
                .Tools("USER").SharedProps.Visible = True
            Else
                .Tools("USER").SharedProps.Visible = False
            End If


            ' Vorlagen
            If GBO.A_BO.GetSecurity(gWinUser, "USRberbasis") <> "0" Then
                .Ribbon.Tabs("Vorlagen").Visible = True
            Else
                .Ribbon.Tabs("Vorlagen").Visible = False
            End If
            If GBO.A_BO.GetSecurity(gWinUser, "USRberbasis") = "2" Then
                .Ribbon.Tabs("Vorlagen").Groups("Vorlagen2").Visible = True
                ' Vorlagen3 is set inside its own Try, so a ribbon without that group still gets
                ' Vorlagen2 set.
                Try
                    .Ribbon.Tabs("Vorlagen").Groups("Vorlagen3").Visible = True
                Catch
                End Try
            Else
                .Ribbon.Tabs("Vorlagen").Groups("Vorlagen2").Visible = False
                Try
                    .Ribbon.Tabs("Vorlagen").Groups("Vorlagen3").Visible = False
                Catch
                End Try
            End If

            ' REPA is visible only when LadeDrucklisten("REPORT1") returns at least one row. If
            ' the call throws, REPA keeps its previous state. This runs before the CRM check, so a
            ' missing CRM right still hides REPA afterwards.
            Try
                Dim dt_reports As New DataTable
                dt_reports = A_BO.LadeDrucklisten("REPORT1")
                If dt_reports.Rows.Count = 0 Then .Tools("REPA").SharedProps.Visible = False Else .Tools("REPA").SharedProps.Visible = True
            Catch ex As Exception

            End Try

            ' GruppenFenster
            If GBO.A_BO.GetSecurity(gWinUser, "USRbercrm") <> "0" Then
                .Tools("GFL").SharedProps.Visible = True
                .Tools("WVL").SharedProps.Visible = True
                .Tools("GRP").SharedProps.Visible = True
            Else
                .Tools("GFL").SharedProps.Visible = False
                .Tools("WVL").SharedProps.Visible = False
                .Tools("GRP").SharedProps.Visible = False
                ' Only this branch touches REPA, so a user without the CRM right loses it even
                ' when reports exist.
                .Tools("REPA").SharedProps.Visible = False

            End If
            If GBO.A_BO.GetSecurity(gWinUser, "USRberprojekt") = "2" Then

            End If

            ' VZP is only hidden in this method, here and again when the sales module flag is off.
            ' It is never made visible here.
            If GBO.A_BO.GetSecurity(gWinUser, "USRberkvertrag") = "0" Then .Tools("VZP").SharedProps.Visible = False
            Try
                ' VB's And evaluates both GetSecurity calls. The sales group is removed only when
                ' both the contract right and the outgoing-invoice right are "0".
                If GBO.A_BO.GetSecurity(gWinUser, "USRberkvertrag") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberar") = "0" Then
                    ' As a side effect, gSecVKpreise is set to True when the customer option is
                    ' "J". It is never reset to False here.
                    If gCustOpt20 = "J" Then gSecVKpreise = True
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Visible = False
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("KVT").SharedProps.Visible = False
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("ARE").SharedProps.Visible = False
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("AUF").SharedProps.Visible = False
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("KTA").SharedProps.Visible = False

                    .Tools("KVT").SharedProps.Visible = False
                    .Tools("ARE").SharedProps.Visible = False
                    .Tools("AUF").SharedProps.Visible = False
                    .Tools("KTA").SharedProps.Visible = False
                Else
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Visible = True
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("KVT").SharedProps.Visible = True
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("ARE").SharedProps.Visible = True
                    .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("AUF").SharedProps.Visible = True

                    .Tools("KVT").SharedProps.Visible = True
                    .Tools("ARE").SharedProps.Visible = True
                    .Tools("AUF").SharedProps.Visible = True
                    ' KTA starts hidden. Only the outgoing-invoice branch below can show it again.
                    .Tools("KTA").SharedProps.Visible = False
                    ' Example: a contract right of "0", an invoice right of "1" and gCustOpt04 =
                    ' "J" leave the group with ARE visible, KVT and AUF hidden, and KTA shown.
                    If GBO.A_BO.GetSecurity(gWinUser, "USRberkvertrag") = "0" Then
                        .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("KVT").SharedProps.Visible = False
                        .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("AUF").SharedProps.Visible = False

                        .Tools("KVT").SharedProps.Visible = False
                        .Tools("AUF").SharedProps.Visible = False
                    End If
                    If GBO.A_BO.GetSecurity(gWinUser, "USRberar") = "0" Then
                        .Tools("ARE").SharedProps.Visible = False
                        .Tools("KTA").SharedProps.Visible = False
                        .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("ARE").SharedProps.Visible = False
                    Else
                        ' gCustOpt04 = "2" enables both KTA here and KTB in the rental block
                        ' below. "J" enables only KTA.
                        If gCustOpt04 = "J" Or gCustOpt04 = "2" Then
                            .Tools("KTA").SharedProps.Visible = True
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any failure in the sales block deletes the layout file and calls
                ' mExit_Click(True), with no message to the user.
                File.Delete(gUserApplPath + "\Pelvetor2.layout")
                FlagNoSave = True
                mExit_Click(True)
            End Try
            Try
                ' KTB is hidden first and shown only for a non-"0" rental right combined with
                ' gCustOpt04 "M" or "2".
                .Tools("KTB").SharedProps.Visible = False
                If GBO.A_BO.GetSecurity(gWinUser, "USRbermietverwaltung") = "0" Then
                    .Ribbon.Tabs("Start").Groups("MIETE").Visible = False
                Else
                    .Ribbon.Tabs("Start").Groups("MIETE").Visible = True
                    If gCustOpt04 = "M" Or gCustOpt04 = "2" Then
                        .Tools("KTB").SharedProps.Visible = True
                    End If
                End If
            Catch ex As Exception
                ' Only a missing-key error leads to the restart message, the layout deletion and
                ' the exit. Any other exception from this block is ignored.
                If ex.Message.Contains("Key not found") Then
                    MessageBox.Show("Wegen eines geänderten Hauptmenüs wird" & vbNewLine & "das Programm beendet und neu gestartet.", "Hinweis", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    File.Delete(gUserApplPath + "\Pelvetor2.layout")
                    FlagNoSave = True
                    mExit_Click(True)
                End If
            End Try

            ' The cost group disappears only when all four cost rights are "0". Otherwise it is
            ' shown, and the two checks below hide single tools. For example, wvertrag "0" with er
            ' "1" keeps PJK and ERE and hides only WVT.
            If GBO.A_BO.GetSecurity(gWinUser, "USRberwvertrag") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberer") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberERctl") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberERfrei") = "0" Then
                .Ribbon.Tabs("Start").Groups("KOSTEN").Visible = False
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("PJK").SharedProps.Visible = False
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("WVT").SharedProps.Visible = False
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("ERE").SharedProps.Visible = False

                .Tools("PJK").SharedProps.Visible = False
                .Tools("WVT").SharedProps.Visible = False
                .Tools("ERE").SharedProps.Visible = False

            Else
                .Ribbon.Tabs("Start").Groups("KOSTEN").Visible = True
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("PJK").SharedProps.Visible = True
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("WVT").SharedProps.Visible = True
                .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("ERE").SharedProps.Visible = True

                .Tools("PJK").SharedProps.Visible = True
                .Tools("WVT").SharedProps.Visible = True
                .Tools("ERE").SharedProps.Visible = True

                If GBO.A_BO.GetSecurity(gWinUser, "USRberwvertrag") = "0" Then
                    .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("WVT").SharedProps.Visible = False
                    .Tools("WVT").SharedProps.Visible = False
                End If
                ' ERE stays visible if any one of the three incoming-invoice rights is non-"0".
                If GBO.A_BO.GetSecurity(gWinUser, "USRberer") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberERctl") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberERfrei") = "0" Then

                    .Ribbon.Tabs("Start").Groups("KOSTEN").Tools("ERE").SharedProps.Visible = False
                    .Tools("ERE").SharedProps.Visible = False
                End If
            End If

            Try
                ' This is a string comparison. "0" sorts below "1" and hides the group, while "1"
                ' and "2" show it.
                If GBO.A_BO.GetSecurity(gWinUser, "USRbererbuch") < "1" Then
                    .Ribbon.Tabs("Start").Groups("ERBUCH").Visible = False
                Else
                    .Ribbon.Tabs("Start").Groups("ERBUCH").Visible = True
                End If
                ' With gELO set, the group keeps its visibility but is captioned "ELO" and loses
                ' the ERBdruck tool.
                If gELO = True Then
                    .Ribbon.Tabs("Start").Groups("ERBUCH").Caption = "ELO"
                    .Ribbon.Tabs("Start").Groups("ERBUCH").Tools("ERBdruck").SharedProps.Visible = False
                End If
            Catch ex As Exception
            End Try
            If GBO.A_BO.GetSecurity(gWinUser, "USRbermaengel") = "0" Then
                .Tools("MNG").SharedProps.Visible = False
            Else
                .Tools("MNG").SharedProps.Visible = True
            End If
            Try
                ' A "J" in PARKMP.x1 shows KAMP. Any exception, for example from reading the
                ' option, leaves the tool unchanged.
                If GBO.Programmoptionen.PARKMP.x1 = "J" Then
                    .Tools("KAMP").SharedProps.Visible = True
                Else
                    .Tools("KAMP").SharedProps.Visible = False
                End If
            Catch ex As Exception

            End Try
            Try
                ' PARSY2.x5 works the other way round from the option above: "J" hides
                ' ADDINREFRESH.
                If GBO.Programmoptionen.PARSY2.x5 = "J" Then
                    .Tools("ADDINREFRESH").SharedProps.Visible = False
                Else
                    .Tools("ADDINREFRESH").SharedProps.Visible = True
                End If
            Catch ex As Exception

            End Try

            ' These module checks come after the rights checks. An unlicensed module therefore
            ' hides its group even for a user whose rights just made it visible.
            If gPgmVM Then
            Else
                .Ribbon.Tabs("Start").Groups("VERKAUF").Visible = False
                .Tools("VZP").SharedProps.Visible = False
            End If

            If gPgmKM Then
            Else
                .Ribbon.Tabs("Start").Groups("KOSTEN").Visible = False
                .Tools("VGW").SharedProps.Visible = False
                .Tools("VEB").SharedProps.Visible = False
            End If

            ' AUF is hidden both as a global tool and inside the VERKAUF group, because both
            ' copies were set visible above.
            If gPgmGU Then
            Else
                .Tools("AUF").SharedProps.Visible = False
                .Ribbon.Tabs("Start").Groups("VERKAUF").Tools("AUF").SharedProps.Visible = False
            End If

            ' OLSYNCH stays visible but is disabled when gPgmOL is False.
            .Tools("OLSYNCH").SharedProps.Enabled = gPgmOL
            Try
                ' The interface tab is hidden only when neither gPgmWW nor gPgmEB is set and
                ' PARFB1.x1 is "N". Otherwise its groups are chosen below.
                If gPgmWW = False And gPgmEB = False And GBO.Programmoptionen.PARFB1.x1 = "N" Then
                    .Ribbon.Tabs("Schnittstellen").Visible = False
                Else
                    .Ribbon.Tabs("Schnittstellen").Visible = True
                    .Ribbon.Tabs("Schnittstellen").Groups("Internet").Visible = gPgmWW
                    Try
                        .Ribbon.Tabs("Schnittstellen").Groups("Immo-Portale").Visible = False
                    Catch
                    End Try
                    Try
                        ' A positive gPgmIP replaces the Internet group with Immo-Portale. A "0"
                        ' portal right hides that group again.
                        If gPgmIP > 0 Then
                            .Ribbon.Tabs("Schnittstellen").Groups("Internet").Visible = False
                            .Ribbon.Tabs("Schnittstellen").Groups("Immo-Portale").Visible = True
                            If GBO.A_BO.GetSecurity(gWinUser, "USRberportal") = "0" Then .Ribbon.Tabs("Schnittstellen").Groups("Immo-Portale").Visible = False
                        End If
                    Catch ex As Exception
                        MessageBox.Show("Wegen eines geänderten Hauptmenüs muss" & vbNewLine & "das Programm beendet und neu gestartet werden.", "Hinweis", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                        File.Delete(gUserApplPath + "\Pelvetor2.layout")
                        FlagNoSave = True
                        mExit_Click(True)
                    End Try
                    ' FIBU and MELLATRA start hidden. FIBU appears for any PARFB1.x1 other than
                    ' "N", and MELLATRA appears for a non-empty PARFB2.x6.
                    .Ribbon.Tabs("Schnittstellen").Groups("FIBU").Visible = False
                    .Tools("MELLATRA").SharedProps.Visible = False
                    If GBO.Programmoptionen.PARFB1.x1 <> "N" Then
                        .Ribbon.Tabs("Schnittstellen").Groups("FIBU").Visible = True
                    End If
                    If GBO.Programmoptionen.PARFB2.x6 <> "" Then
                        .Tools("MELLATRA").SharedProps.Visible = True

                    End If
                    ' ELBA can only appear when PARFB1.x1 is "N", so FIBU and ELBA are never both
                    ' shown by this code.
                    .Ribbon.Tabs("Schnittstellen").Groups("ELBA").Visible = False
                    If GBO.Programmoptionen.PARFB1.x1 = "N" Then .Ribbon.Tabs("Schnittstellen").Groups("ELBA").Visible = gPgmEB
                End If
                ' Even after the groups are set, the whole tab is hidden when none of the listed
                ' module flags is set and gPgmIP is 0.
                If gPgmWW = False And gPgmEB = False And gPgmVM = False And gPgmEB = False And gPgmEF = False And gPgmGU = False And gPgmIP = 0 And gPgmKM = False And gPgmMV = False Then
                    .Ribbon.Tabs("Schnittstellen").Visible = False
                End If
                ' A user whose portal right and ELBA right are both "0" loses the whole tab, even
                ' if only FIBU would have been shown.
                If GBO.A_BO.GetSecurity(gWinUser, "USRberportal") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberelba") = "0" Then
                    .Ribbon.Tabs("Schnittstellen").Visible = False
                End If
            Catch ex As Exception
                ' If anything above fails, at least the rights-based hiding of the interface tab
                ' is still attempted. Its own failure is ignored.
                Try
                    If GBO.A_BO.GetSecurity(gWinUser, "USRberportal") = "0" And GBO.A_BO.GetSecurity(gWinUser, "USRberelba") = "0" Then
                        .Ribbon.Tabs("Schnittstellen").Visible = False
                    End If
                Catch
                End Try
            End Try

        End With
    End Sub
#End Region
End Class
