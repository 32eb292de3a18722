' A Windows Forms user control that declares the Infragistics tab, text, numeric, combo, check,
' button, label and group-box controls it shows, and keeps one GBO.PROJEKT and one GBO.WWW
' instance for its lifetime. Construction first creates those two objects through field
' initializers and then builds the controls through InitializeComponent. Disposal releases the
' component container before handing off to the base control.
Imports VELLENIA

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Field initializers run after the base UserControl constructor and before the body of New, so
    ''' both objects already exist when InitializeComponent runs. Each control instance gets its own
    ''' pair.
    ''' </summary>
    Dim rPJ As New GBO.PROJEKT
    Dim rWWp As New GBO.WWW

    ''' <summary>
    ''' InitializeComponent has to come first: until it assigns the WithEvents fields below they are
    ''' Nothing, and any code touching a control would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for an explicit Dispose call and False when called from the finalizer,
    ''' where managed objects must not be touched, so the component container is released only in
    ''' the first case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when no container-owned component was created, hence the
            ' check before disposing it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the control's window handle and child controls are
        ' released whichever way Dispose was reached.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Assigning a control to a WithEvents field attaches any Handles-clause handlers for it and
    ''' detaches them from the previous object. Friend scope lets other code in the assembly reach
    ''' each control directly.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtWWlink2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWlink1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWbes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWtext4a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWtext3a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdWWtext2a As Infragistics.Win.Misc.UltraButton
    Friend WithEvents boxIndiv2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPvkMODbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPvkMODbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPvkMODnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPvkMODnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPtgsuv As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' txtTOPtgsuv is a check editor despite its txt prefix, so it carries a checked state, not
    ''' text.
    ''' </summary>
    Friend WithEvents txtTOPtgsuv As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkWWindivPicture As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtWWtext2a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdBoxIndiv2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents boxIndiv As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtWWtext5a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWWindiv6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv6 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWWindiv5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv5 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWWindiv4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv4 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWWindiv3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv3 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWWindiv2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWWindiv1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWWindiv1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblPJwcd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabPagePortal As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents dspTOPbalkon As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents dspTOPvkISTbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWWsorta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWvktopz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' txtWWvktop is a combo editor, not a text editor, despite its prefix.
    ''' </summary>
    Friend WithEvents txtWWvktop As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPeinheitenart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dspTOPgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPzimmer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPloggia As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPgarten As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dspTOPkeller As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' The identifier contains a non-ASCII letter, which Visual Basic accepts. The source file's
    ''' encoding has to preserve it, or the name will no longer match the places that use it.
    ''' </summary>
    Friend WithEvents dspTOPwohnfläche As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel

End Class
