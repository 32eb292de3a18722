<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BAULOS_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Das Windows Form Design erfordert den folgenden Prozeduraufruf.
    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist nur mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo99 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo98 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo97 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo96 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo95 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo94 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo93 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo88 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BAULOS_DTL))
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtBLsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblSThash = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLfertigdatVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLbezugVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLfliesenVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLfensterVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLinstallVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLdachVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtBLrohbauVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLbaubeginnVS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLwbffix = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblBLbezug = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLbezug = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLhwbklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLhwbwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLwbf = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtBLanschrift = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel82 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKuegabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel57 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLgarantie = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtBLgrundkosten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJgrundkosten = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBLfliesen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLfliesen = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblBLdach = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLdach = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtBLfenster = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLinstall = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblBLrohbau = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLrohbau = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblBLbaubeginn = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLbaubeginn = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblBLfertigdat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLfertigdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblBLprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblBLbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLbaulos = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblBLbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblBLloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBLaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBLaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBLerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBLeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBLeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.TabPage1.SuspendLayout()
        CType(Me.txtBLsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfertigdatVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbezugVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfliesenVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfensterVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLinstallVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLdachVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLrohbauVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbaubeginnVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLwbffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbezug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLhwbklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLhwbwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLanschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKuegabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLgarantie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLgrundkosten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfliesen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLdach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfenster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLinstall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLrohbau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbaubeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLfertigdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBLloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtBLsort)
        Me.TabPage1.Controls.Add(Me.lblSThash)
        Me.TabPage1.Controls.Add(Me.txtBLfertigdatVS)
        Me.TabPage1.Controls.Add(Me.txtBLbezugVS)
        Me.TabPage1.Controls.Add(Me.txtBLfliesenVS)
        Me.TabPage1.Controls.Add(Me.txtBLfensterVS)
        Me.TabPage1.Controls.Add(Me.txtBLinstallVS)
        Me.TabPage1.Controls.Add(Me.txtBLdachVS)
        Me.TabPage1.Controls.Add(Me.txtBLrohbauVS)
        Me.TabPage1.Controls.Add(Me.UltraLabel8)
        Me.TabPage1.Controls.Add(Me.txtBLbaubeginnVS)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.txtBLwbffix)
        Me.TabPage1.Controls.Add(Me.lblBLbezug)
        Me.TabPage1.Controls.Add(Me.txtBLbezug)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtBLhwbklasse)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtBLhwbwert)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtBLwbf)
        Me.TabPage1.Controls.Add(Me.txtBLanschrift)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel82)
        Me.TabPage1.Controls.Add(Me.txtKVKuegabe)
        Me.TabPage1.Controls.Add(Me.UltraLabel57)
        Me.TabPage1.Controls.Add(Me.txtBLgarantie)
        Me.TabPage1.Controls.Add(Me.txtBLgrundkosten)
        Me.TabPage1.Controls.Add(Me.lblPJgrundkosten)
        Me.TabPage1.Controls.Add(Me.lblBLfliesen)
        Me.TabPage1.Controls.Add(Me.txtBLfliesen)
        Me.TabPage1.Controls.Add(Me.lblBLdach)
        Me.TabPage1.Controls.Add(Me.txtBLdach)
        Me.TabPage1.Controls.Add(Me.txtBLfenster)
        Me.TabPage1.Controls.Add(Me.UltraLabel37)
        Me.TabPage1.Controls.Add(Me.txtBLinstall)
        Me.TabPage1.Controls.Add(Me.lblBLrohbau)
        Me.TabPage1.Controls.Add(Me.txtBLrohbau)
        Me.TabPage1.Controls.Add(Me.lblBLbaubeginn)
        Me.TabPage1.Controls.Add(Me.txtBLbaubeginn)
        Me.TabPage1.Controls.Add(Me.lblBLfertigdat)
        Me.TabPage1.Controls.Add(Me.txtBLfertigdat)
        Me.TabPage1.Controls.Add(Me.lblBLprojektnr)
        Me.TabPage1.Controls.Add(Me.txtBLprojektnr)
        Me.TabPage1.Controls.Add(Me.lblBLbaulos)
        Me.TabPage1.Controls.Add(Me.txtBLbaulos)
        Me.TabPage1.Controls.Add(Me.lblBLbemerkung)
        Me.TabPage1.Controls.Add(Me.txtBLbemerkung)
        Me.TabPage1.Controls.Add(Me.lblBLloek)
        Me.TabPage1.Controls.Add(Me.txtBLloek)
        Me.TabPage1.Controls.Add(Me.UltraLabel38)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtBLsort
        '
        Me.txtBLsort.AutoSize = False
        Me.txtBLsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLsort.Location = New System.Drawing.Point(669, 16)
        Me.txtBLsort.MaskInput = "nnn"
        Me.txtBLsort.Name = "txtBLsort"
        Me.txtBLsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLsort.Size = New System.Drawing.Size(31, 20)
        Me.txtBLsort.TabIndex = 206
        Me.txtBLsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtBLsort.TabStop = False
        '
        'lblSThash
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSThash.Appearance = Appearance1
        Me.lblSThash.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSThash.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSThash.Location = New System.Drawing.Point(630, 16)
        Me.lblSThash.Name = "lblSThash"
        Me.lblSThash.Size = New System.Drawing.Size(41, 20)
        Me.lblSThash.TabIndex = 205
        Me.lblSThash.Text = "Sort"
        '
        'txtBLfertigdatVS
        '
        Me.txtBLfertigdatVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLfertigdatVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLfertigdatVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLfertigdatVS.Location = New System.Drawing.Point(370, 270)
        Me.txtBLfertigdatVS.Name = "txtBLfertigdatVS"
        Me.txtBLfertigdatVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLfertigdatVS.TabIndex = 203
        UltraToolTipInfo99.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLfertigdatVS, UltraToolTipInfo99)
        '
        'txtBLbezugVS
        '
        Me.txtBLbezugVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLbezugVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLbezugVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLbezugVS.Location = New System.Drawing.Point(370, 248)
        Me.txtBLbezugVS.Name = "txtBLbezugVS"
        Me.txtBLbezugVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLbezugVS.TabIndex = 202
        UltraToolTipInfo98.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLbezugVS, UltraToolTipInfo98)
        '
        'txtBLfliesenVS
        '
        Me.txtBLfliesenVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLfliesenVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLfliesenVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLfliesenVS.Location = New System.Drawing.Point(370, 226)
        Me.txtBLfliesenVS.Name = "txtBLfliesenVS"
        Me.txtBLfliesenVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLfliesenVS.TabIndex = 201
        UltraToolTipInfo97.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLfliesenVS, UltraToolTipInfo97)
        '
        'txtBLfensterVS
        '
        Me.txtBLfensterVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLfensterVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLfensterVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLfensterVS.Location = New System.Drawing.Point(370, 204)
        Me.txtBLfensterVS.Name = "txtBLfensterVS"
        Me.txtBLfensterVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLfensterVS.TabIndex = 200
        UltraToolTipInfo96.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLfensterVS, UltraToolTipInfo96)
        '
        'txtBLinstallVS
        '
        Me.txtBLinstallVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLinstallVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLinstallVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLinstallVS.Location = New System.Drawing.Point(370, 182)
        Me.txtBLinstallVS.Name = "txtBLinstallVS"
        Me.txtBLinstallVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLinstallVS.TabIndex = 199
        UltraToolTipInfo95.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLinstallVS, UltraToolTipInfo95)
        '
        'txtBLdachVS
        '
        Me.txtBLdachVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLdachVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLdachVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLdachVS.Location = New System.Drawing.Point(370, 160)
        Me.txtBLdachVS.Name = "txtBLdachVS"
        Me.txtBLdachVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLdachVS.TabIndex = 198
        UltraToolTipInfo94.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLdachVS, UltraToolTipInfo94)
        '
        'txtBLrohbauVS
        '
        Me.txtBLrohbauVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLrohbauVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLrohbauVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLrohbauVS.Location = New System.Drawing.Point(370, 138)
        Me.txtBLrohbauVS.Name = "txtBLrohbauVS"
        Me.txtBLrohbauVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLrohbauVS.TabIndex = 197
        UltraToolTipInfo93.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLrohbauVS, UltraToolTipInfo93)
        '
        'UltraLabel8
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance25
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(340, 116)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel8.TabIndex = 196
        Me.UltraLabel8.Text = "VS"
        '
        'txtBLbaubeginnVS
        '
        Me.txtBLbaubeginnVS.BackColor = System.Drawing.Color.Transparent
        Me.txtBLbaubeginnVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBLbaubeginnVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.txtBLbaubeginnVS.Location = New System.Drawing.Point(370, 116)
        Me.txtBLbaubeginnVS.Name = "txtBLbaubeginnVS"
        Me.txtBLbaubeginnVS.Size = New System.Drawing.Size(25, 20)
        Me.txtBLbaubeginnVS.TabIndex = 195
        UltraToolTipInfo88.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtBLbaubeginnVS, UltraToolTipInfo88)
        '
        'UltraLabel7
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance24
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(627, 363)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(69, 20)
        Me.UltraLabel7.TabIndex = 194
        Me.UltraLabel7.Text = "Basissatz"
        '
        'UltraLabel6
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance7
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(474, 363)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel6.TabIndex = 193
        Me.UltraLabel6.Text = "/m²"
        '
        'txtBLwbffix
        '
        Me.txtBLwbffix.AutoSize = False
        Me.txtBLwbffix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLwbffix.Location = New System.Drawing.Point(538, 363)
        Me.txtBLwbffix.MaskInput = "n,nnn,nnn"
        Me.txtBLwbffix.Name = "txtBLwbffix"
        Me.txtBLwbffix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBLwbffix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLwbffix.Size = New System.Drawing.Size(81, 20)
        Me.txtBLwbffix.TabIndex = 192
        Me.txtBLwbffix.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblBLbezug
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblBLbezug.Appearance = Appearance13
        Me.lblBLbezug.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLbezug.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLbezug.Location = New System.Drawing.Point(9, 248)
        Me.lblBLbezug.Name = "lblBLbezug"
        Me.lblBLbezug.Size = New System.Drawing.Size(200, 20)
        Me.lblBLbezug.TabIndex = 191
        Me.lblBLbezug.Text = "Bezugsfertigstellung"
        '
        'txtBLbezug
        '
        Me.txtBLbezug.AutoSize = False
        Me.txtBLbezug.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLbezug.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLbezug.Location = New System.Drawing.Point(222, 248)
        Me.txtBLbezug.MaskInput = "{date}"
        Me.txtBLbezug.Name = "txtBLbezug"
        Me.txtBLbezug.Size = New System.Drawing.Size(95, 20)
        Me.txtBLbezug.TabIndex = 9
        Me.txtBLbezug.Value = Nothing
        '
        'UltraLabel5
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(332, 363)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel5.TabIndex = 189
        Me.UltraLabel5.Text = "WBF"
        '
        'txtBLhwbklasse
        '
        Me.txtBLhwbklasse.AutoSize = False
        Me.txtBLhwbklasse.DisplayMember = ""
        Me.txtBLhwbklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLhwbklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtBLhwbklasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem2.DataValue = ""
        ValueListItem2.DisplayText = " "
        ValueListItem3.DataValue = "A++"
        ValueListItem3.DisplayText = ""
        ValueListItem4.DataValue = "A+"
        ValueListItem5.DataValue = "A"
        ValueListItem6.DataValue = "B"
        ValueListItem7.DataValue = "C"
        ValueListItem8.DataValue = "D"
        ValueListItem9.DataValue = "E"
        ValueListItem10.DataValue = "F"
        ValueListItem11.DataValue = "G"
        ValueListItem12.DataValue = "H"
        Me.txtBLhwbklasse.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12})
        Me.txtBLhwbklasse.LimitToList = True
        Me.txtBLhwbklasse.Location = New System.Drawing.Point(387, 386)
        Me.txtBLhwbklasse.MaxDropDownItems = 15
        Me.txtBLhwbklasse.MaxLength = 3
        Me.txtBLhwbklasse.Name = "txtBLhwbklasse"
        Me.txtBLhwbklasse.Size = New System.Drawing.Size(60, 20)
        Me.txtBLhwbklasse.TabIndex = 16
        Me.txtBLhwbklasse.ValueMember = "Ausgabe"
        '
        'UltraLabel4
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance50
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(332, 386)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel4.TabIndex = 188
        Me.UltraLabel4.Text = "Klasse"
        '
        'txtBLhwbwert
        '
        Me.txtBLhwbwert.AutoSize = False
        Me.txtBLhwbwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLhwbwert.Location = New System.Drawing.Point(222, 386)
        Me.txtBLhwbwert.MaskInput = "nnn.nn"
        Me.txtBLhwbwert.Name = "txtBLhwbwert"
        Me.txtBLhwbwert.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBLhwbwert.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLhwbwert.Size = New System.Drawing.Size(81, 20)
        Me.txtBLhwbwert.TabIndex = 14
        Me.txtBLhwbwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel3
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance47
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(167, 386)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(55, 20)
        Me.UltraLabel3.TabIndex = 187
        Me.UltraLabel3.Text = "kWh/m²"
        '
        'UltraLabel1
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance53
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 386)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 186
        Me.UltraLabel1.Text = "Heizwärmebedarf"
        '
        'txtBLwbf
        '
        Me.txtBLwbf.AutoSize = False
        Me.txtBLwbf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLwbf.Location = New System.Drawing.Point(387, 363)
        Me.txtBLwbf.MaskInput = "n,nnn.nn"
        Me.txtBLwbf.Name = "txtBLwbf"
        Me.txtBLwbf.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBLwbf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLwbf.Size = New System.Drawing.Size(81, 20)
        Me.txtBLwbf.TabIndex = 15
        Me.txtBLwbf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtBLanschrift
        '
        Me.txtBLanschrift.AutoSize = False
        Me.txtBLanschrift.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLanschrift.Location = New System.Drawing.Point(222, 41)
        Me.txtBLanschrift.MaxLength = 300
        Me.txtBLanschrift.Name = "txtBLanschrift"
        Me.txtBLanschrift.Size = New System.Drawing.Size(397, 20)
        Me.txtBLanschrift.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 41)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(207, 20)
        Me.UltraLabel2.TabIndex = 182
        Me.UltraLabel2.Text = "Anschrift"
        '
        'UltraLabel82
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel82.Appearance = Appearance3
        Me.UltraLabel82.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel82.Location = New System.Drawing.Point(9, 331)
        Me.UltraLabel82.Name = "UltraLabel82"
        Me.UltraLabel82.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel82.TabIndex = 181
        Me.UltraLabel82.Text = "Erste Übergabe (lt. Kaufvertrag)"
        '
        'txtKVKuegabe
        '
        Me.txtKVKuegabe.AutoSize = False
        Me.txtKVKuegabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKuegabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKuegabe.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtKVKuegabe.Enabled = False
        Me.txtKVKuegabe.Location = New System.Drawing.Point(222, 331)
        Me.txtKVKuegabe.MaskInput = "{date}"
        Me.txtKVKuegabe.Name = "txtKVKuegabe"
        Me.txtKVKuegabe.Size = New System.Drawing.Size(81, 20)
        Me.txtKVKuegabe.TabIndex = 12
        Me.txtKVKuegabe.Value = Nothing
        '
        'UltraLabel57
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel57.Appearance = Appearance4
        Me.UltraLabel57.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel57.Location = New System.Drawing.Point(9, 308)
        Me.UltraLabel57.Name = "UltraLabel57"
        Me.UltraLabel57.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel57.TabIndex = 180
        Me.UltraLabel57.Text = "Gewährleistung (Kunde) bis"
        '
        'txtBLgarantie
        '
        Me.txtBLgarantie.AutoSize = False
        Me.txtBLgarantie.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLgarantie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLgarantie.Location = New System.Drawing.Point(222, 308)
        Me.txtBLgarantie.MaskInput = "{date}"
        Me.txtBLgarantie.Name = "txtBLgarantie"
        Me.txtBLgarantie.Size = New System.Drawing.Size(95, 20)
        Me.txtBLgarantie.TabIndex = 11
        Me.txtBLgarantie.Value = Nothing
        '
        'txtBLgrundkosten
        '
        Me.txtBLgrundkosten.AutoSize = False
        Me.txtBLgrundkosten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLgrundkosten.Location = New System.Drawing.Point(222, 363)
        Me.txtBLgrundkosten.MaskInput = "nnn,nnn,nnn"
        Me.txtBLgrundkosten.Name = "txtBLgrundkosten"
        Me.txtBLgrundkosten.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtBLgrundkosten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLgrundkosten.Size = New System.Drawing.Size(81, 20)
        Me.txtBLgrundkosten.TabIndex = 13
        Me.txtBLgrundkosten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJgrundkosten
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblPJgrundkosten.Appearance = Appearance48
        Me.lblPJgrundkosten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJgrundkosten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJgrundkosten.Location = New System.Drawing.Point(9, 363)
        Me.lblPJgrundkosten.Name = "lblPJgrundkosten"
        Me.lblPJgrundkosten.Size = New System.Drawing.Size(207, 20)
        Me.lblPJgrundkosten.TabIndex = 175
        Me.lblPJgrundkosten.Text = "Grundkosten"
        '
        'lblBLfliesen
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblBLfliesen.Appearance = Appearance49
        Me.lblBLfliesen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLfliesen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLfliesen.Location = New System.Drawing.Point(9, 226)
        Me.lblBLfliesen.Name = "lblBLfliesen"
        Me.lblBLfliesen.Size = New System.Drawing.Size(207, 20)
        Me.lblBLfliesen.TabIndex = 173
        Me.lblBLfliesen.Text = "Fertigstellung Estrich && Fliesen"
        '
        'txtBLfliesen
        '
        Me.txtBLfliesen.AutoSize = False
        Me.txtBLfliesen.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLfliesen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLfliesen.Location = New System.Drawing.Point(222, 226)
        Me.txtBLfliesen.MaskInput = "{date}"
        Me.txtBLfliesen.Name = "txtBLfliesen"
        Me.txtBLfliesen.Size = New System.Drawing.Size(95, 20)
        Me.txtBLfliesen.TabIndex = 8
        Me.txtBLfliesen.Value = Nothing
        '
        'lblBLdach
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblBLdach.Appearance = Appearance51
        Me.lblBLdach.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLdach.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLdach.Location = New System.Drawing.Point(9, 160)
        Me.lblBLdach.Name = "lblBLdach"
        Me.lblBLdach.Size = New System.Drawing.Size(207, 20)
        Me.lblBLdach.TabIndex = 32
        Me.lblBLdach.Text = "Fertigstellung Dachflächen"
        '
        'txtBLdach
        '
        Me.txtBLdach.AutoSize = False
        Me.txtBLdach.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLdach.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLdach.Location = New System.Drawing.Point(222, 160)
        Me.txtBLdach.MaskInput = "{date}"
        Me.txtBLdach.Name = "txtBLdach"
        Me.txtBLdach.Size = New System.Drawing.Size(95, 20)
        Me.txtBLdach.TabIndex = 5
        Me.txtBLdach.Value = Nothing
        '
        'txtBLfenster
        '
        Me.txtBLfenster.AutoSize = False
        Me.txtBLfenster.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLfenster.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLfenster.Location = New System.Drawing.Point(222, 204)
        Me.txtBLfenster.MaskInput = "{date}"
        Me.txtBLfenster.Name = "txtBLfenster"
        Me.txtBLfenster.Size = New System.Drawing.Size(95, 20)
        Me.txtBLfenster.TabIndex = 7
        Me.txtBLfenster.Value = Nothing
        '
        'UltraLabel37
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel37.Appearance = Appearance8
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(9, 182)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(207, 20)
        Me.UltraLabel37.TabIndex = 29
        Me.UltraLabel37.Text = "Fertigstellung Rohinstallation"
        '
        'txtBLinstall
        '
        Me.txtBLinstall.AutoSize = False
        Me.txtBLinstall.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLinstall.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLinstall.Location = New System.Drawing.Point(222, 182)
        Me.txtBLinstall.MaskInput = "{date}"
        Me.txtBLinstall.Name = "txtBLinstall"
        Me.txtBLinstall.Size = New System.Drawing.Size(95, 20)
        Me.txtBLinstall.TabIndex = 6
        Me.txtBLinstall.Value = Nothing
        '
        'lblBLrohbau
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblBLrohbau.Appearance = Appearance9
        Me.lblBLrohbau.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLrohbau.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLrohbau.Location = New System.Drawing.Point(9, 138)
        Me.lblBLrohbau.Name = "lblBLrohbau"
        Me.lblBLrohbau.Size = New System.Drawing.Size(207, 20)
        Me.lblBLrohbau.TabIndex = 28
        Me.lblBLrohbau.Text = "Fertigstellung Rohbau"
        '
        'txtBLrohbau
        '
        Me.txtBLrohbau.AutoSize = False
        Me.txtBLrohbau.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLrohbau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLrohbau.Location = New System.Drawing.Point(222, 138)
        Me.txtBLrohbau.MaskInput = "{date}"
        Me.txtBLrohbau.Name = "txtBLrohbau"
        Me.txtBLrohbau.Size = New System.Drawing.Size(95, 20)
        Me.txtBLrohbau.TabIndex = 4
        Me.txtBLrohbau.Value = Nothing
        '
        'lblBLbaubeginn
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblBLbaubeginn.Appearance = Appearance10
        Me.lblBLbaubeginn.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLbaubeginn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLbaubeginn.Location = New System.Drawing.Point(9, 116)
        Me.lblBLbaubeginn.Name = "lblBLbaubeginn"
        Me.lblBLbaubeginn.Size = New System.Drawing.Size(207, 20)
        Me.lblBLbaubeginn.TabIndex = 27
        Me.lblBLbaubeginn.Text = "Baubeginn"
        '
        'txtBLbaubeginn
        '
        Me.txtBLbaubeginn.AutoSize = False
        Me.txtBLbaubeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLbaubeginn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLbaubeginn.Location = New System.Drawing.Point(222, 116)
        Me.txtBLbaubeginn.MaskInput = "{date}"
        Me.txtBLbaubeginn.Name = "txtBLbaubeginn"
        Me.txtBLbaubeginn.Size = New System.Drawing.Size(95, 20)
        Me.txtBLbaubeginn.TabIndex = 3
        Me.txtBLbaubeginn.Value = Nothing
        '
        'lblBLfertigdat
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblBLfertigdat.Appearance = Appearance11
        Me.lblBLfertigdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLfertigdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLfertigdat.Location = New System.Drawing.Point(9, 270)
        Me.lblBLfertigdat.Name = "lblBLfertigdat"
        Me.lblBLfertigdat.Size = New System.Drawing.Size(207, 20)
        Me.lblBLfertigdat.TabIndex = 21
        Me.lblBLfertigdat.Text = "Fertigstellung Gesamtanlage"
        '
        'txtBLfertigdat
        '
        Me.txtBLfertigdat.AutoSize = False
        Me.txtBLfertigdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtBLfertigdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLfertigdat.Location = New System.Drawing.Point(222, 270)
        Me.txtBLfertigdat.MaskInput = "{date}"
        Me.txtBLfertigdat.Name = "txtBLfertigdat"
        Me.txtBLfertigdat.Size = New System.Drawing.Size(95, 20)
        Me.txtBLfertigdat.TabIndex = 10
        Me.txtBLfertigdat.Value = Nothing
        '
        'lblBLprojektnr
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblBLprojektnr.Appearance = Appearance12
        Me.lblBLprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLprojektnr.Location = New System.Drawing.Point(520, 141)
        Me.lblBLprojektnr.Name = "lblBLprojektnr"
        Me.lblBLprojektnr.Size = New System.Drawing.Size(99, 20)
        Me.lblBLprojektnr.TabIndex = 1
        Me.lblBLprojektnr.Text = "Projektnummer"
        Me.lblBLprojektnr.Visible = False
        '
        'txtBLprojektnr
        '
        Me.txtBLprojektnr.AutoSize = False
        Me.txtBLprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLprojektnr.Location = New System.Drawing.Point(627, 141)
        Me.txtBLprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtBLprojektnr.Name = "txtBLprojektnr"
        Me.txtBLprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtBLprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtBLprojektnr.TabIndex = 17
        Me.txtBLprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtBLprojektnr.Visible = False
        '
        'lblBLbaulos
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblBLbaulos.Appearance = Appearance15
        Me.lblBLbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLbaulos.Location = New System.Drawing.Point(9, 16)
        Me.lblBLbaulos.Name = "lblBLbaulos"
        Me.lblBLbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblBLbaulos.TabIndex = 1
        Me.lblBLbaulos.Text = "Baulos"
        '
        'txtBLbaulos
        '
        Me.txtBLbaulos.AutoSize = False
        Me.txtBLbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLbaulos.Location = New System.Drawing.Point(222, 16)
        Me.txtBLbaulos.MaxLength = 30
        Me.txtBLbaulos.Name = "txtBLbaulos"
        Me.txtBLbaulos.Size = New System.Drawing.Size(178, 20)
        Me.txtBLbaulos.TabIndex = 0
        '
        'lblBLbemerkung
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblBLbemerkung.Appearance = Appearance16
        Me.lblBLbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLbemerkung.Location = New System.Drawing.Point(9, 66)
        Me.lblBLbemerkung.Name = "lblBLbemerkung"
        Me.lblBLbemerkung.Size = New System.Drawing.Size(207, 20)
        Me.lblBLbemerkung.TabIndex = 1
        Me.lblBLbemerkung.Text = "Bemerkungen"
        '
        'txtBLbemerkung
        '
        Me.txtBLbemerkung.AcceptsReturn = True
        Me.txtBLbemerkung.AlwaysInEditMode = True
        Me.txtBLbemerkung.AutoSize = False
        Me.txtBLbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLbemerkung.Location = New System.Drawing.Point(222, 66)
        Me.txtBLbemerkung.Multiline = True
        Me.txtBLbemerkung.Name = "txtBLbemerkung"
        Me.txtBLbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBLbemerkung.ShowOverflowIndicator = True
        Me.txtBLbemerkung.Size = New System.Drawing.Size(397, 38)
        Me.txtBLbemerkung.TabIndex = 2
        '
        'lblBLloek
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblBLloek.Appearance = Appearance17
        Me.lblBLloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLloek.Location = New System.Drawing.Point(520, 165)
        Me.lblBLloek.Name = "lblBLloek"
        Me.lblBLloek.Size = New System.Drawing.Size(160, 20)
        Me.lblBLloek.TabIndex = 1
        Me.lblBLloek.Text = "Löschkennzeichen"
        Me.lblBLloek.Visible = False
        '
        'txtBLloek
        '
        Me.txtBLloek.AutoSize = False
        Me.txtBLloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtBLloek.Location = New System.Drawing.Point(689, 165)
        Me.txtBLloek.MaxLength = 1
        Me.txtBLloek.Name = "txtBLloek"
        Me.txtBLloek.Size = New System.Drawing.Size(18, 20)
        Me.txtBLloek.TabIndex = 1
        Me.txtBLloek.Visible = False
        '
        'UltraLabel38
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance18
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(9, 204)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(207, 20)
        Me.UltraLabel38.TabIndex = 30
        Me.UltraLabel38.Text = "Fertigstellung Fenster && Fassade"
        '
        'lblBLaeda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblBLaeda.Appearance = Appearance19
        Me.lblBLaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblBLaeda.Name = "lblBLaeda"
        Me.lblBLaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblBLaeda.TabIndex = 131
        Me.lblBLaeda.Text = "am"
        '
        'lblBLaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblBLaeuser.Appearance = Appearance20
        Me.lblBLaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblBLaeuser.Name = "lblBLaeuser"
        Me.lblBLaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblBLaeuser.TabIndex = 130
        Me.lblBLaeuser.Text = "geändert von"
        '
        'lblBLerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblBLerda.Appearance = Appearance21
        Me.lblBLerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLerda.Location = New System.Drawing.Point(240, 512)
        Me.lblBLerda.Name = "lblBLerda"
        Me.lblBLerda.Size = New System.Drawing.Size(24, 16)
        Me.lblBLerda.TabIndex = 128
        Me.lblBLerda.Text = "am"
        '
        'lblBLeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblBLeruser.Appearance = Appearance22
        Me.lblBLeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBLeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBLeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblBLeruser.Name = "lblBLeruser"
        Me.lblBLeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblBLeruser.TabIndex = 1000
        Me.lblBLeruser.Text = "erstellt von"
        '
        'txtBLaeda
        '
        Appearance52.ForeColor = System.Drawing.Color.Gray
        Appearance52.TextVAlignAsString = "Middle"
        Me.txtBLaeda.Appearance = Appearance52
        Me.txtBLaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBLaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtBLaeda.Name = "txtBLaeda"
        Me.txtBLaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtBLaeda.TabIndex = 133
        Me.txtBLaeda.Text = "01.01.0001 00:00:00"
        '
        'txtBLaeuser
        '
        Appearance54.ForeColor = System.Drawing.Color.Gray
        Appearance54.TextVAlignAsString = "Middle"
        Me.txtBLaeuser.Appearance = Appearance54
        Me.txtBLaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBLaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtBLaeuser.Name = "txtBLaeuser"
        Me.txtBLaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtBLaeuser.TabIndex = 132
        Me.txtBLaeuser.Text = "Benutzer"
        '
        'txtBLerda
        '
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Middle"
        Me.txtBLerda.Appearance = Appearance55
        Me.txtBLerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBLerda.Location = New System.Drawing.Point(267, 512)
        Me.txtBLerda.Name = "txtBLerda"
        Me.txtBLerda.Size = New System.Drawing.Size(128, 16)
        Me.txtBLerda.TabIndex = 129
        Me.txtBLerda.Text = "01.01.0001 00:00:00"
        '
        'txtBLeruser
        '
        Appearance56.ForeColor = System.Drawing.Color.Gray
        Appearance56.TextVAlignAsString = "Middle"
        Me.txtBLeruser.Appearance = Appearance56
        Me.txtBLeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBLeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtBLeruser.Name = "txtBLeruser"
        Me.txtBLeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtBLeruser.TabIndex = 128
        Me.txtBLeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance57.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance57
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLine
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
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
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance58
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
        Appearance59.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance59.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance59
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLine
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
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cmdExit.Appearance = Appearance5
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cmdOK.Appearance = Appearance6
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance60.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance60.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance61.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.BorderColor = System.Drawing.Color.Transparent
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance62.BackColor2 = System.Drawing.SystemColors.Window
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance62.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance62
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance63.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance63
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TabControl.TabIndex = 0
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Baulos"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'BAULOS_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblBLaeda)
        Me.Controls.Add(Me.txtBLaeda)
        Me.Controls.Add(Me.lblBLaeuser)
        Me.Controls.Add(Me.txtBLaeuser)
        Me.Controls.Add(Me.lblBLerda)
        Me.Controls.Add(Me.txtBLerda)
        Me.Controls.Add(Me.lblBLeruser)
        Me.Controls.Add(Me.txtBLeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BAULOS_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtBLsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfertigdatVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbezugVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfliesenVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfensterVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLinstallVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLdachVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLrohbauVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbaubeginnVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLwbffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbezug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLhwbklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLhwbwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLanschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKuegabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLgarantie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLgrundkosten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfliesen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLdach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfenster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLinstall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLrohbau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbaubeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLfertigdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBLloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLbaubeginnVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtBLfertigdatVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLbezugVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLfliesenVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLfensterVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLinstallVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLdachVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtBLrohbauVS As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblSThash As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLhwbwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLhwbklasse As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBLbezug As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLbezug As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLwbffix As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtBLanschrift As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtBLwbf As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtBLgrundkosten As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblPJgrundkosten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel82 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKuegabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel57 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLgarantie As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblBLbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLbaulos As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblBLbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblBLloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtBLaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBLaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBLerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBLaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBLeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLfenster As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLinstall As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLrohbau As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLrohbau As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLbaubeginn As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLbaubeginn As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLfertigdat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLfertigdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLdach As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLdach As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblBLfliesen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBLfliesen As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
