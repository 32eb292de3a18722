Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance356 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance357 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance358 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance400 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance401 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance402 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance403 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance404 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance405 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance406 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance407 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance408 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance409 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance410 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance411 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance412 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance413 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance414 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance415 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance416 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance417 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance418 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance432 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance419 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance420 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance421 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance422 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance423 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance424 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance425 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance426 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance427 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance428 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance429 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtPJeinheiten.Name = "txtPJeinheiten"
        Me.txtPJeinheiten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJeinheiten.Size = New System.Drawing.Size(31, 20)
        Me.txtPJeinheiten.TabIndex = 0
        Me.txtPJeinheiten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance354.TextVAlignAsString = "Middle"
        Me.lblPJeinheiten2.Appearance = Appearance354
        Me.lblPJeinheiten2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJeinheiten2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJeinheiten2.Location = New System.Drawing.Point(213, 16)
        Me.lblPJeinheiten2.Name = "lblPJeinheiten2"
        Me.lblPJeinheiten2.Size = New System.Drawing.Size(57, 20)
        Me.lblPJeinheiten2.TabIndex = 70
        Me.lblPJeinheiten2.Text = "Einheiten"
        Appearance356.TextVAlignAsString = "Middle"
        Me.lblPJtiefgarage.Appearance = Appearance356
        Me.lblPJtiefgarage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJtiefgarage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJtiefgarage.Location = New System.Drawing.Point(75, 66)
        Me.lblPJtiefgarage.Name = "lblPJtiefgarage"
        Me.lblPJtiefgarage.Size = New System.Drawing.Size(64, 20)
        Me.lblPJtiefgarage.TabIndex = 67
        Me.lblPJtiefgarage.Text = "Parken"
        Me.txtPJtiefgarage.AutoSize = False
        Me.txtPJtiefgarage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJtiefgarage.Location = New System.Drawing.Point(176, 66)
        Me.txtPJtiefgarage.MaskInput = "nnn"
        Me.txtPJtiefgarage.Name = "txtPJtiefgarage"
        Me.txtPJtiefgarage.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJtiefgarage.Size = New System.Drawing.Size(31, 20)
        Me.txtPJtiefgarage.TabIndex = 4
        Me.txtPJtiefgarage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance357.TextVAlignAsString = "Middle"
        Me.lblPJabstellplaetze.Appearance = Appearance357
        Me.lblPJabstellplaetze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJabstellplaetze.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJabstellplaetze.Location = New System.Drawing.Point(317, 66)
        Me.lblPJabstellplaetze.Name = "lblPJabstellplaetze"
        Me.lblPJabstellplaetze.Size = New System.Drawing.Size(76, 20)
        Me.lblPJabstellplaetze.TabIndex = 69
        Me.lblPJabstellplaetze.Text = "Abstellplätze"
        Me.txtPJabstellplaetze.AutoSize = False
        Me.txtPJabstellplaetze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJabstellplaetze.Location = New System.Drawing.Point(281, 66)
        Me.txtPJabstellplaetze.MaskInput = "nnn"
        Me.txtPJabstellplaetze.Name = "txtPJabstellplaetze"
        Me.txtPJabstellplaetze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJabstellplaetze.Size = New System.Drawing.Size(31, 20)
        Me.txtPJabstellplaetze.TabIndex = 5
        Me.txtPJabstellplaetze.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance358.TextVAlignAsString = "Middle"
        Me.lblPJparkplaetze.Appearance = Appearance358
        Me.lblPJparkplaetze.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJparkplaetze.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJparkplaetze.Location = New System.Drawing.Point(452, 66)
        Me.lblPJparkplaetze.Name = "lblPJparkplaetze"
        Me.lblPJparkplaetze.Size = New System.Drawing.Size(54, 20)
        Me.lblPJparkplaetze.TabIndex = 66
        Me.lblPJparkplaetze.Text = "Carports"
        Me.lblPJparkplaetze.Visible = False
        Me.txtPJparkplaetze.AutoSize = False
        Me.txtPJparkplaetze.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJparkplaetze.Location = New System.Drawing.Point(418, 66)
        Me.txtPJparkplaetze.MaskInput = "nnn"
        Me.txtPJparkplaetze.Name = "txtPJparkplaetze"
        Me.txtPJparkplaetze.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJparkplaetze.Size = New System.Drawing.Size(31, 20)
        Me.txtPJparkplaetze.TabIndex = 6
        Me.txtPJparkplaetze.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJparkplaetze.Visible = False
        Me.TabPage2.Controls.Add(Me.UltraLabel71)
        Me.TabPage2.Controls.Add(Me.UltraLabel72)
        Me.TabPage2.Controls.Add(Me.txtXXXurzunnf)
        Me.TabPage2.Controls.Add(Me.UltraLabel70)
        Me.TabPage2.Controls.Add(Me.UltraLabel69)
        Me.TabPage2.Controls.Add(Me.txtXXXwandflächen)
        Me.TabPage2.Controls.Add(Me.UltraLabel65)
        Me.TabPage2.Controls.Add(Me.UltraLabel68)
        Me.TabPage2.Controls.Add(Me.txtXXXbauflächenzahl)
        Me.TabPage2.Controls.Add(Me.UltraLabel67)
        Me.TabPage2.Controls.Add(Me.UltraLabel66)
        Me.TabPage2.Controls.Add(Me.lblPJgrundbuchsanteile2)
        Me.TabPage2.Controls.Add(Me.lblPJgrundbuchsanteile)
        Me.TabPage2.Controls.Add(Me.txtPJgrundbuchsanteile)
        Me.TabPage2.Controls.Add(Me.UltraLabel33)
        Me.TabPage2.Controls.Add(Me.UltraLabel32)
        Me.TabPage2.Controls.Add(Me.UltraLabel31)
        Me.TabPage2.Controls.Add(Me.UltraLabel30)
        Me.TabPage2.Controls.Add(Me.UltraLabel29)
        Me.TabPage2.Controls.Add(Me.UltraLabel28)
        Me.TabPage2.Controls.Add(Me.NFLges)
        Me.TabPage2.Controls.Add(Me.NFL2)
        Me.TabPage2.Controls.Add(Me.NFL5)
        Me.TabPage2.Controls.Add(Me.NFL3)
        Me.TabPage2.Controls.Add(Me.NFL4)
        Me.TabPage2.Controls.Add(Me.NFL1)
        Me.TabPage2.Controls.Add(Me.UltraLabel27)
        Me.TabPage2.Controls.Add(Me.UltraLabel26)
        Me.TabPage2.Controls.Add(Me.UltraLabel25)
        Me.TabPage2.Controls.Add(Me.UltraLabel24)
        Me.TabPage2.Controls.Add(Me.UltraLabel23)
        Me.TabPage2.Controls.Add(Me.UltraLabel22)
        Me.TabPage2.Controls.Add(Me.UltraLabel21)
        Me.TabPage2.Controls.Add(Me.lblPJgrundflaechenetto)
        Me.TabPage2.Controls.Add(Me.txtPJgrundflaechenetto)
        Me.TabPage2.Controls.Add(Me.txtPJbrugeschflUG)
        Me.TabPage2.Controls.Add(Me.UltraLabel20)
        Me.TabPage2.Controls.Add(Me.UltraLabel19)
        Me.TabPage2.Controls.Add(Me.UltraLabel13)
        Me.TabPage2.Controls.Add(Me.UltraLabel11)
        Me.TabPage2.Controls.Add(Me.UltraLabel3)
        Me.TabPage2.Controls.Add(Me.UltraLabel2)
        Me.TabPage2.Controls.Add(Me.UltraLabel1)
        Me.TabPage2.Controls.Add(Me.lblPJgrundflaeche)
        Me.TabPage2.Controls.Add(Me.txtPJgrundflaeche)
        Me.TabPage2.Controls.Add(Me.lblPJbrugeschfl)
        Me.TabPage2.Controls.Add(Me.txtPJbrugeschfl)
        Me.TabPage2.Controls.Add(Me.lblPJkubatur)
        Me.TabPage2.Controls.Add(Me.txtPJkubatur)
        Me.TabPage2.Controls.Add(Me.lblPJnutzwerte)
        Me.TabPage2.Controls.Add(Me.txtPJnutzwerte)
        Me.TabPage2.Controls.Add(Me.lblPJbebauteflaeche)
        Me.TabPage2.Controls.Add(Me.txtPJbebauteflaeche)
        Me.TabPage2.Controls.Add(Me.lblPJbaunutzungsziffer)
        Me.TabPage2.Controls.Add(Me.txtPJbaunutzungsziffer)
        Me.TabPage2.Controls.Add(Me.lblPJbaumassezahl)
        Me.TabPage2.Controls.Add(Me.txtPJbaumassezahl)
        Me.TabPage2.Controls.Add(Me.txtPJwandfaktor)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        Appearance400.TextVAlignAsString = "Middle"
        Me.UltraLabel71.Appearance = Appearance400
        Me.UltraLabel71.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel71.Location = New System.Drawing.Point(584, 311)
        Me.UltraLabel71.Name = "UltraLabel71"
        Me.UltraLabel71.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel71.TabIndex = 88
        Me.UltraLabel71.Text = "= UR / VFL"
        Appearance401.TextVAlignAsString = "Middle"
        Me.UltraLabel72.Appearance = Appearance401
        Me.UltraLabel72.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel72.Location = New System.Drawing.Point(348, 311)
        Me.UltraLabel72.Name = "UltraLabel72"
        Me.UltraLabel72.Size = New System.Drawing.Size(155, 20)
        Me.UltraLabel72.TabIndex = 87
        Me.UltraLabel72.Text = "Verhältnis UR / VFL"
        Me.txtXXXurzunnf.AutoSize = False
        Me.txtXXXurzunnf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtXXXurzunnf.Location = New System.Drawing.Point(505, 311)
        Me.txtXXXurzunnf.MaskInput = "nnn.nn"
        Me.txtXXXurzunnf.Name = "txtXXXurzunnf"
        Me.txtXXXurzunnf.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtXXXurzunnf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtXXXurzunnf.Size = New System.Drawing.Size(72, 20)
        Me.txtXXXurzunnf.TabIndex = 15
        Me.txtXXXurzunnf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance402.TextVAlignAsString = "Middle"
        Me.UltraLabel70.Appearance = Appearance402
        Me.UltraLabel70.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel70.Location = New System.Drawing.Point(584, 285)
        Me.UltraLabel70.Name = "UltraLabel70"
        Me.UltraLabel70.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel70.TabIndex = 85
        Me.UltraLabel70.Text = "m²"
        Appearance403.TextVAlignAsString = "Middle"
        Me.UltraLabel69.Appearance = Appearance403
        Me.UltraLabel69.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel69.Location = New System.Drawing.Point(348, 285)
        Me.UltraLabel69.Name = "UltraLabel69"
        Me.UltraLabel69.Size = New System.Drawing.Size(155, 20)
        Me.UltraLabel69.TabIndex = 84
        Me.UltraLabel69.Text = "Nebenflächen (BGF - VFL)"
        Me.txtXXXwandflächen.AutoSize = False
        Me.txtXXXwandflächen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtXXXwandflächen.Location = New System.Drawing.Point(505, 285)
        Me.txtXXXwandflächen.MaskInput = "n,nnn.nn"
        Me.txtXXXwandflächen.Name = "txtXXXwandflächen"
        Me.txtXXXwandflächen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtXXXwandflächen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtXXXwandflächen.Size = New System.Drawing.Size(72, 20)
        Me.txtXXXwandflächen.TabIndex = 13
        Me.txtXXXwandflächen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance404.TextVAlignAsString = "Middle"
        Me.UltraLabel65.Appearance = Appearance404
        Me.UltraLabel65.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel65.Location = New System.Drawing.Point(584, 120)
        Me.UltraLabel65.Name = "UltraLabel65"
        Me.UltraLabel65.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel65.TabIndex = 82
        Me.UltraLabel65.Text = "= ÜBF / NGF * 100"
        Appearance405.TextVAlignAsString = "Middle"
        Me.UltraLabel68.Appearance = Appearance405
        Me.UltraLabel68.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel68.Location = New System.Drawing.Point(348, 120)
        Me.UltraLabel68.Name = "UltraLabel68"
        Me.UltraLabel68.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel68.TabIndex = 81
        Me.UltraLabel68.Text = "Bauflächenzahl (BFZ)"
        Me.txtXXXbauflächenzahl.AutoSize = False
        Me.txtXXXbauflächenzahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtXXXbauflächenzahl.Location = New System.Drawing.Point(505, 120)
        Me.txtXXXbauflächenzahl.MaskInput = "n,nnn.nn"
        Me.txtXXXbauflächenzahl.Name = "txtXXXbauflächenzahl"
        Me.txtXXXbauflächenzahl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtXXXbauflächenzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtXXXbauflächenzahl.Size = New System.Drawing.Size(72, 20)
        Me.txtXXXbauflächenzahl.TabIndex = 11
        Me.txtXXXbauflächenzahl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance406.TextVAlignAsString = "Middle"
        Me.UltraLabel67.Appearance = Appearance406
        Me.UltraLabel67.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel67.Location = New System.Drawing.Point(584, 146)
        Me.UltraLabel67.Name = "UltraLabel67"
        Me.UltraLabel67.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel67.TabIndex = 79
        Me.UltraLabel67.Text = "= UR / NGF * 100"
        Appearance407.TextVAlignAsString = "Middle"
        Me.UltraLabel66.Appearance = Appearance407
        Me.UltraLabel66.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel66.Location = New System.Drawing.Point(584, 68)
        Me.UltraLabel66.Name = "UltraLabel66"
        Me.UltraLabel66.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel66.TabIndex = 78
        Me.UltraLabel66.Text = "= BGF / NGF * 100"
        Appearance408.TextVAlignAsString = "Middle"
        Me.lblPJgrundbuchsanteile2.Appearance = Appearance408
        Me.lblPJgrundbuchsanteile2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJgrundbuchsanteile2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJgrundbuchsanteile2.Location = New System.Drawing.Point(303, 361)
        Me.lblPJgrundbuchsanteile2.Name = "lblPJgrundbuchsanteile2"
        Me.lblPJgrundbuchsanteile2.Size = New System.Drawing.Size(25, 20)
        Me.lblPJgrundbuchsanteile2.TabIndex = 77
        Me.lblPJgrundbuchsanteile2.Text = "stel"
        Appearance409.TextVAlignAsString = "Middle"
        Me.lblPJgrundbuchsanteile.Appearance = Appearance409
        Me.lblPJgrundbuchsanteile.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJgrundbuchsanteile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJgrundbuchsanteile.Location = New System.Drawing.Point(9, 359)
        Me.lblPJgrundbuchsanteile.Name = "lblPJgrundbuchsanteile"
        Me.lblPJgrundbuchsanteile.Size = New System.Drawing.Size(183, 20)
        Me.lblPJgrundbuchsanteile.TabIndex = 76
        Me.lblPJgrundbuchsanteile.Text = "Basis für Miteigentumsanteile"
        Me.txtPJgrundbuchsanteile.AutoSize = False
        Me.txtPJgrundbuchsanteile.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJgrundbuchsanteile.Location = New System.Drawing.Point(222, 359)
        Me.txtPJgrundbuchsanteile.MaskInput = "nnn,nnn"
        Me.txtPJgrundbuchsanteile.Name = "txtPJgrundbuchsanteile"
        Me.txtPJgrundbuchsanteile.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJgrundbuchsanteile.Size = New System.Drawing.Size(78, 20)
        Me.txtPJgrundbuchsanteile.TabIndex = 7
        Me.txtPJgrundbuchsanteile.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance410.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance410
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(303, 285)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel33.TabIndex = 74
        Me.UltraLabel33.Text = "m²"
        Appearance411.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance411
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(672, 382)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel32.TabIndex = 73
        Me.UltraLabel32.Text = "m²"
        Me.UltraLabel32.Visible = False
        Appearance412.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance412
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(303, 259)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel31.TabIndex = 72
        Me.UltraLabel31.Text = "m²"
        Appearance413.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance413
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(673, 207)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel30.TabIndex = 71
        Me.UltraLabel30.Text = "m²"
        Me.UltraLabel30.Visible = False
        Appearance414.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance414
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(303, 233)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel29.TabIndex = 70
        Me.UltraLabel29.Text = "m²"
        Appearance415.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance415
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(303, 207)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel28.TabIndex = 69
        Me.UltraLabel28.Text = "m²"
        Me.NFLges.AutoSize = False
        Me.NFLges.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFLges.Location = New System.Drawing.Point(222, 285)
        Me.NFLges.MaskInput = "nn,nnn.nn"
        Me.NFLges.Name = "NFLges"
        Me.NFLges.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFLges.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFLges.Size = New System.Drawing.Size(78, 20)
        Me.NFLges.TabIndex = 68
        Me.NFLges.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NFL2.AutoSize = False
        Me.NFL2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFL2.Location = New System.Drawing.Point(601, 382)
        Me.NFL2.MaskInput = "nn,nnn.nn"
        Me.NFL2.Name = "NFL2"
        Me.NFL2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFL2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFL2.Size = New System.Drawing.Size(68, 20)
        Me.NFL2.TabIndex = 67
        Me.NFL2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NFL2.Visible = False
        Me.NFL5.AutoSize = False
        Me.NFL5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFL5.Location = New System.Drawing.Point(222, 259)
        Me.NFL5.MaskInput = "nn,nnn.nn"
        Me.NFL5.Name = "NFL5"
        Me.NFL5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFL5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFL5.Size = New System.Drawing.Size(78, 20)
        Me.NFL5.TabIndex = 66
        Me.NFL5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NFL3.AutoSize = False
        Me.NFL3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFL3.Location = New System.Drawing.Point(589, 207)
        Me.NFL3.MaskInput = "nn,nnn.nn"
        Me.NFL3.Name = "NFL3"
        Me.NFL3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFL3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFL3.Size = New System.Drawing.Size(78, 20)
        Me.NFL3.TabIndex = 65
        Me.NFL3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NFL3.Visible = False
        Me.NFL4.AutoSize = False
        Me.NFL4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFL4.Location = New System.Drawing.Point(222, 233)
        Me.NFL4.MaskInput = "nn,nnn.nn"
        Me.NFL4.Name = "NFL4"
        Me.NFL4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFL4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFL4.Size = New System.Drawing.Size(78, 20)
        Me.NFL4.TabIndex = 64
        Me.NFL4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NFL1.AutoSize = False
        Me.NFL1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.NFL1.Location = New System.Drawing.Point(222, 207)
        Me.NFL1.MaskInput = "nn,nnn.nn"
        Me.NFL1.Name = "NFL1"
        Me.NFL1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.NFL1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NFL1.Size = New System.Drawing.Size(78, 20)
        Me.NFL1.TabIndex = 63
        Me.NFL1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance416.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance416
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 285)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(183, 20)
        Me.UltraLabel27.TabIndex = 62
        Me.UltraLabel27.Text = "Verkaufsfläche Gesamt (VFL)"
        Appearance417.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance417
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(471, 382)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel26.TabIndex = 61
        Me.UltraLabel26.Text = "Nettonutzfläche AP"
        Me.UltraLabel26.Visible = False
        Appearance418.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance418
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(9, 259)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 60
        Me.UltraLabel25.Text = "Verkaufsfläche Sonst."
        Appearance432.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance432
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(376, 207)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel24.TabIndex = 59
        Me.UltraLabel24.Text = "Nettonutzfläche Geschäft"
        Me.UltraLabel24.Visible = False
        Appearance419.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance419
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 233)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel23.TabIndex = 58
        Me.UltraLabel23.Text = "Verkaufsfläche Gewerbe"
        Appearance420.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance420
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(9, 207)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel22.TabIndex = 57
        Me.UltraLabel22.Text = "Verkaufsfläche Wohnen"
        Appearance421.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance421
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(303, 42)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel21.TabIndex = 56
        Me.UltraLabel21.Text = "m²"
        Appearance422.TextVAlignAsString = "Middle"
        Me.lblPJgrundflaechenetto.Appearance = Appearance422
        Me.lblPJgrundflaechenetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJgrundflaechenetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJgrundflaechenetto.Location = New System.Drawing.Point(10, 42)
        Me.lblPJgrundflaechenetto.Name = "lblPJgrundflaechenetto"
        Me.lblPJgrundflaechenetto.Size = New System.Drawing.Size(182, 20)
        Me.lblPJgrundflaechenetto.TabIndex = 55
        Me.lblPJgrundflaechenetto.Text = "Grundstücksfläche netto (NGF)"
        Me.txtPJgrundflaechenetto.AutoSize = False
        Me.txtPJgrundflaechenetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJgrundflaechenetto.Location = New System.Drawing.Point(222, 42)
        Me.txtPJgrundflaechenetto.MaskInput = "nnn,nnn.nn"
        Me.txtPJgrundflaechenetto.Name = "txtPJgrundflaechenetto"
        Me.txtPJgrundflaechenetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtPJgrundflaechenetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJgrundflaechenetto.Size = New System.Drawing.Size(78, 20)
        Me.txtPJgrundflaechenetto.TabIndex = 2
        Me.txtPJgrundflaechenetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJbrugeschflUG.AutoSize = False
        Me.txtPJbrugeschflUG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJbrugeschflUG.Location = New System.Drawing.Point(222, 94)
        Me.txtPJbrugeschflUG.MaskInput = "nnn,nnn.nn"
        Me.txtPJbrugeschflUG.Name = "txtPJbrugeschflUG"
        Me.txtPJbrugeschflUG.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtPJbrugeschflUG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJbrugeschflUG.Size = New System.Drawing.Size(78, 20)
        Me.txtPJbrugeschflUG.TabIndex = 4
        Me.txtPJbrugeschflUG.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance423.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance423
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(303, 94)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel20.TabIndex = 52
        Me.UltraLabel20.Text = "m²"
        Appearance424.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance424
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(8, 94)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(192, 20)
        Me.UltraLabel19.TabIndex = 51
        Me.UltraLabel19.Text = "Brutto-Geschossfläche UG/TG"
        Appearance425.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance425
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(675, 285)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel13.TabIndex = 50
        Me.UltraLabel13.Text = "%"
        Appearance426.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance426
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(303, 120)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel11.TabIndex = 48
        Me.UltraLabel11.Text = "m²"
        Appearance427.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance427
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(303, 146)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel3.TabIndex = 40
        Me.UltraLabel3.Text = "m³"
        Appearance428.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance428
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(303, 68)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel2.TabIndex = 39
        Me.UltraLabel2.Text = "m²"
        Appearance429.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance429
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
    End Sub

End Class
