' Builds an export table from the rows currently visible in Ultragrid1 and shows it in UltraGrid2.
' LadeDatenExport copies the schema of dT into the class field dT2. It imports the table row
' behind each grid data row that is not filtered out, then appends string columns for two sets of
' wishes, prefixed W- and G-. For each exported row it reads the AD_INT records for the row's
' "Nr." with kind "W" and kind "G". Their "1" flags become "X" marks or pipe-joined value lists,
' and their text fields are copied over.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl


    Private Sub LadeDatenExport()

        ' Clone copies only the columns and constraints of dT, so each call starts dT2 with no
        ' rows and discards the previous export.
        dT2 = dT.Clone

        Dim S As Integer
        Dim T As Integer = dT.Rows.Count
        S = 1


        ' GetAllNonGroupByRows returns the data rows of every group and leaves out group-by header
        ' rows; S counts from 1, hence the S - 1 indexing below.
        Dim gridRows() As UltraGridRow = Ultragrid1.Rows.GetAllNonGroupByRows()
        T = gridRows.Length
        Do While S <= T
            ' Each grid data row imports the table row it is bound to, so sorting and grouping
            ' in Ultragrid1 do not change which rows are taken.
            If Not (gridRows(S - 1).IsFilteredOut) Then
                ' The cast assumes each grid row's ListObject is a DataRowView, meaning Ultragrid1
                ' is bound through a DataView; any other list object would throw
                ' InvalidCastException.
                dT2.ImportRow(CType(gridRows(S - 1).ListObject, DataRowView).Row)
            End If
            S = S + 1
        Loop

        ' These columns are added after the rows are imported, so every exported row starts with
        ' DBNull in them, and a column stays DBNull when its flag is not "1" or no record exists.
        dT2.Columns.Add("W-Kauf", GetType(String))
        dT2.Columns.Add("W-Miete", GetType(String))
        dT2.Columns.Add("W-Mietkauf", GetType(String))
        dT2.Columns.Add("W-Investor", GetType(String))
        dT2.Columns.Add("W-Zimmer", GetType(String))
        dT2.Columns.Add("W-Geschoss", GetType(String))
        dT2.Columns.Add("W-Fläche", GetType(String))
        dT2.Columns.Add("W-Garten", GetType(String))
        dT2.Columns.Add("W-Balkon", GetType(String))
        dT2.Columns.Add("W-Terrasse", GetType(String))
        dT2.Columns.Add("W-Lift", GetType(String))
        dT2.Columns.Add("W-Keller", GetType(String))
        dT2.Columns.Add("W-WBF", GetType(String))
        dT2.Columns.Add("W-Gebiet", GetType(String))
        dT2.Columns.Add("W-Ort", GetType(String))
        dT2.Columns.Add("W-Lage", GetType(String))
        dT2.Columns.Add("W-Abstellplätze", GetType(String))
        dT2.Columns.Add("W-Budget", GetType(String))
        dT2.Columns.Add("W-Eigenmittel", GetType(String))
        dT2.Columns.Add("W-derzeit", GetType(String))
        dT2.Columns.Add("W-Beruf", GetType(String))
        dT2.Columns.Add("G-Kauf", GetType(String))
        dT2.Columns.Add("G-Miete", GetType(String))
        dT2.Columns.Add("G-Mietkauf", GetType(String))
        dT2.Columns.Add("G-Investor", GetType(String))
        dT2.Columns.Add("G-Büro", GetType(String))
        dT2.Columns.Add("G-Geschäft", GetType(String))
        dT2.Columns.Add("G-Lager", GetType(String))
        dT2.Columns.Add("G-Gebiet", GetType(String))
        dT2.Columns.Add("G-Ort", GetType(String))
        dT2.Columns.Add("G-Lage", GetType(String))
        dT2.Columns.Add("G-Abstellplätze", GetType(String))
        dT2.Columns.Add("G-derzeit", GetType(String))
        dT2.Columns.Add("G-Branche", GetType(String))
        dT2.Columns.Add("G-Termin", GetType(String))

        ' T now counts only the imported, visible rows, not dT.
        T = dT2.Rows.Count
        S = 1
        Do While S <= T
            Dim row As DataRow
            row = dT2.Rows(S - 1)

            Dim A As New GBO.AD_INT
            ' The returned object replaces A; Nothing means there is no "W" record for this
            ' number, and all W- columns stay DBNull.
            A = A.Read_AD_INT(row("Nr."), "W")
            If Not A Is Nothing Then

                If A.ADI11 = "1" Then row("W-Kauf") = "X"
                If A.ADI12 = "1" Then row("W-Miete") = "X"
                If A.ADI13 = "1" Then row("W-Mietkauf") = "X"
                If A.ADI14 = "1" Then row("W-Investor") = "X"

                ' The first band sets the column outright, and each later band either starts the
                ' list (when CheckDBNull yields "") or appends with "|". Example: with ADI21 and
                ' ADI23 set to "1", the column becomes "1" and then "1|3".
                If A.ADI21 = "1" Then row("W-Zimmer") = "1"
                If A.ADI22 = "1" Then row("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Zimmer"), enumObjectType.StringType) = "", "2", row("W-Zimmer") & "|2")
                If A.ADI23 = "1" Then row("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Zimmer"), enumObjectType.StringType) = "", "3", row("W-Zimmer") & "|3")
                If A.ADI24 = "1" Then row("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Zimmer"), enumObjectType.StringType) = "", "4", row("W-Zimmer") & "|4")
                If A.ADI25 = "1" Then row("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Zimmer"), enumObjectType.StringType) = "", "5", row("W-Zimmer") & "|5")

                ' Floors follow the same start-or-append pattern: ADI31 to ADI33 give EG, OG and
                ' DG in that order.
                If A.ADI31 = "1" Then row("W-Geschoss") = "EG"
                If A.ADI32 = "1" Then row("W-Geschoss") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Geschoss"), enumObjectType.StringType) = "", "OG", row("W-Geschoss") & "|OG")
                If A.ADI33 = "1" Then row("W-Geschoss") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Geschoss"), enumObjectType.StringType) = "", "DG", row("W-Geschoss") & "|DG")

                ' Area bands ADI41 to ADI45 map to 30, 60, 90, 120 and >120, joined the same way.
                If A.ADI41 = "1" Then row("W-Fläche") = "30"
                If A.ADI42 = "1" Then row("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Fläche"), enumObjectType.StringType) = "", "60", row("W-Fläche") & "|60")
                If A.ADI43 = "1" Then row("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Fläche"), enumObjectType.StringType) = "", "90", row("W-Fläche") & "|90")
                If A.ADI44 = "1" Then row("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Fläche"), enumObjectType.StringType) = "", "120", row("W-Fläche") & "|120")
                If A.ADI45 = "1" Then row("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("W-Fläche"), enumObjectType.StringType) = "", ">120", row("W-Fläche") & "|>120")

                If A.ADI51 = "1" Then row("W-Garten") = "X"
                If A.ADI52 = "1" Then row("W-Balkon") = "X"
                If A.ADI53 = "1" Then row("W-Terrasse") = "X"
                If A.ADI54 = "1" Then row("W-Lift") = "X"
                If A.ADI55 = "1" Then row("W-Keller") = "X"
                ' W-WBF comes from ADI35, which sits among the floor-numbered flags; in the G
                ' record the same field is the top shop-size band.
                If A.ADI35 = "1" Then row("W-WBF") = "X"

                ' ADIf03 holds pipe-separated region codes, and each one is translated with
                ' LadeCodebezeichnung("REGION", code, "A"). Example: "a|b" becomes the two
                ' descriptions joined as "name(a)|name(b)". An empty string splits into one empty
                ' element, which is looked up as is.
                Dim sM() As String = A.ADIf03.Split("|"c)
                If sM.Length = 1 Then
                    row("W-Gebiet") = GBO.A_BO.LadeCodebezeichnung("REGION", sM(0), "A")
                Else
                    Dim hM As String = GBO.A_BO.LadeCodebezeichnung("REGION", sM(0), "A")
                    ' Element 0 already seeds hM, so the loop starts at 1 and prefixes each
                    ' further description with "|".
                    For I As Long = 1 To sM.Length - 1
                        hM = hM & "|" & GBO.A_BO.LadeCodebezeichnung("REGION", sM(I), "A")
                    Next
                    row("W-Gebiet") = hM
                End If
                ' Location, position and parking come through as stored, without any code lookup.
                row("W-Ort") = A.ADIf04
                row("W-Lage") = A.ADIf01
                row("W-Abstellplätze") = A.ADIf02

                row("W-Budget") = A.ADIf05
                row("W-Eigenmittel") = A.ADIf06
                row("W-derzeit") = A.ADIf07
                row("W-Beruf") = A.ADIf08

            End If
            ' A may be Nothing after the "W" read, so a new instance is needed before Read_AD_INT
            ' can be called again for the "G" record.
            A = New GBO.AD_INT
            A = A.Read_AD_INT(row("Nr."), "G")
            If Not A Is Nothing Then

                If A.ADI11 = "1" Then row("G-Kauf") = "X"
                If A.ADI12 = "1" Then row("G-Miete") = "X"
                If A.ADI13 = "1" Then row("G-Mietkauf") = "X"
                If A.ADI14 = "1" Then row("G-Investor") = "X"

                ' In the "G" record the same numbered flags mean office size bands: ADI21 to ADI25
                ' map to 50, 100, 150, 200 and >200.
                If A.ADI21 = "1" Then row("G-Büro") = "50"
                If A.ADI22 = "1" Then row("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Büro"), enumObjectType.StringType) = "", "100", row("G-Büro") & "|100")
                If A.ADI23 = "1" Then row("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Büro"), enumObjectType.StringType) = "", "150", row("G-Büro") & "|150")
                If A.ADI24 = "1" Then row("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Büro"), enumObjectType.StringType) = "", "200", row("G-Büro") & "|200")
                If A.ADI25 = "1" Then row("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Büro"), enumObjectType.StringType) = "", ">200", row("G-Büro") & "|>200")

                ' Shop size bands ADI31 to ADI35 use the same 50 to >200 steps.
                If A.ADI31 = "1" Then row("G-Geschäft") = "50"
                If A.ADI32 = "1" Then row("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Geschäft"), enumObjectType.StringType) = "", "100", row("G-Geschäft") & "|100")
                If A.ADI33 = "1" Then row("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Geschäft"), enumObjectType.StringType) = "", "150", row("G-Geschäft") & "|150")
                If A.ADI34 = "1" Then row("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Geschäft"), enumObjectType.StringType) = "", "200", row("G-Geschäft") & "|200")
                If A.ADI35 = "1" Then row("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Geschäft"), enumObjectType.StringType) = "", ">200", row("G-Geschäft") & "|>200")


                ' Storage bands ADI41 to ADI45 map to 25, 50, 100, 200 and >200.
                If A.ADI41 = "1" Then row("G-Lager") = "25"
                If A.ADI42 = "1" Then row("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Lager"), enumObjectType.StringType) = "", "50", row("G-Lager") & "|50")
                If A.ADI43 = "1" Then row("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Lager"), enumObjectType.StringType) = "", "100", row("G-Lager") & "|100")
                If A.ADI44 = "1" Then row("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Lager"), enumObjectType.StringType) = "", "200", row("G-Lager") & "|200")
                If A.ADI45 = "1" Then row("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(row("G-Lager"), enumObjectType.StringType) = "", ">200", row("G-Lager") & "|>200")

                ' Region codes are expanded exactly as for the "W" record.
                Dim sM() As String = A.ADIf03.Split("|"c)
                If sM.Length = 1 Then
                    row("G-Gebiet") = GBO.A_BO.LadeCodebezeichnung("REGION", sM(0), "A")
                Else
                    Dim hM As String = GBO.A_BO.LadeCodebezeichnung("REGION", sM(0), "A")
                    For I As Long = 1 To sM.Length - 1
                        hM = hM & "|" & GBO.A_BO.LadeCodebezeichnung("REGION", sM(I), "A")
                    Next
                    row("G-Gebiet") = hM
                End If
                row("G-Ort") = A.ADIf04
                row("G-Lage") = A.ADIf01
                row("G-Abstellplätze") = A.ADIf02

                ' The G export skips ADIf05 and ADIf06. It maps ADIf08 to G-Branche and ADIf09 to
                ' G-Termin, which has no W counterpart.
                row("G-derzeit") = A.ADIf07
                row("G-Branche") = A.ADIf08
                row("G-Termin") = A.ADIf09

            End If
            S = S + 1
        Loop

        ' Binding here replaces UltraGrid2's previous data source with the freshly built table.
        UltraGrid2.DataSource = dT2

    End Sub

End Class
