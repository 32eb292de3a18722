<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a method with a Handles clause naming the
    ''' field stays attached to whichever instance the field holds. Assigning a new instance moves
    ''' the handlers to it, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents UltraLabel69 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel74 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel61 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel58 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The check editors fall into three numbered runs: gADI11 to gADI15, gADI21 to gADI25 and
    ''' gADI41 to gADI45. Each holds its own checked state, and nothing declared here ties one box
    ''' to another, so any rule between them must be kept by the code that reads or sets them.
    ''' </summary>
    Friend WithEvents gADI25 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gADI24 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gADI23 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel75 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI22 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel76 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI21 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents gADI15 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' gADIf04 and gADIf09 exist only in the g series; no wADIf04 or wADIf09 fields are declared.
    ''' Code that handles the two series in parallel must therefore skip these numbers on the w
    ''' side.
    ''' </summary>
    Friend WithEvents gADIf04 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel53 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblgADIf03 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel60 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel62 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel63 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI45 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel70 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI44 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel71 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI43 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel72 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI42 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel73 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI41 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblgART4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI14 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblgART3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI13 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel84 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI12 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel85 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADI11 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' gADIbem is a text editor that stands outside the numbered f series, so code looping over
    ''' f-numbered fields will not reach it.
    ''' </summary>
    Friend WithEvents gADIbem As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These two are combo editors, while the other f-numbered fields are text editors. Text gives
    ''' the displayed entry and Value gives the item's underlying value, and these can differ.
    ''' </summary>
    Friend WithEvents wADIf03 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents gADIf03 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Each f10x editor has a label named lbl plus its own name, but that link lives only in the
    ''' names. Neither field refers to the other, so renaming an editor leaves its label's name
    ''' unchanged.
    ''' </summary>
    Friend WithEvents wADIf10x As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents gADIf10x As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblwADIf10x As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblgADIf10x As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraTabPageControl1 is one page of a tab control, and controls placed on it are visible
    ''' only while that page is the selected tab.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents gADIf09 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel59 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADIf08 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel49 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADIf07 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel51 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADIf02 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel54 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents gADIf01 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel57 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' wADIf05 and wADIf06 exist only in the w series, with no gADIf05 or gADIf06 declared. This
    ''' mirrors the g-only f04 and f09, so the two series line up only at f01, f02, f03, f07, f08
    ''' and f10x.
    ''' </summary>
    Friend WithEvents wADIf06 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents wADIf05 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents wADIf08 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel47 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents wADIf07 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel45 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents wADIf02 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents wADIf01 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel

#Region "Datenfelder uebergeordnet"

#Region "Variable"

    ''' <summary>
    ''' Two separate fields of the same type keep the w and g data as distinct instances. Both are
    ''' Nothing until assigned, so any member access before that throws a NullReferenceException.
    ''' </summary>
    Private rADIw As GBO.AD_INT ' Neuer Record
    ''' <summary>
    ''' Both record fields are Private, so only code in this class, including its other partial
    ''' parts, can read or replace them.
    ''' </summary>
    Private rADIg As GBO.AD_INT ' Neuer Record


    ''' <summary>
    ''' Both flags start as False when the control is created. They are set independently of each
    ''' other.
    ''' </summary>
    Private xWohnen As Boolean ' true, wenn Mauszeiger im Controls 
    ''' <summary>
    ''' Neither flag is reset by anything declared here. Once one is set to True, it stays True
    ''' until code assigns it again.
    ''' </summary>
    Private xGewerbe As Boolean ' true, wenn Mauszeiger im Controls 

#End Region

#End Region

End Class
