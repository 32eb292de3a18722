Partial Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtUSER = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.lblBereich.Location = New System.Drawing.Point(8, 8)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(104, 8)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.UltraLabel5.Location = New System.Drawing.Point(250, 8)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel5.Text = "Benutzer"
        Me.grpHeader.Controls.Add(Me.UltraLabel5)
        Me.txtUSER.Location = New System.Drawing.Point(346, 8)
        Me.txtUSER.Name = "txtUSER"
        Me.txtUSER.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtUSER)
        Me.txtPJNAME.Location = New System.Drawing.Point(492, 8)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel1.Location = New System.Drawing.Point(718, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 34)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel3.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel3)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(104, 34)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("AR"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("ARdoc"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Belegart"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Belegnummer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsempfänger"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nettobetrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bruttobetrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Benutzer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Auswahl"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("gesperrt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("ARobjekt")})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.grpHeader)
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool1.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool2.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool3.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        ButtonTool4.SharedPropsInternal.Caption = "Kontrolliert-OK"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        ButtonTool5.SharedPropsInternal.Caption = "Weiterleiten"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        ButtonTool6.SharedPropsInternal.Caption = "Nicht übergeben"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("XML-Rechnung")
        ButtonTool7.SharedPropsInternal.Caption = "XML-Rechnung"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        ButtonTool8.SharedPropsInternal.Caption = "Senden_Kunde"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        ButtonTool9.SharedPropsInternal.Caption = "Senden_Bank"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        ButtonTool10.SharedPropsInternal.Caption = "Senden_PDF"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        ButtonTool11.SharedPropsInternal.Caption = "Senden_WORD"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool12.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool13.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("XML-Rechnung")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("XML-Rechnung")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, PopupMenuTool1})
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "AR_LST_FIBU"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
