' Shows a list of units for one project, or for all projects when the project number is 0, in
' UltraGrid1. The list is built in the DataTable dT: a WHERE/ORDER BY clause is put together from
' the project number, the area and an optional search term, mTOPListe loads the matching TOPS
' records, and each record becomes one row. The table is then bound to the grid, and captions and
' column visibility are set from the project's country, customer options and price security.
' Between calls the control keeps the class fields mProjektnr, dT, rPJm, nRunden and nFaktor.
' Steps run in a fixed order: store parameters, reset on project change, security check, read the
' project, build columns, query, fill, bind, then adjust the layout.
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Top_LST_TOPprojektnr
  Inherits UserControl


  ''' <summary>
  ''' nAnfang is the project number, where 0 means all projects. nBereich decides which rows are
  ''' queried and which columns are filled: "VK" gives all units, any other value restricts to
  ''' rented units, and "MV" leaves the sale columns empty. A non-blank nSuchbegriff switches to a
  ''' text search instead.
  ''' </summary>
  Sub Top_LST_TOPprojektnr_show(ByVal nAnfang As Long, ByVal nBereich As String, Optional ByVal nSuchbegriff As String = "")

    lTOPprojektnr = nAnfang
    lBereich = nBereich
    lSuchbegriff = nSuchbegriff
    ' Maps the option code to nFaktor and, for the two-digit codes, replaces nRunden. For example,
    ' 12 gives factor 0.5 with nRunden 2, and 21 gives -5 with nRunden 1. Codes 0–2 and 4 keep
    ' nRunden and set factor 0. Any other code leaves nFaktor as it was from an earlier call.
    nRunden = Programmoptionen.PARVK3.z2
    Select Case nRunden
      Case 0 To 2
        nFaktor = 0
      Case 4
        nFaktor = 0
      Case 12
        nFaktor = 0.5
        nRunden = 2
      Case 11
        nFaktor = 5
        nRunden = 1
      Case 10
        nFaktor = 50
        nRunden = 0
      Case 22
        nFaktor = -0.5
        nRunden = 2
      Case 21
        nFaktor = -5
        nRunden = 1
      Case 20
        nFaktor = -50
        nRunden = 0
    End Select

    nMwstEnthalten = Programmoptionen.PARVK4.x3
    ' An empty option counts as "J".
    If nMwstEnthalten = "" Then nMwstEnthalten = "J"

    'Wenn anderes Projekt aufgerufen wird, Liste resetten
    If mProjektnr <> lTOPprojektnr Then
      ' The reset handlers run only when the project differs from the one shown last, and they are
      ' called with Nothing as sender and arguments. mProjektnr is updated after this check, so a
      ' repeated call for the same project keeps the current layout and filters.
      txtBereich_ValueChanged(Nothing, Nothing)
      InitLayout()
    End If
    mProjektnr = lTOPprojektnr

    Trace.WriteLine("Top_LST_TOPprojektnr_show: Projekt=" & lTOPprojektnr & " | Bereich=" & lBereich)


    grpHeader.Appearance = gAppHeader

    Dim i, ii As Integer

    Try
      ' If the security level is "0", the method exits before dT is cleared, so the grid keeps
      ' whatever it showed before.
      gSec = A_BO.GetSecurity(gWinUser, "TOP")
      If gSec = "0" Then Exit Sub

      ' Clear removes only the rows. The columns stay, so the column block below runs on the first
      ' call only.
      dT.Clear()


      ' When no project record comes back, a blank project with currency "EUR" is used, so the
      ' later PJname, PJland and PJwcd reads still work and the country captions fall into Case
      ' Else.
      rPJm = rPJm.Read_PROJEKT(lTOPprojektnr)
      If rPJm Is Nothing Then
        rPJm = New GBO.PROJEKT()
        rPJm.PJwcd = "EUR"
      End If
      ' Kept for the whole row loop: a project type of "M" enables the rent columns for every row,
      ' even when all projects are listed.
      xxProjektart = rPJm.PJprojektart

      ' Column names act as keys for the row filling, the "gelöscht" filter and every layout
      ' change below. A rename must be made in all of those places.
      If dT.Columns.Count = 0 Then

        dT.Columns.Add("Mandant", GetType(String))
        dT.Columns.Add("Bereich", GetType(String))
        dT.Columns.Add("Projekt", GetType(Long))
        dT.Columns.Add("Projektbezeichnung", GetType(String))
        dT.Columns.Add("Projektcode", GetType(String))
        dT.Columns.Add("Baulos", GetType(String))
        dT.Columns.Add("Einheit", GetType(String))
        dT.Columns.Add("Parifiz.", GetType(String))
        dT.Columns.Add("Baueinheit", GetType(String))
        dT.Columns.Add("Einheit TG", GetType(String))
        dT.Columns.Add("Einheit Keller", GetType(String))
        dT.Columns.Add("Art", GetType(String))
        dT.Columns.Add("Zi", GetType(Decimal))
        dT.Columns.Add("WFL m²", GetType(Decimal))
        dT.Columns.Add("NFL m²", GetType(Decimal))
        dT.Columns.Add("Terasse m²", GetType(Decimal))
        dT.Columns.Add("Terr.box m²", GetType(Decimal))
        dT.Columns.Add("Balkon m²", GetType(Decimal))
        dT.Columns.Add("Loggia m²", GetType(Decimal))
        dT.Columns.Add("Gartenanteil m²", GetType(Decimal))
        dT.Columns.Add("Kellerabteil m²", GetType(Decimal))
        dT.Columns.Add("VK-Brutto", GetType(Decimal))
        dT.Columns.Add("VK-Brutto +/-", GetType(Decimal))
        dT.Columns.Add("VK-Brutto IST", GetType(Decimal))
        dT.Columns.Add("Zubehör Brutto", GetType(Decimal))
        dT.Columns.Add("VK-Brutto Portal", GetType(Decimal))
        dT.Columns.Add("VK-Netto", GetType(Decimal))
        dT.Columns.Add("VK-Netto +/-", GetType(Decimal))
        dT.Columns.Add("VK-Netto IST", GetType(Decimal))
        dT.Columns.Add("Zubehör Netto", GetType(Decimal))
        dT.Columns.Add("VK-Netto Portal", GetType(Decimal))
        ' These four columns are Int32, so the decimal price-per-area quotients assigned later are
        ' stored as whole numbers.
        dT.Columns.Add("EUR/m² brutto", GetType(Int32))
        dT.Columns.Add("EUR/m² netto", GetType(Int32))
        dT.Columns.Add("EUR/m² NFL brutto", GetType(Int32))
        dT.Columns.Add("EUR/m² NFL netto", GetType(Int32))
        dT.Columns.Add("Geschoss", GetType(String))
        dT.Columns.Add("Ausrichtung", GetType(String))
        dT.Columns.Add("Ausführung", GetType(String))
        dT.Columns.Add("Nutzwert", GetType(Long))
        dT.Columns.Add("Grundbuchsanteile", GetType(Decimal))
        dT.Columns.Add("Sonstige Fläche", GetType(String))
        dT.Columns.Add("Sonstige Fläche m²", GetType(Decimal))
        dT.Columns.Add("Bemerkung", GetType(String))
        dT.Columns.Add("WBF", GetType(Boolean))
        dT.Columns.Add("WBF Betrag", GetType(Decimal))
        dT.Columns.Add("Sonst.Förderung", GetType(Decimal))
        dT.Columns.Add("Rate", GetType(Decimal))
        dT.Columns.Add("Bindung", GetType(String))
        dT.Columns.Add("Status", GetType(String))
        dT.Columns.Add("Vertragstyp", GetType(String))
        dT.Columns.Add("Vertrag WBF", GetType(String))
        dT.Columns.Add("Käufer", GetType(String))
        dT.Columns.Add("Sprache", GetType(String))
        dT.Columns.Add("Kaufvertrag", GetType(Date))
        dT.Columns.Add("Unterschrift", GetType(Date))
        dT.Columns.Add("Strasse", GetType(String))
        dT.Columns.Add("Land", GetType(String))
        dT.Columns.Add("Plz", GetType(String))
        dT.Columns.Add("Ort", GetType(String))
        dT.Columns.Add("Objektart", GetType(String))
        dT.Columns.Add("Bezeichnung", GetType(String))
        dT.Columns.Add("Beschreibung", GetType(String))
        dT.Columns.Add("Auftraggeber", GetType(String))
        dT.Columns.Add("Miete brutto", GetType(Decimal))
        dT.Columns.Add("Miete netto", GetType(Decimal))
        dT.Columns.Add("BK brutto", GetType(Decimal))
        dT.Columns.Add("BK netto", GetType(Decimal))
        dT.Columns.Add("Miete+BK brutto", GetType(Decimal))
        dT.Columns.Add("Miete+BK netto", GetType(Decimal))
        dT.Columns.Add("Web", GetType(Boolean))
        dT.Columns.Add("MV", GetType(Boolean))
        dT.Columns.Add("Mietstatus", GetType(String))
        dT.Columns.Add("Übergabe", GetType(String))
        dT.Columns.Add("gelöscht", GetType(String))
        dT.Columns.Add("geändert am", GetType(Date))
        dT.Columns.Add("geändert von", GetType(String))
        dT.Columns.Add("WWvktop", GetType(String))
      End If

      'Daten aufbereiten

      gSQLlimit = ""
      ' gSQLwhere holds both the optional WHERE part and the ORDER BY, and it is handed to
      ' Load_TOPS_Liste as one string.
      gSQLwhere = ""

      ' With no search term, "VK" lists every unit and any other area lists only units with
      ' TOPmiete = true. For example, project 12 with "VK" gives "WHERE TOPprojektnr = 12 ORDER BY
      ' CTPtxt3 DESC, TOPeinheitennr".
      If Len(Trim(nSuchbegriff)) = 0 Then 'kein Suchbegriff

        If lBereich = "VK" Then   'geht nur, wenn kein Suchbergriff definiert
          If nAnfang <> 0 Then      'bestimmtes Projekt
            gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " ORDER BY CTPtxt3 DESC, TOPeinheitennr"
          End If
          If nAnfang = 0 Then      'alle Projekte
            gSQLwhere = "ORDER BY TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"
          End If

        Else    'nur Vermietung
          If nAnfang <> 0 Then      'bestimmtes Projekt
            gSQLwhere = "WHERE TOPprojektnr = " & nAnfang & " AND TOPmiete = true ORDER BY CTPtxt3 DESC, TOPeinheitennr"
          End If
          If nAnfang = 0 Then      'alle Projekte
            gSQLwhere = "WHERE TOPmiete = true ORDER BY TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"
          End If
        End If

      Else     'Suchbegriff

        ' Wraps the term in % so LIKE matches it anywhere, and doubles apostrophes so they stay
        ' inside the SQL literal. For example, O'Neil becomes %O''Neil%.
        nSuchbegriff = "%" & nSuchbegriff.Trim.Replace("'", "''") & "%"
        gSQLwhere = "WHERE "

        ' The project condition ends with AND, which joins it to the parenthesised OR group below.
        ' A search never adds the TOPmiete filter, whatever the area.
        If nAnfang <> 0 Then    ' nur in einem Projekt suchen
          gSQLwhere &= " TOPprojektnr = " & nAnfang & " AND"
        End If

        ' Matches the term against five address aliases, the unit's street and city, and the
        ' project's name, code, street and city. The parentheses keep the OR chain under the
        ' preceding AND.
        gSQLwhere &= " (ADRESSE.ADsube LIKE '" & nSuchbegriff & "' or " &
                        "ADRESSE1.Adsube like '" & nSuchbegriff & "' or " &
                        "ADRESSE2.Adsube like '" & nSuchbegriff & "' or " &
                        "ADRESSE3.ADsube like '" & nSuchbegriff & "' or " &
                        "ADRESSE4.ADsube like '" & nSuchbegriff & "' or " &
                        "TOPstrasse like '" & nSuchbegriff & "' or " &
                        "TOPort like '" & nSuchbegriff & "'or " &
                        "PJname like '" & nSuchbegriff & "'or " &
                        "PJkurzzeichen like '" & nSuchbegriff & "'or " &
                        "PJstrasse like '" & nSuchbegriff & "' or " &
                        "PJort like '" & nSuchbegriff & "')"

        ' Search results are sorted by project name first, so hits from several projects are
        ' grouped.
        gSQLwhere &= " ORDER BY PJname, TOPprojektnr, CTPtxt3 DESC, TOPeinheitennr"

      End If

      ' An empty limit is passed, so the whole result is loaded.
      mTOPListe.Load_TOPS_Liste(gSQLlimit, gSQLwhere, False)

      ' Get_TOPS is read 1-based up to Count_TOPS. An empty result skips the loop and leaves an
      ' empty grid.
      For i = 1 To mTOPListe.Count_TOPS

        Dim rTops As GBO.TOPS
        rTops = New GBO.TOPS
        rTops = mTOPListe.Get_TOPS(i)

        ' Any column not assigned for this record stays DBNull and shows as an empty cell.
        Dim r1 As DataRow = dT.NewRow()

        r1("Mandant") = rTops._PJmandant
        r1("Bereich") = rTops._PJbereich
        r1("Projekt") = rTops.TOPprojektnr
        r1("Projektbezeichnung") = rTops._PJname
        r1("Projektcode") = rTops._PJkurzzeichen
        r1("Baulos") = rTops.TOPbaulos
        r1("Einheit") = rTops.TOPeinheitennr
        ' In area "MV" the sale-only fields are left empty.
        If lBereich <> "MV" Then
          r1("Parifiz.") = rTops.TOPparifizierung
          r1("Baueinheit") = rTops.TOPbaueinheit
          r1("Einheit TG") = rTops.TOPeinheitennrTG
          r1("Einheit Keller") = rTops.TOPeinheitennrKE
        End If
        ' Codes are translated into display text through LadeCodebezeichnung, using the named code
        ' table.
        r1("Art") = A_BO.LadeCodebezeichnung("EINHEITENART", rTops.TOPeinheitenart, "A")
        r1("Zi") = rTops.TOPzimmer
        r1("WFL m²") = rTops.TOPwohnflaeche
        r1("NFL m²") = rTops.TOPnutzflaeche
        r1("Terasse m²") = rTops.TOPterasse
        r1("Terr.box m²") = rTops.TOPterrbox
        r1("Balkon m²") = rTops.TOPbalkon
        r1("Loggia m²") = rTops.TOPloggia
        r1("Gartenanteil m²") = rTops.TOPgarten
        r1("Kellerabteil m²") = rTops.TOPkellerabteil
        If lBereich <> "MV" Then
          r1("VK-Brutto") = rTops.TOPvkpreisbrutto
          r1("VK-Brutto +/-") = rTops.TOPvkMODbrutto
          r1("VK-Brutto IST") = rTops.TOPvkISTbrutto
          r1("Zubehör Brutto") = rTops.TOPvkZUBbrutto
          r1("VK-Netto") = rTops.TOPvkpreisnetto
          r1("VK-Netto +/-") = rTops.TOPvkMODnetto
          r1("VK-Netto IST") = rTops.TOPvkISTnetto
          r1("Zubehör Netto") = rTops.TOPvkZUBnetto
          ' Portal prices are filled only for units with TOPmiete = 0. If _WWvktop is not "N", the
          ' gross value is _WWvktopz and the net value is 0. Otherwise target plus accessories is
          ' used, e.g. 250000 + 15000 = 265000. IIf evaluates both branches either way.
          If rTops.TOPmiete = 0 Then
            r1("VK-Brutto Portal") = IIf(rTops._WWvktop <> "N", rTops._WWvktopz, rTops.TOPvkSOLbrutto + rTops.TOPvkZUBbrutto)
            r1("VK-Netto Portal") = IIf(rTops._WWvktop <> "N", 0, rTops.TOPvkSOLnetto + rTops.TOPvkZUBnetto)
          End If
          r1("WWvktop") = rTops._WWvktop


          ' A zero area leaves the cell empty instead of dividing by zero. When gCustOpt02 is "P"
          ' the list price is used, otherwise the actual price. For example, an actual gross price
          ' of 320000 over 80 m² gives 4000.
          If rTops.TOPwohnflaeche <> 0 Then
            If gCustOpt02 = "P" Then
              r1("EUR/m² brutto") = rTops.TOPvkpreisbrutto / rTops.TOPwohnflaeche
              r1("EUR/m² netto") = rTops.TOPvkpreisnetto / rTops.TOPwohnflaeche
            Else
              r1("EUR/m² brutto") = rTops.TOPvkISTbrutto / rTops.TOPwohnflaeche
              r1("EUR/m² netto") = rTops.TOPvkISTnetto / rTops.TOPwohnflaeche
            End If
          End If
          If rTops.TOPnutzflaeche <> 0 Then
            If gCustOpt02 = "P" Then
              r1("EUR/m² NFL brutto") = rTops.TOPvkpreisbrutto / rTops.TOPnutzflaeche
              r1("EUR/m² NFL netto") = rTops.TOPvkpreisnetto / rTops.TOPnutzflaeche
            Else
              r1("EUR/m² NFL brutto") = rTops.TOPvkISTbrutto / rTops.TOPnutzflaeche
              r1("EUR/m² NFL netto") = rTops.TOPvkISTnetto / rTops.TOPnutzflaeche
            End If
          End If
        End If

        r1("Geschoss") = A_BO.LadeCodebezeichnung("GESCHOSS", rTops.TOPgeschoss, "A")
        r1("Ausrichtung") = rTops.TOPausrichtung
        r1("Ausführung") = A_BO.LadeCodebezeichnung("AUSFÜHRUNG", rTops.TOPausführung, "A")
        r1("Nutzwert") = rTops.TOPnutzwert
        r1("Grundbuchsanteile") = rTops.TOPgrundbuchsanteil
        r1("Sonstige Fläche") = A_BO.LadeCodebezeichnung("SONSTFLAECHE", rTops.TOPsonstflaeche, "A")
        r1("Sonstige Fläche m²") = rTops.TOPsonstige
        r1("Bemerkung") = rTops.TOPvkbemnetto
        If lBereich <> "MV" Then
          r1("WBF") = rTops.TOPwbf
          ' The subsidy amount is chosen in this order: a stored TOPwbfauto, then the project's
          ' fixed amount, then rate times area. The area is the living area unless _PJwbfmax is
          ' non-zero and no larger than it. The product minus 49 is rounded to whole hundreds. For
          ' example, rate 1000 × 75.3 m² = 75300, minus 49 is 75251, which gives 752.51, rounded
          ' to 753, so 75300.
          If rTops.TOPwbf = True Then
            If rTops.TOPwbfauto = 0 Then
              If rTops._PJwbffix = 0 Then      'kein fixer Förderbetrag hinterlegt
                If rTops._PJwbfmax = 0 Or rTops._PJwbfmax > rTops.TOPwohnflaeche Then
                  r1("WBF Betrag") = MathRound((rTops._PJwbf * rTops.TOPwohnflaeche - 49) / 100, 0) * 100
                Else
                  r1("WBF Betrag") = MathRound((rTops._PJwbf * rTops._PJwbfmax - 49) / 100, 0) * 100
                End If
              Else
                r1("WBF Betrag") = rTops._PJwbffix   'immer gleicher Betrag
              End If
            Else
              r1("WBF Betrag") = rTops.TOPwbfauto 'betrag passt vor 2015
            End If
            ' Other subsidy and instalment are shown only for subsidised units and only when
            ' positive.
            If rTops.TOPwbfB > 0 Then
              r1("Sonst.Förderung") = rTops.TOPwbfB
            End If
            If rTops.TOPrzrate > 0 Then
              r1("Rate") = rTops.TOPrzrate
            End If
          End If

        End If
        r1("Status") = A_BO.LadeCodebezeichnung("EHSTATUS", rTops.TOPehstatus, "A")
        If lBereich <> "MV" Then

          r1("Vertragstyp") = A_BO.LadeCodebezeichnung("STEUERTYP", rTops._KVKsteuertyp, "A")
          If rTops._KVKwbf <> "N" Then r1("Vertrag WBF") = "Ja"
          ' A second buyer name, if present, goes on a new line within the same cell.
          r1("Käufer") = IIf(rTops._ADsube2 <> "", rTops._ADsube1 & vbCrLf & rTops._ADsube2, rTops._ADsube1)
          r1("Sprache") = A_BO.LadeCodebezeichnung("SPRACHE", rTops._ADsprache, "A")
          ' Dates not later than 1/1/1900 are treated as unset and leave the cell empty.
          If rTops._KVKdatum > #1/1/1900# Then r1("Kaufvertrag") = rTops._KVKdatum
          If rTops._KVKunterschrift > #1/1/1900# Then r1("Unterschrift") = rTops._KVKunterschrift
          r1("Bindung") = A_BO.LadeCodebezeichnung("BINDUNG", rTops._KVKfreikonv, "A")

          ' For status "3", the Käufer cell is replaced by the result of TOPS_ReadInteressent for
          ' this unit.
          If rTops.TOPehstatus = "3" Then r1("Käufer") = A_BO.TOPS_ReadInteressent(rTops.TOPprojektnr, rTops.TOPeinheitennr, rTops.TOPehstatus)

        End If
        r1("Objektart") = A_BO.LadeCodebezeichnung("OBJEKTART", rTops.TOPobjektart, "A")

        r1("Strasse") = rTops.TOPstrasse
        ' A non-empty _BLanschrift takes the place of the unit's own street.
        If rTops._BLanschrift <> "" Then r1("Strasse") = rTops._BLanschrift
        r1("Land") = rTops.TOPland
        r1("Plz") = rTops.TOPplz
        r1("Ort") = rTops.TOPort
        r1("Bezeichnung") = rTops.TOPobjektKurz
        r1("Beschreibung") = rTops.TOPobjekt
        r1("Auftraggeber") = rTops._ADsube
        ' Rent figures are filled for area "MV" or for a project of type "M". The combined columns
        ' add rent and operating costs, e.g. 800 + 150 = 950.
        If lBereich = "MV" Or xxProjektart = "M" Then
          r1("Miete brutto") = rTops.TOPmieteB
          r1("BK brutto") = rTops.TOPbkB
          r1("Miete netto") = rTops.TOPmieteN
          r1("BK netto") = rTops.TOPbkN
          r1("Miete+BK brutto") = rTops.TOPmieteB + rTops.TOPbkB
          r1("Miete+BK netto") = rTops.TOPmieteN + rTops.TOPbkN
          ' In a rental project, status "4" also replaces Käufer with the TOPS_ReadInteressent
          ' result.
          If xxProjektart = "M" And rTops.TOPehstatus = "4" Then r1("Käufer") = A_BO.TOPS_ReadInteressent(rTops.TOPprojektnr, rTops.TOPeinheitennr, rTops.TOPehstatus)
        End If
        r1("Web") = rTops.TOPweb
        r1("MV") = rTops.TOPmiete
        r1("Mietstatus") = A_BO.LadeCodebezeichnung("EHSTATUS", rTops.TOPehstatus2, "A")
        ' Handover priority: a contract handover year after 1/1/1901 overrides everything.
        ' Otherwise TOPuegabe is used when positive, or else the year of the project's handover
        ' date.
        If rTops.TOPuegabe > 0 Then
          r1("Übergabe") = rTops.TOPuegabe
        Else
          If rTops._PJuegabe > #1/1/1900# Then r1("Übergabe") = rTops._PJuegabe.Year.ToString
        End If
        If rTops._KVKuebergabe > #1/1/1901# Then r1("Übergabe") = rTops._KVKuebergabe.Year.ToString
        r1("gelöscht") = rTops.TOPloek
        ' Left empty unless the change date is later than 1/1/1900.
        If rTops.TOPaeda > #1/1/1900# Then r1("geändert am") = Format(rTops.TOPaeda, "d")
        r1("geändert von") = rTops.TOPaeuser

        dT.Rows.Add(r1)

      Next

      ' Binding happens only after all rows are added. Clearing ActiveRow leaves no row
      ' preselected.
      UltraGrid1.DataSource = dT
      UltraGrid1.ActiveRow = Nothing


      ' The conditions are cleared before they are added, so repeated calls do not pile up
      ' duplicates. Rows whose "gelöscht" value is "*" or "A" are hidden.
      UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Clear()
      UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(FilterComparisionOperator.NotEquals, "*")
      UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(FilterComparisionOperator.NotEquals, "A")

      txtPROJEKTNR.Value = lTOPprojektnr
      txtPROJEKTNR.Focus()


      ' "All projects" shows the area selector, filled with the first entry of USRbereiche when it
      ' is empty. A single project hides the selector and sets it to "0".
      If txtPROJEKTNR.Value = 0 Then
        txtPJNAME.Text = "(alle)"
        txtBereich.Visible = True
        lblBereich.Visible = True
        If txtBereich.Text = "" Then txtBereich.Text = USRbereiche(0)
      Else
        txtPJNAME.Text = rPJm.PJname
        txtBereich.Visible = False
        lblBereich.Visible = False
        txtBereich.Text = "0"
      End If

      ' Focus moves to txtSUBE when it holds text, overriding the earlier focus on txtPROJEKTNR.
      If txtSUBE.Text <> "" Then txtSUBE.Focus()

      ' Column captions follow the project's country: ME-Anteile for D/DE, Tausendstel for IT,
      ' Tausendstel StwE on "Parifiz." for CH, and GB-Anteile for any other country. IT is the
      ' only case that leaves Baueinheit in the column chooser.
      Select Case rPJm.PJland
        Case "D", "DE"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").ColumnChooserCaption = "Miteigentumsanteile"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").Header.Caption = "ME-Anteile"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").Hidden = True
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        Case "IT"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").ColumnChooserCaption = "Tausendsteltabelle"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").Header.Caption = "Tausendstel"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").ExcludeFromColumnChooser = ExcludeFromColumnChooser.[False]
        Case "CH"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Parifiz.").ColumnChooserCaption = "Tausendstel StwE"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Parifiz.").Header.Caption = "Tausendstel StwE"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").Hidden = True
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        Case Else
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").ColumnChooserCaption = "Grundbuchsanteile"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Grundbuchsanteile").Header.Caption = "GB-Anteile"
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").Hidden = True
          UltraGrid1.DisplayLayout.Bands(0).Columns("Baueinheit").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
      End Select

      With UltraGrid1.DisplayLayout.Bands(0)
        ' The currency code comes from the project, e.g. "CHF/m² NFL brutto", or "EUR" for the
        ' blank fallback project.
        .Columns("EUR/m² brutto").Header.Caption = rPJm.PJwcd & "/m² VFL brutto"
        .Columns("EUR/m² brutto").ColumnChooserCaption = rPJm.PJwcd & "/m² VFL brutto"
        .Columns("EUR/m² netto").Header.Caption = rPJm.PJwcd & "/m² VFL netto"
        .Columns("EUR/m² netto").ColumnChooserCaption = rPJm.PJwcd & "/m² VFL netto"
        .Columns("EUR/m² NFL brutto").Header.Caption = rPJm.PJwcd & "/m² NFL brutto"
        .Columns("EUR/m² NFL brutto").ColumnChooserCaption = rPJm.PJwcd & "/m² NFL brutto"
        .Columns("EUR/m² NFL netto").Header.Caption = rPJm.PJwcd & "/m² NFL netto"
        .Columns("EUR/m² NFL netto").ColumnChooserCaption = rPJm.PJwcd & "/m² NFL netto"
        ' The +/- price columns are hidden and removed from the column chooser unless gCustOpt11
        ' is "1" or "2".
        If gCustOpt11 <> "1" And gCustOpt11 <> "2" Then
          .Columns("VK-Brutto +/-").Hidden = True
          .Columns("VK-Brutto +/-").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Netto +/-").Hidden = True
          .Columns("VK-Netto +/-").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        End If
        ' A non-empty gCustOpt23 replaces the caption of the terrace box column.
        If gCustOpt23 <> "" Then
          .Columns("Terr.box m²").Header.Caption = gCustOpt23
          .Columns("Terr.box m²").ColumnChooserCaption = gCustOpt23
        End If
      End With

      'Sachbearbeiter
      If PARstring(Programmoptionen.PARSY9.x5, 1, 1) <> "J" Then
        ' When the first character of the option is not "J", the staff-member field is hidden and
        ' the availability controls are moved to fixed coordinates.
        lblSUBE.Visible = False
        txtSUBE.Visible = False
        CHKverfügbar.Location = New Point(513, 23)
        lblverfügbar.Location = New Point(495, 9)
      End If

      'Verkaufspreis
      If gSecVKpreise = True Then
        ' Price security only hides these columns and removes them from the chooser. The values
        ' stay in dT.
        With UltraGrid1.DisplayLayout.Bands(0)
          .Columns("VK-Brutto").Hidden = True
          .Columns("VK-Brutto +/-").Hidden = True
          .Columns("VK-Brutto IST").Hidden = True
          .Columns("VK-Brutto Portal").Hidden = True
          .Columns("Zubehör Brutto").Hidden = True
          .Columns("VK-Netto").Hidden = True
          .Columns("VK-Netto +/-").Hidden = True
          .Columns("VK-Netto IST").Hidden = True
          .Columns("VK-Netto Portal").Hidden = True
          .Columns("Zubehör Netto").Hidden = True
          .Columns("EUR/m² brutto").Hidden = True
          .Columns("EUR/m² netto").Hidden = True
          .Columns("EUR/m² NFL brutto").Hidden = True
          .Columns("EUR/m² NFL netto").Hidden = True
          .Columns("VK-Brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Brutto +/-").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Brutto IST").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Brutto Portal").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("Zubehör Brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Netto +/-").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Netto IST").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("VK-Netto Portal").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("Zubehör Netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("EUR/m² brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("EUR/m² netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("EUR/m² NFL brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
          .Columns("EUR/m² NFL netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        End With
      End If

    Catch ex As Exception
      ' Any failure during loading or layout is shown with the full exception text. The grid may
      ' be left partly updated.
      MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in TOP_LST_show")
    End Try

  End Sub

End Class
