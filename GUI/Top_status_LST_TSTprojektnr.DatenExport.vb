' Builds an export table of the units currently visible in UltraGrid1 and shows it in UltraGrid2.
' The table dT2 takes its column layout from dT, then adds string columns for two interest records
' per address: living ("W") and commercial ("G"). For each unfiltered grid row, the matching
' TOP_STATUS is fetched from mTOP_STATUSListe, and its codes are turned into text with
' LadeCodebezeichnung. Two AD_INT records are read for the row's address number, and their "1"
' flags become "X" marks or pipe-joined value lists. dT, mTOP_STATUSListe and UltraGrid1 must
' already be loaded before LadeDatenExport runs.
Imports GBO.KO_BO
Imports GBO.KO
Imports GBO.A_BO
Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds dT2 from scratch on every call, so calling it again replaces the previous export
    ''' rather than appending to it.
    ''' </summary>
    Private Sub LadeDatenExport()
        Dim i As Integer

        ' Rows and columns are both dropped, and UltraGrid2 is unbound until the table is finished
        ' and bound again at the end.
        dT2.Clear()
        dT2.Columns.Clear()
        UltraGrid2.DataSource = Nothing

        ' Columns.Clear has just run, so the count is 0 here and dT's schema is copied every time.
        ' The field assignments below use dT's column names such as "Einheit" and "Status", so
        ' those names must exist in dT or the DataRow indexer throws.
        If dT2.Columns.Count = 0 Then
            For Each COL As DataColumn In dT.Columns
                dT2.Columns.Add(COL.ColumnName, COL.DataType)
            Next
        End If
        ' Every added column is String, because the cells hold "X" marks or text lists like "2|3"
        ' rather than typed values.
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

        ' Rows.Count includes filtered-out rows; they are skipped inside the loop.
        Dim UGrid = UltraGrid1.Rows.Count
        ' i runs from 1, while grid rows are indexed from 0. Each shown row reads its own entry of
        ' mTOP_STATUSListe by ListIndex, so a sorted grid exports the right units.
        For i = 1 To UGrid Step 1
            ' Only rows the user can see are exported, so the export follows the grid's current
            ' filter.
            If UltraGrid1.Rows(i - 1).IsFilteredOut = False Then
                Dim mTOP As New GBO.TOP_STATUS
                ' ListIndex is 0-based, while Get_TOP_STATUS is called with a 1-based position: a
                ' row with ListIndex 0 reads entry 1.
                mTOP = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.Rows(i - 1).ListIndex + 1)
                Dim mDR As DataRow = dT2.NewRow

                mDR("Einheit") = mTOP.TSTeinheitennr
                ' Each code is passed with its code category to LadeCodebezeichnung, and the text
                ' that comes back is stored instead of the raw code.
                mDR("Art") = LadeCodebezeichnung("EINHEITENART", mTOP._TOPeinheitenart, "A")
                mDR("Einheit Wunsch") = LadeCodebezeichnung("VKSTATUS_ART", mTOP.TSTvkstatusEH, "A")
                mDR("Name") = mTOP._ADsube
                mDR("Status") = LadeCodebezeichnung("VKSTATUS", mTOP.TSTvkstatus, "A")
                mDR("Zusatzinformation") = LadeCodebezeichnung("ZUSATZINFO", mTOP.TSTbonitaet, "A")
                ' Only units with a contract number above 0 get the icon; for the others the "KV"
                ' cell stays DBNull.
                If mTOP.TSTvertragsnr > 0 Then
                    mDR("KV") = VELLENIA.syKonstanten.gIconKV
                End If
                mDR("Bemerkung") = mTOP.TSTbemerkung
                ' A date on or before 1/1/1900 counts as not set and leaves the cell DBNull.
                ' Otherwise the "d" format writes the short date of the current culture.
                If mTOP.TSTresdat > #1/1/1900# Then
                    mDR("reserviert bis") = Format(mTOP.TSTresdat, "d")
                End If
                If mTOP.TSTerstdat > #1/1/1900# Then
                    mDR("Erstkontakt") = Format(mTOP.TSTerstdat, "d")
                End If
                mDR("Löschkennzeichen") = mTOP.TSTloek
                If mTOP.TSTaeda > #1/1/1900# Then
                    mDR("geändert am") = Format(mTOP.TSTaeda, "d")
                End If
                mDR("geändert von") = mTOP.TSTaeuser
                mDR("Anrede") = LadeCodebezeichnung("ANREDE", mTOP._ADanrede, "A")
                mDR("Titel") = LadeCodebezeichnung("TITEL", mTOP._ADtitel, "A")
                mDR("Zuname") = mTOP._ADznf1
                mDR("Vorname") = mTOP._ADvnf2
                mDR("Strasse") = mTOP._ADstrasse
                mDR("Land") = LadeCodebezeichnung("LAND", mTOP._ADland, "A")
                mDR("Plz") = mTOP._ADplz
                mDR("Ort") = mTOP._ADort
                mDR("Tel-Privat") = mTOP._ADtelp
                mDR("Tel-Firma") = mTOP._ADtelf
                mDR("Mobil Nummer 1") = mTOP._ADmobil1
                mDR("Mobil Nummer 2") = mTOP._ADmobil2
                mDR("eMail") = mTOP._ADemail
                ' Any non-empty _VIP value is shown as the word "VIP"; an empty one gives an empty
                ' string.
                mDR("VIP") = IIf(mTOP._VIP <> "", "VIP", "")
                mDR("Zuständig") = mTOP._ADzustaendig
                mDR("Adressherkunft") = LadeCodebezeichnung("ADRESSHERKUNFT", mTOP._ADquelle, "A")
                If mTOP._ADaeda > #1/1/1900# Then
                    mDR("Adresse geändert am") = Format(mTOP._ADaeda, "d")
                End If
                mDR("Adresse geändert von") = mTOP._ADaeuser

                ' Das Addressinteressse mit 1 lesen (W)
                Dim ADINT As New GBO.AD_INT
                ' Reads the living-interest record ("W") for the unit's address number. If none is
                ' found, all W- columns of this row stay empty.
                ADINT = ADINT.Read_AD_INT(mTOP.TSTadnr, "W")
                If ADINT IsNot Nothing Then
                    If ADINT.ADI11 = "1" Then mDR("W-Kauf") = "X"
                    If ADINT.ADI12 = "1" Then mDR("W-Miete") = "X"
                    If ADINT.ADI13 = "1" Then mDR("W-Mietkauf") = "X"
                    If ADINT.ADI14 = "1" Then mDR("W-Investor") = "X"
                    ' The range flags build a pipe-separated list. The first flag of a group
                    ' assigns directly, and each later flag appends "|value" only if the cell
                    ' already holds text. The CheckDBNull test against "" decides this. For
                    ' example, ADI21 and ADI23 set give "1|3", and only ADI23 gives "3". The
                    ' direct assignment must stay first in each group, or it would overwrite
                    ' values added before it.
                    If ADINT.ADI21 = "1" Then mDR("W-Zimmer") = "1"
                    If ADINT.ADI22 = "1" Then mDR("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Zimmer"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "2", mDR("W-Zimmer") & "|2")
                    If ADINT.ADI23 = "1" Then mDR("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Zimmer"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "3", mDR("W-Zimmer") & "|3")
                    If ADINT.ADI24 = "1" Then mDR("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Zimmer"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "4", mDR("W-Zimmer") & "|4")
                    If ADINT.ADI25 = "1" Then mDR("W-Zimmer") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Zimmer"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "5", mDR("W-Zimmer") & "|5")
                    ' Floor flags 31–33 map to EG, OG and DG using the same append rule.
                    If ADINT.ADI31 = "1" Then mDR("W-Geschoss") = "EG"
                    If ADINT.ADI32 = "1" Then mDR("W-Geschoss") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Geschoss"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "OG", mDR("W-Geschoss") & "|OG")
                    If ADINT.ADI33 = "1" Then mDR("W-Geschoss") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Geschoss"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "DG", mDR("W-Geschoss") & "|DG")
                    ' Area flags 41–45 map to 30, 60, 90, 120 and >120.
                    If ADINT.ADI41 = "1" Then mDR("W-Fläche") = "30"
                    If ADINT.ADI42 = "1" Then mDR("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Fläche"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "60", mDR("W-Fläche") & "|60")
                    If ADINT.ADI43 = "1" Then mDR("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Fläche"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "90", mDR("W-Fläche") & "|90")
                    If ADINT.ADI44 = "1" Then mDR("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Fläche"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "120", mDR("W-Fläche") & "|120")
                    If ADINT.ADI45 = "1" Then mDR("W-Fläche") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("W-Fläche"), VELLENIA.syKonstanten.enumObjectType.eString) = "", ">120", mDR("W-Fläche") & "|>120")
                    If ADINT.ADI51 = "1" Then mDR("W-Garten") = "X"
                    If ADINT.ADI52 = "1" Then mDR("W-Balkon") = "X"
                    If ADINT.ADI53 = "1" Then mDR("W-Terrasse") = "X"
                    If ADINT.ADI54 = "1" Then mDR("W-Lift") = "X"
                    If ADINT.ADI55 = "1" Then mDR("W-Keller") = "X"
                    ' In the W record, ADI35 is read as the WBF mark. The G record below reads the
                    ' same field as its largest shop-area step.
                    If ADINT.ADI35 = "1" Then mDR("W-WBF") = "X"

                    Dim mregionen() As String
                    ' ADIf03 holds region codes separated by "|". Each code is translated on its
                    ' own, and the texts are joined again with "|" in the same order.
                    mregionen = ADINT.ADIf03.Split("|")

                    ' A single code is translated directly. With several codes, the first starts
                    ' the string and each further one is appended with a leading "|": "A|B"
                    ' becomes text(A) & "|" & text(B).
                    If mregionen.Length = 1 Then
                        mDR("W-Gebiet") = LadeCodebezeichnung("REGION", mregionen(0), "A")
                    Else
                        Dim mgebiet As String = LadeCodebezeichnung("REGION", mregionen(0), "A")
                        Dim ii As Long
                        For ii = 1 To mregionen.Length - 1
                            mgebiet = mgebiet & "|" & LadeCodebezeichnung("REGION", mregionen(ii), "A")
                        Next
                        mDR("W-Gebiet") = mgebiet
                    End If
                    ' These free-text fields are copied unchanged. ADIf05 and ADIf06 are exported
                    ' only for the W record.
                    mDR("W-Ort") = ADINT.ADIf04
                    mDR("W-Lage") = ADINT.ADIf01
                    mDR("W-Abstellplätze") = ADINT.ADIf02
                    mDR("W-Budget") = ADINT.ADIf05
                    mDR("W-Eigenmittel") = ADINT.ADIf06
                    mDR("W-derzeit") = ADINT.ADIf07
                    mDR("W-Beruf") = ADINT.ADIf08
                End If

                ' Das Addressinteressse mit 2 lesen (G)
                ADINT = New GBO.AD_INT
                ' Reads the commercial-interest record ("G") for the same address number. The same
                ' "1" flag fields are reused, but here they stand for area steps of office, shop
                ' and storage space.
                ADINT = ADINT.Read_AD_INT(mTOP.TSTadnr, "G")
                If ADINT IsNot Nothing Then
                    If ADINT.ADI11 = "1" Then mDR("G-Kauf") = "X"
                    If ADINT.ADI12 = "1" Then mDR("G-Miete") = "X"
                    If ADINT.ADI13 = "1" Then mDR("G-Mietkauf") = "X"
                    If ADINT.ADI14 = "1" Then mDR("G-Investor") = "X"
                    ' Office flags 21–25 map to 50, 100, 150, 200 and >200, built with the same
                    ' first-assigns, later-appends rule.
                    If ADINT.ADI21 = "1" Then mDR("G-Büro") = "50"
                    If ADINT.ADI22 = "1" Then mDR("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Büro"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "100", mDR("G-Büro") & "|100")
                    If ADINT.ADI23 = "1" Then mDR("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Büro"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "150", mDR("G-Büro") & "|150")
                    If ADINT.ADI24 = "1" Then mDR("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Büro"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "200", mDR("G-Büro") & "|200")
                    If ADINT.ADI25 = "1" Then mDR("G-Büro") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Büro"), VELLENIA.syKonstanten.enumObjectType.eString) = "", ">200", mDR("G-Büro") & "|>200")
                    ' Shop flags 31–35 use the same steps as office, so ADI35 here means ">200"
                    ' and not WBF.
                    If ADINT.ADI31 = "1" Then mDR("G-Geschäft") = "50"
                    If ADINT.ADI32 = "1" Then mDR("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Geschäft"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "100", mDR("G-Geschäft") & "|100")
                    If ADINT.ADI33 = "1" Then mDR("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Geschäft"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "150", mDR("G-Geschäft") & "|150")
                    If ADINT.ADI34 = "1" Then mDR("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Geschäft"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "200", mDR("G-Geschäft") & "|200")
                    If ADINT.ADI35 = "1" Then mDR("G-Geschäft") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Geschäft"), VELLENIA.syKonstanten.enumObjectType.eString) = "", ">200", mDR("G-Geschäft") & "|>200")
                    ' Storage flags 41–45 start lower: 25, 50, 100, 200 and >200.
                    If ADINT.ADI41 = "1" Then mDR("G-Lager") = "25"
                    If ADINT.ADI42 = "1" Then mDR("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Lager"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "50", mDR("G-Lager") & "|50")
                    If ADINT.ADI43 = "1" Then mDR("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Lager"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "100", mDR("G-Lager") & "|100")
                    If ADINT.ADI44 = "1" Then mDR("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Lager"), VELLENIA.syKonstanten.enumObjectType.eString) = "", "200", mDR("G-Lager") & "|200")
                    If ADINT.ADI45 = "1" Then mDR("G-Lager") = IIf(VELLENIA.syFunktionen.CheckDBNull(mDR("G-Lager"), VELLENIA.syKonstanten.enumObjectType.eString) = "", ">200", mDR("G-Lager") & "|>200")
                    Dim mregionen() As String
                    ' Region codes of the G record are translated and rejoined exactly as for the
                    ' W record.
                    mregionen = ADINT.ADIf03.Split("|")

                    If mregionen.Length = 1 Then
                        mDR("G-Gebiet") = LadeCodebezeichnung("REGION", mregionen(0), "A")
                    Else
                        Dim mgebiet As String = LadeCodebezeichnung("REGION", mregionen(0), "A")
                        Dim ii As Long
                        For ii = 1 To mregionen.Length - 1
                            mgebiet = mgebiet & "|" & LadeCodebezeichnung("REGION", mregionen(ii), "A")
                        Next
                        mDR("G-Gebiet") = mgebiet
                    End If
                    mDR("G-Ort") = ADINT.ADIf04
                    mDR("G-Lage") = ADINT.ADIf01
                    mDR("G-Abstellplätze") = ADINT.ADIf02
                    ' ADIf07 and ADIf08 fill G-derzeit and G-Branche, and ADIf09 (Termin) is
                    ' exported only for the G record.
                    mDR("G-derzeit") = ADINT.ADIf07
                    mDR("G-Branche") = ADINT.ADIf08
                    mDR("G-Termin") = ADINT.ADIf09

                End If
                ' The row is added only after both interest records are applied, so a row without
                ' AD_INT data still appears with its W- and G- columns empty.
                dT2.Rows.Add(mDR)
            End If
        Next

        ' Binding happens once, after all rows are added, so UltraGrid2 shows the finished table.
        UltraGrid2.DataSource = dT2
    End Sub

End Class
