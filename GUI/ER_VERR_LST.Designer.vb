<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ER_VERR_LST
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ER")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Id")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wvnr")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Posnr")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektnr")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wvnr2")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mangelid")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("abgerechnet")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ERgfnummer2")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ERgfnrpos2")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsnr")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gewerk")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Bezeichnung")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("abgerechnet am")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("abgerechnet von")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlbetrag")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragssumme")
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Netto", 9, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Netto", 9, True)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Zahlbetrag", 21, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Zahlbetrag", 21, True)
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
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ER")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Id")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Wvnr")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Posnr")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Projektnr")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Wvnr2")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Unternehmer")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Mangelid")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Bezeichnung")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Netto")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Brutto")
        Dim UltraDataColumn12 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Art")
        Dim UltraDataColumn13 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("abgerechnet")
        Dim UltraDataColumn14 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ERgfnummer2")
        Dim UltraDataColumn15 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ERgfnrpos2")
        Dim UltraDataColumn16 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Rechnungsnr")
        Dim UltraDataColumn17 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Datum")
        Dim UltraDataColumn18 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Gewerk")
        Dim UltraDataColumn19 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Gew.Bezeichnung")
        Dim UltraDataColumn20 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("abgerechnet am")
        Dim UltraDataColumn21 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("abgerechnet von")
        Dim UltraDataColumn22 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Zahlbetrag")
        Dim UltraDataColumn23 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Vertragssumme")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Senden")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Umbuchen")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Senden")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Senden")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Umbuchen")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Zahlungsavis")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schnellerfassung")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_VERR_LST))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.xxxPJNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxWVNR2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxMNGID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxART = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UDS = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ER_VERR_LST_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdAliquot = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        CType(Me.xxxPJNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxWVNR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxMNGID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxART, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ER_VERR_LST_Fill_Panel.ClientArea.SuspendLayout()
        Me.ER_VERR_LST_Fill_Panel.SuspendLayout()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        Me.SuspendLayout()
        'xxxPJNR
        Me.xxxPJNR.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.xxxPJNR.ButtonsRight.Add(EditorButton1)
        Me.xxxPJNR.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxPJNR.Location = New System.Drawing.Point(125, 156)
        Me.xxxPJNR.MaskInput = "nnnnnnnnnn"
        Me.xxxPJNR.Name = "xxxPJNR"
        Me.xxxPJNR.PromptChar = " "c
        Me.xxxPJNR.Size = New System.Drawing.Size(110, 20)
        Me.xxxPJNR.TabIndex = 138
        Me.xxxPJNR.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        'xxxWVNR2
        Me.xxxWVNR2.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.xxxWVNR2.ButtonsRight.Add(EditorButton2)
        Me.xxxWVNR2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxWVNR2.Location = New System.Drawing.Point(455, 156)
        Me.xxxWVNR2.MaskInput = "nnnnnn"
        Me.xxxWVNR2.Name = "xxxWVNR2"
        Me.xxxWVNR2.PromptChar = " "c
        Me.xxxWVNR2.Size = New System.Drawing.Size(77, 20)
        Me.xxxWVNR2.TabIndex = 139
        Me.xxxWVNR2.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        'xxxMNGID
        Me.xxxMNGID.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.xxxMNGID.ButtonsRight.Add(EditorButton3)
        Me.xxxMNGID.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxMNGID.Location = New System.Drawing.Point(372, 156)
        Me.xxxMNGID.MaskInput = "nnnnnn"
        Me.xxxMNGID.Name = "xxxMNGID"
        Me.xxxMNGID.PromptChar = " "c
        Me.xxxMNGID.Size = New System.Drawing.Size(77, 20)
        Me.xxxMNGID.TabIndex = 137
        Me.xxxMNGID.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        'xxxART
        Me.xxxART.AutoSize = False
        Me.xxxART.DisplayMember = "CodeText"
        Me.xxxART.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxART.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.xxxART.LimitToList = True
        Me.xxxART.Location = New System.Drawing.Point(254, 156)
        Me.xxxART.MaxDropDownItems = 20
        Me.xxxART.MaxLength = 0
        Me.xxxART.Name = "xxxART"
        Me.xxxART.Size = New System.Drawing.Size(112, 20)
        Me.xxxART.TabIndex = 132
        Me.xxxART.TabStop = False
        Me.xxxART.ValueMember = "Code"
        Me.xxxART.Visible = False
        'UltraGrid1
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me.UltraGrid1.DataSource = Me.UDS
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraGridColumn1.CellAppearance = Appearance2
        UltraGridColumn1.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn1.Header.Caption = ""
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaxWidth = 25
        UltraGridColumn1.MinWidth = 25
        UltraGridColumn1.Width = 25
        UltraGridColumn2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.MaskInput = "nnn,nnn,nnn.nn"
        UltraGridColumn2.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn3.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.PromptChar = " "c
        UltraGridColumn3.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn4.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.PromptChar = " "c
        UltraGridColumn4.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn5.EditorComponent = Me.xxxPJNR
        UltraGridColumn5.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.PromptChar = " "c
        UltraGridColumn5.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn6.EditorComponent = Me.xxxWVNR2
        UltraGridColumn6.Header.Caption = "an Werkvertrag"
        UltraGridColumn6.Header.VisiblePosition = 10
        UltraGridColumn6.PromptChar = " "c
        UltraGridColumn6.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn6.Width = 105
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.Header.Caption = "an Unternehmer"
        UltraGridColumn7.Header.VisiblePosition = 11
        UltraGridColumn7.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn7.Width = 190
        UltraGridColumn8.EditorComponent = Me.xxxMNGID
        UltraGridColumn8.Header.Caption = "Mangel-Id"
        UltraGridColumn8.Header.VisiblePosition = 9
        UltraGridColumn8.PromptChar = " "c
        UltraGridColumn8.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn8.Width = 71
        UltraGridColumn9.Header.Caption = "Beschreibung"
        UltraGridColumn9.Header.VisiblePosition = 12
        UltraGridColumn9.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn9.Width = 246
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance3
        UltraGridColumn10.Format = "##,###,##0.00"
        UltraGridColumn10.Header.Caption = "Nettobetrag"
        UltraGridColumn10.Header.VisiblePosition = 13
        UltraGridColumn10.PromptChar = " "c
        UltraGridColumn10.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn10.Width = 86
        Appearance25.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance25
        UltraGridColumn11.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn11.Format = "##,###,##0.00"
        UltraGridColumn11.Header.Caption = "Bruttobetrag"
        UltraGridColumn11.Header.VisiblePosition = 14
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn12.EditorComponent = Me.xxxART
        UltraGridColumn12.Header.VisiblePosition = 21
        UltraGridColumn12.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn12.Width = 145
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn13.CellAppearance = Appearance26
        UltraGridColumn13.Header.VisiblePosition = 16
        UltraGridColumn13.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn13.Width = 85
        UltraGridColumn14.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn14.Header.VisiblePosition = 17
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn15.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn15.Header.VisiblePosition = 18
        UltraGridColumn15.Hidden = True
        UltraGridColumn15.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn16.Header.VisiblePosition = 7
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn17.CellAppearance = Appearance27
        UltraGridColumn17.Header.VisiblePosition = 8
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.Header.VisiblePosition = 5
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn19.Header.VisiblePosition = 6
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn20.CellAppearance = Appearance28
        UltraGridColumn20.ColumnChooserCaption = "abgerechnet am"
        UltraGridColumn20.Format = "dd.MM.yyyy  HH:mm"
        UltraGridColumn20.Header.Caption = "am"
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.ColumnChooserCaption = "abgerechnet von"
        UltraGridColumn21.Header.Caption = "von"
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance29.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance29
        UltraGridColumn22.Format = "##,###,##0.00"
        UltraGridColumn22.Header.VisiblePosition = 15
        UltraGridColumn22.SortIndicator = CType(3, Infragistics.Win.UltraWinGrid.SortIndicator)
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23})
        Appearance30.BackColor = System.Drawing.Color.LightYellow
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.Name = "Verdana"
        Appearance30.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance30
        SummarySettings1.DisplayFormat = "{0:##,###,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance31
        SummarySettings1.SummaryDisplayArea = CType(8, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance32.BackColor = System.Drawing.Color.LightYellow
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Verdana"
        Appearance32.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance32
        SummarySettings2.DisplayFormat = "{0:##,###,##0.00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance33
        SummarySettings2.SummaryDisplayArea = CType(8, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance34
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance35
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance36.BackColor2 = System.Drawing.SystemColors.Control
        Appearance36.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Appearance36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance36
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = CType(6, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = CType(1, Infragistics.Win.UIElementBorderStyle)
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance38
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance39.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Window
        Appearance40.FontData.Name = "Verdana"
        Appearance40.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Appearance41.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance41
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance42
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = CType(2, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = CType(8, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.LightYellow
        Me.UltraGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.UltraGrid1.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.UltraGrid1.DisplayLayout.ScrollStyle = CType(1, Infragistics.Win.UltraWinGrid.ScrollStyle)
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(620, 300)
        Me.UltraGrid1.TabIndex = 6
        Me.UltraGrid1.TabStop = False
        Me.UltraGrid1.Text = "Weiterverrechnung"
        'UDS
        UltraDataColumn1.DataType = GetType(System.Drawing.Bitmap)
        UltraDataColumn10.DataType = GetType(Decimal)
        UltraDataColumn11.DataType = GetType(Decimal)
        UltraDataColumn13.DataType = GetType(Boolean)
        UltraDataColumn17.DataType = GetType(Date)
        UltraDataColumn20.DataType = GetType(Date)
        UltraDataColumn22.DataType = GetType(Decimal)
        UltraDataColumn23.DataType = GetType(Decimal)
        Me.UDS.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10, UltraDataColumn11, UltraDataColumn12, UltraDataColumn13, UltraDataColumn14, UltraDataColumn15, UltraDataColumn16, UltraDataColumn17, UltraDataColumn18, UltraDataColumn19, UltraDataColumn20, UltraDataColumn21, UltraDataColumn22, UltraDataColumn23})
        'SaveFileDialog1
        Me.SaveFileDialog1.DefaultExt = "xml"
        Me.SaveFileDialog1.RestoreDirectory = True
        Me.SaveFileDialog1.Title = "eBanking Ausgabedatei angeben"
        '_Toolbars_Dock_Area_Right
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(620, 28)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 340)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Right.Visible = False
        'Toolbar
        Appearance46.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance46
        Me.Toolbar.DesignerFlags = 1
        Appearance47.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance47.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance47.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance47.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.Toolbar.DockAreaAppearance = Appearance47
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = CType(1, Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions)
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = CType(3, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool1, ButtonTool4})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool5.SharedPropsInternal.Caption = "Neu"
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance8
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool6.SharedPropsInternal.Caption = "Ändern"
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance10
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool7.SharedPropsInternal.Caption = "Löschen"
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance12
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool8.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool2.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, PopupMenuTool3, ButtonTool12})
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        ButtonTool13.SharedPropsInternal.AppearancesLarge.Appearance = Appearance14
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool13.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        ButtonTool14.SharedPropsInternal.AppearancesLarge.Appearance = Appearance16
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool14.SharedPropsInternal.Caption = "Export"
        ButtonTool14.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool14.SharedPropsInternal.ToolTipText = "Ansicht als Excel-Tabelle exportieren"
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        PopupMenuTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance18
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        PopupMenuTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        PopupMenuTool4.SharedPropsInternal.Caption = "Neuer Geschäftsfall ..."
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool15.SharedPropsInternal.Caption = "Filter löschen"
        ButtonTool16.SharedPropsInternal.Caption = "... als PDF"
        ButtonTool17.SharedPropsInternal.Caption = "... als WORD"
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        PopupMenuTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        PopupMenuTool5.SharedPropsInternal.Caption = "Senden"
        PopupMenuTool5.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19})
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool20.SharedPropsInternal.Caption = "Wiedervorlage"
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool21.SharedPropsInternal.Caption = "Umbuchen / Kopieren"
        ButtonTool22.SharedPropsInternal.Caption = "... Zahlungsavis"
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool23.SharedPropsInternal.Caption = "Schnellerfassung"
        ButtonTool23.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool2, ButtonTool13, ButtonTool14, PopupMenuTool4, ButtonTool15, ButtonTool16, ButtonTool17, PopupMenuTool5, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        '_Toolbars_Dock_Area_Left
        Me._Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 340)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Left.Visible = False
        '_Toolbars_Dock_Area_Bottom
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 368)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(620, 0)
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Bottom.Visible = False
        '_Toolbars_Dock_Area_Top
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(620, 28)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Top.Visible = False
        'ER_VERR_LST_Fill_Panel
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.grpBottom)
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.xxxWVNR2)
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.xxxMNGID)
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.xxxPJNR)
        Me.ER_VERR_LST_Fill_Panel.ClientArea.Controls.Add(Me.xxxART)
        Me.ER_VERR_LST_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ER_VERR_LST_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ER_VERR_LST_Fill_Panel.Location = New System.Drawing.Point(0, 28)
        Me.ER_VERR_LST_Fill_Panel.Name = "ER_VERR_LST_Fill_Panel"
        Me.ER_VERR_LST_Fill_Panel.Size = New System.Drawing.Size(620, 340)
        Me.ER_VERR_LST_Fill_Panel.TabIndex = 144
        'grpBottom
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance48.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance48.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance48
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdAliquot)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 300)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(620, 40)
        Me.grpBottom.TabIndex = 140
        'cmdAliquot
        Me.cmdAliquot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        Me.cmdAliquot.Appearance = Appearance4
        Me.cmdAliquot.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdAliquot.Location = New System.Drawing.Point(4, 8)
        Me.cmdAliquot.Name = "cmdAliquot"
        Me.cmdAliquot.Size = New System.Drawing.Size(190, 24)
        Me.cmdAliquot.TabIndex = 102
        Me.cmdAliquot.Text = "Rechnung aliquot aufteilen"
        Me.cmdAliquot.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'cmdExit
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Me.cmdExit.Appearance = Appearance5
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(527, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(81, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        'ER_VERR_LST
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ER_VERR_LST_Fill_Panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Name = "ER_VERR_LST"
        Me.Size = New System.Drawing.Size(620, 368)
        CType(Me.xxxPJNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxWVNR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxMNGID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxART, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ER_VERR_LST_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ER_VERR_LST_Fill_Panel.ResumeLayout(False)
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents xxxART As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UDS As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents xxxWVNR2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxMNGID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxPJNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents ER_VERR_LST_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAliquot As Infragistics.Win.Misc.UltraButton
End Class
