' Sets up the contract-number list grid and its toolbar when the grid's layout is initialized. A
' saved layout and toolbar are first restored from XML, with the per-user copy taking precedence
' over the shared config copy. Global appearances, the filter UI and the area selector are applied
' next, and any filters carried over from the saved layout are cleared. Band-0 columns are then
' configured: most optional columns are set up only when the restored layout has not already
' disabled them, so a user's saved visibility choices survive, while a fixed group of captions and
' hidden columns is reapplied every time. Finally, sum summaries for two customer net columns are
' added unless the layout already contains them.
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syFunktionen
Imports GCON.syFormat
Imports VELLENIA.syKonstanten
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports GBO.A_BO
Imports GBO.Kalkulationen
Imports GBO.Programmoptionen
Imports GBO.Mahnwesen
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel.Design
Imports System.Data.SqlClient
Imports Infragistics.Win.SupportDialogs
Imports OleDb
Imports System.Drawing
Imports QRCoder
Imports VELLENIA

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the grid raises InitializeLayout. The XML layout must be loaded first because
    ''' every later step either overrides what the file restored or checks it. Many column blocks
    ''' below test CellActivation; a layout saved after an earlier run stores those columns as
    ''' Disabled, which is how the code tells a fresh grid from a restored one.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The shared layout file lives under gPath\config and is named after the control. For
        ' example, with gPath "X:\App" the path is
        ' "X:\App\config\Kvertrag_LST_KVKvertragsnr.layout", so each control keeps its own file.
        Dim sLayout As String = gPath & "\config\" & Me.Name & ".layout"
        ' The per-user copy uses the same file name in gUserApplPath, so a layout saved by one
        ' user does not affect the shared default or other users.
        Dim sLayoutUsr As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' The user file wins whenever it exists, and the shared file is only a fallback. If
        ' neither exists, the grid keeps its designer layout and every guarded column block below
        ' runs.
        If syFunktionen.FileExists(sLayoutUsr) = True Then      'sLayoutUsr Pfad vorrangig suchen und - wenn exist. - ausführen
            UltraGrid1.DisplayLayout.LoadFromXml(sLayoutUsr)
        Else
            If syFunktionen.FileExists(sLayout) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(sLayout)
            End If
        End If

        'Toolbar/ribbon
        Dim sToolbar As String = gPath & "\config\" & Me.Name & ".toolbar"
        ' The toolbar uses the same two-level lookup as the layout, with the ".toolbar" extension
        ' in place of ".layout".
        Dim sToolbarUsr As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' If no toolbar file is found, the toolbar keeps its designer configuration.
        If syFunktionen.FileExists(sToolbarUsr) = True Then      'sToolbarUsr Pfad vorrangig suchen und - wenn exist. - ausführen
            Toolbar.LoadFromXml(sToolbarUsr)
        Else
            If syFunktionen.FileExists(sToolbar) = True Then
                Toolbar.LoadFromXml(sToolbar)
            End If
        End If

        ' These appearances are assigned after the XML loads, so they replace any header
        ' appearance stored in the layout or toolbar files.
        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader

        ' The grid's header and hot-track row appearances come from application-wide objects,
        ' which keeps them consistent with the other grids that use the same globals.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        'Aktuellen Filter löschen (kann im Layout gespeichert worden sein)! 1.Band=0; 2.Band=1
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Bereich is hidden and excluded from the column chooser unconditionally, outside any
        ' guard, so a saved layout cannot make it visible again.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        ' A new filter UI provider is created and attached on each layout initialization. Combined
        ' with HeaderIcons, the filter UI opens from an icon in each column header.
        Dim frm As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        UltraGrid1.DisplayLayout.Override.FilterUIProvider = frm
        UltraGrid1.DisplayLayout.Override.FilterUIType = FilterUIType.HeaderIcons

        ' The full BEREICH code table is loaded unless gProjektSicherheit is "2" while
        ' gUSR.USRbersystem is not "2". For example, "1" gives the full table, "2" with "2" gives
        ' the full table, and "2" with "1" takes the restricted path. VB's Or and And evaluate
        ' both operands, so gUSR is read even when the first test is already true.
        If gProjektSicherheit <> "2" Or (gProjektSicherheit = "2" And gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = LadeCodetabelle("BEREICH", "A")
        Else
            ' The restricted list comes from LadeCodetabelle_BEREICH with "USR0" instead of the
            ' generic code-table loader.
            txtBereich.DataSource = LadeCodetabelle_BEREICH("USR0")
        End If
        ' The user's areas are stored as one pipe-separated string. For example, "A|B" becomes
        ' {"A","B"}, and an empty string becomes a one-element array holding an empty string.
        USRbereiche = gUSR.USRbereich.Split("|"c)
        ' The default area text is set after DataSource so that the text applies to the newly
        ' bound list.
        txtBereich.Text = gUSR.USRbereichStd

        ' Every column below is looked up by key in band 0, so the code assumes that each key
        ' named here exists in the grid's data source.
        With UltraGrid1.DisplayLayout.Bands(0)
            ' The caption and multi-line settings for this column are outside any guard, so they
            ' are reapplied even over a restored layout.
            .Columns("Hinweis RE-Druck").ColumnChooserCaption = "Hinweis RE-Druck"
            .Columns("Hinweis RE-Druck").Header.Caption = "Hinweis RE-Druck"
            .Columns("Hinweis RE-Druck").CellMultiLine = DefaultableBoolean.True

            ' The same pattern repeats for most optional columns. When the column is not yet
            ' Disabled (for example, on a fresh grid), it is locked, hidden and given its captions
            ' once. When a restored layout already has it Disabled, the whole block is skipped, so
            ' a column the user made visible stays visible.
            If .Columns("Docs").CellActivation <> Activation.Disabled Then

                .Columns("Docs").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Docs").AllowRowFiltering = DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                ' The header text is blank because the column shows an icon, while the chooser
                ' caption gives it a readable name in the column chooser list.
                .Columns("Docs").Header.Caption = ""
                ' Setting Width, MinWidth and MaxWidth to the same value fixes the icon column at
                ' 25 so users cannot resize it.
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25

                .Columns("Docs").Hidden = True

            End If

            ' Bemerkungen follows the same first-time guard, so it is hidden only on a fresh grid.
            If .Columns("Bemerkungen").CellActivation <> Activation.Disabled Then
                .Columns("Bemerkungen").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Bemerkungen").Hidden = True
            End If
            ' Multi-line display is set outside the guard, so long remarks wrap even when the
            ' layout came from a file.
            .Columns("Bemerkungen").CellMultiLine = DefaultableBoolean.True

            ' The captions here are written only inside the guard. On a restored layout, the
            ' caption saved in the file is used instead.
            If .Columns("finanzierende Bank").CellActivation <> Activation.Disabled Then
                .Columns("finanzierende Bank").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("finanzierende Bank").Hidden = True
                .Columns("finanzierende Bank").Header.Caption = "finanzierende Bank"
                .Columns("finanzierende Bank").ColumnChooserCaption = "finanzierende Bank"

            End If

            ' Both Treuhandkonto columns get only the basic treatment: locked and hidden on a
            ' fresh grid, with no caption or format changes.
            If .Columns("Treuhandkonto IBANBIC").CellActivation <> Activation.Disabled Then
                .Columns("Treuhandkonto IBANBIC").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Treuhandkonto IBANBIC").Hidden = True
            End If

            If .Columns("Treuhandkonto Wortlaut").CellActivation <> Activation.Disabled Then
                .Columns("Treuhandkonto Wortlaut").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Treuhandkonto Wortlaut").Hidden = True
            End If

            ' Centered text is applied only on first setup; after that, the alignment stored in
            ' the layout applies.
            If .Columns("Bindung").CellActivation <> Activation.Disabled Then
                .Columns("Bindung").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Bindung").Hidden = True
                .Columns("Bindung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Verkäufer is also handled at the end of the method, where a parameter can hide it
            ' and remove it from the chooser regardless of this block.
            If .Columns("Verkäufer").CellActivation <> Activation.Disabled Then
                .Columns("Verkäufer").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Verkäufer").Hidden = True
            End If

            ' Projektbezeichnung is only locked and hidden on first setup.
            If .Columns("Projektbezeichnung").CellActivation <> Activation.Disabled Then
                .Columns("Projektbezeichnung").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Projektbezeichnung").Hidden = True
            End If

            ' This column was already captioned and made multi-line above. Here only locking and
            ' hiding depend on the guard.
            If .Columns("Hinweis RE-Druck").CellActivation <> Activation.Disabled Then
                .Columns("Hinweis RE-Druck").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Hinweis RE-Druck").Hidden = True
            End If

            ' Filtering is switched off for this column, unlike most others, and its header and
            ' chooser show the spaced caption instead of the key.
            If .Columns("EinheitenPar").CellActivation <> Activation.Disabled Then
                .Columns("EinheitenPar").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("EinheitenPar").Hidden = True
                .Columns("EinheitenPar").AllowRowFiltering = DefaultableBoolean.False
                .Columns("EinheitenPar").ColumnChooserCaption = "Einheiten par."
                .Columns("EinheitenPar").Header.Caption = "Einheiten par."
            End If

            ' Einbehalt is right-aligned with a grouped two-decimal format. For example, 1234.5
            ' shows as "1,234.50" under a culture that uses comma grouping and a period decimal,
            ' and as "1.234,50" under a German culture; 0 shows as "0.00".
            If .Columns("Einbehalt").CellActivation <> Activation.Disabled Then
                .Columns("Einbehalt").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Einbehalt").Hidden = True
                .Columns("Einbehalt").AllowRowFiltering = DefaultableBoolean.True
                .Columns("Einbehalt").ColumnChooserCaption = "Einbehalt"
                .Columns("Einbehalt").Header.Caption = "Einbehalt"
                .Columns("Einbehalt").Format = "##,###,##0.00"
                .Columns("Einbehalt").CellAppearance.TextHAlign = HAlign.Right
            End If

            ' WBF is locked, hidden and centered only on first setup.
            If .Columns("WBF").CellActivation <> Activation.Disabled Then
                .Columns("WBF").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("WBF").Hidden = True
                .Columns("WBF").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' These four renames are applied on every initialization, outside any guard. The
            ' Brutto columns get short captions, while the Netto columns keep "Netto" in their
            ' captions.
            .Columns("Verrechnet Netto").Header.Caption = "verrechnet Netto"
            .Columns("Verrechnet Netto").ColumnChooserCaption = "verrechnet Netto"
            .Columns("Verrechnet Brutto").Header.Caption = "verrechnet"
            .Columns("Verrechnet Brutto").ColumnChooserCaption = "verrechnet"
            .Columns("Offen Netto").Header.Caption = "zu verrechnen Netto"
            .Columns("Offen Netto").ColumnChooserCaption = "zu verrechnen Netto"
            .Columns("Offen Brutto").Header.Caption = "zu verrechnen"
            .Columns("Offen Brutto").ColumnChooserCaption = "zu verrechnen"

            'ab| 19.05.2015
            If .Columns("offen Kunde").CellActivation <> Activation.Disabled Then
                ' Three customer amount columns use the same right-aligned, two-decimal format as
                ' Einbehalt. The two net columns among them are also used as the sources of the
                ' sum summaries added at the end of the method.
                .Columns("offen Kunde").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("offen Kunde").Hidden = True
                .Columns("offen Kunde").Header.Caption = "offen Kunde"
                .Columns("offen Kunde").ColumnChooserCaption = "offen Kunde"
                .Columns("offen Kunde").Format = "##,###,##0.00"
                .Columns("offen Kunde").CellAppearance.TextHAlign = HAlign.Right
            End If

            ' Its key must match the string compared in the summary loop below, or a duplicate
            ' summary would be added on every initialization.
            If .Columns("offen Kunde Netto").CellActivation <> Activation.Disabled Then
                .Columns("offen Kunde Netto").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("offen Kunde Netto").Hidden = True
                .Columns("offen Kunde Netto").Header.Caption = "offen Kunde Netto"
                .Columns("offen Kunde Netto").ColumnChooserCaption = "offen Kunde Netto"
                .Columns("offen Kunde Netto").Format = "##,###,##0.00"
                .Columns("offen Kunde Netto").CellAppearance.TextHAlign = HAlign.Right
            End If

            ' Same requirement as above: the key "bezahlt Kunde Netto" is also matched in the
            ' summary loop.
            If .Columns("bezahlt Kunde Netto").CellActivation <> Activation.Disabled Then
                .Columns("bezahlt Kunde Netto").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("bezahlt Kunde Netto").Hidden = True
                .Columns("bezahlt Kunde Netto").Header.Caption = "bezahlt Kunde Netto"
                .Columns("bezahlt Kunde Netto").ColumnChooserCaption = "bezahlt Kunde Netto"
                .Columns("bezahlt Kunde Netto").Format = "##,###,##0.00"
                .Columns("bezahlt Kunde Netto").CellAppearance.TextHAlign = HAlign.Right
            End If

            'bis| 19.05.2015

            If .Columns("Ranganmerkung").CellActivation <> Activation.Disabled Then
                ' The header shows the shortened caption "Ranganm.§40a" instead of the column key.
                .Columns("Ranganmerkung").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Ranganmerkung").Hidden = True
                .Columns("Ranganmerkung").Header.Caption = "Ranganm.§40a"
                .Columns("Ranganmerkung").ColumnChooserCaption = "Ranganm.§40a"
                .Columns("Ranganmerkung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' letzte Rechnung is locked, hidden and centered only on first setup.
            If .Columns("letzte Rechnung").CellActivation <> Activation.Disabled Then
                .Columns("letzte Rechnung").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("letzte Rechnung").Hidden = True
                .Columns("letzte Rechnung").Header.Caption = "letzte Rechnung"
                .Columns("letzte Rechnung").ColumnChooserCaption = "letzte Rechnung"
                .Columns("letzte Rechnung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' The key contains a percent sign, and the caption adds a space before it for display.
            ' The key itself must stay "BTVG%" to match the data source.
            If .Columns("BTVG%").CellActivation <> Activation.Disabled Then
                .Columns("BTVG%").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("BTVG%").Hidden = True
                .Columns("BTVG%").Header.Caption = "BTVG %"
                .Columns("BTVG%").ColumnChooserCaption = "BTVG %"
                .Columns("BTVG%").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' BTVG% Kunde follows the same pattern as BTVG%.
            If .Columns("BTVG% Kunde").CellActivation <> Activation.Disabled Then
                .Columns("BTVG% Kunde").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("BTVG% Kunde").Hidden = True
                .Columns("BTVG% Kunde").Header.Caption = "BTVG % Kunde"
                .Columns("BTVG% Kunde").ColumnChooserCaption = "BTVG % Kunde"
                .Columns("BTVG% Kunde").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Only the displayed caption becomes "MwSt%"; the column key remains "MwSt".
            If .Columns("MwSt").CellActivation <> Activation.Disabled Then
                .Columns("MwSt").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("MwSt").Hidden = True
                .Columns("MwSt").Header.Caption = "MwSt%"
                .Columns("MwSt").ColumnChooserCaption = "MwSt%"
                .Columns("MwSt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' The key and the caption differ ("Garantie10p" versus "10% Garantie"), so code that
            ' refers to this column must use the key.
            If .Columns("Garantie10p").CellActivation <> Activation.Disabled Then
                .Columns("Garantie10p").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Garantie10p").Hidden = True
                .Columns("Garantie10p").Header.Caption = "10% Garantie" 'gewährleistung
                .Columns("Garantie10p").ColumnChooserCaption = "10% Garantie"
                .Columns("Garantie10p").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Width 40 is set without a MinWidth or MaxWidth, so unlike the icon columns, users
            ' can still resize it.
            If .Columns("Sprache").CellActivation <> Activation.Disabled Then
                .Columns("Sprache").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Sprache").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Sprache").Hidden = True
                .Columns("Sprache").Width = 40
            End If

            ' Gebührenbefreiung is locked, centered, hidden and given a starting width of 40 only
            ' on first setup.
            If .Columns("Gebührenbefreiung").CellActivation <> Activation.Disabled Then
                .Columns("Gebührenbefreiung").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Gebührenbefreiung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Gebührenbefreiung").Hidden = True
                .Columns("Gebührenbefreiung").Width = 40
                .Columns("Gebührenbefreiung").Header.Caption = "Gebührenbefreiung"
                .Columns("Gebührenbefreiung").ColumnChooserCaption = "Gebührenbefreiung"
            End If

            ' This is an icon column like Docs: the header is blank, the chooser name is readable,
            ' filtering is off and the width is fixed at 25. It also gets a descending sort
            ' indicator on first setup.
            If .Columns("Wiedervorlage").CellActivation <> Activation.Disabled Then
                .Columns("Wiedervorlage").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("Wiedervorlage").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Wiedervorlage").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Wiedervorlage").Hidden = True
                .Columns("Wiedervorlage").Header.Caption = "" 'Images werden nicht korrekt angezeigt!
                .Columns("Wiedervorlage").ColumnChooserCaption = "Wiedervorlage"
                .Columns("Wiedervorlage").AllowRowFiltering = DefaultableBoolean.False
                .Columns("Wiedervorlage").SortIndicator = SortIndicator.Descending  'Skurril diese MS-Lösung. Descending=Pfeil nach oben!
                .Columns("Wiedervorlage").Width = 25
                .Columns("Wiedervorlage").MinWidth = 25
                .Columns("Wiedervorlage").MaxWidth = 25
            End If

            ' MM follows the same icon-column setup as Wiedervorlage, including the descending
            ' sort indicator and the fixed width of 25.
            If .Columns("MM").CellActivation <> Activation.Disabled Then
                .Columns("MM").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("MM").Hidden = True
                .Columns("MM").AllowRowFiltering = DefaultableBoolean.False
                .Columns("MM").ColumnChooserCaption = "Aufstellung Zusatzkosten"
                .Columns("MM").Header.Caption = ""
                .Columns("MM").SortIndicator = SortIndicator.Descending
                .Columns("MM").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("MM").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("MM").Width = 25
                .Columns("MM").MinWidth = 25
                .Columns("MM").MaxWidth = 25
            End If

            ' These three KVKTH date columns are configured whether or not gTHpgm is set. Their
            ' headers are short, and their chooser captions carry a "TH" prefix so they can be
            ' told apart in the chooser.
            If .Columns("KVKTHdatanbot").CellActivation <> Activation.Disabled Then
                .Columns("KVKTHdatanbot").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("KVKTHdatanbot").Hidden = True
                .Columns("KVKTHdatanbot").Header.Caption = "Kaufanbot"
                .Columns("KVKTHdatanbot").ColumnChooserCaption = "TH Datum Kaufanbot"
                .Columns("KVKTHdatanbot").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If
            ' The header is the short word "Versand", while the chooser caption gives the full "TH
            ' Versand Entwurf".
            If .Columns("KVKTHdatentwurf").CellActivation <> Activation.Disabled Then
                .Columns("KVKTHdatentwurf").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("KVKTHdatentwurf").Hidden = True
                .Columns("KVKTHdatentwurf").Header.Caption = "Versand"
                .Columns("KVKTHdatentwurf").ColumnChooserCaption = "TH Versand Entwurf"
                .Columns("KVKTHdatentwurf").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If
            ' The header is "Kaufvertrag", while the chooser caption reads "TH Datum Kaufvertrag".
            If .Columns("KVKTHdatvertrag").CellActivation <> Activation.Disabled Then
                .Columns("KVKTHdatvertrag").CellActivation = Activation.Disabled 'Wegen Filterung !
                .Columns("KVKTHdatvertrag").Hidden = True
                .Columns("KVKTHdatvertrag").Header.Caption = "Kaufvertrag"
                .Columns("KVKTHdatvertrag").ColumnChooserCaption = "TH Datum Kaufvertrag"
                .Columns("KVKTHdatvertrag").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' The remaining KVKTH columns are set up only when gTHpgm is True. When it is False,
            ' this code does not touch them, and they keep whatever state the layout or designer
            ' gave them.
            If gTHpgm = True Then

                ' Aktenzahl is left-aligned rather than centered, unlike the neighbouring TH
                ' columns.
                If .Columns("KVKTHaktenzahl").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHaktenzahl").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHaktenzahl").Hidden = True
                    .Columns("KVKTHaktenzahl").Header.Caption = "Aktenzahl"
                    .Columns("KVKTHaktenzahl").ColumnChooserCaption = "TH Aktenzahl"
                    .Columns("KVKTHaktenzahl").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End If

                ' TH Finanzierung is locked, hidden and centered on first setup.
                If .Columns("KVKTHfinanzierung").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHfinanzierung").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHfinanzierung").Hidden = True
                    .Columns("KVKTHfinanzierung").Header.Caption = "Finanzierung"
                    .Columns("KVKTHfinanzierung").ColumnChooserCaption = "TH Finanzierung"
                    .Columns("KVKTHfinanzierung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' Eigenmittel is the only monetary TH column, so it gets the two-decimal format
                ' and right alignment used for the other amount columns.
                If .Columns("KVKTHeigenmittel").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHeigenmittel").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHeigenmittel").Hidden = True
                    .Columns("KVKTHeigenmittel").AllowRowFiltering = DefaultableBoolean.True
                    .Columns("KVKTHeigenmittel").ColumnChooserCaption = "TH Eigenmittel"
                    .Columns("KVKTHeigenmittel").Header.Caption = "Eigenmittel"
                    .Columns("KVKTHeigenmittel").Format = "##,###,##0.00"
                    .Columns("KVKTHeigenmittel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
                ' Left alignment for Aktenzahl is applied again here, outside its guard, so it
                ' also holds for a restored layout.
                .Columns("KVKTHaktenzahl").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                ' This and the following TH columns all share the same first-time guard, with a
                ' short header caption and a "TH"-prefixed chooser caption.
                If .Columns("KVKTHdatRAK").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdatRAK").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdatRAK").Hidden = True
                    .Columns("KVKTHdatRAK").Header.Caption = "Freigabe RAK"
                    .Columns("KVKTHdatRAK").ColumnChooserCaption = "TH Freigabe RAK"
                    .Columns("KVKTHdatRAK").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Treuhand is locked, hidden and centered on first setup.
                If .Columns("KVKTHtreuhand").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHtreuhand").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHtreuhand").Hidden = True
                    .Columns("KVKTHtreuhand").Header.Caption = "Treuhand"
                    .Columns("KVKTHtreuhand").ColumnChooserCaption = "TH Treuhand"
                    .Columns("KVKTHtreuhand").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Treuhand Laufzeit follows the same pattern.
                If .Columns("KVKTHdattreuhand").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdattreuhand").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdattreuhand").Hidden = True
                    .Columns("KVKTHdattreuhand").Header.Caption = "Laufzeit Treuhand"
                    .Columns("KVKTHdattreuhand").ColumnChooserCaption = "TH Treuhand Laufzeit"
                    .Columns("KVKTHdattreuhand").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Vollmacht Bank follows the same pattern.
                If .Columns("KVKTHvollmacht").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHvollmacht").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHvollmacht").Hidden = True
                    .Columns("KVKTHvollmacht").Header.Caption = "Vollmacht Bank"
                    .Columns("KVKTHvollmacht").ColumnChooserCaption = "TH Vollmacht Bank"
                    .Columns("KVKTHvollmacht").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH einzutr. Pfandrecht follows the same pattern, with the header shortened to
                ' "Pfandrecht".
                If .Columns("KVKTHpfandurkunde").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHpfandurkunde").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHpfandurkunde").Hidden = True
                    .Columns("KVKTHpfandurkunde").Header.Caption = "Pfandrecht"
                    .Columns("KVKTHpfandurkunde").ColumnChooserCaption = "TH einzutr. Pfandrecht"
                    .Columns("KVKTHpfandurkunde").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Eingang GrESt follows the same pattern.
                If .Columns("KVKTHdateingrest").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdateingrest").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdateingrest").Hidden = True
                    .Columns("KVKTHdateingrest").Header.Caption = "Eingang GrESt"
                    .Columns("KVKTHdateingrest").ColumnChooserCaption = "TH Eingang GrESt"
                    .Columns("KVKTHdateingrest").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Eingang GrESt Sonderwünsche follows the same pattern.
                If .Columns("KVKTHdateinsw").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdateinsw").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdateinsw").Hidden = True
                    .Columns("KVKTHdateinsw").Header.Caption = "Eingang GrESt Sonderwünsche"
                    .Columns("KVKTHdateinsw").ColumnChooserCaption = "TH Eingang GrESt Sonderwünsche"
                    .Columns("KVKTHdateinsw").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' Three Ausländergrundverkehr columns follow, each with the same locked, hidden
                ' and centered first-time setup.
                If .Columns("KVKTHauslgv").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHauslgv").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHauslgv").Hidden = True
                    .Columns("KVKTHauslgv").Header.Caption = "Ausländergrundverkehr"
                    .Columns("KVKTHauslgv").ColumnChooserCaption = "TH Ausländergrundverkehr"
                    .Columns("KVKTHauslgv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' The Antrag column follows the same pattern.
                If .Columns("KVKTHausldatantrag").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHausldatantrag").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHausldatantrag").Hidden = True
                    .Columns("KVKTHausldatantrag").Header.Caption = "Ausländergrundverkehr Antrag"
                    .Columns("KVKTHausldatantrag").ColumnChooserCaption = "TH Ausländergrundverkehr Antrag"
                    .Columns("KVKTHausldatantrag").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' The Bewilligung column follows the same pattern.
                If .Columns("KVKTHausldatbewill").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHausldatbewill").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHausldatbewill").Hidden = True
                    .Columns("KVKTHausldatbewill").Header.Caption = "Ausländergrundverkehr Bewilligung"
                    .Columns("KVKTHausldatbewill").ColumnChooserCaption = "TH Ausländergrundverkehr Bewilligung"
                    .Columns("KVKTHausldatbewill").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH GrESt FinanzOnline follows the same pattern.
                If .Columns("KVKTHdatfinonline").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdatfinonline").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdatfinonline").Hidden = True
                    .Columns("KVKTHdatfinonline").Header.Caption = "GrESt FinanzOnline"
                    .Columns("KVKTHdatfinonline").ColumnChooserCaption = "TH GrESt FinanzOnline"
                    .Columns("KVKTHdatfinonline").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Antrag Grundbuch follows the same pattern.
                If .Columns("KVKTHdatgrundbantrag").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdatgrundbantrag").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdatgrundbantrag").Hidden = True
                    .Columns("KVKTHdatgrundbantrag").Header.Caption = "Antrag Grundbuch"
                    .Columns("KVKTHdatgrundbantrag").ColumnChooserCaption = "TH Antrag Grundbuch"
                    .Columns("KVKTHdatgrundbantrag").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' The header caption "WEG Zusage" differs from the key's wording, so code that
                ' refers to this column must use the key.
                If .Columns("KVKTHdatgrundbzusage").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHdatgrundbzusage").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHdatgrundbzusage").Hidden = True
                    .Columns("KVKTHdatgrundbzusage").Header.Caption = "WEG Zusage"
                    .Columns("KVKTHdatgrundbzusage").ColumnChooserCaption = "TH WEG Zusage"
                    .Columns("KVKTHdatgrundbzusage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Tagebuchzahl follows the same pattern.
                If .Columns("KVKTHtbzahl").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHtbzahl").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHtbzahl").Hidden = True
                    .Columns("KVKTHtbzahl").Header.Caption = "Tagebuchzahl"
                    .Columns("KVKTHtbzahl").ColumnChooserCaption = "TH Tagebuchzahl"
                    .Columns("KVKTHtbzahl").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                ' TH Sondervereinbarungen is the last TH column configured under gTHpgm.
                If .Columns("KVKTHsonder").CellActivation <> Activation.Disabled Then
                    .Columns("KVKTHsonder").CellActivation = Activation.Disabled 'Wegen Filterung !
                    .Columns("KVKTHsonder").Hidden = True
                    .Columns("KVKTHsonder").Header.Caption = "Sondervereinbarungen"
                    .Columns("KVKTHsonder").ColumnChooserCaption = "TH Sondervereinbarungen"
                    .Columns("KVKTHsonder").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

            End If


            ' WiedervorlageId is hidden and excluded from the chooser on every run. This keeps it
            ' out of view even when a layout file shows it.
            .Columns("WiedervorlageId").Hidden = True
            .Columns("WiedervorlageId").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            'ab| 19.05.2015
            .Columns("Kaufpreis MwSt").Header.Caption = "Kaufpreis " & gMwStTextKurz
            ' The five tax columns from here on are captioned from gMwStTextKurz, so the text
            ' follows that global. For example, "MwSt" gives "Kaufpreis MwSt". All five are then
            ' always hidden and excluded from the chooser.
            .Columns("Kaufpreis MwSt").ColumnChooserCaption = "Kaufpreis " & gMwStTextKurz
            .Columns("Kaufpreis MwSt").Hidden = True
            .Columns("Kaufpreis MwSt").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            ' Vertragssumme uses the same gMwStTextKurz caption and is always hidden.
            .Columns("Vertragssumme MwSt").Header.Caption = "Vertragssumme " & gMwStTextKurz
            .Columns("Vertragssumme MwSt").ColumnChooserCaption = "Vertragssumme " & gMwStTextKurz
            .Columns("Vertragssumme MwSt").Hidden = True
            .Columns("Vertragssumme MwSt").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            ' Mehrpreise uses the same gMwStTextKurz caption and is always hidden.
            .Columns("Mehrpreise MwSt").Header.Caption = "Mehrpreise " & gMwStTextKurz
            .Columns("Mehrpreise MwSt").ColumnChooserCaption = "Mehrpreise " & gMwStTextKurz
            .Columns("Mehrpreise MwSt").Hidden = True
            .Columns("Mehrpreise MwSt").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            ' Verrechnet uses the same gMwStTextKurz caption and is always hidden.
            .Columns("Verrechnet MwSt").Header.Caption = "Verrechnet " & gMwStTextKurz
            .Columns("Verrechnet MwSt").ColumnChooserCaption = "Verrechnet " & gMwStTextKurz
            .Columns("Verrechnet MwSt").Hidden = True
            .Columns("Verrechnet MwSt").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            ' Offen uses the same gMwStTextKurz caption and is always hidden.
            .Columns("Offen MwSt").Header.Caption = "Offen " & gMwStTextKurz
            .Columns("Offen MwSt").ColumnChooserCaption = "Offen " & gMwStTextKurz
            .Columns("Offen MwSt").Hidden = True
            .Columns("Offen MwSt").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True


            ' _KVPposnr is hidden and excluded from the chooser on every run.
            .Columns("_KVPposnr").Hidden = True
            .Columns("_KVPposnr").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            ' When PARVK1.x5 is "N", Verkäufer is forced hidden and removed from the chooser. For
            ' any other value, it is only made available in the chooser, and its visibility stays
            ' as set by the guard above or by the layout.
            If PARVK1.x5 = "N" Then
                .Columns("Verkäufer").Hidden = True
                .Columns("Verkäufer").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            Else
                .Columns("Verkäufer").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
            End If

            ' These flags record whether the restored layout already has summaries on the two
            ' customer net columns. They prevent a second copy of a summary from being added each
            ' time the layout initializes.
            Dim bezahltKundeNetto As Boolean = False
            Dim offenKundeNetto As Boolean = False
            Dim isummary As Infragistics.Win.UltraWinGrid.SummarySettings
            ' Matching is done on SourceColumn.Key alone, so an existing summary of any type on
            ' these columns counts as present. For example, a saved sum on "offen Kunde Netto"
            ' sets only offenKundeNetto, so only the bezahlt summary is added.
            For Each isummary In .Summaries
                If isummary.SourceColumn.Key = "bezahlt Kunde Netto" Then bezahltKundeNetto = True
                If isummary.SourceColumn.Key = "offen Kunde Netto" Then offenKundeNetto = True
            Next
            If bezahltKundeNetto = False Then
                ' The summary is placed under its source column and formatted with grouping and
                ' two decimals. For example, a total of 15000 shows as "15,000.00" under a culture
                ' with comma grouping and a period decimal.
                Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add(SummaryType.Sum, .Columns("bezahlt Kunde Netto"), SummaryPosition.UseSummaryPositionColumn)
                summary.DisplayFormat = "{0:#,###,##0.00}"
                summary.Appearance.BackColor = Color.LightYellow
                summary.Appearance.FontData.Name = "Verdana"
                summary.Appearance.FontData.Bold = DefaultableBoolean.True

                summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' This block applies the same summary setup as above to the open customer net amount.
            If offenKundeNetto = False Then
                Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add(SummaryType.Sum, .Columns("offen Kunde Netto"), SummaryPosition.UseSummaryPositionColumn)
                summary.DisplayFormat = "{0:#,###,##0.00}"
                summary.Appearance.BackColor = Color.LightYellow
                summary.Appearance.FontData.Name = "Verdana"
                summary.Appearance.FontData.Bold = DefaultableBoolean.True
                summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If
            'bis| 19.05.2015

        End With

        If lKVKprojektnr > 0 Then
        End If
    End Sub


End Class
