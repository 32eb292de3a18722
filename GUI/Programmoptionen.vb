' Declares the control fields of an options form that inherits from Programmoptionen_Basis:
' Infragistics combo, numeric and text editors with their labels, a tab control with its pages,
' header and bottom group boxes, a picture box and one button. Every control field is Friend
' WithEvents, so code in the same assembly can reach it, and a method in this class that names the
' field in a Handles clause is attached to whatever control the field holds at the time. A private
' container and a private string field are the only other state.
Imports GBO
Imports VELLENIA
Imports GBL

Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis

    ''' <summary>
    ''' Container for non-visual components that should be disposed together with the form; like
    ''' every reference field here it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' With WithEvents, assigning a new control to this field detaches Handles-clause handlers from
    ''' the old control and attaches them to the new one, and setting it to Nothing detaches them;
    ''' the same holds for every WithEvents field below.
    ''' </summary>
    Friend WithEvents SY1z1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel199 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel200 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' UltraNumericEditor holds a numeric value rather than free text, so code reading SY8z1 or
    ''' SY8z2 gets a number instead of parsing a string as it would for the UltraTextEditor fields.
    ''' </summary>
    Friend WithEvents SY8z1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel201 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel202 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SY8z2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents KM9x6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel198 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VK6M1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel195 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2x5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel190 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2x6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel182 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC3x6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel186 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC1x4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel187 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC1x5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel185 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC1x6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC3x5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel189 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC3x4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC3x3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents PC3x2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel188 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC3x1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' Tabbed container whose pages are UltraTabPageControl instances; the shared controls page
    ''' declared next holds controls that appear on every tab rather than on one page.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' Page control that hosts the contents of a single tab, here including the UltraGroupBox20
    ''' group.
    ''' </summary>
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox20 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel184 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC1x2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC1x1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel183 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel191 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2z1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel192 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC1z1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC1x3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel193 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel194 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2x4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC2x3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel196 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2x2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel197 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PC2x1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PC1z2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' Despite its name, TabPage1 is an UltraTabPageControl like UltraTabPageControl19, not a
    ''' Windows Forms TabPage.
    ''' </summary>
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents VK2x6 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents VK2x5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel179 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SY2x4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KM1z2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel181 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KM1z1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel180 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Plain Windows Forms PictureBox, the only control field here that is not an Infragistics
    ''' type.
    ''' </summary>
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KM5x6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel178 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The only button field; a click reaches this class only through a Handles clause on
    ''' cmdERbezahltBerechnen or an AddHandler call.
    ''' </summary>
    Friend WithEvents cmdERbezahltBerechnen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents KM1x6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel146 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox

#Region "Declarations"
    ''' <summary>
    ''' Starts as Nothing, so any code reading gSec before it is assigned must handle the Nothing
    ''' case.
    ''' </summary>
    Private gSec As String
    'Datenschnittstellen

#End Region

End Class
