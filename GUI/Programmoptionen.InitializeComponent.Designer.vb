Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel80 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox14 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel167 = New Infragistics.Win.Misc.UltraLabel
        Me.SY8x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel166 = New Infragistics.Win.Misc.UltraLabel
        Me.SY8x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel131 = New Infragistics.Win.Misc.UltraLabel
        Me.SY2x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblFIRland = New Infragistics.Win.Misc.UltraLabel
        Me.SY8x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.SY3x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox27 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Ultralabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SY1z1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel199 = New Infragistics.Win.Misc.UltraLabel
        Me.VK2x6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK2x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel179 = New Infragistics.Win.Misc.UltraLabel
        Me.SY5x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel142 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel133 = New Infragistics.Win.Misc.UltraLabel
        Me.SY3x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK4x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel89 = New Infragistics.Win.Misc.UltraLabel
        Me.SY7x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel75 = New Infragistics.Win.Misc.UltraLabel
        Me.SY6x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel72 = New Infragistics.Win.Misc.UltraLabel
        Me.SY6x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel71 = New Infragistics.Win.Misc.UltraLabel
        Me.SY5x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel64 = New Infragistics.Win.Misc.UltraLabel
        Me.SY2x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.SY3x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SY2x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.SY4x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel140 = New Infragistics.Win.Misc.UltraLabel
        Me.SY3x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel138 = New Infragistics.Win.Misc.UltraLabel
        Me.SY2z1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.SY8x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel108 = New Infragistics.Win.Misc.UltraLabel
        Me.SY8x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel107 = New Infragistics.Win.Misc.UltraLabel
        Me.VK6x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel90 = New Infragistics.Win.Misc.UltraLabel
        Me.SY6x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel88 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel61 = New Infragistics.Win.Misc.UltraLabel
        Me.SY5x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblGVAvorlagedok = New Infragistics.Win.Misc.UltraLabel
        Me.SY5x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SY3x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.SY3x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.SY2x3 = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox26 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SY7x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel165 = New Infragistics.Win.Misc.UltraLabel
        Me.SY6x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel143 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel130 = New Infragistics.Win.Misc.UltraLabel
        Me.Ultralabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.SY2x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SY9x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel153 = New Infragistics.Win.Misc.UltraLabel
        Me.VK0x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel127 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdBerechnen = New Infragistics.Win.Misc.UltraButton
        Me.VK4x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel63 = New Infragistics.Win.Misc.UltraLabel
        Me.VK4x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel62 = New Infragistics.Win.Misc.UltraLabel
        Me.VK3z2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel
        Me.VK0x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.VK0x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel141 = New Infragistics.Win.Misc.UltraLabel
        Me.SY5x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox15 = New Infragistics.Win.Misc.UltraGroupBox
        Me.VK1x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel173 = New Infragistics.Win.Misc.UltraLabel
        Me.VK5m1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel87 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel86 = New Infragistics.Win.Misc.UltraLabel
        Me.SY7x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.SY6x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel73 = New Infragistics.Win.Misc.UltraLabel
        Me.VK4x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel60 = New Infragistics.Win.Misc.UltraLabel
        Me.SY4x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel57 = New Infragistics.Win.Misc.UltraLabel
        Me.SY4x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel
        Me.SY4x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel50 = New Infragistics.Win.Misc.UltraLabel
        Me.SY4x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.VK3x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel
        Me.VK3x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.VK2x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.VK2x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.VK3z1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.VK2z2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.VK2z1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.VK3x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK2x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK2x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.VK3x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox22 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel163 = New Infragistics.Win.Misc.UltraLabel
        Me.SY6x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.VK6x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel137 = New Infragistics.Win.Misc.UltraLabel
        Me.VK6x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel115 = New Infragistics.Win.Misc.UltraLabel
        Me.VK6x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel117 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.VK6M1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel195 = New Infragistics.Win.Misc.UltraLabel
        Me.VK6x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel136 = New Infragistics.Win.Misc.UltraLabel
        Me.STDz1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.STDz2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.STDx1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.STDx2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.VK1x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.VK0x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.VK0x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.VK1x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VK1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.KM9x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM9x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM9x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM9x3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM9x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM1x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel177 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel176 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel175 = New Infragistics.Win.Misc.UltraLabel
        Me.KM6x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel85 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel161 = New Infragistics.Win.Misc.UltraLabel
        Me.SY7x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel164 = New Infragistics.Win.Misc.UltraLabel
        Me.KM7x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel159 = New Infragistics.Win.Misc.UltraLabel
        Me.KM7x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel110 = New Infragistics.Win.Misc.UltraLabel
        Me.KM6x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel91 = New Infragistics.Win.Misc.UltraLabel
        Me.KM5x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel74 = New Infragistics.Win.Misc.UltraLabel
        Me.KM1x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel59 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.KM4x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel69 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox28 = New Infragistics.Win.Misc.UltraGroupBox
        Me.KM1z2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel181 = New Infragistics.Win.Misc.UltraLabel
        Me.KM1z1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel180 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdERbezahltBerechnen = New Infragistics.Win.Misc.UltraButton
        Me.KM1x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel146 = New Infragistics.Win.Misc.UltraLabel
        Me.KM7x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel160 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel162 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdBerechnenPrognose = New Infragistics.Win.Misc.UltraButton
        Me.KM4x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel157 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel148 = New Infragistics.Win.Misc.UltraLabel
        Me.KM1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.SY1x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel126 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.KM9x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel198 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel105 = New Infragistics.Win.Misc.UltraLabel
        Me.KM5x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.KM7x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel82 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel106 = New Infragistics.Win.Misc.UltraLabel
        Me.KM7x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmdProjektadressen = New Infragistics.Win.Misc.UltraButton
        Me.KM4x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel68 = New Infragistics.Win.Misc.UltraLabel
        Me.KM4z2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.KM4z1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel67 = New Infragistics.Win.Misc.UltraLabel
        Me.KM3x2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.KM3x1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel52 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox11 = New Infragistics.Win.Misc.UltraGroupBox
        Me.KM3x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel150 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel147 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel129 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel84 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel112 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KM6x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel102 = New Infragistics.Win.Misc.UltraLabel
        Me.KM5x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel81 = New Infragistics.Win.Misc.UltraLabel
        Me.KM5x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel76 = New Infragistics.Win.Misc.UltraLabel
        Me.KM4x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel70 = New Infragistics.Win.Misc.UltraLabel
        Me.KM4x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel66 = New Infragistics.Win.Misc.UltraLabel
        Me.KM1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel65 = New Infragistics.Win.Misc.UltraLabel
        Me.KM3x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2z1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox25 = New Infragistics.Win.Misc.UltraGroupBox
        Me.KM5x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel178 = New Infragistics.Win.Misc.UltraLabel
        Me.KM8x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel171 = New Infragistics.Win.Misc.UltraLabel
        Me.KM4x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel158 = New Infragistics.Win.Misc.UltraLabel
        Me.KM7x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel156 = New Infragistics.Win.Misc.UltraLabel
        Me.KM3x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel114 = New Infragistics.Win.Misc.UltraLabel
        Me.KM3x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel149 = New Infragistics.Win.Misc.UltraLabel
        Me.KM1x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel144 = New Infragistics.Win.Misc.UltraLabel
        Me.KM6x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel139 = New Infragistics.Win.Misc.UltraLabel
        Me.KM6x5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel135 = New Infragistics.Win.Misc.UltraLabel
        Me.KM2x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel125 = New Infragistics.Win.Misc.UltraLabel
        Me.KM6x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel109 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox18 = New Infragistics.Win.Misc.UltraGroupBox
        Me.MNGx6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel155 = New Infragistics.Win.Misc.UltraLabel
        Me.MNGx5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel154 = New Infragistics.Win.Misc.UltraLabel
        Me.MNGx4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel152 = New Infragistics.Win.Misc.UltraLabel
        Me.MNGx3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel151 = New Infragistics.Win.Misc.UltraLabel
        Me.MNGx2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel145 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel111 = New Infragistics.Win.Misc.UltraLabel
        Me.SY7m1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.SY7x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel83 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel113 = New Infragistics.Win.Misc.UltraLabel
        Me.MNGx1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox16 = New Infragistics.Win.Misc.UltraGroupBox
        Me.OL1x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel56 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SY2x6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel132 = New Infragistics.Win.Misc.UltraLabel
        Me.OL1x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.OL1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.OL1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TAPx3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TAPz2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel55 = New Infragistics.Win.Misc.UltraLabel
        Me.TAPz1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.TAPx4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.TAPx2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TAPx1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox12 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel174 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel101 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel98 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel99 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel100 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel95 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel96 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel97 = New Infragistics.Win.Misc.UltraLabel
        Me.WWT5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWT4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWT3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWT2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWT1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWP5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWP4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel92 = New Infragistics.Win.Misc.UltraLabel
        Me.WWP3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel93 = New Infragistics.Win.Misc.UltraLabel
        Me.WWP2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel94 = New Infragistics.Win.Misc.UltraLabel
        Me.WWP1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WWWx5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel172 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.WWWx4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.WWWx3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.WWWx2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.WWWx1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox20 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PC2x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel190 = New Infragistics.Win.Misc.UltraLabel
        Me.PC2x6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel182 = New Infragistics.Win.Misc.UltraLabel
        Me.PC3x6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC3x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel189 = New Infragistics.Win.Misc.UltraLabel
        Me.PC3x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC3x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.PC3x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel188 = New Infragistics.Win.Misc.UltraLabel
        Me.PC3x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel185 = New Infragistics.Win.Misc.UltraLabel
        Me.PC1x6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel187 = New Infragistics.Win.Misc.UltraLabel
        Me.PC1x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel186 = New Infragistics.Win.Misc.UltraLabel
        Me.PC1x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC1z2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel184 = New Infragistics.Win.Misc.UltraLabel
        Me.PC1x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel183 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel191 = New Infragistics.Win.Misc.UltraLabel
        Me.PC2z1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel192 = New Infragistics.Win.Misc.UltraLabel
        Me.PC1z1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel193 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel194 = New Infragistics.Win.Misc.UltraLabel
        Me.PC2x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.PC2x3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel196 = New Infragistics.Win.Misc.UltraLabel
        Me.PC2x2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel197 = New Infragistics.Win.Misc.UltraLabel
        Me.PC2x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox21 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel104 = New Infragistics.Win.Misc.UltraLabel
        Me.ELBx2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel103 = New Infragistics.Win.Misc.UltraLabel
        Me.ELBx1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox23 = New Infragistics.Win.Misc.UltraGroupBox
        Me.FB2x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel120 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel116 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel118 = New Infragistics.Win.Misc.UltraLabel
        Me.FB2x4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FB2x3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGroupBox19 = New Infragistics.Win.Misc.UltraGroupBox
        Me.FB1x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel134 = New Infragistics.Win.Misc.UltraLabel
        Me.FB2x5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel124 = New Infragistics.Win.Misc.UltraLabel
        Me.FB2x1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.FB1x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel123 = New Infragistics.Win.Misc.UltraLabel
        Me.FB1x3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel122 = New Infragistics.Win.Misc.UltraLabel
        Me.FB1x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel121 = New Infragistics.Win.Misc.UltraLabel
        Me.FB1x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel119 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox29 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel202 = New Infragistics.Win.Misc.UltraLabel
        Me.SY8z2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel200 = New Infragistics.Win.Misc.UltraLabel
        Me.SY8z1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel201 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel170 = New Infragistics.Win.Misc.UltraLabel
        Me.SY9x4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel169 = New Infragistics.Win.Misc.UltraLabel
        Me.SY9x2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel168 = New Infragistics.Win.Misc.UltraLabel
        Me.SY9x1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGroupBox17 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel77 = New Infragistics.Win.Misc.UltraLabel
        Me.PJAx3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel78 = New Infragistics.Win.Misc.UltraLabel
        Me.PJAx2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel79 = New Infragistics.Win.Misc.UltraLabel
        Me.PJAx1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.PLTx2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Ultralabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.PLTx1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.TabPage1.SuspendLayout()
        CType(Me.UltraGroupBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox14.SuspendLayout()
        CType(Me.SY8x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY8x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY2x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY8x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox27.SuspendLayout()
        CType(Me.SY1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.SY1z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY5x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK4x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY7x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY6x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY6x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY5x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY2x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.SY2x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY4x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY2z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY8x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY8x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK6x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY6x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY5x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY5x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY3x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY2x3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox26.SuspendLayout()
        CType(Me.SY7x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY6x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY1x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY2x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.SY9x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK0x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK4x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK4x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK0x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK0x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY5x5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGroupBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox15.SuspendLayout()
        CType(Me.VK1x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK5m1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY7x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY6x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK4x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY4x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY4x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY4x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY4x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK2x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK3x4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        CType(Me.UltraGroupBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox22.SuspendLayout()
        CType(Me.SY6x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK6x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK6x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK6x3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.VK6M1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK6x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STDz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STDz2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STDx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.STDx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK0x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK0x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VK1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.KM9x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM9x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM9x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM9x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM9x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY7x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM5x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.UltraGroupBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox28.SuspendLayout()
        CType(Me.KM1z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY1x5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl18.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.KM9x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM5x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM3x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM3x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox11.SuspendLayout()
        CType(Me.KM3x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM5x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM5x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM3x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        CType(Me.UltraGroupBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox25.SuspendLayout()
        CType(Me.KM5x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM8x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM4x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM7x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM3x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM3x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM1x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM2x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KM6x4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl17.SuspendLayout()
        CType(Me.UltraGroupBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox18.SuspendLayout()
        CType(Me.MNGx6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNGx5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNGx4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNGx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNGx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY7m1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY7x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MNGx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGroupBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox16.SuspendLayout()
        CType(Me.OL1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        CType(Me.SY2x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OL1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OL1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.OL1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox10.SuspendLayout()
        CType(Me.TAPx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAPz2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAPz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAPx4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox9.SuspendLayout()
        CType(Me.TAPx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TAPx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox12.SuspendLayout()
        CType(Me.WWT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWWx5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWWx4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWWx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWWx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WWWx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl19.SuspendLayout()
        CType(Me.UltraGroupBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox20.SuspendLayout()
        CType(Me.PC2x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC3x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PC2x1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.UltraGroupBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox21.SuspendLayout()
        CType(Me.ELBx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ELBx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl15.SuspendLayout()
        CType(Me.UltraGroupBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox23.SuspendLayout()
        CType(Me.FB2x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB2x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB2x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox19.SuspendLayout()
        CType(Me.FB1x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB2x5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB2x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB1x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB1x3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB1x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FB1x1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(Me.UltraGroupBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox29.SuspendLayout()
        CType(Me.SY8z2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY8z1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY9x4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY9x2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SY9x1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox17.SuspendLayout()
        CType(Me.PJAx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PJAx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PJAx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox13.SuspendLayout()
        CType(Me.PLTx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLTx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel80)
        Me.TabPage1.Controls.Add(Me.UltraLabel58)
        Me.TabPage1.Controls.Add(Me.UltraGroupBox14)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 428)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
        Me.InitializeComponentPart12()

    End Sub

End Class
