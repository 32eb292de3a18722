Imports System.Globalization
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class Wvertrag_LST_WVgewerknr
    Inherits System.Windows.Forms.UserControl

#Region " Variables "

    ''' <summary>
    ''' Holds the contracts loaded by the last show call. Grid rows map to it by position: a row's
    ''' ListIndex plus 1 is the 1-based index passed to Get_WVERTRAG. This mapping holds only
    ''' because the rows of dT are added in the same order as the list.
    ''' </summary>
    Public mWVERTRAGListe As New WVERTRAGListe

    ''' <summary>
    ''' The four Gewerk keys are stored by the show method. Toolbar handlers and the reloads after
    ''' each dialog reuse them. lWVgewgruppe stays Nothing until the first show call, and the
    ''' toolbar reads Nothing as "no Gewerk selected".
    ''' </summary>
    Private lWVprojektnr As Long
    Private lWVbaulos As String
    Private lWVgewgruppe As String
    Private lWVgewerknr As String

    ''' <summary>
    ''' Security level returned by GetSecurity for "WVERTRAG". "0" makes the show method return
    ''' before loading. "2" is required for new, change and delete. "1" retitles the detail dialog
    ''' as a display-only window.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Reused across show calls: its columns are created once, and its rows are cleared on every
    ''' call.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set when a double-click on an icon cell has opened a document. The row double-click that the
    ''' grid raises next then skips the edit dialog once and resets the flag.
    ''' </summary>
    Private Documentclick As Boolean

#End Region
#Region " interne Events "

    ''' <summary>
    ''' Raised on a row click, at the end of every show call with a blank contract (WVwvnr 0), and
    ''' after an invoice has been entered.
    ''' </summary>
    Public Event Wvertrag_LST_WVgewerknr_Click As Wvertrag_LST_WVgewerknr_EventHandler
    ''' <summary>
    ''' Raised after a contract is saved, deleted, rebooked or given an invoice. It carries the
    ''' Gewerk keys of the contract concerned.
    ''' </summary>
    Public Event Wvertrag_LST_GewerkUpdate As Wvertrag_LST_WVgewerknr_EventHandler

#End Region
#Region " Public Sub Wvertrag_LST_WVgewerknr_show "

    ''' <summary>
    ''' Remembers the Gewerk keys, checks security, and loads the contracts of exactly that Gewerk
    ''' into dT. It then binds dT to the grid and announces "no contract selected". The other
    ''' handlers call it again after a dialog ends with "ok", which refreshes the list.
    ''' </summary>
    Public Sub Wvertrag_LST_WVgewerknr_show(ByVal nAnfang As Long, ByVal nBaulos As String, ByVal nGewgruppe As String, ByVal nGewerknr As String)

        ' The keys are stored before the security check, so later toolbar actions use this Gewerk
        ' even when access is denied and nothing is loaded.
        lWVprojektnr = nAnfang
        lWVbaulos = nBaulos
        lWVgewgruppe = nGewgruppe
        lWVgewerknr = nGewerknr

        Try
            gSec = GetSecurity(gWinUser, "WVERTRAG")
            If gSec = "0" Then
                Exit Sub
            End If

            ' Clear removes the rows but keeps the columns. The column schema below is therefore
            ' added only on the first call.
            dT.Clear()

            If dT.Columns.Count = 0 Then
                ' The three Bitmap columns get an icon only when the condition below holds.
                ' Otherwise they stay DBNull, which shows as an empty cell, and DoubleClickCell
                ' tests for this with Text <> "".
                dT.Columns.Add("WV", GetType(Bitmap))
                dT.Columns.Add("NT", GetType(Bitmap))
                dT.Columns.Add("Docs", GetType(Bitmap))
                dT.Columns.Add("Werkvertrag", GetType(Long))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Angebotsnummer", GetType(String))
                dT.Columns.Add("Angebotsdatum", GetType(Date))
                dT.Columns.Add("WV-Nr.", GetType(String))
                dT.Columns.Add("WV-Datum", GetType(Date))
                dT.Columns.Add("Vergabesumme Netto", GetType(Decimal))
                dT.Columns.Add("USt-%", GetType(Decimal))
                dT.Columns.Add("WCD", GetType(String))
                dT.Columns.Add("Vergabesumme Brutto", GetType(Decimal))
                dT.Columns.Add("Nachträge Netto", GetType(Decimal))
                dT.Columns.Add("Nachträge Brutto", GetType(Decimal))
                dT.Columns.Add("Prognose Netto", GetType(Decimal))
                dT.Columns.Add("Prognose Brutto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme Netto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme Brutto", GetType(Decimal))
                dT.Columns.Add("Bezahlt Netto", GetType(Decimal))
                dT.Columns.Add("Bezahlt Brutto", GetType(Decimal))
                dT.Columns.Add("abgerechnet", GetType(String))
                dT.Columns.Add("Haftrücklass", GetType(Decimal))
                dT.Columns.Add("Weiterverrechnung", GetType(Decimal))
                dT.Columns.Add("Abnahmedatum", GetType(Date))
                dT.Columns.Add("Garantie bis", GetType(Date))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            ' Both strings are set here and passed straight to Load_WVERTRAG_Liste.
            gSQLlimit = ""
            ' The project number is inserted unquoted as a number. In the three text keys every
            ' single quote is doubled so the value stays inside its literal, e.g. baulos A'1
            ' becomes 'A''1'.
            gSQLwhere = "WHERE WVprojektnr = " & nAnfang & " AND " & _
                        "WVbaulos = '" & Replace(nBaulos, "'", "''") & "' AND WVgewgruppe = '" & Replace(nGewgruppe, "'", "''") & "' AND WVgewerknr = '" & Replace(nGewerknr, "'", "''") & "'" & _
                        " ORDER BY WVbaulos, WVgewgruppe, WVgewerknr"
            ' The list is refilled from the database on every show call, so any earlier contract
            ' objects taken from it no longer match grid positions.
            mWVERTRAGListe.Load_WVERTRAG_Liste(gSQLlimit, gSQLwhere)

            Dim i As Integer
            ' The list is indexed from 1. When no contract matches, the loop is skipped and the
            ' grid is bound to an empty table.
            For i = 1 To mWVERTRAGListe.Count_WVERTRAG

                Dim sWV As New WVERTRAG
                sWV = mWVERTRAGListe.Get_WVERTRAG(i)

                Dim row As DataRow = dT.NewRow
                ' The WV and NT icons depend on the two Geschäftsfall numbers. DoubleClickCell and
                ' Send_Document read the same two numbers.
                If sWV.WVgfnummer <> 0 Then
                    row("WV") = gIconWV
                End If
                If sWV.WVgfnummer2 <> 0 Then
                    row("NT") = gIconNT
                End If
                If sWV._Docs > 0 Then
                    row("Docs") = gIconAtt
                End If
                row("Werkvertrag") = sWV.WVwvnr
                row("Unternehmer") = sWV._ADsube
                row("Angebotsnummer") = sWV.WVangebotnr
                ' Dates not after 1/1/1900 are left DBNull, so placeholder dates show as blank
                ' cells. The short-date text is converted back by the Date column.
                If sWV.WVangebotdat > #1/1/1900# Then
                    row("Angebotsdatum") = Format(sWV.WVangebotdat, "d")
                End If
                row("WV-Nr.") = sWV.WVvertragsnr
                If sWV.WVvertragsdat > #1/1/1900# Then
                    row("WV-Datum") = Format(sWV.WVvertragsdat, "d")
                End If
                row("WCD") = sWV.WVwcode
                row("USt-%") = sWV.WVustproz

                ' Programmoptionen.PARKM1.x2 selects the source of the award and supplement
                ' amounts. "J": award = vp minus nvp and supplements = nvp, e.g. vp_netto 100000
                ' and nvp_netto 15000 give 85000 and 15000. "N": the vs and nt fields are used as
                ' they are. "A": award = pr minus npr. Any other value leaves these four cells
                ' DBNull.
                Select Case Programmoptionen.PARKM1.x2
                    Case "J"
                        row("Vergabesumme Netto") = sWV.WVvp_netto - sWV.WVnvp_netto
                        row("Vergabesumme Brutto") = sWV.WVvp_brutto - sWV.WVnvp_brutto
                        row("Nachträge Netto") = sWV.WVnvp_netto
                        row("Nachträge Brutto") = sWV.WVnvp_brutto
                    Case "N"
                        row("Vergabesumme Netto") = sWV.WVvs_netto
                        row("Vergabesumme Brutto") = sWV.WVvs_brutto
                        row("Nachträge Netto") = sWV.WVnt_netto
                        row("Nachträge Brutto") = sWV.WVnt_brutto
                    Case "A"
                        row("Vergabesumme Netto") = sWV.WVpr_netto - sWV.WVnpr_netto
                        row("Vergabesumme Brutto") = sWV.WVpr_brutto - sWV.WVnpr_brutto
                        row("Nachträge Netto") = sWV.WVnpr_netto
                        row("Nachträge Brutto") = sWV.WVnpr_brutto
                End Select

                ' The prognosis shows the pr amounts by default. For contracts with status "*" the
                ' invoiced re amounts replace them, e.g. pr 120000 and re 118500 give 118500.
                row("Prognose Netto") = sWV.WVpr_netto
                row("Prognose Brutto") = sWV.WVpr_brutto
                If sWV.WVstatus = "*" Then
                    row("Prognose Netto") = sWV.WVre_netto
                    row("Prognose Brutto") = sWV.WVre_brutto
                End If
                row("Rechnungssumme Netto") = sWV.WVre_netto
                row("Rechnungssumme Brutto") = sWV.WVre_brutto
                row("Bezahlt Netto") = sWV.WVza_netto
                row("Bezahlt Brutto") = sWV.WVza_brutto
                row("abgerechnet") = sWV.WVstatus
                ' A value is filled only when WVhaftrlbez is not "J" and WVhaftrl is non-zero. It
                ' is then the retention plus WVeinbehalte, e.g. 5000 + 1200 = 6200. Otherwise the
                ' cell stays blank.
                If sWV.WVhaftrlbez <> "J" And sWV.WVhaftrl <> 0 Then
                    row("Haftrücklass") = sWV.WVhaftrl + sWV.WVeinbehalte
                End If
                ' A zero amount is left blank rather than shown as 0.
                If sWV._SumVerr <> 0 Then
                    row("Weiterverrechnung") = sWV._SumVerr
                End If
                If sWV.WVabnahmedatum > #1/1/1900# Then
                    row("Abnahmedatum") = Format(sWV.WVabnahmedatum, "d")
                End If
                If sWV.WVgarantie > #1/1/1900# Then
                    row("Garantie bis") = Format(sWV.WVgarantie, "d")
                End If
                row("Bemerkungen") = sWV.WVbemerkung
                If sWV.WVaeda > #1/1/1900# Then
                    row("geändert am") = Format(sWV.WVaeda, "d")
                End If
                row("geändert von") = sWV.WVaeuser

                dT.Rows.Add(row)
            Next i

            ' Binding raises the grid's InitializeLayout and InitializeRow handlers below. These
            ' configure the columns and colour the rows.
            UltraGrid1.DataSource = dT
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' No row stays active after a reload. Toolbar actions that need a contract then ask
            ' for a selection.
            UltraGrid1.ActiveRow = Nothing

            ' The placeholder carries only the Gewerk keys and contract number 0, so listeners
            ' know the Gewerk while no contract is selected.
            Dim sWV_NEW As New WVERTRAG
            sWV_NEW.WVprojektnr = nAnfang
            sWV_NEW.WVbaulos = nBaulos
            sWV_NEW.WVgewgruppe = nGewgruppe
            sWV_NEW.WVgewerknr = nGewerknr
            sWV_NEW.WVwvnr = 0

            Dim args As New WVERTRAG_Args(sWV_NEW)
            RaiseEvent Wvertrag_LST_WVgewerknr_Click(Me, args)

        Catch ex As Exception
            ' On any error the message is shown and the method ends. dT may then be only partly
            ' filled.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Wvertrag_LST_WVgewerknr_show")
            Exit Sub
        End Try

    End Sub

