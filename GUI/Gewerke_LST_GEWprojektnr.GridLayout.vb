' Configures the grid and toolbar of this list control each time the grid initializes its layout.
' A per-user layout file is preferred over a template in the program's config folder, and the same
' applies to the toolbar. Program options from GBO.Programmoptionen and syKonstanten then decide
' which toolbar tools appear, what the labels say, and how the first band's columns are captioned,
' hidden, formatted and locked. Most column blocks run only while the column is not yet Disabled,
' so they act as first-time defaults that a loaded layout can keep. The order matters: files load
' first and the code settings are layered on top.
Partial Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs on every InitializeLayout event of UltraGrid1, which the grid raises when a data source
    ''' is bound, so each rebind reloads the files and reapplies every setting below. It expects
    ''' band 0 to contain every column named here and Toolbar to contain the three tools it toggles.
    ''' </summary>
    Public Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Both path variables are reused, first for the grid layout files and then for the toolbar
        ' files.
        Dim sTemplate As String
        Dim sCustomPath As String
        'das sind Design-Einstellungen:
        sTemplate = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        ' The per-user copy sits directly in gUserApplPath, while the template sits in the config
        ' subfolder of gPath. Both file names come from Me.Name, so for a control named
        ' Gewerke_LST_GEWprojektnr the template is gPath\config\Gewerke_LST_GEWprojektnr.layout.
        sCustomPath = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' The user file wins and the template is only a fallback. When neither exists, the grid
        ' keeps the layout it already has and all settings below still apply.
        If VELLENIA.syFunktionen.FileExists(sCustomPath) Then
            ' Loading happens before any setting below. Every caption, visibility or format the
            ' code assigns unconditionally therefore overrides the file, while the guarded blocks
            ' further down only fill in what the file left open.
            UltraGrid1.DisplayLayout.LoadFromXml(sCustomPath)
        Else
            If VELLENIA.syFunktionen.FileExists(sTemplate) Then
                UltraGrid1.DisplayLayout.LoadFromXml(sTemplate)
            End If
        End If

        ' Same lookup order for the toolbar: the per-user .toolbar file first, then the template,
        ' otherwise nothing is loaded.
        sTemplate = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        sCustomPath = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(sCustomPath) Then
            Toolbar.LoadFromXml(sCustomPath)
        Else
            If VELLENIA.syFunktionen.FileExists(sTemplate) Then
                Toolbar.LoadFromXml(sTemplate)
            End If
        End If

        ' Tool visibility is set after the toolbar file is loaded, so the options decide whether
        ' these three tools show, whatever the file stored. Rohentnahmen appears only when
        ' PARKM2.x1 is exactly "J"; any other value, including a lowercase j, hides it.
        If GBO.Programmoptionen.PARKM2.x1 = "J" Then
            Toolbar.Tools("Rohentnahmen").SharedProps.Visible = True
        Else
            Toolbar.Tools("Rohentnahmen").SharedProps.Visible = False
        End If
        ' Same exact-match rule for the Umrechnen tool, driven by PARKM5.x1.
        If GBO.Programmoptionen.PARKM5.x1 = "J" Then
            Toolbar.Tools("Umrechnen").SharedProps.Visible = True
        Else
            Toolbar.Tools("Umrechnen").SharedProps.Visible = False
        End If
        ' This test checks only for emptiness: any non-empty PARFB2.x6 shows Aktualisieren FIBU.
        If GBO.Programmoptionen.PARFB2.x6 <> "" Then
            Toolbar.Tools("Aktualisieren FIBU").SharedProps.Visible = True
        Else
            Toolbar.Tools("Aktualisieren FIBU").SharedProps.Visible = False
        End If
        ' The toolbar dock area and the header group box both take syKonstanten.gAppHeader, so
        ' they share one header appearance setting.
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        ' The two labels show PARKM9.x2 and PARKM9.x4, the same values that form the PS-KS column
        ' captions below, so labels and headers use matching wording.
        lblKA.Text = GBO.Programmoptionen.PARKM9.x2
        lblKS.Text = GBO.Programmoptionen.PARKM9.x4

        ' Grid headers and the hot-tracked row under the mouse take their appearance from
        ' syKonstanten, just as the header area above does.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' A new filter UI provider is created on every call and assigned to the override. With
        ' FilterUIType.FilterRow the grid shows a filter row above the data, and the per-column
        ' AllowRowFiltering settings below switch filtering on or off column by column.
        Dim filterUI As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        UltraGrid1.DisplayLayout.Override.FilterUIProvider = filterUI
        UltraGrid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        ' All column settings apply to band 0 only. Any other band of the data source keeps its
        ' loaded or default layout.
        With UltraGrid1.DisplayLayout.Bands(0)
            ' Bemerkungen shows multi-line text, so longer remarks wrap inside the cell.
            .Columns("Bemerkungen").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Sort is hidden yet carries the ascending sort indicator, so rows are ordered by its
            ' values even though the user never sees them. Excluding it from the column chooser
            ' keeps the user from showing it again.
            .Columns("Sort").Hidden = True
            .Columns("Sort").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
            .Columns("Sort").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            ' These helper columns are hidden and excluded from the column chooser. They stay out
            ' of view with no way to show them through the chooser, while their values remain in
            ' the rows.
            .Columns("Index").Hidden = True
            .Columns("Index").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Columns("NullZeile").Hidden = True
            .Columns("NullZeile").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Columns("Art").Hidden = True
            .Columns("Art").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Columns("KoGr").Hidden = True
            .Columns("KoGr").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            .Columns("Gew.Grp.Bezeichnung").Hidden = True
            .Columns("Gew.Grp.Bezeichnung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

            ' Filtering is switched on explicitly for these columns. Columns not listed here keep
            ' whatever filter setting the band default or the loaded layout gives them.
            .Columns("Baulos").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Gew.Grp.").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Gew.Grp.Bezeichnung").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Gew.Nr.").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Gewerk").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Gew.Bezeichnung").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("Unternehmer").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("geändert am").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Columns("geändert von").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            ' abgerechnet values are centered in their cells.
            .Columns("abgerechnet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' The Disabled check acts as a first-time marker. The block sets Disabled itself, so
            ' once a loaded layout already records Docs as Disabled, the whole block is skipped
            ' and the layout's width, caption and visibility for Docs stay as loaded. The same
            ' pattern repeats for most columns further down.
            If .Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                ' The cell shows an image, so the image rather than the text is centered both
                ' ways.
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                ' The header caption is emptied, which leaves the chooser caption Anlagen as the
                ' only name the user sees for this column.
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                .Columns("Docs").Header.Caption = ""
                ' Equal Width, MinWidth and MaxWidth pin the column at 25 pixels, so the user
                ' cannot resize it.
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25
                ' Docs is hidden by default but not excluded from the chooser, so the user can
                ' bring it back through the column chooser.
                .Columns("Docs").Hidden = True
            End If

            ' Angebote gets the same first-time treatment: read-only, centered, 70 wide, and
            ' hidden but still selectable in the column chooser.
            If .Columns("Angebote").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Angebote").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Angebote").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Angebote").ColumnChooserCaption = "Angebote"
                .Columns("Angebote").Width = 70
                .Columns("Angebote").Hidden = True
            End If

            ' Each caption is a prefix, then a line break built from Chr(13) and Chr(10), then the
            ' amount type, so headers show two lines. With PARKM9.x1 set to "X", the header reads
            ' X on the first line and netto on the second. These captions are assigned on every
            ' call and override any caption from the layout file.
            .Columns("Vorkalkulation netto").Header.Caption = GBO.Programmoptionen.PARKM9.x1 & Chr(13) & Chr(10) & "netto"
            .Columns("Vorkalkulation USt").Header.Caption = GBO.Programmoptionen.PARKM9.x1 & Chr(13) & Chr(10) & "USt"
            .Columns("Vorkalkulation brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x1 & Chr(13) & Chr(10) & "brutto"
            .Columns("Kostenschätzung netto").Header.Caption = GBO.Programmoptionen.PARKM9.x3 & Chr(13) & Chr(10) & "netto"
            .Columns("Kostenschätzung USt").Header.Caption = GBO.Programmoptionen.PARKM9.x3 & Chr(13) & Chr(10) & "USt"
            .Columns("Kostenschätzung brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x3 & Chr(13) & Chr(10) & "brutto"
            ' The Rechnungssumme group always gets the fixed prefix Rechnung.
            .Columns("Rechnungssumme netto").Header.Caption = "Rechnung" & Chr(13) & Chr(10) & "netto"
            .Columns("Rechnungssumme USt").Header.Caption = "Rechnung" & Chr(13) & Chr(10) & "USt"
            .Columns("Rechnungssumme brutto").Header.Caption = "Rechnung" & Chr(13) & Chr(10) & "brutto"
            ' The bezahlt captions and the lblZA label switch to Gebucht only when PARKM2.x6 is
            ' "F". There is no Else branch, so for any other value they keep the caption from the
            ' layout or data source.
            If GBO.Programmoptionen.PARKM2.x6 = "F" Then
                .Columns("bezahlt netto").Header.Caption = "Gebucht" & Chr(13) & Chr(10) & "netto"
                .Columns("bezahlt USt").Header.Caption = "Gebucht" & Chr(13) & Chr(10) & "USt"
                .Columns("bezahlt brutto").Header.Caption = "Gebucht" & Chr(13) & Chr(10) & "brutto"
                lblZA.Text = "Gebucht"
            End If
            ' Renames the first item of the context_cmdKALK menu to include PARKM9.x1, so the
            ' import entry uses the same prefix as the Vorkalkulation headers. The menu needs at
            ' least one item for this index to exist.
            context_cmdKALK.MenuItems(0).Text = "Import: " & GBO.Programmoptionen.PARKM9.x1 & " ..."

            ' PARKM1.x4 selects one of three caption sets for the PS-KS, KS-VS, KS-PR, KS-RE and
            ' RE-ZA groups. "0" and "1" produce the same captions and "2" uses fixed PS prefixes.
            ' Any other value leaves all twenty captions as loaded.
            Select Case GBO.Programmoptionen.PARKM1.x4
                Case "0"
                    ' When PARKM7.x3 is anything but "N", the prefix joins PARKM9.x2 and PARKM9.x4
                    ' with a hyphen: with x2 = "A" and x4 = "B", the netto header reads A-B over
                    ' netto. With "N", the first part is the literal PS instead, giving PS-B.
                    If GBO.Programmoptionen.PARKM7.x3 <> "N" Then
                        .Columns("PS-KS netto").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "netto"
                        .Columns("PS-KS USt").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "USt"
                        .Columns("PS-KS brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "brutto"
                        .Columns("PS-KS %").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "%"
                    Else
                        .Columns("PS-KS netto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "netto"
                        .Columns("PS-KS USt").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "USt"
                        .Columns("PS-KS brutto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "brutto"
                        .Columns("PS-KS %").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "%"
                    End If
                    ' KS-VS uses PARKM9.x5 alone as its prefix, while KS-PR appends -PR to
                    ' PARKM9.x4, so x4 = "B" gives B-PR.
                    .Columns("KS-VS netto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-VS USt").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-VS brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-VS %").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "%"
                    .Columns("KS-PR netto").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-PR USt").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-PR brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-PR %").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "%"
                    ' An empty gCustOpt27 falls back to the fixed prefix PR-RE. Any other value
                    ' replaces that prefix entirely for all four KS-RE captions.
                    If VELLENIA.syKonstanten.gCustOpt27 = "" Then
                        .Columns("KS-RE netto").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "netto"
                        .Columns("KS-RE USt").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "USt"
                        .Columns("KS-RE brutto").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "brutto"
                        .Columns("KS-RE %").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "%"
                    Else
                        .Columns("KS-RE netto").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "netto"
                        .Columns("KS-RE USt").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "USt"
                        .Columns("KS-RE brutto").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "brutto"
                        .Columns("KS-RE %").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "%"
                    End If
                    ' RE-ZA captions are fixed and do not depend on any option in this branch.
                    .Columns("RE-ZA netto").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "netto"
                    .Columns("RE-ZA USt").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "USt"
                    .Columns("RE-ZA brutto").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "brutto"
                    .Columns("RE-ZA %").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "%"
                ' Produces the same captions as case "0", including the PARKM7.x3 and gCustOpt27
                ' checks.
                Case "1"
                    If GBO.Programmoptionen.PARKM7.x3 <> "N" Then
                        .Columns("PS-KS netto").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "netto"
                        .Columns("PS-KS USt").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "USt"
                        .Columns("PS-KS brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "brutto"
                        .Columns("PS-KS %").Header.Caption = GBO.Programmoptionen.PARKM9.x2 & "-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "%"
                    Else
                        .Columns("PS-KS netto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "netto"
                        .Columns("PS-KS USt").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "USt"
                        .Columns("PS-KS brutto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "brutto"
                        .Columns("PS-KS %").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "%"
                    End If
                    .Columns("KS-VS netto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-VS USt").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-VS brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-VS %").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "%"
                    .Columns("KS-PR netto").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-PR USt").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-PR brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-PR %").Header.Caption = GBO.Programmoptionen.PARKM9.x4 & "-PR" & Chr(13) & Chr(10) & "%"
                    If VELLENIA.syKonstanten.gCustOpt27 = "" Then
                        .Columns("KS-RE netto").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "netto"
                        .Columns("KS-RE USt").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "USt"
                        .Columns("KS-RE brutto").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "brutto"
                        .Columns("KS-RE %").Header.Caption = "PR-RE" & Chr(13) & Chr(10) & "%"
                    Else
                        .Columns("KS-RE netto").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "netto"
                        .Columns("KS-RE USt").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "USt"
                        .Columns("KS-RE brutto").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "brutto"
                        .Columns("KS-RE %").Header.Caption = VELLENIA.syKonstanten.gCustOpt27 & Chr(13) & Chr(10) & "%"
                    End If
                    .Columns("RE-ZA netto").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "netto"
                    .Columns("RE-ZA USt").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "USt"
                    .Columns("RE-ZA brutto").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "brutto"
                    .Columns("RE-ZA %").Header.Caption = "RE-ZA" & Chr(13) & Chr(10) & "%"
                ' Case "2" ignores PARKM7.x3 and gCustOpt27. PS-KS always uses PS- plus PARKM9.x4,
                ' KS-VS still uses PARKM9.x5, and the remaining groups get the fixed prefixes
                ' PS-PR, PS-RE and PS-ZA.
                Case "2"
                    .Columns("PS-KS netto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "netto"
                    .Columns("PS-KS USt").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "USt"
                    .Columns("PS-KS brutto").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "brutto"
                    .Columns("PS-KS %").Header.Caption = "PS-" & GBO.Programmoptionen.PARKM9.x4 & Chr(13) & Chr(10) & "%"
                    .Columns("KS-VS netto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-VS USt").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-VS brutto").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-VS %").Header.Caption = GBO.Programmoptionen.PARKM9.x5 & Chr(13) & Chr(10) & "%"
                    .Columns("KS-PR netto").Header.Caption = "PS-PR" & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-PR USt").Header.Caption = "PS-PR" & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-PR brutto").Header.Caption = "PS-PR" & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-PR %").Header.Caption = "PS-PR" & Chr(13) & Chr(10) & "%"
                    .Columns("KS-RE netto").Header.Caption = "PS-RE" & Chr(13) & Chr(10) & "netto"
                    .Columns("KS-RE USt").Header.Caption = "PS-RE" & Chr(13) & Chr(10) & "USt"
                    .Columns("KS-RE brutto").Header.Caption = "PS-RE" & Chr(13) & Chr(10) & "brutto"
                    .Columns("KS-RE %").Header.Caption = "PS-RE" & Chr(13) & Chr(10) & "%"
                    .Columns("RE-ZA netto").Header.Caption = "PS-ZA" & Chr(13) & Chr(10) & "netto"
                    .Columns("RE-ZA USt").Header.Caption = "PS-ZA" & Chr(13) & Chr(10) & "USt"
                    .Columns("RE-ZA brutto").Header.Caption = "PS-ZA" & Chr(13) & Chr(10) & "brutto"
                    .Columns("RE-ZA %").Header.Caption = "PS-ZA" & Chr(13) & Chr(10) & "%"
            End Select

            ' The six DS columns get per-unit captions, right alignment and a number format on
            ' every call, whatever the layout file holds.
            .Columns("DSm2-netto").Header.Caption = "pro m²" & Chr(13) & Chr(10) & "netto"
            .Columns("DSm3-netto").Header.Caption = "pro m³" & Chr(13) & Chr(10) & "netto"
            .Columns("DSeh-netto").Header.Caption = "pro Einh." & Chr(13) & Chr(10) & "netto"
            .Columns("DSm2-brutto").Header.Caption = "pro m²" & Chr(13) & Chr(10) & "brutto"
            .Columns("DSm3-brutto").Header.Caption = "pro m³" & Chr(13) & Chr(10) & "brutto"
            .Columns("DSeh-brutto").Header.Caption = "pro Einh." & Chr(13) & Chr(10) & "brutto"
            .Columns("DSm2-netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DSm3-netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DSeh-netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DSm2-brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DSm3-brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("DSeh-brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The custom format shows grouped thousands and exactly two decimals, using the
            ' separators of the current culture. 1234567.891 appears as 1,234,567.89 under an
            ' English culture or 1.234.567,89 under a German one, and 0 appears as 0.00.
            .Columns("DSm2-netto").Format = "##,###,##0.00"
            .Columns("DSm3-netto").Format = "##,###,##0.00"
            .Columns("DSeh-netto").Format = "##,###,##0.00"
            .Columns("DSm2-brutto").Format = "##,###,##0.00"
            .Columns("DSm3-brutto").Format = "##,###,##0.00"
            .Columns("DSeh-brutto").Format = "##,###,##0.00"

            ' When PARKM7.x5 is "J", the separate Vergabe and Nachträge columns are shown and the
            ' Vergabesumme group is captioned Vergabe inkl.NT. Otherwise the detail columns are
            ' hidden and Vergabesumme is captioned simply Vergabe. This runs on every call, so the
            ' option overrides any visibility stored in the layout file.
            If GBO.Programmoptionen.PARKM7.x5 = "J" Then
                .Columns("Vergabe netto").Hidden = False
                .Columns("Vergabe USt").Hidden = False
                .Columns("Vergabe brutto").Hidden = False
                .Columns("Nachträge netto").Hidden = False
                .Columns("Nachträge USt").Hidden = False
                .Columns("Nachträge brutto").Hidden = False
                .Columns("Vergabesumme netto").Header.Caption = "Vergabe inkl.NT" & Chr(13) & Chr(10) & "netto"
                .Columns("Vergabesumme USt").Header.Caption = "Vergabe inkl.NT" & Chr(13) & Chr(10) & "USt"
                .Columns("Vergabesumme brutto").Header.Caption = "Vergabe inkl.NT" & Chr(13) & Chr(10) & "brutto"
            Else
                .Columns("Vergabe netto").Hidden = True
                .Columns("Vergabe USt").Hidden = True
                .Columns("Vergabe brutto").Hidden = True
                .Columns("Nachträge netto").Hidden = True
                .Columns("Nachträge USt").Hidden = True
                .Columns("Nachträge brutto").Hidden = True
                .Columns("Vergabesumme netto").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "netto"
                .Columns("Vergabesumme USt").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "USt"
                .Columns("Vergabesumme brutto").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "brutto"
            End If

            ' The six guarded Vergabe and Nachträge blocks run only while a column is not yet
            ' Disabled. They make the column read-only and keep it out of the filter row, the
            ' column chooser and sorting. They also repeat the PARKM7.x5 visibility rule, so the
            ' first pass agrees with the block above.
            If .Columns("Vergabe netto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Vergabe netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vergabe netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                ' Because these columns are excluded from the chooser, PARKM7.x5 is the only
                ' switch this handler offers for showing them.
                .Columns("Vergabe netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Vergabe netto").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "netto"
                .Columns("Vergabe netto").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vergabe netto").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Vergabe netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' This format differs from the DS format only by one more leading #. That changes
                ' nothing in the output, because optional digit placeholders on the left never add
                ' padding: 1234.5 shows as 1,234.50 either way.
                .Columns("Vergabe netto").Format = "###,###,##0.00"
                ' A disabled sort indicator means clicking the header does not sort the grid by
                ' this column.
                .Columns("Vergabe netto").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Vergabe netto").Width = 105
            End If
            If .Columns("Vergabe USt").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Vergabe USt").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vergabe USt").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Vergabe USt").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Vergabe USt").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "USt"
                .Columns("Vergabe USt").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vergabe USt").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Vergabe USt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vergabe USt").Format = "###,###,##0.00"
                .Columns("Vergabe USt").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Vergabe USt").Width = 105
            End If
            If .Columns("Vergabe brutto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Vergabe brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vergabe brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Vergabe brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Vergabe brutto").Header.Caption = "Vergabe" & Chr(13) & Chr(10) & "brutto"
                .Columns("Vergabe brutto").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vergabe brutto").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Vergabe brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Vergabe brutto").Format = "###,###,##0.00"
                .Columns("Vergabe brutto").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Vergabe brutto").Width = 105
            End If

            ' The Nachträge columns get the same first-time defaults as the Vergabe columns, again
            ' tied to PARKM7.x5.
            If .Columns("Nachträge netto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Nachträge netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Nachträge netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Nachträge netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Nachträge netto").Header.Caption = "Nachträge" & Chr(13) & Chr(10) & "netto"
                .Columns("Nachträge netto").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge netto").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Nachträge netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge netto").Format = "###,###,##0.00"
                .Columns("Nachträge netto").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Nachträge netto").Width = 105
            End If
            If .Columns("Nachträge USt").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Nachträge USt").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Nachträge USt").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Nachträge USt").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Nachträge USt").Header.Caption = "Nachträge" & Chr(13) & Chr(10) & "USt"
                .Columns("Nachträge USt").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge USt").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Nachträge USt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge USt").Format = "###,###,##0.00"
                .Columns("Nachträge USt").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Nachträge USt").Width = 105
            End If
            If .Columns("Nachträge brutto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Nachträge brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Nachträge brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Nachträge brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Nachträge brutto").Header.Caption = "Nachträge" & Chr(13) & Chr(10) & "brutto"
                .Columns("Nachträge brutto").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge brutto").Hidden = (GBO.Programmoptionen.PARKM7.x5 <> "J")
                .Columns("Nachträge brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Nachträge brutto").Format = "###,###,##0.00"
                .Columns("Nachträge brutto").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Nachträge brutto").Width = 105
            End If

            ' The two brutto-abzf. columns are hidden and excluded from the chooser on their first
            ' pass, and nothing in this handler makes them visible. A loaded layout that already
            ' marks them Disabled skips these blocks and keeps its own visibility and width.
            If .Columns("Prognose abzf").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Prognose abzf").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Prognose abzf").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Prognose abzf").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Prognose abzf").Header.Caption = "Prognose" & Chr(13) & Chr(10) & "brutto-abzf."
                .Columns("Prognose abzf").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Prognose abzf").Hidden = True
                .Columns("Prognose abzf").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Prognose abzf").Format = "###,###,##0.00"
                .Columns("Prognose abzf").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Prognose abzf").Width = 105
            End If
            If .Columns("Rechnungssumme abzf").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Rechnungssumme abzf").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Rechnungssumme abzf").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Rechnungssumme abzf").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Rechnungssumme abzf").Header.Caption = "Rechnung" & Chr(13) & Chr(10) & "brutto-abzf."
                .Columns("Rechnungssumme abzf").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Rechnungssumme abzf").Hidden = True
                .Columns("Rechnungssumme abzf").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Rechnungssumme abzf").Format = "###,###,##0.00"
                .Columns("Rechnungssumme abzf").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
                .Columns("Rechnungssumme abzf").Width = 105
            End If

            ' On its first pass Unternehmer becomes read-only, 200 wide, hidden and multi-line.
            ' Unlike the amount columns it stays in the column chooser, and filtering for it was
            ' already switched on above.
            If .Columns("Unternehmer").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Unternehmer").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Unternehmer").ColumnChooserCaption = "Unternehmer"
                .Columns("Unternehmer").Header.Caption = "Unternehmer"
                .Columns("Unternehmer").Width = 200
                .Columns("Unternehmer").Hidden = True
                .Columns("Unternehmer").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            End If
            ' All BKP-Nr. handling sits in a Try whose empty Catch swallows any exception. A
            ' failure here ends the handler without notice, and every setting above has already
            ' been applied by then.
            Try
                ' BKP-Nr. gets the usual first-time defaults: read-only, 60 wide and hidden, but
                ' selectable in the chooser.
                If .Columns("BKP-Nr.").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("BKP-Nr.").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("BKP-Nr.").ColumnChooserCaption = "BKP-Nr."
                    .Columns("BKP-Nr.").Header.Caption = "BKP-Nr."
                    .Columns("BKP-Nr.").Width = 60
                    .Columns("BKP-Nr.").Hidden = True
                End If
                ' When PARFB1.x1 is "N", the column is hidden and removed from the chooser on
                ' every call, overriding the loaded layout. For any other value it stays available
                ' in the chooser.
                If GBO.Programmoptionen.PARFB1.x1 = "N" Then
                    .Columns("BKP-Nr.").Hidden = True
                    .Columns("BKP-Nr.").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                End If
            Catch
                'nix
            End Try
        End With
    End Sub

End Class
