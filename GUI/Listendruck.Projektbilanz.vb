' Fills report staging tables (ZREPORT1, ZREPORT2, ZREPORT3, ZREPORT5, ZREPORT11) for list prints
' from this user control, and builds a report title from the selection panel. Each report routine
' first empties its tables with A_BO.Delete_ALL using the always-true filter "1=1", then inserts
' fresh rows, and leaves its title and filter in the class fields xTitel and xWhere. Projects come
' either from the selection panel fields (SelProjektnr, txtSelProjektnr) or from a new
' Projekt_SLM_PJname_show, whose ergPJliste holds the chosen projects. A gCmdRC value of "exit"
' right after creating that object ends the routine before any table is touched. The Projektbilanz
' and Käuferliste entry points only fix the arguments passed to the shared worker routines.
Imports GBO
Imports VELLENIA

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region "Übergabe des Sel-Panels"

    ''' <summary>
    ''' Builds the title by appending selection parts to xReporttitel in a fixed order: project
    ''' name, unit number, then month. A part is added only when its panel flag is set and its input
    ''' field holds a value, so an empty field never adds a bare separator.
    ''' </summary>
    Private Function Gen_Reporttitel(ByVal xReporttitel As String) As String

        Gen_Reporttitel = xReporttitel
        ' SelProjektnr must be above zero and the field nonzero; the project number is turned into
        ' a name by PROJEKT.GetF_PJname.
        If SelProjektnr > 0 And txtSelProjektnr.Value <> 0 Then Gen_Reporttitel = Gen_Reporttitel & "_" & PROJEKT.GetF_PJname(txtSelProjektnr.Value)
        ' Len guards against an empty unit number, so "_Top_" only appears when a unit is given.
        If SelEinheitennr = True And Len(txtSelEinheitennr.Value) > 0 Then Gen_Reporttitel = Gen_Reporttitel & "_Top_" & txtSelEinheitennr.Value
        If SelAdressnr = True And txtSelAdressnr.Value <> 0 Then
        End If
        If SelKVertragsnr = 1 And txtSelKvertragsnr.Value <> 0 Then
        End If

        If SelMonat = True Then
            ' The month is not zero-padded, so for month 3 a title "Liste" becomes
            ' "Liste_Monat_3-" followed by the four-digit year.
            Gen_Reporttitel = Gen_Reporttitel & "_Monat_" & CStr(txtSelMonat.DateTime.Month) & "-" & CStr(txtSelMonat.DateTime.Year)
        End If
        If SelDatum <> 0 Then
        End If
        If SelZuständig = True And txtSELzustaendig.Value <> "" Then
        End If
    End Function
#End Region

#Region "PJ-Adresse herkunft "
    ''' <summary>
    ''' Builds a cross table with one row per address-origin code and one numeric column per
    ''' selected project (V01 to V10), plus a row total. ZREPORT2 holds the figures and ZREPORT1 the
    ''' matching header rows.
    ''' </summary>
    Public Sub Adressherkunft_Projekt()

        ' jedes Projekt je Adressherkunft in einer Spalte, insgesamt Projektn Zeilen
        Dim xProjekte As Long
        Dim xAHzeile As Long
        Dim xPJspalte As Long
        Dim rZU1 As ZREPORT1
        Dim rZU2 As ZREPORT2
        Dim dtAH As DataTable
        Dim lAHanzahl As Long

        ' gefragte (Auswahl-Panel) Projekte in der PJ_Collection feststellen
        Dim xPJ As New Projekt_SLM_PJname_show
        ' Leaves both report tables untouched when the project selection returns "exit".
        If gCmdRC = "exit" Then Exit Sub

        ' 1. ZREPORT1 und ZREPORT2 holen und löschen
        ' -----------------------------------------
        A_BO.Delete_ALL("ZREPORT1", "1=1")
        ' Both tables are emptied before the header rows go in, so no rows from an earlier run are
        ' mixed in.
        A_BO.Delete_ALL("ZREPORT2", "1=1")

        ' ZREPORT1 mit Projektnummern versehen, Kopfzeile von ZREPORT2 mit Spaltennamen / Laufvariable für UPDATE etc.
        ' -------------------------------------------------------------------------------------------------------------
        rZU1 = New ZREPORT1
        ' The header row labels each column with a project short code and the total column with
        ' "Gesamt".
        rZU1.Herkunft = " " : rZU1.Total = "Gesamt"
        ' Only the first ten projects get a column; any further project in ergPJliste is skipped
        ' here and in the figure loop below.
        For xProjekte = 1 To xPJ.ergPJliste.Count
            If xProjekte = 1 Then rZU1.V01 = xPJ.ergPJliste(0).PJkurzzeichen
            If xProjekte = 2 Then rZU1.V02 = xPJ.ergPJliste(1).PJkurzzeichen
            If xProjekte = 3 Then rZU1.V03 = xPJ.ergPJliste(2).PJkurzzeichen
            If xProjekte = 4 Then rZU1.V04 = xPJ.ergPJliste(3).PJkurzzeichen
            If xProjekte = 5 Then rZU1.V05 = xPJ.ergPJliste(4).PJkurzzeichen
            If xProjekte = 6 Then rZU1.V06 = xPJ.ergPJliste(5).PJkurzzeichen
            If xProjekte = 7 Then rZU1.V07 = xPJ.ergPJliste(6).PJkurzzeichen
            If xProjekte = 8 Then rZU1.V08 = xPJ.ergPJliste(7).PJkurzzeichen
            If xProjekte = 9 Then rZU1.V09 = xPJ.ergPJliste(8).PJkurzzeichen
            If xProjekte = 10 Then rZU1.V10 = xPJ.ergPJliste(9).PJkurzzeichen
        Next
        ' The first ZREPORT1 row is the header with a blank Herkunft.
        rZU1.Insert_ZREPORT1(rZU1)

        ' ZREPORT2 mit Projektnummern versehen
        ' ------------------------------------
        rZU2 = New ZREPORT2
        ' Sort -1 puts this blank header row of ZREPORT2 ahead of the code rows, which carry their
        ' CodeSort value.
        rZU2.Herkunft = " " : rZU2.Sort = -1
        rZU2.Insert_ZREPORT2(rZU2)

        ' Adressherkunft Kopieren in ReportTabelle1 und ZREPORT2
        ' ------------------------------------------------------
        dtAH = New DataTable

        ' dt laden und kopieren
        dtAH = A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A")
        ' Each row of the ADRESSHERKUNFT code table becomes one report row; with zero codes only
        ' the two header rows remain.
        lAHanzahl = dtAH.Rows.Count

        ' The loop counter is 1-based while DataTable rows are 0-based, hence the xAHzeile - 1
        ' indexing.
        For xAHzeile = 1 To lAHanzahl
            rZU2 = New ZREPORT2
            rZU2.Herkunft = dtAH.Rows(xAHzeile - 1).Item("Code")
            rZU2.Sort = dtAH.Rows(xAHzeile - 1).Item("CodeSort")

            Dim lTot As Long
            ' füllen mit Projekten
            For xPJspalte = 1 To xPJ.ergPJliste.Count
                ' Each cell is the sum returned for one project and one origin code within the
                ' date range xDatVon to xDatBis.
                lTot = GBO.TOP_STATUS.Sum_TOPstatus_Projekt_Herkunft(CLng(xPJ.ergPJliste(xPJspalte - 1).PJprojektnr), rZU2.Herkunft, xDatVon, xDatBis)
                If xPJspalte = 1 Then rZU2.V01 = lTot
                If xPJspalte = 2 Then rZU2.V02 = lTot
                If xPJspalte = 3 Then rZU2.V03 = lTot
                If xPJspalte = 4 Then rZU2.V04 = lTot
                If xPJspalte = 5 Then rZU2.V05 = lTot
                If xPJspalte = 6 Then rZU2.V06 = lTot
                If xPJspalte = 7 Then rZU2.V07 = lTot
                If xPJspalte = 8 Then rZU2.V08 = lTot
                If xPJspalte = 9 Then rZU2.V09 = lTot
                If xPJspalte = 10 Then rZU2.V10 = lTot
                ' Total collects the cells of this row; for example, 3 in V01 and 5 in V02 add 8
                ' to Total.
                rZU2.Total = rZU2.Total + lTot
            Next
            rZU2.Insert_ZREPORT2(rZU2)

            ' The same ZREPORT1 record is reused: only Herkunft changes, so each code gets a
            ' ZREPORT1 row with the project short codes from the header.
            rZU1.Herkunft = dtAH.Rows(xAHzeile - 1).Item("Code")
            rZU1.Insert_ZREPORT1(rZU1)

        Next

        ' The title is fixed and the filter cleared, since the report reads its selection from the
        ' staging tables.
        xTitel = "Adressherkunft nach Projekten"
        xWhere = ""
    End Sub