#End Region
#Region " Toolbar "

    ''' <summary>
    ''' Handles the toolbar in three stages. First, "Neu", "Löschen" and "Rechnungseingang" are
    ''' gated by the state of the Gewerk. Next the action runs by tool key. Last, keys starting with
    ''' "G:" create a Geschäftsfall. On Error sends any runtime error to the message at err_Renamed.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo err_Renamed

        Dim sG_chk As New GEWERKE

        ' New and delete require a loaded Gewerk. Read_GEWERKE must return a record with GEWart
        ' "2", and the award must not be closed (GEWkzvergeben True).
        If e.Tool.Key = "Neu" Or e.Tool.Key = "Löschen" Then
            If lWVgewgruppe Is Nothing Then
                MsgBox("Kein Gewerk ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            Else
                sG_chk = sG_chk.Read_GEWERKE(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
                If sG_chk Is Nothing OrElse (Not sG_chk.GEWart = "2") Then
                    MsgBox("Kein Gewerk ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    If sG_chk.GEWkzvergeben = True Then
                        MsgBox("Vergabe für Gewerk » " & sG_chk.GEWgewgruppe & "." & sG_chk.GEWgewerknr & " " & sG_chk.GEWbezeichnung & " « ist abgeschlossen" & vbCrLf & vbCrLf _
                                & "Neuanlage/Löschen nicht möglich", _
                                MsgBoxStyle.Critical, "Toolbar")
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Invoice entry applies the same Gewerk checks, but it is blocked when the Gewerk is
        ' settled (GEWkzabgerechnet True).
        If e.Tool.Key = "Rechnungseingang" Then
            If lWVgewgruppe Is Nothing Then
                MsgBox("Kein Werkvertrag ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            Else
                sG_chk = sG_chk.Read_GEWERKE(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
                If sG_chk Is Nothing OrElse (Not sG_chk.GEWart = "2") Then
                    MsgBox("Kein Gewerk ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    If sG_chk.GEWkzabgerechnet = True Then
                        MsgBox("Das Gewerk » " & sG_chk.GEWgewgruppe & "." & sG_chk.GEWgewerknr & " " & sG_chk.GEWbezeichnung & " « ist abgerechnet" & vbCrLf & vbCrLf _
                                & "Verarbeitung nicht möglich", _
                                MsgBoxStyle.Critical, "Toolbar")
                        Exit Sub
                    End If
                End If
            End If
        End If

        Select Case e.Tool.Key
            Case "Neu"
                ' New and change require level "2". Delete checks the same level inside
                ' Delete_Record.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Rechnungseingang"

                ' Invoice entry needs the separate user right "USRberer", then an active row, then
                ' a contract whose status is not "*".
                If ChkUSRber(gWinUser, "USRberer") = False Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Eingangsrechnungen")
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim sWv As New WVERTRAG
                ' ListIndex is the row's 0-based position in dT. Adding 1 gives the list's 1-based
                ' index.
                sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                If sWv.WVstatus = "*" Then
                    MsgBox("Werkvertrag » " & sWv.WVwvnr & " « ist bereits abgerechnet" & vbCrLf & vbCrLf _
                            & "Rechnungseingang nicht möglich", _
                            MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If

                ' The invoice detail control is shown modally in a new FormWindow. Its result is
                ' read from gCmdRC after the dialog closes.
                Dim args_Er As New ER_Args(Nothing)
                Dim frmDTL_Er As New FormWindow
                Dim DTLctl_Er As New Er_DTL

                DTLctl_Er.ER_DTL_show("", args_Er, lWVprojektnr, sWv.WVwvnr, "", "", "", Nothing)

                frmDTL_Er.Controls.Add(DTLctl_Er)
                frmDTL_Er.Text = "   Neuanlage"
                frmDTL_Er.ShowDialog()
                frmDTL_Er.Dispose()

                ' The reload raises the click event with a blank contract first. The click and
                ' update events then raised with sWv leave listeners on the contract that received
                ' the invoice.
                If gCmdRC = "ok" Then
                    Wvertrag_LST_WVgewerknr_show(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
                    Dim args_WV As New WVERTRAG_Args(sWv)
                    RaiseEvent Wvertrag_LST_WVgewerknr_Click(Me, args_WV)
                    RaiseEvent Wvertrag_LST_GewerkUpdate(Me, args_WV)
                End If

            Case "Export"

            Case "Senden_PDF"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                ' "PDF" or "ORIG" is passed through Send_Document to GFdok2Mail as the document
                ' format.
                Send_Document("PDF")

            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("ORIG")
            Case "Umbuchen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If

                Dim sWv As New WVERTRAG
                sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                ' The result of the rebooking is read from gCmdRC. The target keys are read from
                ' the sBaulos, sGewgruppe and sGewerknr properties.
                Dim dlg_Umb As New WVERTRAG_umbuchen_show(sWv)

                ' On "ok" the list is reloaded and GewerkUpdate is raised twice. The first time
                ' sWv still has its old keys, for the source Gewerk. Then its keys are overwritten
                ' with the dialog's target, so listeners also refresh the destination Gewerk.
                If gCmdRC = "ok" Then
                    Wvertrag_LST_WVgewerknr_show(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
                    Dim args_WV As New WVERTRAG_Args(sWv)
                    RaiseEvent Wvertrag_LST_GewerkUpdate(Me, args_WV)

                    sWv.WVbaulos = dlg_Umb.sBaulos
                    sWv.WVgewgruppe = dlg_Umb.sGewgruppe
                    sWv.WVgewerknr = dlg_Umb.sGewerknr
                    args_WV = New WVERTRAG_Args(sWv)
                    RaiseEvent Wvertrag_LST_GewerkUpdate(Me, args_WV)
                End If

            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim sWv As New WVERTRAG
                sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                ' A reminder needs the contract's document Geschäftsfall. Its text is built from
                ' _ADsube and WVarbeiten joined by " | ".
                If sWv.WVgfnummer = 0 Then
                    MsgBox("Werkvertragsdokument wurde noch nicht erstellt.", MsgBoxStyle.Critical, "Wiedervorlage")
                    Exit Sub
                End If

                Dim wvText As String = sWv._ADsube & " | " & "Werkvertrag " & sWv.WVarbeiten

                Dim args_WDW As New WIEDERVORLAGE_Args(Nothing)
                Dim frmDTL_WDW As New FormWindow
                Dim DTLctl_WDW As New WIEDERVORLAGE_DTL

                ' The reminder is prefilled with type "G", the current user, today's date, the
                ' built text, the contract's Geschäftsfall number, its project and WVadnr.
                DTLctl_WDW.WIEDERVORLAGE_DTL_show("", args_WDW, "G", gWinUser, Today, wvText, "", sWv.WVgfnummer, 0, sWv.WVprojektnr, "", sWv.WVadnr, 0, Nothing)

                frmDTL_WDW.Controls.Add(DTLctl_WDW)
                frmDTL_WDW.Text = "   Wiedervorlage"
                frmDTL_WDW.ShowDialog()
                frmDTL_WDW.Dispose()

        End Select


        'Geschäftsfälle
        If e.Tool.Key.StartsWith("G:") Then
            ' "G:X" is the placeholder tool that InitLayout adds when no templates exist, so it
            ' does nothing.
            If e.Tool.Key = "G:X" Then
                Exit Sub
            End If
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            Dim sWv As New WVERTRAG
            sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim sGF As New GFALL
            Dim lGFnummer As Long
            ' A new record number is taken first. The tool's SharedProps carry the Kategorie in
            ' Tag, the Vorlage in AccessibleName and the Bezeichnung in Caption, as InitLayout set
            ' them.
            lGFnummer = GetNewRecordID("GF")

            sGF.GFgfnummer = lGFnummer
            sGF.GFkategorie = e.Tool.SharedProps.Tag
            sGF.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
            sGF.GFbezeichnung = e.Tool.SharedProps.Caption
            sGF.GFprojektnr = sWv.WVprojektnr
            sGF.GFwvertragsnr = sWv.WVwvnr
            sGF.GFsortierung = "0"
            sGF.GFstatus = "PGM"
            sGF.GFlink = "WV"
            sGF.GFvbez = sGF.GFbezeichnung
            ' The record is inserted before the dialog opens and then read back by number, so the
            ' dialog edits the stored record.
            sGF.Insert_GFALL(sGF)

            sGF = sGF.Read_GFALL(lGFnummer)
            Dim args_GF As New GFALL_Args(sGF)
            Dim frmDTL_GF As New FormWindow
            Dim DTLctl_GF As New GFALL_DTL

            DTLctl_GF.GFALL_DTL_show("", args_GF, True)

            frmDTL_GF.Controls.Add(DTLctl_GF)
            frmDTL_GF.Text = "   Neuanlage"
            frmDTL_GF.ShowDialog()
            frmDTL_GF.Dispose()
            ' When the dialog ends with "exit", the Geschäftsfall just inserted is deleted again,
            ' so cancelling leaves no record behind.
            If gCmdRC = "exit" Then
                Geschäftsfall_löschen(lGFnummer, 0)
            End If
            ' A document produced by the dialog is opened for viewing, with a wait cursor while it
            ' opens.
            If Not DTLctl_GF.GFdokument = "" Then
                Me.Cursor = Cursors.WaitCursor
                P_OpenFile(DTLctl_GF.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If
        End If
        ' Keeps the normal path from running into the error handler.
        Exit Sub
err_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    ''' <summary>
    ''' Rebuilds the Geschäftsfall templates in the "GFALL" popup menu from
    ''' LadeGeschäftsfälle_Kontextmenü("EW", lWVprojektnr, "0"). The result depends on the project
    ''' number stored by the show method, so this is meaningful only after show has run.
    ''' </summary>
    Public Sub InitLayout()

        Try
            Dim i As Integer
            Dim sBtool As ButtonTool

            With Toolbar
                Dim GFtool As PopupMenuTool = .Tools("GFALL")
                ' The loop counts down so that RemoveAt does not shift the tools it has yet to
                ' visit. All "G:" tools are removed from the toolbar's collection before the popup
                ' is cleared and refilled.
                For i = .Tools.Count To 1 Step -1
                    If .Tools(i - 1).Key.StartsWith("G:") Then
                        .Tools.RemoveAt(i - 1)
                    End If
                Next
                GFtool.Tools.Clear()

                Dim dT As New DataTable
                dT = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("EW", lWVprojektnr, "0")

                If dT.Rows.Count > 0 Then
                    Dim anz As Integer = dT.Rows.Count
                    For i = 1 To anz
                        ' Keys are numbered from 1, e.g. three templates give "G:1" to "G:3". Each
                        ' tool is added to the toolbar's collection and then referenced in the
                        ' popup by that key.
                        sBtool = New ButtonTool("G:" & i.ToString)
                        sBtool.SharedProps.Caption = dT.Rows(i - 1)("Bezeichnung")
                        sBtool.SharedProps.AccessibleName = dT.Rows(i - 1)("Vorlage")
                        sBtool.SharedProps.Tag = dT.Rows(i - 1)("Kategorie")
                        Dim vorlage As String = dT.Rows(i - 1)("Vorlagedokument").ToString
                        ' The icon is chosen by the text after the last dot of the template file
                        ' name, e.g. "Vertrag.docx" gives "docx". A name without a dot is passed
                        ' whole, because LastIndexOf returns -1.
                        sBtool.SharedProps.AppearancesSmall.Appearance.Image = VELLENIA.syFunktionen.GetFileIcon(vorlage.Substring(vorlage.LastIndexOf(".") + 1))
                        .Tools.Add(sBtool)
                        GFtool.Tools.AddTool("G:" & i.ToString)
                    Next
                Else
                    ' With no templates, a single caption-only "G:X" tool stands in. ToolClick
                    ' ignores it.
                    sBtool = New ButtonTool("G:X")
                    sBtool.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                    .Tools.Add(sBtool)
                    GFtool.Tools.AddTool("G:X")
                End If
            End With
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Finds the grid row under the click point. Clicks on headers or empty space find no
    ''' RowUIElement and do nothing. Otherwise the contract at that position is raised to listeners.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick

        Dim rowUI As Infragistics.Win.UltraWinGrid.RowUIElement = CType(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If rowUI Is Nothing Then Exit Sub

        Dim pos As Long
        Dim sWv As New WVERTRAG
        pos = rowUI.Row.ListIndex + 1
        sWv = mWVERTRAGListe.Get_WVERTRAG(pos)

        Dim args As New WVERTRAG_Args(sWv)
        RaiseEvent Wvertrag_LST_WVgewerknr_Click(Me, args)
    End Sub
    ''' <summary>
    ''' A double-click on a WV or NT icon opens that Geschäftsfall document, using
    ''' WVgfnummer/WVgfnrpos or WVgfnummer2/WVgfnrpos2. Documentclick is set so the row double-click
    ''' that follows does not also open the edit dialog.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "WV" Then
            If e.Cell.Text <> "" Then
                Documentclick = True

                Dim sWv As New WVERTRAG
                sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                GBO.A_BO.ShowGfallDocument(sWv.WVgfnummer, sWv.WVgfnrpos)
            End If
        End If
        If e.Cell.Column.Key = "NT" Then
            If e.Cell.Text <> "" Then
                Documentclick = True

                Dim sWv As New WVERTRAG
                sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

                GBO.A_BO.ShowGfallDocument(sWv.WVgfnummer2, sWv.WVgfnrpos2)
            End If
        End If

    End Sub
    ''' <summary>
    ''' A normal row double-click opens the selected contract in the detail dialog. A double-click
    ''' that has just opened a document only resets the flag.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If Documentclick = True Then
            Documentclick = False
            Exit Sub
        Else
            Update_Record("UPD")
        End If
    End Sub
    ''' <summary>
    ''' A user layout in gUserApplPath wins over the default in gPath\config, and the toolbar is
    ''' handled the same way. Both file names come from Me.Name. After loading, the fixed
    ''' appearance, filter reset and column rules below are applied on top.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim fullPath As String = gPath & "\config\" & Me.Name & ".layout"
        Dim userfullPath As String = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(userfullPath) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(userfullPath)
        Else
            If FileExists(fullPath) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(fullPath)
            End If
        End If

        'Toolbar:
        Dim fullPath_TB As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim userfullPath_TB As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(userfullPath_TB) = True Then
            Toolbar.LoadFromXml(userfullPath_TB)
        Else
            If FileExists(fullPath_TB) = True Then
                Toolbar.LoadFromXml(fullPath_TB)
            End If
        End If

        Toolbar.DockAreaAppearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' Filters saved with the layout are cleared, so every load starts unfiltered.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' When PARKM6.x6 is "N", the retention column is hidden and cannot be brought back through
        ' the column chooser.
        If Programmoptionen.PARKM6.x6 = "N" Then
            With UltraGrid1.DisplayLayout.Bands(0).Columns("Haftrücklass")
                .Hidden = True
                .ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
            End With
        End If

        With UltraGrid1.DisplayLayout.Bands(0)
            ' These blocks run only while the column is not yet NoEdit, and they set NoEdit
            ' themselves. A layout saved after this first setup skips the block on later loads and
            ' keeps the user's own Hidden and width choices.
            If .Columns.Item("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns.Item("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns.Item("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("Docs").ColumnChooserCaption = "Anlagen"
                .Columns.Item("Docs").Header.Caption = ""
                .Columns.Item("Docs").Width = 25
                .Columns.Item("Docs").MinWidth = 25
                .Columns.Item("Docs").MaxWidth = 25
                .Columns.Item("Docs").Hidden = True
            End If

            If .Columns.Item("Weiterverrechnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("Weiterverrechnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("Weiterverrechnung").Hidden = True
                .Columns.Item("Weiterverrechnung").CellAppearance.TextHAlignAsString = "Right"
                .Columns.Item("Weiterverrechnung").Format = "##,###,##0.00"
                .Columns.Item("Weiterverrechnung").Width = 95
                .Columns.Item("Weiterverrechnung").Header.Caption = "Weiterverrechnung"
                .Columns.Item("Weiterverrechnung").ColumnChooserCaption = "Weiterverrechnung"
            End If

            If .Columns.Item("WV-Nr.").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("WV-Nr.").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("WV-Nr.").Hidden = True
            End If
            ' The captions are set outside the check, so they are applied even over a saved
            ' layout.
            .Columns.Item("WV-Nr.").Header.Caption = "Werkvertrag"
            .Columns.Item("WV-Nr.").ColumnChooserCaption = "Werkvertrag"

            If .Columns.Item("WV-Datum").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("WV-Datum").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("WV-Datum").Hidden = True
            End If
            .Columns.Item("WV-Datum").Header.Caption = "Datum"
            .Columns.Item("WV-Datum").ColumnChooserCaption = "Datum"

            If .Columns.Item("Bemerkungen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns.Item("Bemerkungen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns.Item("Bemerkungen").Hidden = True
            End If

            ' Unless PARKM4.x6 is "J", the Weiterverrechnung column is forced hidden and removed
            ' from the chooser, whatever the layout says.
            If Programmoptionen.PARKM4.x6 <> "J" Then
                .Columns.Item("Weiterverrechnung").Hidden = True
                .Columns.Item("Weiterverrechnung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
            End If

            ' When PARKM2.x6 is "F", both paid columns are hidden and excluded from the chooser.
            If Programmoptionen.PARKM2.x6 = "F" Then
                .Columns("Bezahlt Netto").Hidden = True
                .Columns("Bezahlt Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Bezahlt Brutto").Hidden = True
                .Columns("Bezahlt Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
            End If

            .Columns.Item("Garantie bis").ColumnChooserCaption = "Gewährleistung"
            .Columns.Item("Garantie bis").Header.Caption = "Gewährleistung"
        End With
    End Sub
    ''' <summary>
    ''' Rows whose WV-Datum, converted by CheckDBNull, is earlier than 1/1/1902 are drawn salmon
    ''' with white text.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If CheckDBNull(e.Row.Cells("WV-Datum").Value, enumObjectType.DateType) < #1/1/1902# Then
            e.Row.Appearance.BackColor = Color.Salmon
            e.Row.Appearance.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Moving a column saves the bands, groups, sort order and filters to the user layout file.
    ''' InitializeLayout prefers this file on the next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim userfullPath As String = gUserApplPath & "\" & Me.Name & ".layout"

        UltraGrid1.DisplayLayout.SaveAsXml(userfullPath, Infragistics.Win.UltraWinGrid.PropertyCategories.Bands Or _
                                     Infragistics.Win.UltraWinGrid.PropertyCategories.Groups Or _
                                     Infragistics.Win.UltraWinGrid.PropertyCategories.SortedColumns Or _
                                     Infragistics.Win.UltraWinGrid.PropertyCategories.ColumnFilters)


    End Sub
#Region " Toolbar "
    ''' <summary>
    ''' Every toolbar change is saved to the user toolbar file, which InitializeLayout prefers on
    ''' the next load.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim userfullPath_TB As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        Toolbar.SaveAsXml(userfullPath_TB, True)
    End Sub
#End Region
#Region " Excel "
    ''' <summary>
    ''' Each exported column keeps the grid's .NET format string as its Excel format.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub
    ''' <summary>
    ''' The workbook uses the invariant culture, so the framework format strings are read
    ''' independently of the user's locale.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub
    ''' <summary>
    ''' Cells of the Bitmap icon columns (WV, NT, Docs) are not exported.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        'https://www.infragistics.com/community/forums/f/topic/39060.how-to-export-text-and-images-from-ultragrid-to-excel-with-ultragridexcelexporter-component-212-36
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Boolean cell values are rewritten after export: "False" becomes empty and "True" becomes
    ''' "x". Empty cells are left as they are.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing = False Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub
#End Region
#End Region
    ''' <summary>
    ''' In "NEW" mode contract number 0 is used. In "UPD" mode the active row is mapped to its
    ''' contract number. The contract is read again with Read_WVERTRAG and shown in a modal detail
    ''' window. The title reflects the mode, but level "1" always shows the display-only title.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim lWVwvnr As Long

        Dim sWv As New WVERTRAG
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' lWVwvnr briefly holds the 1-based list index and is then replaced by the contract
            ' number.
            lWVwvnr = UltraGrid1.ActiveRow.ListIndex + 1
            sWv = mWVERTRAGListe.Get_WVERTRAG(lWVwvnr)
            lWVwvnr = sWv.WVwvnr
        Else
            lWVwvnr = 0
        End If
        sWv = sWv.Read_WVERTRAG(lWVwvnr)

        Dim args As New WVERTRAG_Args(sWv)
        Dim frmDTL As New FormWindow
        Dim DTLctl As New WVERTRAG_DTL

        DTLctl.WVERTRAG_DTL_show("", args, lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)

        frmDTL.Controls.Add(DTLctl)
        If nModus = "NEW" Then
            frmDTL.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            frmDTL.Text = "   Ändern"
        End If
        ' Double-click and Enter reach this method without a level "2" check, so a level "1" user
        ' gets the window titled as display-only.
        If gSec = "1" Then
            frmDTL.Text = "   Anzeige"
        End If
        frmDTL.ShowDialog()
        frmDTL.Dispose()

        ' On "ok" the list is reloaded. The update event is then built from the ret properties of
        ' the detail control instead of the stored keys, so listeners refresh the Gewerk in which
        ' the contract was saved.
        If gCmdRC = "ok" Then
            Wvertrag_LST_WVgewerknr_show(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
            sWv = New WVERTRAG
            sWv.WVwvnr = DTLctl.retWvnr
            sWv.WVprojektnr = lWVprojektnr
            sWv.WVbaulos = DTLctl.retBaulos
            sWv.WVgewgruppe = DTLctl.retGewgruppe
            sWv.WVgewerknr = DTLctl.retGewerknr
            Dim args_WV As New WVERTRAG_Args(sWv)
            RaiseEvent Wvertrag_LST_GewerkUpdate(Me, args_WV)
        End If

    End Sub
    ''' <summary>
    ''' Deletes the selected contract only after all checks pass: level "2", an active row, a Gewerk
    ''' that is neither closed for award nor settled, no paid amount, and a confirmation. The Gewerk
    ''' is read with the contract's own keys, not the stored ones.
    ''' </summary>
    Private Sub Delete_Record()
        Dim sWv As New WVERTRAG

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

        Dim sG_chk As New GEWERKE
        sG_chk = sG_chk.Read_GEWERKE(sWv.WVprojektnr, sWv.WVbaulos, sWv.WVgewgruppe, sWv.WVgewerknr)
        If sG_chk.GEWkzvergeben = -1 Then
            MsgBox("Vergabe für Gewerk » " & sG_chk.GEWgewgruppe & "." & sG_chk.GEWgewerknr & " " & sG_chk.GEWbezeichnung & " « ist abgeschlossen" & vbCrLf & vbCrLf _
                    & "Löschen nicht möglich", _
                    MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If

        If sG_chk.GEWkzabgerechnet = -1 Then
            MsgBox("Das Gewerk » " & sG_chk.GEWgewgruppe & "." & sG_chk.GEWgewerknr & " " & sG_chk.GEWbezeichnung & " « ist abgerechnet" & vbCrLf & vbCrLf _
                    & "Löschen nicht möglich", _
                    MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If

        ' Any non-zero paid gross amount blocks deletion.
        If sWv.WVza_brutto <> 0 Then
            MsgBox("Es wurden bereits Rechnungen erfasst" & vbCrLf & vbCrLf _
                    & "Löschen nicht möglich", _
                    MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If

        ' Only a Yes answer deletes. Any other answer leaves the contract untouched.
        rC = MsgBox("Werkvertrag » " & sWv.WVwvnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = MsgBoxResult.Yes Then
            Werkvertrag_löschen(sWv.WVwvnr)

            ' After the reload sWv still holds the deleted contract's values, so the update event
            ' names its Gewerk.
            Wvertrag_LST_WVgewerknr_show(lWVprojektnr, lWVbaulos, lWVgewgruppe, lWVgewerknr)
            Dim args_WV As New WVERTRAG_Args(sWv)
            RaiseEvent Wvertrag_LST_GewerkUpdate(Me, args_WV)
        End If

    End Sub
    ''' <summary>
    ''' Without an active row no key does anything. Delete runs the same checked deletion as the
    ''' toolbar, and Enter opens the change dialog.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub
    ''' <summary>
    ''' Collects mail attachments from the contract's two Geschäftsfall documents and from documents
    ''' chosen in a selection dialog. Each is converted by GFdok2Mail in the given format. The mail
    ''' window then opens with these attachments, and filearray is passed in empty.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)

        Dim sGF As GFALL
        Dim filearray As New ArrayList
        Dim attachArray As New ArrayList

        ' Nothing happens when CHeckOutlook(False) returns False.
        If CHeckOutlook(False) = False Then
            Exit Sub
        End If

        Dim sWv As New WVERTRAG
        sWv = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)

        ' For each non-zero Geschäftsfall number that can be read, its GFAstoreid is added.
        ' GFdok2Mail receives the array and returns it with the new attachment.
        If sWv.WVgfnummer <> 0 Then
            sGF = New GFALL
            sGF = sGF.Read_GFALL(sWv.WVgfnummer)
            If sGF Is Nothing = False Then
                attachArray = GBO.A_BO.GFdok2Mail(sGF.GFAstoreid, nFormat, attachArray, True, "")
            End If
        End If

        If sWv.WVgfnummer2 <> 0 Then
            sGF = New GFALL
            sGF = sGF.Read_GFALL(sWv.WVgfnummer2)
            If sGF Is Nothing = False Then
                attachArray = GBO.A_BO.GFdok2Mail(sGF.GFAstoreid, nFormat, attachArray, True, "")
            End If
        End If

        ' The current mouse position is stored in gMousePosX and gMousePosY before the selection
        ' dialog opens.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim DMSx As New MIVILORListe
        ' Loads the stored documents linked to this contract number, sorted by DWVstoreid. The
        ' selection dialog opens only when at least one exists. Cancelling it with "exit" ends the
        ' whole send, even if attachments were already collected.
        DMSx.Load_MIVILOR_Liste("WV", "", "WHERE DWVwvnr = " & sWv.WVwvnr & " ORDER BY DWVstoreid")

        If DMSx.Count_MIVILOR > 0 Then
            Dim dlgMIVILOR As New Dokumente_auswählen_show(DMSx, 0, "")
            If gCmdRC = "exit" Then Exit Sub

            Dim i As Long
            ' xST is indexed from 0, hence i - 1 in the loop.
            Dim ende As Long = dlgMIVILOR.xST.Count

            For i = 1 To ende
                attachArray = GBO.A_BO.GFdok2Mail(dlgMIVILOR.xST.Item(i - 1).ststoreid, nFormat, attachArray, True, "")
            Next
        End If

        ' When no document has been collected from any source, only a notice is shown.
        If attachArray.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Werkvertrag senden")
            Exit Sub
        End If

        Dim frmMAIL As New FormWindow
        Dim DTLctl As New eMailversand

        frmMAIL.BringToFront()
        ' The subject is "Werkvertrag " followed by _ADsube. The mail control is added to the
        ' modal window after it has been initialised.
        DTLctl.eMailversand_show(Me, "MAILWL", sWv.WVprojektnr, filearray, Nothing, attachArray, "Werkvertrag " & sWv._ADsube, "MG:0", "", Nothing, 0, "", Nothing)
        frmMAIL.Controls.Add(DTLctl)
        frmMAIL.Text = "   Mailversand"
        frmMAIL.BringToFront()

        frmMAIL.ShowDialog()
        frmMAIL.Dispose()

    End Sub
 
End Class
