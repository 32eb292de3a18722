' Declares the field part of a partial UserControl. It holds Friend WithEvents fields for
' Infragistics labels, numeric, text, combo, date and check editors, buttons and tab pages. It
' also holds private state that the rest of the class reads and writes. The Imports bring
' namespaces into scope for this part: GBL.DBAccess, System.Web, CrystalDecisions, and several
' Vintasoft imaging, codec, PDF and transform namespaces. No field is given an initializer here,
' so each starts at its type default (False, 0 or Nothing) until other code assigns it.
Imports Infragistics.Win
Imports GBL.DBAccess
Imports System.Security.Principal
Imports System.Web
Imports CrystalDecisions.CrystalReports.Engine
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs.Decoders
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.Codecs.Readers.JpegXRManaged
Imports Vintasoft.Imaging.ImageProcessing.Transforms
Imports Vintasoft.Imaging.Pdf
Imports Vintasoft.Imaging.Utils


Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these control fields are declared WithEvents, any handler in the class with a
    ''' Handles clause for one of them attaches automatically to the control the field holds. If a
    ''' field is reassigned, such handlers are detached from the old control and attached to the new
    ''' one. Friend keeps the fields reachable from anywhere in the same assembly, not only from
    ''' this class.
    ''' </summary>
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The numeric, combo and date editors below hold values through the Infragistics editor API
    ''' rather than plain text. Reading them may need a cast or a null check, since an editor can
    ''' hold no value.
    ''' </summary>
    Friend WithEvents txtPJnabzvst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJmandantNEU As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblPJlaufzeitHBb As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJlaufzeitHbMon As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJnameMng As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJprojektnrMng As Infragistics.Win.UltraWinEditors.UltraNumericEditor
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
    Friend WithEvents txtWWtext4a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel101 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel107 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWtext5a As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblRGnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPROJEKT_USR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel100 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJfertigplan As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtPJbasvst As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel99 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJuegabeP5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJuegabe5 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtPJuegabeP4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJuegabe4 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblIS24DE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWvktopz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdWWtext1a As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWWtext2a As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel108 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' TabControl2 is declared alongside its page controls and a shared-controls page. Controls
    ''' placed on the shared page are shown on every tab of that control.
    ''' </summary>
    Friend WithEvents TabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel102 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWlink2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWWhnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' pBilder and pDokumente are two separate instances of the same GUI.Dokumente_Immoportale
    ''' control type. Each has its own state and its own events.
    ''' </summary>
    Friend WithEvents pBilder As GUI.Dokumente_Immoportale
    Friend WithEvents pDokumente As GUI.Dokumente_Immoportale
    Friend WithEvents UltraLabel104 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWlink1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWWlift As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWlift As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblPJsollzins As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJsollzins As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TabPagePortal As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtWWgeob As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWWgeol As Infragistics.Win.UltraWinEditors.UltraNumericEditor

#Region "Felder für Word und Excel"
    ''' <summary>
    ''' WordApp and WordDoc are typed as Object, so every member accessed on them is resolved only
    ''' at run time through late binding. A misspelled member or a wrong argument fails when the
    ''' call executes, not at compile time.
    ''' </summary>
    Private WordApp As Object, WordDoc As Object
    ''' <summary>
    ''' The Excel application, workbook and sheet fields are late-bound in the same way. They stay
    ''' Nothing until some code in the class assigns them.
    ''' </summary>
    Private ExcelApp As Object, ExcelBook As Object, ExcelSheet As Object
#End Region
#Region "Protected Variables"
    Private IstGeladen As Boolean
    Private gSec As String
    ''' <summary>
    ''' mRec starts as Nothing, so code reading it must run after it has been assigned or check for
    ''' Nothing first.
    ''' </summary>
    Private mRec As GBO.PROJEKT
    ''' <summary>
    ''' lProjektnr is a Long and defaults to 0 until assigned.
    ''' </summary>
    Private lProjektnr As Long
    'Variablen zum Nachladen der Datensätze Starten
    Private TabdataPJA As Boolean
    ''' <summary>
    ''' These Boolean flags, together with TabdataPJA, each start False. They can be tested and set
    ''' by other code in the class, so one tab's data can be tracked independently of the others.
    ''' </summary>
    Private TabdataDVL As Boolean
    Private TabdataWerte As Boolean
    Private TabdataWWW As Boolean
    Private TabdataBER As Boolean
    Private TabdataBL As Boolean
    Private TabdataPTL As Boolean

    ''' <summary>
    ''' GKsperre, ProjektFertiggestellt and LoadData are private Booleans that start False. Only
    ''' code inside this class can change them.
    ''' </summary>
    Private GKsperre As Boolean
    Private ProjektFertiggestellt As Boolean
    Private LoadData As Boolean
#End Region
End Class
