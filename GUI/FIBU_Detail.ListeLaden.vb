' Fills the FIBU detail grid with bookings for one project or for all projects, filtered by a
' booking status. FIBU_Detail_show builds an SQL filter in the shared gSQLwhere from the project
' number, the status, the search box and a three-month date window, and has mFIBUListe load the
' matching records. It then copies each record into one row of the DataTable dT, which becomes the
' grid's data source. Along the way it picks icons, accounts and dates for each record kind (A, E
' or B), can mark rows as blocked with an error text, and finally sets the toolbar buttons to
' match the status.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nProjektnr 0 means all projects. nStatus is the FIBgebucht value to list: "1", "2" and "9"
    ''' get their own toolbar setup, and "9" also narrows the query.
    ''' </summary>
    Public Sub FIBU_Detail_show(ByVal nProjektnr As Long, _
                             ByVal nStatus As String)
        Dim xN As Integer
        Dim x As ButtonTool
        Dim dr As DataRow
        Dim xFIBU As GBO.FIBU
        Dim xFehl1 As String
        Dim xDate As Date
        Dim ua As String
        Dim xSuchen As String

        ' The project and status are stored before the security check, so they are already updated
        ' even when the method leaves early.
        lFIBprojektnr = nProjektnr
        lStatus = nStatus
        txtSTATUS.Value = nStatus
        xLoaded = True ' form ist geladen
        ' A security value of "0" ends the method without touching the grid, so the rows from the
        ' previous call stay on screen.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberelba")
        If gSec = "0" Then
            Exit Sub
        End If

        Try
            grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
            Me.Cursor = Cursors.WaitCursor
            ' Old rows are removed on every call, but the schema survives, so the columns are only
            ' created on the first call, when the table has none.
            dT.Clear()
            If dT.Columns.Count = 0 Then ' einmalig
                dT.Columns.Add("FIBid", GetType(Long))
                dT.Columns.Add("gesperrt", GetType(Boolean))
                dT.Columns.Add("FIBobjekt", GetType(GBO.FIBU))
                dT.Columns.Add("KZEA", GetType(String))
                dT.Columns.Add("RE", GetType(Bitmap))
                dT.Columns.Add("ZF", GetType(Bitmap))
                dT.Columns.Add("BereichAnzeige", GetType(String))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Gewerk", GetType(String))
                dT.Columns.Add("Gew.Bezeichnung", GetType(String))
                dT.Columns.Add("Mandant", GetType(String))
                dT.Columns.Add("Personenkonto", GetType(String))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("AEkonto", GetType(String))
                '-----------
                dT.Columns.Add("Belegnummer", GetType(String))
                dT.Columns.Add("int. Rechnungsnr.", GetType(String))
                dT.Columns.Add("Netto", GetType(Decimal))
                dT.Columns.Add("Brutto", GetType(Decimal))
                '---------------------
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("fällig Skonto", GetType(Date))
                dT.Columns.Add("fällig", GetType(Date))
                dT.Columns.Add("Zahlbetrag", GetType(Decimal))
                '----------------------------
                dT.Columns.Add("Geprüft", GetType(String))
                dT.Columns.Add("Geprüft am", GetType(Date))
                dT.Columns.Add("Freigabe", GetType(String))
                dT.Columns.Add("Freigabe am", GetType(Date))
                dT.Columns.Add("Bemerkungen", GetType(String))
                '----------------------------
                dT.Columns.Add("Datum bezahlt", GetType(Date))
                dT.Columns.Add("überwiesen", GetType(Date))
                '-------------------------------
                dT.Columns.Add("Übergeben von", GetType(String))
                dT.Columns.Add("Übergeben am", GetType(Date))
                '------Sonstiges
                dT.Columns.Add("Auswahl", GetType(Boolean))
                dT.Columns.Add("Fehler", GetType(String))
                dT.Columns.Add("AGbank", GetType(String))
                dT.Columns.Add("AGbic", GetType(String))
                dT.Columns.Add("AGiban", GetType(String))
                dT.Columns.Add("ZEbank", GetType(String))
                dT.Columns.Add("ZEbic", GetType(String))
                dT.Columns.Add("ZEiban", GetType(String))
            End If
            ' Cut-off for the all-projects view: today's date moved back three calendar months,
            ' with no time part.
            xDate = DateAdd(DateInterval.Month, -3, Now.Date)
            If nProjektnr = 0 Then
                ' With project 0, ">= 0" matches every project number. Only status "1" is exempt
                ' from the three-month window. For example, status "2" gives "WHERE FIBprojektnr
                ' >= 0 AND FIBdatum >= '<cut-off>' AND FIBgebucht = '2' AND …".
                gSQLwhere = "WHERE FIBprojektnr >= " & nProjektnr
                If lStatus <> "1" Then
                    gSQLwhere = gSQLwhere & " AND FIBdatum >= '" & xDate.ToShortDateString & "' "
                End If
            Else
                ' A single project is shown without any date limit.
                gSQLwhere = "WHERE FIBprojektnr = " & nProjektnr
            End If
            ' Single quotes in the status are doubled so it stays inside its SQL string. Incoming
            ' invoices (E) are only listed once ERstoreid is above 0, while kinds A and B are
            ' always listed.
            gSQLwhere = gSQLwhere & " AND FIBgebucht = '" & Replace(lStatus, "'", "''") & "' AND ((FIBkzEA = 'E' and ERstoreid > 0) or FIBkzEA = 'A' or FIBkzEA = 'B')"
            ' Any search text is matched as a substring in five columns at once. Quotes are
            ' doubled the same way as for the status.
            If Len(txtSUCHEN.Text) > 0 Then
                xSuchen = Replace(txtSUCHEN.Text, "'", "''")
                gSQLwhere = gSQLwhere & " AND (ADsube like '%" & xSuchen & "%' OR ARKbelegnummer like '%" & xSuchen & "%' OR ERBbarcode like '%" & xSuchen & "%' OR ERprojektlfd like '%" & xSuchen & "%' OR ERerechnungsnr like '%" & xSuchen & "%')"
            End If
            If lStatus = "9" Then ' Buchhaltung
                gSQLwhere = gSQLwhere & " AND FIBkzman = 'J' "
            End If
            ' The load uses the shared row limit gSQLlimit together with the filter built above.
            mFIBUListe.Load_FIBU_Liste(gSQLlimit, gSQLwhere, "*ALL", GBO.Programmoptionen.PARFB2)
            xN = mFIBUListe.Count_FIBU
            ' mFIBUListe is read with indexes from 1 to its count. An empty result adds no rows,
            ' but the grid is still rebound below.
            For xI As Integer = 1 To xN
                xFIBU = New GBO.FIBU()
                xFIBU = mFIBUListe.Get_FIBU(xI)
                dr = dT.NewRow()
                dr("FIBid") = xFIBU.FIBid
                ' The icon rule differs by kind. For A, RE comes from _ARKstoreid and ZF from
                ' _ARKstoreid2. For E and B, RE comes from _ERstoreid2, and E takes ZF from
                ' _ERstoreid.
                If xFIBU.FIBkzEA = "A" Then
                    dr("KZEA") = "AR"
                    If xFIBU._ARKstoreid <> 0 Then
                        dr("RE") = gIconER
                    End If
                    If xFIBU._ARKstoreid2 > 0 Then
                        dr("ZF") = gIconDocument
                    End If
                End If
                If xFIBU.FIBkzEA = "E" Then
                    dr("KZEA") = "ER"
                    If xFIBU._ERstoreid2 <> 0 Then
                        dr("RE") = gIconER
                    End If
                    If xFIBU._ERstoreid <> 0 Then
                        dr("ZF") = gIconZF
                    End If
                End If
                If xFIBU.FIBkzEA = "B" Then
                    dr("KZEA") = "EB"
                    If xFIBU._ERstoreid2 <> 0 Then
                        dr("RE") = gIconER
                    End If
                End If
                ' The stored area code is turned into display text through the "BEREICH" code
                ' table.
                dr("BereichAnzeige") = GBO.A_BO.LadeCodebezeichnung("BEREICH", xFIBU._PJbereich, "A")
                dr("Projekt") = xFIBU.FIBprojektnr
                dr("Projektcode") = xFIBU._PJkurzzeichen
                dr("Projektbezeichnung") = xFIBU._PJname
                dr("Gewerk") = xFIBU._GEWnummer
                dr("Gew.Bezeichnung") = xFIBU._GEWbezeichnung
                dr("Mandant") = xFIBU._PJmandant
                dr("Bezeichnung") = xFIBU._ADsube
                Select Case xFIBU.FIBkzEA
                    Case "A" ' Rechnungsausgang
                        ' Contract type "1" books to the neutral account. Tax types "1" and "3"
                        ' both use mellatraEN, and any other tax type leaves AEkonto empty.
                        If xFIBU._ARKvertragsart = "1" Then ' Nachtragsemhvv mit neutralem Empfängerkonto
                            dr("Personenkonto") = xFIBU._KVKkonto
                            If xFIBU._ARKsteuertyp = "1" Then ' eigene Rechnung
                                dr("AEkonto") = xFIBU._PJvbkEN
                            End If
                            ' Tax type "2" books to _PJvbkAN instead.
                            If xFIBU._ARKsteuertyp = "2" Then ' Fremdrechnung
                                dr("AEkonto") = xFIBU._PJvbkAN
                            End If
                            If xFIBU._ARKsteuertyp = "3" Then ' Gutschrift
                                dr("AEkonto") = xFIBU._PJvbkEN
                            End If
                        Else
                            ' Any other contract type books to the address account and _PJvbkSF,
                            ' whatever the tax type.
                            dr("Personenkonto") = xFIBU._ADkonto
                            dr("AEkonto") = xFIBU._PJvbkSF
                        End If
                        dr("Belegnummer") = xFIBU._ARKbelegnummer
                        ' Dates at or before 1900-01-01 count as unset, so the cell stays empty.
                        ' The same check guards every date column below.
                        If xFIBU._ARKdatum > #1/1/1900# Then
                            dr("Datum") = Format(xFIBU._ARKdatum, "d")
                        End If
                    Case "E" ' Zahlungsfreigabe
                        ' For E the counter account is the trade's account, and the document
                        ' number is the supplier's invoice number.
                        dr("Personenkonto") = xFIBU._ADkonto
                        dr("AEkonto") = xFIBU._GEWkonto
                        dr("Belegnummer") = xFIBU._ERerechnungsnr
                        If xFIBU._ERdatum > #1/1/1900# Then
                            dr("Datum") = Format(xFIBU._ERdatum, "d")
                        End If
                        ' Only kind E fills the discount due date, the due date, the paid date and
                        ' the transfer date.
                        If xFIBU._ERfaellig2 > #1/1/1900# Then
                            dr("fällig Skonto") = Format(xFIBU._ERfaellig2, "d")
                        End If
                        If xFIBU._ERfaellig > #1/1/1900# Then
                            dr("fällig") = Format(xFIBU._ERfaellig, "d")
                        End If
                        If xFIBU._ERdatbezahlt > #1/1/1900# Then
                            dr("Datum bezahlt") = Format(xFIBU._ERdatbezahlt, "d")
                        End If
                        If xFIBU._ERebdatum > #1/1/1900# Then
                            dr("überwiesen") = Format(xFIBU._ERebdatum, "d")
                        End If
                    Case "B" ' Zahlungsfreigabe
                        ' Kind B shows the internal invoice number as its document number and sets
                        ' neither Personenkonto nor AEkonto.
                        dr("Belegnummer") = xFIBU._RENRint
                        If xFIBU._ERdatum > #1/1/1900# Then
                            dr("Datum") = Format(xFIBU._ERdatum, "d")
                        End If
                End Select
                ' These columns are filled for every kind. Fields that do not apply to a kind are
                ' copied as they come from the object.
                dr("int. Rechnungsnr.") = xFIBU._RENRint
                dr("Netto") = xFIBU._Netto
                dr("Brutto") = xFIBU._Brutto
                dr("Zahlbetrag") = xFIBU._ERzahlbetrag
                dr("Geprüft") = xFIBU._ERfbuser2
                If xFIBU._ERfbdatum2 > #1/1/1900# Then
                    dr("Geprüft am") = Format(xFIBU._ERfbdatum2, "d")
                End If
                dr("Freigabe") = xFIBU._ERfbuser
                If xFIBU._ERfbdatum > #1/1/1900# Then
                    dr("Freigabe am") = Format(xFIBU._ERfbdatum, "d")
                End If
                dr("Bemerkungen") = xFIBU._ERbemerkung
                If xFIBU.FIBdatum > #1/1/1900# Then
                    dr("Übergeben am") = Format(xFIBU.FIBdatum, "d")
                End If
                dr("Übergeben von") = xFIBU.FIBuser
                dr("AGbank") = xFIBU._PJbank
                dr("AGbic") = xFIBU._PJbankbic
                dr("AGiban") = xFIBU._PJbankiban
                dr("ZEbank") = xFIBU._ADbank
                dr("ZEbic") = xFIBU._ADbankbic
                dr("ZEiban") = xFIBU._ADbankiban
                ' Every row starts unselected and unblocked, and the check below can only change
                ' "gesperrt" to True.
                dr("Auswahl") = False
                dr("gesperrt") = False
                ' Any PARFB1.x1 value other than "N" turns on the automatic block check.
                If GBO.Programmoptionen.PARFB1.x1 <> "N" Then 'automatische Sperre
                    With xFIBU
                        ' Each later check overwrites xFehl1, so only the last problem found is
                        ' shown. For example, an E record with a missing client and both store ids
                        ' at 0 ends with "Originalrechnung fehlt".
                        xFehl1 = ""
                        If .FIBprojektnr > 0 And .[_PJmandant] = "" Then
                            xFehl1 = "Mandant in Projekt " & .FIBprojektnr & " fehlt"
                        End If
                        If .FIBprojektnr = 0 And .[_PJmandant] = "" Then
                            xFehl1 = "Mandant in Dokumentvorlage (Codetabelle) fehlt"
                        End If

                        If .FIBkzEA = "A" Then  ' Ausgangsrechnung
                            ' Contract type "1" needs no invoice document, so only the other A
                            ' records are blocked when _ARKstoreid is 0.
                            If .[_ARKvertragsart] = "1" Then
                                ' kein Dokument muns vorhanden sein
                            Else
                                If .[_ARKstoreid] = 0 Then
                                    xFehl1 = "Rechnungsdokument wurde noch nicht erstellt"
                                End If
                            End If

                        End If
                        If .FIBkzEA = "E" Then  ' Eingangsrechnung
                            ' If both E documents are missing, the message about the original
                            ' invoice wins because it is set last.
                            If .[_ERstoreid] = 0 Then
                                xFehl1 = "Zahlungsfreigabebeleg fehlt"
                            End If
                            If .[_ERstoreid2] = 0 Then
                                xFehl1 = "Originalrechnung fehlt"
                            End If
                        End If

                        If .FIBkzEA = "E" Then  ' Eingangsrechnung
                            If .[_ERstoreid2] = 0 Then
                                xFehl1 = "Originalrechnung fehlt"
                            End If
                        End If

                        ' A row is blocked only when it has an error text, and that text goes into
                        ' the "Fehler" column.
                        If xFehl1 <> "" Then ' Fehler
                            dr("Fehler") = xFehl1
                            dr("gesperrt") = True  'automatische Sperre sind erkannte Fehler
                        End If
                    End With
                End If
                ' The loaded object is kept on its row, so the row can later be linked back to the
                ' full FIBU record.
                dr("FIBobjekt") = xFIBU
                dT.Rows.Add(dr)
            Next
            ' The grid is bound to dT only after all rows are in, and clearing ActiveRow means no
            ' row starts out selected.
            UltraGrid1.DataSource = dT ' Display new grid
            UltraGrid1.ActiveRow = Nothing
            txtPROJEKTNR.Value = lFIBprojektnr
            ' The name is looked up for the number just loaded. For 0 it is replaced by "(alle)",
            ' and focus moves to the project field so a number can be typed in.
            txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
            End If
            Me.Cursor = Cursors.Default
            ' The caption of the Status button depends on the status. For any status other than
            ' "1", "2" and "9" it keeps whatever caption it had before.
            x = CType(Toolbar.Tools("Status"), ButtonTool)
            If lStatus = "1" Then
                x.SharedProps.Caption = "Status auf 'übergeben' setzen"
            End If
            If lStatus = "2" Then
                x.SharedProps.Caption = "Status auf 'bereit' zurücksetzen"
            End If
            If lStatus = "9" Then
                x.SharedProps.Caption = "Status auf 'bereit' setzen"
            End If
            ' Tool-OK is only visible for status "1", and Wiederholen is hidden for all three
            ' known statuses. For other statuses both buttons stay as they were.
            Select Case lStatus
                Case "1"
                    Toolbar.Tools("Tool-OK").SharedProps.Visible = True
                    Toolbar.Tools("Wiederholen").SharedProps.Visible = False
                Case "2"
                    Toolbar.Tools("Tool-OK").SharedProps.Visible = False
                    Toolbar.Tools("Wiederholen").SharedProps.Visible = False
                Case "9" ' geprüft
                    Toolbar.Tools("Tool-OK").SharedProps.Visible = False
                    Toolbar.Tools("Wiederholen").SharedProps.Visible = False
                Case Else

            End Select
        Catch ex As Exception
            ' The wait cursor would otherwise remain after an error. dT may already be cleared or
            ' partly filled when this runs.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in FIBU_Detail_show")
        End Try
    End Sub

End Class
