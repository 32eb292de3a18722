Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents ListView As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents context As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_FREE As System.Windows.Forms.MenuItem
	Friend WithEvents cmdLogoffAll As System.Windows.Forms.Button
	Friend WithEvents cmdExit As System.Windows.Forms.Button

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents Label1 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.ListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.context = New System.Windows.Forms.ContextMenu()
        Me.cmd_FREE = New System.Windows.Forms.MenuItem()
        Me.cmdLogoffAll = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtXXXfirma = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.txtXXXfirma,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ListView
        '
        Me.ListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
                    Or System.Windows.Forms.AnchorStyles.Bottom)  _
                    Or System.Windows.Forms.AnchorStyles.Left)  _
                    Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView.ContextMenu = Me.context
        Me.ListView.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ListView.FullRowSelect = true
        Me.ListView.GridLines = true
        Me.ListView.Location = New System.Drawing.Point(8, 40)
        Me.ListView.Name = "ListView"
        Me.ListView.Size = New System.Drawing.Size(725, 618)
        Me.ListView.TabIndex = 0
        Me.ListView.UseCompatibleStateImageBehavior = false
        Me.ListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Benutzer"
        Me.ColumnHeader1.Width = 222
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Logon-Info"
        Me.ColumnHeader2.Width = 497
        '
        'context
        '
        Me.context.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_FREE})
        '
        'cmd_FREE
        '
        Me.cmd_FREE.Index = 0
        Me.cmd_FREE.Text = "Benutzer freigeben"
        '
        'cmdLogoffAll
        '
        Me.cmdLogoffAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmdLogoffAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdLogoffAll.Location = New System.Drawing.Point(469, 674)
        Me.cmdLogoffAll.Name = "cmdLogoffAll"
        Me.cmdLogoffAll.Size = New System.Drawing.Size(168, 24)
        Me.cmdLogoffAll.TabIndex = 1
        Me.cmdLogoffAll.Text = "Alle Benutzer abmelden"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdExit.Location = New System.Drawing.Point(653, 674)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 24)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Beenden"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Firma"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtXXXfirma
        '
        Me.txtXXXfirma.DisplayMember = "Bezeichnung"
        Me.txtXXXfirma.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXfirma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtXXXfirma.Location = New System.Drawing.Point(82, 13)
        Me.txtXXXfirma.MaxDropDownItems = 20
        Me.txtXXXfirma.Name = "txtXXXfirma"
        Me.txtXXXfirma.Size = New System.Drawing.Size(242, 22)
        Me.txtXXXfirma.TabIndex = 6
        Me.txtXXXfirma.ValueMember = "Firma"
        '
        'Form
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(741, 712)
        Me.Controls.Add(Me.txtXXXfirma)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdLogoffAll)
        Me.Controls.Add(Me.ListView)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pelvetor - Aktive Benutzer"
        CType(Me.txtXXXfirma,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents txtXXXfirma As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