#End Region

#Region "Projektbilanz Stichtag"
    ''' <summary>
    ''' These wrappers all call Projektbilanz without a version except Projektbilanz_IW, which
    ''' passes "IW" and so adds the unit and trade breakdown.
    ''' </summary>
    Public Sub Projektbilanz2()
        Projektbilanz()
    End Sub
    Public Sub Projektbilanz_IW()
        Projektbilanz("IW")
    End Sub

    Public Sub Projektbilanz_IW_KS()
        Projektbilanz()
    End Sub

    Public Sub Projektbilanz_IW_mit_Rohentnahmen()
        Projektbilanz()
    End Sub

    Public Sub Projektbilanz_JW()
        Projektbilanz()
    End Sub

    Public Sub Projektbilanz_KS()
        Projektbilanz()
    End Sub
    Public Sub Projektbilanz_SW()
        Projektbilanz()
    End Sub

    Public Sub Projektbilanz_mit_Rohentnahmen_KS()
        Projektbilanz()
    End Sub

    Public Sub Projektbilanz_mit_Rohentnahmen()
        Projektbilanz()
    End Sub

    ''' <summary>
    ''' Fills ZREPORT3 with one parameter row per selected project. With version "IW" and exactly
    ''' one project, it also fills ZREPORT11 with the units that have a sales price and ZREPORT5
    ''' with cost sums per trade group.
    ''' </summary>
    Public Sub Projektbilanz(Optional ByVal nVersion As String = "")

        ' Projekte in der PJ_Collection feststellen
        Dim pjKlist As New ArrayList

        ' wenn Auswahlfeld PJ_nr leer (=0) dann alle Projekt holen gemäß Zugriffsrechte, sonst nur 1 PJ holen
        If SelProjektnr = 0 Then
            ' With no project number in the panel, the project selection supplies the project
            ' list.
            Dim RPjliste As New Projekt_SLM_PJname_show
            If gCmdRC = "exit" Then Exit Sub

            ' Titel und Where je holender Projekte
            Dim ixx As Long
            For ixx = 1 To RPjliste.ergPJliste.Count
                If ixx = 1 Then
                    ' The first project starts the title and filter; later ones are appended, e.g.
                    ' projects 12 and 15 give "WHERE PJprojektnr = 12 OR PJprojektnr = 15".
                    xTitel = RPjliste.ergPJliste(ixx - 1).PJprojektnr & " | " & RPjliste.ergPJliste(ixx - 1).PJname
                    xWhere = "WHERE PJprojektnr = " & RPjliste.ergPJliste(ixx - 1).PJprojektnr
                End If
                If ixx > 1 Then
                    xTitel = xTitel & "  &  " & RPjliste.ergPJliste(ixx - 1).PJprojektnr & " | " & RPjliste.ergPJliste(ixx - 1).PJname
                    xWhere = xWhere & " OR PJprojektnr = " & RPjliste.ergPJliste(ixx - 1).PJprojektnr
                End If
            Next
            ' The selection's list is used directly as the project list for the steps below.
            pjKlist = RPjliste.ergPJliste
        Else
            ' A single project is read into the class field rPJ and becomes the only list entry.
            rPJ = rPJ.Read_PROJEKT(txtSelProjektnr.Value)
            pjKlist.Add(rPJ)
            ' The IW version with a panel project forces net figures by setting the Netto/Brutto
            ' field, which drives every later branch.
            If nVersion = "IW" Then
                txtSelBrutto.Text = "Netto"
            End If
        End If

        ' ReportTabelle Leeren
        A_BO.Delete_ALL("ZREPORT3", "1=1")

        ' Alle ausgewählten Projekte in die ReportTabelle stellen für Ausgabe der Projektparameter
        Dim ixp As Long, rZU As ZREPORT3
        For ixp = 1 To pjKlist.Count
            rZU = New ZREPORT3
            rZU.PJprojektnr = pjKlist(ixp - 1).PJprojektnr
            ' BN keeps the chosen mode on each row; only the texts "Netto" and "Brutto" lead to an
            ' insert.
            rZU.BN = txtSelBrutto.Text
            If txtSelBrutto.Text = "Netto" Then
                rZU.Insert_ZREPORT3_netto(pjKlist(ixp - 1), rZU)
            End If
            If txtSelBrutto.Text = "Brutto" Then
                rZU.Insert_ZREPORT3(pjKlist(ixp - 1), rZU)
            End If
        Next

        ' Verteilung nach Einheitenart
        If nVersion = "IW" And pjKlist.Count = 1 Then

            ' noch alte Daten löschen
            A_BO.Delete_ALL("ZREPORT11", "1=1")

            ' Alle Einheiten holen
            Dim TOPSliste As New TOPSListe
            If txtSelBrutto.Text = "Netto" Then
                ' Only units with a nonzero sales price in the chosen mode are loaded.
                TOPSliste.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & pjKlist(0).PJprojektnr & " and TOPvkpreisnetto <> 0", False)
            End If
            If txtSelBrutto.Text = "Brutto" Then
                TOPSliste.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & pjKlist(0).PJprojektnr & " and TOPvkpreisbrutto <> 0", False)
            End If

            Dim ixT As Long
            ' Get_TOPS is called with indexes 1 to Count_TOPS.
            For ixT = 1 To TOPSliste.Count_TOPS
                Dim rTOPS As New TOPS
                rTOPS = TOPSliste.Get_TOPS(ixT)

                ' Record füllen mit Daten in ZREPORT11
                Dim rZU10 As New ZREPORT11 : With rZU10
                    .PJprojektnr = rTOPS.TOPprojektnr : .PJname = rTOPS._PJname : .PJkurzzeichen = rTOPS._PJkurzzeichen
                    .PJwbf = rTOPS._PJwbf : .PJwbfmax = rTOPS._PJwbfmax
                    .TOPeinheitennr = rTOPS.TOPeinheitennr : .TOPeinheitenart = rTOPS.TOPeinheitenart
                    .Einheitenart = A_BO.LadeCodebezeichnung("EINHEITENART", .TOPeinheitenart, "A")
                    .Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", rTOPS.TOPgeschoss, "A")
                    .TOPzimmer = rTOPS.TOPzimmer : .TOPwohnflaeche = rTOPS.TOPwohnflaeche : .TOPnutzflaeche = rTOPS.TOPnutzflaeche
                    ' A unit counts as sold, value 1, only when TOPehstatus is "4"; every other
                    ' status gives 0.
                    .Verkauft = IIf(rTOPS.TOPehstatus = "4", 1, 0)
                    If txtSelBrutto.Text = "Netto" Then
                        .TOPvkpreisnetto = rTOPS.TOPvkpreisnetto : .TOPvkISTnetto = rTOPS.TOPvkISTnetto
                    Else
                        ' In Brutto mode the gross prices are stored in the net-named fields, so
                        ' the same ZREPORT11 columns serve both modes.
                        .TOPvkpreisnetto = rTOPS.TOPvkpreisbrutto : .TOPvkISTnetto = rTOPS.TOPvkISTbrutto
                    End If


                    ' Flag für getrennt drucken von wohnungen und sonst
                    Dim xWoT As String = A_BO.LadeCodebezeichnung_3("EINHEITENART", .TOPeinheitenart, "A")
                    ' Unit types whose third code text is "1" sort into group "1", all others into
                    ' group "2", so the two groups print separately.
                    If xWoT = "1" Then
                        .Einheitensort = "1"
                    Else
                        .Einheitensort = "2"
                    End If

                    ' in Tabelle abstellen für Massenausdruck über Merge
                    .Insert_ZREPORT11(rZU10)

                End With

            Next

            ' Verteilung nach Gewerken und ks und pr Summe
            ' --------------------------------------------
            A_BO.Delete_ALL("ZREPORT5", "1=1")

            ' lesen Gewerke
            ' --------------
            Dim sSQL As String
            If txtSelBrutto.Text = "Netto" Then
                ' Cost (KS) and price (PR) are summed per trade group, using the net or gross
                ' columns of GEWERKE to match the chosen mode.
                sSQL = "select GEWgewgruppe as GR, CTPtxt1 as TXT, sum(GEWks_netto) as KS, sum(GEWpr_nettoA) as PR "
            End If
            If txtSelBrutto.Text = "Brutto" Then
                sSQL = "select GEWgewgruppe as GR, CTPtxt1 as TXT, sum(GEWks_brutto) as KS, sum(GEWpr_bruttoA) as PR "
            End If
            ' The left join keeps trade groups that have no GEWGRUPPE code text; their TXT is then
            ' DBNull, which CheckDBNull handles.
            sSQL = sSQL & "from GEWERKE left join CODE_POS on CTPcodename='GEWGRUPPE' and CTPindex = GEWgewgruppe "
            sSQL = sSQL & "where GEwprojektnr = " & pjKlist(0).PJprojektnr
            sSQL = sSQL & " group by GEWgewgruppe, CTPtxt1 order by GEWgewgruppe"

            Dim cmd As New OleDb.OleDbCommand(sSQL, gCnn)
            ' The reader runs on the shared connection gCnn, and each result row becomes one
            ' ZREPORT5 row for the project.
            Dim dt As OleDb.OleDbDataReader = cmd.ExecuteReader
            While dt.Read

                Dim rZU5 As New ZREPORT5 : With rZU5
                    .PJprojektnr = pjKlist(0).PJprojektnr
                    .GewGruppe = CheckDBNull(dt("GR"), enumObjectType.eString)
                    .Bezeichnung = CheckDBNull(dt("TXT"), enumObjectType.eString)
                    .ks = CheckDBNull(dt("KS"), enumObjectType.eDecimal)
                    .pr = CheckDBNull(dt("PR"), enumObjectType.eDecimal)
                    .Insert_ZREPORT5(rZU5)
                End With
            End While
            ' Closing the reader before disposing the command frees the connection for later
            ' commands.
            dt.Close()
            cmd.Dispose()
        End If

        ' Only the filter is cleared; xTitel keeps the project list built above.
        xWhere = ""

    End Sub
#End Region


#Region "Käuferliste 8 Spalten 'Raumtyp - Kaufanbot - Reservierungsvereinbarung'"
    Public Sub Käuferliste_8()

        ' Each Käuferliste variant passes a mode string ("", "1" or "2") and eleven flags to
        ' Käuferliste. Variants with identical arguments, such as _8, _7, _6, _4, _2 and _ML,
        ' differ only in their entry point name.
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)

    End Sub
#End Region

#Region "Käuferliste 7 Spalten 'Raumtyp - Kaufanbot'"
    Public Sub Käuferliste_7()

        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)

    End Sub
#End Region

#Region "Käuferliste 6 Spalten Verkaufswert"
    Public Sub Käuferliste_6()

        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)

    End Sub
#End Region

#Region "Käuferliste 5 Spalten Raumtyp"
    Public Sub Käuferliste_5()
        ' Differs from Käuferliste_5p only in its first flag.
        Käuferliste("", True, False, True, True, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 5 Spalten Preisspiegel-Details"
    Public Sub Käuferliste_5p()
        Käuferliste("", False, False, True, True, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 5 Spalten Preisspiegel-Details Mitsprache"
    Public Sub Käuferliste_5p_ml()
        Käuferliste("", False, False, True, True, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste Übergabe"
    Public Sub Käuferliste_Übergabe()
        ' Passes mode "2"; the flags match the plain variants.
        Käuferliste("2", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region
#Region "Käuferliste Unterschrift"
    Public Sub Käuferliste_Unterschrift()
        ' Passes mode "1"; the flags match the plain variants.
        Käuferliste("1", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 4 Spalten"
    Public Sub Käuferliste_4()
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten je Adresse eine"
    Public Sub Käuferliste_3zima()
        ' The three variants _3zima, _3 and _3z pass identical arguments, with only the second
        ' flag set among the first nine.
        Käuferliste("", False, True, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten je Adresse eine"
    Public Sub Käuferliste_3()
        Käuferliste("", False, True, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten je Adresse eine"
    Public Sub Käuferliste_3z()
        Käuferliste("", False, True, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten je Adresse eine m-Mitverkäufer"
    Public Sub Käuferliste_3m()
        ' Same as Käuferliste_3, with the fifth flag also set.
        Käuferliste("", False, True, False, False, True, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten je Adresse eine it-Raum und Endpreis"
    Public Sub Käuferliste_3it()
        ' Sets the sixth flag instead of the second, as its region title describes.
        Käuferliste("", False, False, False, False, False, True, False, False, True, False, False)
    End Sub
#End Region

#Region "KFLL 3 Spalten"
    Public Sub Käuferliste_3L()
        ' Both KFLL variants pass the same arguments: the seventh, eighth and tenth flags set and
        ' the ninth cleared.
        Käuferliste("", False, False, False, False, False, False, True, True, False, True, False)
    End Sub

    Public Sub Käuferliste_3Lvertragserrichter()
        Käuferliste("", False, False, False, False, False, False, True, True, False, True, False)
    End Sub
#End Region

#Region "Käuferliste 3 Spalten FENTATO-Infoblatt"
    Public Sub Käuferliste_3Linfoblatt()
        ' Unlike every other variant, this one sets the last flag.
        Käuferliste("",
                   True, False, False, True, False, True, True, False, False, True, True)
    End Sub
#End Region

#Region "Käuferliste 2 Spalten"
    Public Sub Käuferliste_2()
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 2 Spalten"
    Public Sub Käuferliste_ML()
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Käuferliste 2 Spalten"
    Public Sub Käuferliste_ML2()
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

#Region "Bankgarantien"
    Public Sub Bankgarantien()
        ' Uses the same Käuferliste arguments as the plain list variants.
        Käuferliste("", False, False, False, False, False, False, False, False, True, False, False)
    End Sub
#End Region

End Class
