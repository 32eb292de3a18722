Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eMailversand))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Suchbegriff")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Firma")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eMail")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Funktion")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Privat")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Privat")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Firma")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Firma")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 1")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 2")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Suchbegriff")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Firma")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eMail")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Funktion")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Privat")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Privat")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Firma")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Firma")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 1")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 2")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Storeid")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Titel")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Dateiname")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Originalname")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("File")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Suchbegriff")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Firma")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eMail")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Funktion")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Privat")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Privat")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Firma")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Firma")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 1")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 2")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.toDEL = New Infragistics.Win.Misc.UltraButton()
        Me.toNEU = New Infragistics.Win.Misc.UltraButton()
        Me.Ultragrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ccDEL = New Infragistics.Win.Misc.UltraButton()
        Me.ccNEU = New Infragistics.Win.Misc.UltraButton()
        Me.Ultragrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.bccDEL = New Infragistics.Win.Misc.UltraButton()
        Me.bccNEU = New Infragistics.Win.Misc.UltraButton()
        Me.Ultragrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.attDEL = New Infragistics.Win.Misc.UltraButton()
        Me.attNEU = New Infragistics.Win.Misc.UltraButton()
        Me.Ultragrid4 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.kopDEL = New Infragistics.Win.Misc.UltraButton()
        Me.kopNEU = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid5 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtEinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFvertraulich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtGFklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.txtKategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblEinheitGFklasse = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGFvertraulich = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.toolTO = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._eMailversand_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._eMailversand_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._eMailversand_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._eMailversand_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea4 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea5 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea6 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea7 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsDockArea8 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.toolCC = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.toolBCC = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.toolATT = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.toolKOP = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.Ultragrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Ultragrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.Ultragrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Ultragrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtEinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        CType(Me.txtKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.toolTO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.toolCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.toolBCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.toolATT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.toolKOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.toDEL)
        Me.UltraTabPageControl2.Controls.Add(Me.toNEU)
        Me.UltraTabPageControl2.Controls.Add(Me.Ultragrid1)
        Me.UltraTabPageControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(690, 303)
        '
        'toDEL
        '
        Me.toDEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.toDEL.Appearance = Appearance1
        Me.toDEL.AutoSize = True
        Me.toDEL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.toDEL.Location = New System.Drawing.Point(22, -1)
        Me.toDEL.Name = "toDEL"
        Me.toDEL.Size = New System.Drawing.Size(26, 26)
        Me.toDEL.TabIndex = 102
        Me.toDEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'toNEU
        '
        Me.toNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance2.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.toNEU.Appearance = Appearance2
        Me.toNEU.AutoSize = True
        Me.toNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.toNEU.Location = New System.Drawing.Point(-2, -1)
        Me.toNEU.Name = "toNEU"
        Me.toNEU.Size = New System.Drawing.Size(26, 26)
        Me.toNEU.TabIndex = 101
        Me.toNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ultragrid1
        '
        Me.toolTO.SetContextMenuUltra(Me.Ultragrid1, "PopupMenu")
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Ultragrid1.DisplayLayout.Appearance = Appearance3
        UltraGridColumn1.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn10.Header.Caption = "Mobil-Privat"
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn11.Header.Caption = "Mobil-Firma"
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13})
        Me.Ultragrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Ultragrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.Ultragrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.Ultragrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.Ultragrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ultragrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.Ultragrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Ultragrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Ultragrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Ultragrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Ultragrid1.DisplayLayout.Override.CellAppearance = Appearance10
        Me.Ultragrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Ultragrid1.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Window
        Appearance12.FontData.Name = "Verdana"
        Appearance12.TextHAlignAsString = "Left"
        Me.Ultragrid1.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.Ultragrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Ultragrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.Name = "Verdana"
        Me.Ultragrid1.DisplayLayout.Override.RowAppearance = Appearance14
        Me.Ultragrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance15
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.Ultragrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ultragrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ultragrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultragrid1.Location = New System.Drawing.Point(0, 26)
        Me.Ultragrid1.Name = "Ultragrid1"
        Me.Ultragrid1.Size = New System.Drawing.Size(686, 280)
        Me.Ultragrid1.TabIndex = 3
        Me.Ultragrid1.TabStop = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ccDEL)
        Me.UltraTabPageControl3.Controls.Add(Me.ccNEU)
        Me.UltraTabPageControl3.Controls.Add(Me.Ultragrid2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(690, 303)
        '
        'ccDEL
        '
        Me.ccDEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance17.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.ccDEL.Appearance = Appearance17
        Me.ccDEL.AutoSize = True
        Me.ccDEL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ccDEL.Location = New System.Drawing.Point(22, -1)
        Me.ccDEL.Name = "ccDEL"
        Me.ccDEL.Size = New System.Drawing.Size(26, 26)
        Me.ccDEL.TabIndex = 105
        Me.ccDEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ccNEU
        '
        Me.ccNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.ccNEU.Appearance = Appearance18
        Me.ccNEU.AutoSize = True
        Me.ccNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ccNEU.Location = New System.Drawing.Point(-2, -1)
        Me.ccNEU.Name = "ccNEU"
        Me.ccNEU.Size = New System.Drawing.Size(26, 26)
        Me.ccNEU.TabIndex = 104
        Me.ccNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ultragrid2
        '
        Me.toolCC.SetContextMenuUltra(Me.Ultragrid2, "PopupMenu")
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Ultragrid2.DisplayLayout.Appearance = Appearance19
        UltraGridColumn14.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn14.Header.VisiblePosition = 0
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn15.Header.VisiblePosition = 1
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn16.Header.VisiblePosition = 2
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn17.Header.VisiblePosition = 3
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn18.Header.VisiblePosition = 4
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn19.Header.VisiblePosition = 5
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn20.Header.VisiblePosition = 6
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn21.Header.VisiblePosition = 7
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn22.Header.VisiblePosition = 8
        UltraGridColumn23.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn23.Header.Caption = "Mobil-Privat"
        UltraGridColumn23.Header.VisiblePosition = 9
        UltraGridColumn24.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn24.Header.Caption = "Mobil-Firma"
        UltraGridColumn24.Header.VisiblePosition = 10
        UltraGridColumn25.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn25.Header.VisiblePosition = 11
        UltraGridColumn26.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn26.Header.VisiblePosition = 12
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26})
        Me.Ultragrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Ultragrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid2.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.Ultragrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid2.DisplayLayout.GroupByBox.Hidden = True
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.Ultragrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.Ultragrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Highlight
        Appearance24.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ultragrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance24
        Me.Ultragrid2.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Ultragrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid2.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Ultragrid2.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Ultragrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.Ultragrid2.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Appearance26.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Ultragrid2.DisplayLayout.Override.CellAppearance = Appearance26
        Me.Ultragrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Ultragrid2.DisplayLayout.Override.CellPadding = 0
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Window
        Appearance28.FontData.Name = "Verdana"
        Appearance28.TextHAlignAsString = "Left"
        Me.Ultragrid2.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.Ultragrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Ultragrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid2.DisplayLayout.Override.HotTrackRowAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.FontData.Name = "Verdana"
        Me.Ultragrid2.DisplayLayout.Override.RowAppearance = Appearance30
        Me.Ultragrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid2.DisplayLayout.Override.SelectedCellAppearance = Appearance31
        Me.Ultragrid2.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid2.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid2.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.Ultragrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ultragrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ultragrid2.Location = New System.Drawing.Point(0, 26)
        Me.Ultragrid2.Name = "Ultragrid2"
        Me.Ultragrid2.Size = New System.Drawing.Size(686, 280)
        Me.Ultragrid2.TabIndex = 4
        Me.Ultragrid2.TabStop = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.bccDEL)
        Me.UltraTabPageControl8.Controls.Add(Me.bccNEU)
        Me.UltraTabPageControl8.Controls.Add(Me.Ultragrid3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(690, 303)
        '
        'bccDEL
        '
        Me.bccDEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance33.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance33.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.bccDEL.Appearance = Appearance33
        Me.bccDEL.AutoSize = True
        Me.bccDEL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bccDEL.Location = New System.Drawing.Point(22, -1)
        Me.bccDEL.Name = "bccDEL"
        Me.bccDEL.Size = New System.Drawing.Size(26, 26)
        Me.bccDEL.TabIndex = 105
        Me.bccDEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'bccNEU
        '
        Me.bccNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance34.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance34.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Me.bccNEU.Appearance = Appearance34
        Me.bccNEU.AutoSize = True
        Me.bccNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.bccNEU.Location = New System.Drawing.Point(-2, -1)
        Me.bccNEU.Name = "bccNEU"
        Me.bccNEU.Size = New System.Drawing.Size(26, 26)
        Me.bccNEU.TabIndex = 104
        Me.bccNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ultragrid3
        '
        Me.toolBCC.SetContextMenuUltra(Me.Ultragrid3, "PopupMenu")
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Ultragrid3.DisplayLayout.Appearance = Appearance35
        Me.Ultragrid3.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid3.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid3.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid3.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.Ultragrid3.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid3.DisplayLayout.GroupByBox.Hidden = True
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.BackColor2 = System.Drawing.SystemColors.Control
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid3.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
        Me.Ultragrid3.DisplayLayout.MaxColScrollRegions = 1
        Me.Ultragrid3.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid3.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ultragrid3.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.Ultragrid3.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Ultragrid3.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid3.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Ultragrid3.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid3.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Ultragrid3.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.Ultragrid3.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Ultragrid3.DisplayLayout.Override.CellAppearance = Appearance42
        Me.Ultragrid3.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Ultragrid3.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid3.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.SystemColors.Highlight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Window
        Appearance44.FontData.Name = "Verdana"
        Appearance44.TextHAlignAsString = "Left"
        Me.Ultragrid3.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.Ultragrid3.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Ultragrid3.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid3.DisplayLayout.Override.HotTrackRowAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Appearance46.FontData.Name = "Verdana"
        Me.Ultragrid3.DisplayLayout.Override.RowAppearance = Appearance46
        Me.Ultragrid3.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid3.DisplayLayout.Override.SelectedCellAppearance = Appearance47
        Me.Ultragrid3.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid3.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid3.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid3.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.Ultragrid3.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ultragrid3.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ultragrid3.Location = New System.Drawing.Point(0, 26)
        Me.Ultragrid3.Name = "Ultragrid3"
        Me.Ultragrid3.Size = New System.Drawing.Size(686, 280)
        Me.Ultragrid3.TabIndex = 4
        Me.Ultragrid3.TabStop = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.attDEL)
        Me.UltraTabPageControl1.Controls.Add(Me.attNEU)
        Me.UltraTabPageControl1.Controls.Add(Me.Ultragrid4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(690, 303)
        '
        'attDEL
        '
        Me.attDEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance49.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance49.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        Me.attDEL.Appearance = Appearance49
        Me.attDEL.AutoSize = True
        Me.attDEL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.attDEL.Location = New System.Drawing.Point(22, -1)
        Me.attDEL.Name = "attDEL"
        Me.attDEL.Size = New System.Drawing.Size(26, 26)
        Me.attDEL.TabIndex = 121
        Me.attDEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'attNEU
        '
        Me.attNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance50.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance50.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance50.Image = CType(resources.GetObject("Appearance80.Image"), Object)
        Me.attNEU.Appearance = Appearance50
        Me.attNEU.AutoSize = True
        Me.attNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.attNEU.Location = New System.Drawing.Point(-2, -1)
        Me.attNEU.Name = "attNEU"
        Me.attNEU.Size = New System.Drawing.Size(26, 26)
        Me.attNEU.TabIndex = 120
        Me.attNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ultragrid4
        '
        Me.toolATT.SetContextMenuUltra(Me.Ultragrid4, "PopupMenu")
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Ultragrid4.DisplayLayout.Appearance = Appearance51
        UltraGridColumn27.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn27.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn27.Header.VisiblePosition = 0
        UltraGridColumn27.Hidden = True
        UltraGridColumn28.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn28.Header.VisiblePosition = 1
        UltraGridColumn29.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn29.Header.VisiblePosition = 2
        UltraGridColumn30.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn30.Header.VisiblePosition = 3
        UltraGridColumn30.Width = 250
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn31.Header.VisiblePosition = 4
        UltraGridColumn32.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn32.Header.VisiblePosition = 5
        UltraGridColumn32.Hidden = True
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32})
        Me.Ultragrid4.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.Ultragrid4.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid4.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid4.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance53.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid4.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance53
        Me.Ultragrid4.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid4.DisplayLayout.GroupByBox.Hidden = True
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid4.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.Ultragrid4.DisplayLayout.MaxColScrollRegions = 1
        Me.Ultragrid4.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid4.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Highlight
        Appearance56.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Ultragrid4.DisplayLayout.Override.ActiveRowAppearance = Appearance56
        Me.Ultragrid4.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.Ultragrid4.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid4.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Ultragrid4.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid4.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Ultragrid4.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Me.Ultragrid4.DisplayLayout.Override.CardAreaAppearance = Appearance57
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Ultragrid4.DisplayLayout.Override.CellAppearance = Appearance58
        Me.Ultragrid4.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Ultragrid4.DisplayLayout.Override.CellPadding = 0
        Appearance59.BackColor = System.Drawing.SystemColors.Control
        Appearance59.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance59.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance59.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid4.DisplayLayout.Override.GroupByRowAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.BackColor2 = System.Drawing.SystemColors.Window
        Appearance60.FontData.Name = "Verdana"
        Appearance60.TextHAlignAsString = "Left"
        Me.Ultragrid4.DisplayLayout.Override.HeaderAppearance = Appearance60
        Me.Ultragrid4.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Ultragrid4.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance61.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid4.DisplayLayout.Override.HotTrackRowAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.FontData.Name = "Verdana"
        Me.Ultragrid4.DisplayLayout.Override.RowAppearance = Appearance62
        Me.Ultragrid4.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.Ultragrid4.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid4.DisplayLayout.Override.SelectedCellAppearance = Appearance63
        Me.Ultragrid4.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid4.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid4.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid4.DisplayLayout.Override.TemplateAddRowAppearance = Appearance64
        Me.Ultragrid4.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ultragrid4.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ultragrid4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultragrid4.Location = New System.Drawing.Point(0, 26)
        Me.Ultragrid4.Name = "Ultragrid4"
        Me.Ultragrid4.Size = New System.Drawing.Size(686, 280)
        Me.Ultragrid4.TabIndex = 119
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.kopDEL)
        Me.UltraTabPageControl4.Controls.Add(Me.kopNEU)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(690, 303)
        '
        'kopDEL
        '
        Me.kopDEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance65.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance65.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        Me.kopDEL.Appearance = Appearance65
        Me.kopDEL.AutoSize = True
        Me.kopDEL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.kopDEL.Location = New System.Drawing.Point(22, -1)
        Me.kopDEL.Name = "kopDEL"
        Me.kopDEL.Size = New System.Drawing.Size(26, 26)
        Me.kopDEL.TabIndex = 107
        Me.kopDEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'kopNEU
        '
        Me.kopNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance66.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance66.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        Me.kopNEU.Appearance = Appearance66
        Me.kopNEU.AutoSize = True
        Me.kopNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.kopNEU.Location = New System.Drawing.Point(-2, -1)
        Me.kopNEU.Name = "kopNEU"
        Me.kopNEU.Size = New System.Drawing.Size(26, 26)
        Me.kopNEU.TabIndex = 106
        Me.kopNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid5
        '
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid5.DisplayLayout.Appearance = Appearance67
        UltraGridColumn33.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn33.Header.VisiblePosition = 0
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn34.Header.VisiblePosition = 1
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn35.Header.VisiblePosition = 2
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn36.Header.VisiblePosition = 3
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn39.Header.VisiblePosition = 6
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn40.Header.VisiblePosition = 7
        UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn41.Header.VisiblePosition = 8
        UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn42.Header.Caption = "Mobil-Privat"
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn43.Header.Caption = "Mobil-Firma"
        UltraGridColumn43.Header.VisiblePosition = 10
        UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn44.Header.VisiblePosition = 11
        UltraGridColumn45.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn45.Header.VisiblePosition = 12
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45})
        Me.UltraGrid5.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid5.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid5.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.UltraGrid5.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid5.DisplayLayout.GroupByBox.Hidden = True
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.UltraGrid5.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid5.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid5.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid5.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.UltraGrid5.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UltraGrid5.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid5.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid5.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid5.DisplayLayout.Override.CellAppearance = Appearance74
        Me.UltraGrid5.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid5.DisplayLayout.Override.CellPadding = 0
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.SystemColors.Highlight
        Appearance76.BackColor2 = System.Drawing.SystemColors.Window
        Appearance76.FontData.Name = "Verdana"
        Appearance76.TextHAlignAsString = "Left"
        Me.UltraGrid5.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.UltraGrid5.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid5.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid5.DisplayLayout.Override.HotTrackRowAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Appearance78.FontData.ItalicAsString = "True"
        Appearance78.FontData.Name = "Verdana"
        Me.UltraGrid5.DisplayLayout.Override.RowAppearance = Appearance78
        Me.UltraGrid5.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid5.DisplayLayout.Override.SelectedCellAppearance = Appearance79
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid5.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.UltraGrid5.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid5.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid5.Location = New System.Drawing.Point(0, 26)
        Me.UltraGrid5.Name = "UltraGrid5"
        Me.UltraGrid5.Size = New System.Drawing.Size(686, 280)
        Me.UltraGrid5.TabIndex = 105
        Me.UltraGrid5.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtEinheitennr)
        Me.TabPage1.Controls.Add(Me.txtGFvertraulich)
        Me.TabPage1.Controls.Add(Me.txtGFklasse)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.txtKategorie)
        Me.TabPage1.Controls.Add(Me.lblEinheitGFklasse)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtProjektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblGFvertraulich)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtEinheitennr
        '
        Me.txtEinheitennr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtEinheitennr.ButtonsRight.Add(EditorButton1)
        Me.txtEinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtEinheitennr.Location = New System.Drawing.Point(176, 44)
        Me.txtEinheitennr.MaxLength = 10
        Me.txtEinheitennr.Name = "txtEinheitennr"
        Me.txtEinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.txtEinheitennr.TabIndex = 5
        '
        'txtGFvertraulich
        '
        Me.txtGFvertraulich.AutoSize = False
        Me.txtGFvertraulich.DisplayMember = "CodeText"
        Me.txtGFvertraulich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtGFvertraulich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFvertraulich.LimitToList = True
        Me.txtGFvertraulich.Location = New System.Drawing.Point(623, 44)
        Me.txtGFvertraulich.MaxLength = 3
        Me.txtGFvertraulich.Name = "txtGFvertraulich"
        Me.txtGFvertraulich.Size = New System.Drawing.Size(80, 20)
        Me.txtGFvertraulich.TabIndex = 10
        Me.txtGFvertraulich.ValueMember = "Code"
        '
        'txtGFklasse
        '
        Me.txtGFklasse.AutoSize = False
        Me.txtGFklasse.DisplayMember = "CodeText"
        Me.txtGFklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtGFklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFklasse.LimitToList = True
        Me.txtGFklasse.Location = New System.Drawing.Point(304, 44)
        Me.txtGFklasse.MaxDropDownItems = 30
        Me.txtGFklasse.MaxLength = 3
        Me.txtGFklasse.Name = "txtGFklasse"
        Me.txtGFklasse.Size = New System.Drawing.Size(147, 20)
        Me.txtGFklasse.TabIndex = 6
        Me.txtGFklasse.ValueMember = "Code"
        '
        'TabControl2
        '
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance81.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance81.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance82.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance82.BorderColor = System.Drawing.Color.Transparent
        Appearance82.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance82
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance83.BackColor2 = System.Drawing.SystemColors.Window
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance83.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance83.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance83
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl2.Location = New System.Drawing.Point(11, 82)
        Me.TabControl2.Name = "TabControl2"
        Appearance84.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance84
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.Size = New System.Drawing.Size(692, 324)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl2.TabIndex = 110
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "TO"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Empfänger:   . . . An"
        UltraTab2.FixedWidth = 80
        UltraTab2.Key = "CC"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = ". . . Cc"
        UltraTab3.FixedWidth = 80
        UltraTab3.Key = "BCC"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = ". . . Bcc"
        UltraTab4.FixedWidth = 80
        UltraTab4.Key = "ATT"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Anhänge"
        UltraTab5.Key = "KOP"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Verknüpfungen"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl2.TabsPerRow = 8
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(690, 303)
        '
        'txtKategorie
        '
        Me.txtKategorie.AutoSize = False
        Me.txtKategorie.DisplayMember = "CodeText"
        Me.txtKategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKategorie.LimitToList = True
        Me.txtKategorie.Location = New System.Drawing.Point(207, 67)
        Me.txtKategorie.MaxLength = 3
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.Size = New System.Drawing.Size(320, 20)
        Me.txtKategorie.TabIndex = 5
        Me.txtKategorie.ValueMember = "Code"
        Me.txtKategorie.Visible = False
        '
        'lblEinheitGFklasse
        '
        Appearance85.TextVAlignAsString = "Middle"
        Me.lblEinheitGFklasse.Appearance = Appearance85
        Me.lblEinheitGFklasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEinheitGFklasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinheitGFklasse.Location = New System.Drawing.Point(9, 44)
        Me.lblEinheitGFklasse.Name = "lblEinheitGFklasse"
        Me.lblEinheitGFklasse.Size = New System.Drawing.Size(160, 20)
        Me.lblEinheitGFklasse.TabIndex = 59
        Me.lblEinheitGFklasse.Text = "Einheitennummer / Klasse"
        '
        'txtPJNAME
        '
        Appearance86.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance86
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(286, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 57
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtProjektnr
        '
        Me.txtProjektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtProjektnr.ButtonsRight.Add(EditorButton2)
        Me.txtProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtProjektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtProjektnr.MaskInput = "nnnnnnnnnn"
        Me.txtProjektnr.Name = "txtProjektnr"
        Me.txtProjektnr.PromptChar = " "c
        Me.txtProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtProjektnr.TabIndex = 4
        Me.txtProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel1
        '
        Appearance87.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance87
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 56
        Me.UltraLabel1.Text = "Projekt"
        '
        'lblGFvertraulich
        '
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblGFvertraulich.Appearance = Appearance88
        Me.lblGFvertraulich.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFvertraulich.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFvertraulich.Location = New System.Drawing.Point(544, 44)
        Me.lblGFvertraulich.Name = "lblGFvertraulich"
        Me.lblGFvertraulich.Size = New System.Drawing.Size(75, 20)
        Me.lblGFvertraulich.TabIndex = 114
        Me.lblGFvertraulich.Text = "Vertraulich?"
        '
        'LblARKaeda
        '
        Appearance89.ForeColor = System.Drawing.Color.Gray
        Appearance89.TextVAlignAsString = "Middle"
        Me.LblARKaeda.Appearance = Appearance89
        Me.LblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblARKaeda.Name = "LblARKaeda"
        Me.LblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKaeda.TabIndex = 131
        Me.LblARKaeda.Text = "am"
        Me.LblARKaeda.Visible = False
        '
        'LblARKaeuser
        '
        Appearance90.ForeColor = System.Drawing.Color.Gray
        Appearance90.TextVAlignAsString = "Middle"
        Me.LblARKaeuser.Appearance = Appearance90
        Me.LblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblARKaeuser.Name = "LblARKaeuser"
        Me.LblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKaeuser.TabIndex = 130
        Me.LblARKaeuser.Text = "geändert von"
        Me.LblARKaeuser.Visible = False
        '
        'LblARKerda
        '
        Appearance91.ForeColor = System.Drawing.Color.Gray
        Appearance91.TextVAlignAsString = "Middle"
        Me.LblARKerda.Appearance = Appearance91
        Me.LblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblARKerda.Name = "LblARKerda"
        Me.LblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKerda.TabIndex = 128
        Me.LblARKerda.Text = "am"
        Me.LblARKerda.Visible = False
        '
        'LblARKeruser
        '
        Appearance92.ForeColor = System.Drawing.Color.Gray
        Appearance92.TextVAlignAsString = "Middle"
        Me.LblARKeruser.Appearance = Appearance92
        Me.LblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblARKeruser.Name = "LblARKeruser"
        Me.LblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKeruser.TabIndex = 1000
        Me.LblARKeruser.Text = "erstellt von"
        Me.LblARKeruser.Visible = False
        '
        'txtARKaeda
        '
        Appearance93.ForeColor = System.Drawing.Color.Gray
        Appearance93.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance93
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.2006 08:30:54"
        Me.txtARKaeda.Visible = False
        '
        'TxtARKaeuser
        '
        Appearance94.ForeColor = System.Drawing.Color.Gray
        Appearance94.TextVAlignAsString = "Middle"
        Me.TxtARKaeuser.Appearance = Appearance94
        Me.TxtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtARKaeuser.Name = "TxtARKaeuser"
        Me.TxtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKaeuser.TabIndex = 132
        Me.TxtARKaeuser.Text = "Benutzer"
        Me.TxtARKaeuser.Visible = False
        '
        'TxtARKerda
        '
        Appearance95.ForeColor = System.Drawing.Color.Gray
        Appearance95.TextVAlignAsString = "Middle"
        Me.TxtARKerda.Appearance = Appearance95
        Me.TxtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtARKerda.Name = "TxtARKerda"
        Me.TxtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKerda.TabIndex = 129
        Me.TxtARKerda.Text = "01.01.2006 08:30:54"
        Me.TxtARKerda.Visible = False
        '
        'TxtARKeruser
        '
        Appearance96.ForeColor = System.Drawing.Color.Gray
        Appearance96.TextVAlignAsString = "Middle"
        Me.TxtARKeruser.Appearance = Appearance96
        Me.TxtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtARKeruser.Name = "TxtARKeruser"
        Me.TxtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKeruser.TabIndex = 128
        Me.TxtARKeruser.Text = "Benutzer"
        Me.TxtARKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance97.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance97.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance97
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 113
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance98.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance98
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance99.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance99.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance99
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance100.Image = CType(resources.GetObject("Appearance140.Image"), Object)
        Me.cmdExit.Appearance = Appearance100
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance101.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        Me.cmdOK.Appearance = Appearance101
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance102.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance102.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance103.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance103.BorderColor = System.Drawing.Color.Transparent
        Appearance103.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance104.BackColor2 = System.Drawing.SystemColors.Window
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance104.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance104.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance104
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance105.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance105
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        UltraTab6.FixedWidth = 70
        UltraTab6.TabPage = Me.TabPage1
        UltraTab6.Text = "Senden"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'toolTO
        '
        Me.toolTO.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolTO.DesignerFlags = 1
        Me.toolTO.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Visible = False
        Me.toolTO.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance106.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance106
        Appearance107.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance107
        ButtonTool5.SharedPropsInternal.Caption = "Neu"
        Appearance108.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance108
        Appearance109.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance109
        ButtonTool6.SharedPropsInternal.Caption = "Ändern"
        Appearance110.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance110
        Appearance111.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance111
        ButtonTool7.SharedPropsInternal.Caption = "Löschen"
        Appearance112.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance112
        Appearance113.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance113
        ButtonTool8.SharedPropsInternal.Caption = "Spalten auswählen"
        Appearance114.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance114
        Appearance115.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance115
        ButtonTool9.SharedPropsInternal.Caption = "Toolbar anzeigen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12})
        Me.toolTO.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool1})
        '
        '_eMailversand_Toolbars_Dock_Area_Left
        '
        Me._eMailversand_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._eMailversand_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._eMailversand_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._eMailversand_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._eMailversand_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._eMailversand_Toolbars_Dock_Area_Left.Name = "_eMailversand_Toolbars_Dock_Area_Left"
        Me._eMailversand_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 608)
        Me._eMailversand_Toolbars_Dock_Area_Left.ToolbarsManager = Me.toolTO
        '
        '_eMailversand_Toolbars_Dock_Area_Right
        '
        Me._eMailversand_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._eMailversand_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._eMailversand_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._eMailversand_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._eMailversand_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(735, 0)
        Me._eMailversand_Toolbars_Dock_Area_Right.Name = "_eMailversand_Toolbars_Dock_Area_Right"
        Me._eMailversand_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 608)
        Me._eMailversand_Toolbars_Dock_Area_Right.ToolbarsManager = Me.toolTO
        '
        '_eMailversand_Toolbars_Dock_Area_Top
        '
        Me._eMailversand_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._eMailversand_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._eMailversand_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._eMailversand_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._eMailversand_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._eMailversand_Toolbars_Dock_Area_Top.Name = "_eMailversand_Toolbars_Dock_Area_Top"
        Me._eMailversand_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(735, 0)
        Me._eMailversand_Toolbars_Dock_Area_Top.ToolbarsManager = Me.toolTO
        '
        '_eMailversand_Toolbars_Dock_Area_Bottom
        '
        Me._eMailversand_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._eMailversand_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._eMailversand_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._eMailversand_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._eMailversand_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 608)
        Me._eMailversand_Toolbars_Dock_Area_Bottom.Name = "_eMailversand_Toolbars_Dock_Area_Bottom"
        Me._eMailversand_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(735, 0)
        Me._eMailversand_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea1
        '
        Me.UltraToolbarsDockArea1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea1.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea1.Name = "UltraToolbarsDockArea1"
        Me.UltraToolbarsDockArea1.Size = New System.Drawing.Size(735, 0)
        Me.UltraToolbarsDockArea1.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea2
        '
        Me.UltraToolbarsDockArea2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea2.Location = New System.Drawing.Point(0, 608)
        Me.UltraToolbarsDockArea2.Name = "UltraToolbarsDockArea2"
        Me.UltraToolbarsDockArea2.Size = New System.Drawing.Size(735, 0)
        Me.UltraToolbarsDockArea2.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea3
        '
        Me.UltraToolbarsDockArea3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea3.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea3.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea3.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea3.Name = "UltraToolbarsDockArea3"
        Me.UltraToolbarsDockArea3.Size = New System.Drawing.Size(0, 608)
        Me.UltraToolbarsDockArea3.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea4
        '
        Me.UltraToolbarsDockArea4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea4.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea4.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea4.Location = New System.Drawing.Point(735, 0)
        Me.UltraToolbarsDockArea4.Name = "UltraToolbarsDockArea4"
        Me.UltraToolbarsDockArea4.Size = New System.Drawing.Size(0, 608)
        Me.UltraToolbarsDockArea4.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea5
        '
        Me.UltraToolbarsDockArea5.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea5.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea5.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me.UltraToolbarsDockArea5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea5.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea5.Name = "UltraToolbarsDockArea5"
        Me.UltraToolbarsDockArea5.Size = New System.Drawing.Size(735, 0)
        Me.UltraToolbarsDockArea5.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea6
        '
        Me.UltraToolbarsDockArea6.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea6.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea6.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me.UltraToolbarsDockArea6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea6.Location = New System.Drawing.Point(0, 608)
        Me.UltraToolbarsDockArea6.Name = "UltraToolbarsDockArea6"
        Me.UltraToolbarsDockArea6.Size = New System.Drawing.Size(735, 0)
        Me.UltraToolbarsDockArea6.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea7
        '
        Me.UltraToolbarsDockArea7.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea7.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea7.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me.UltraToolbarsDockArea7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea7.Location = New System.Drawing.Point(0, 0)
        Me.UltraToolbarsDockArea7.Name = "UltraToolbarsDockArea7"
        Me.UltraToolbarsDockArea7.Size = New System.Drawing.Size(0, 608)
        Me.UltraToolbarsDockArea7.ToolbarsManager = Me.toolTO
        '
        'UltraToolbarsDockArea8
        '
        Me.UltraToolbarsDockArea8.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.UltraToolbarsDockArea8.BackColor = System.Drawing.SystemColors.Control
        Me.UltraToolbarsDockArea8.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me.UltraToolbarsDockArea8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraToolbarsDockArea8.Location = New System.Drawing.Point(735, 0)
        Me.UltraToolbarsDockArea8.Name = "UltraToolbarsDockArea8"
        Me.UltraToolbarsDockArea8.Size = New System.Drawing.Size(0, 608)
        Me.UltraToolbarsDockArea8.ToolbarsManager = Me.toolTO
        '
        'toolCC
        '
        Me.toolCC.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolCC.DesignerFlags = 1
        Me.toolCC.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        UltraToolbar2.Text = "Toolbar"
        UltraToolbar2.Visible = False
        Me.toolCC.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance116.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool17.SharedPropsInternal.AppearancesLarge.Appearance = Appearance116
        Appearance117.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance117
        ButtonTool17.SharedPropsInternal.Caption = "Neu"
        Appearance118.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool18.SharedPropsInternal.AppearancesLarge.Appearance = Appearance118
        Appearance119.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance119
        ButtonTool18.SharedPropsInternal.Caption = "Ändern"
        Appearance120.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesLarge.Appearance = Appearance120
        Appearance121.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance121
        ButtonTool19.SharedPropsInternal.Caption = "Löschen"
        Appearance122.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesLarge.Appearance = Appearance122
        Appearance123.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance123
        ButtonTool20.SharedPropsInternal.Caption = "Spalten auswählen"
        Appearance124.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        ButtonTool21.SharedPropsInternal.AppearancesLarge.Appearance = Appearance124
        Appearance125.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance125
        ButtonTool21.SharedPropsInternal.Caption = "Toolbar anzeigen"
        PopupMenuTool2.SharedPropsInternal.Caption = "PopupMenu"
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, ButtonTool24})
        Me.toolCC.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, PopupMenuTool2})
        '
        'toolBCC
        '
        Me.toolBCC.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolBCC.DesignerFlags = 1
        Me.toolBCC.ShowFullMenusDelay = 500
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
        UltraToolbar3.Text = "Toolbar"
        UltraToolbar3.Visible = False
        Me.toolBCC.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3})
        Appearance126.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesLarge.Appearance = Appearance126
        Appearance127.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance127
        ButtonTool29.SharedPropsInternal.Caption = "Neu"
        Appearance128.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        ButtonTool30.SharedPropsInternal.AppearancesLarge.Appearance = Appearance128
        Appearance129.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance129
        ButtonTool30.SharedPropsInternal.Caption = "Ändern"
        Appearance130.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        ButtonTool31.SharedPropsInternal.AppearancesLarge.Appearance = Appearance130
        Appearance131.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance131
        ButtonTool31.SharedPropsInternal.Caption = "Löschen"
        Appearance132.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesLarge.Appearance = Appearance132
        Appearance133.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance133
        ButtonTool32.SharedPropsInternal.Caption = "Spalten auswählen"
        Appearance134.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        ButtonTool33.SharedPropsInternal.AppearancesLarge.Appearance = Appearance134
        Appearance135.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance135
        ButtonTool33.SharedPropsInternal.Caption = "Toolbar anzeigen"
        PopupMenuTool3.SharedPropsInternal.Caption = "PopupMenu"
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool34, ButtonTool35, ButtonTool36})
        Me.toolBCC.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, PopupMenuTool3})
        '
        'toolATT
        '
        Me.toolATT.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolATT.DesignerFlags = 1
        Me.toolATT.ShowFullMenusDelay = 500
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        ButtonTool40.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40})
        UltraToolbar4.Text = "Toolbar"
        UltraToolbar4.Visible = False
        Me.toolATT.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar4})
        Appearance136.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        ButtonTool41.SharedPropsInternal.AppearancesLarge.Appearance = Appearance136
        Appearance137.Image = CType(resources.GetObject("Appearance82.Image"), Object)
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance137
        ButtonTool41.SharedPropsInternal.Caption = "Neu"
        Appearance138.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        ButtonTool42.SharedPropsInternal.AppearancesLarge.Appearance = Appearance138
        Appearance139.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance139
        ButtonTool42.SharedPropsInternal.Caption = "Ändern"
        Appearance140.Image = CType(resources.GetObject("Appearance85.Image"), Object)
        ButtonTool43.SharedPropsInternal.AppearancesLarge.Appearance = Appearance140
        Appearance141.Image = CType(resources.GetObject("Appearance86.Image"), Object)
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance141
        ButtonTool43.SharedPropsInternal.Caption = "Löschen"
        Appearance142.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        ButtonTool44.SharedPropsInternal.AppearancesLarge.Appearance = Appearance142
        Appearance143.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance143
        ButtonTool44.SharedPropsInternal.Caption = "Spalten auswählen"
        Appearance144.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        ButtonTool45.SharedPropsInternal.AppearancesLarge.Appearance = Appearance144
        Appearance145.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance145
        ButtonTool45.SharedPropsInternal.Caption = "Toolbar anzeigen"
        PopupMenuTool4.SharedPropsInternal.Caption = "PopupMenu"
        ButtonTool48.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool46, ButtonTool47, ButtonTool48})
        Me.toolATT.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, PopupMenuTool4})
        '
        'toolKOP
        '
        Me.toolKOP.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolKOP.DesignerFlags = 1
        Me.toolKOP.ShowFullMenusDelay = 500
        '
        'eMailversand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.LblARKaeuser)
        Me.Controls.Add(Me.TxtARKaeuser)
        Me.Controls.Add(Me.LblARKerda)
        Me.Controls.Add(Me.TxtARKerda)
        Me.Controls.Add(Me.LblARKeruser)
        Me.Controls.Add(Me.TxtARKeruser)
        Me.Controls.Add(Me.UltraToolbarsDockArea8)
        Me.Controls.Add(Me.UltraToolbarsDockArea4)
        Me.Controls.Add(Me._eMailversand_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._eMailversand_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me.UltraToolbarsDockArea3)
        Me.Controls.Add(Me.UltraToolbarsDockArea7)
        Me.Controls.Add(Me.UltraToolbarsDockArea5)
        Me.Controls.Add(Me.UltraToolbarsDockArea6)
        Me.Controls.Add(Me.UltraToolbarsDockArea1)
        Me.Controls.Add(Me.UltraToolbarsDockArea2)
        Me.Controls.Add(Me._eMailversand_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._eMailversand_Toolbars_Dock_Area_Bottom)
        Me.Name = "eMailversand"
        Me.Size = New System.Drawing.Size(735, 608)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.Ultragrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.Ultragrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.Ultragrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.Ultragrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.UltraGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtEinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        CType(Me.txtKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.toolTO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.toolCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.toolBCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.toolATT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.toolKOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
