' Shows a document-generation selection panel for one project in a modal window. When the window
' closes, it copies the panel's chosen values into this object's public fields so the caller can
' read them.
Imports VELLENIA

Public Class DOKVL_select_show
    Public xListe As String
    Public xDatei As String
    Public xBaulos As String
    Public xArt As String
    Public xSelect As String
    Public xEinheit As String
    Public xZimmer As Decimal
    Public xPrint As String
    Public xPrinter As String
    Public xCopies As Long
    Public xEXPdoc As DataTable
    Public xEXPdir As String
    Public xEXPname As String
    Public xPortal As Boolean
    Public xDeckblatt As String
    Public xPelvetor As String
    Public Sub New(ByVal nProjektnr As Long)
        ' The key-less FormWindow constructor is used, so no geometry is saved for this window and
        ' the F1 to F12 shortcuts in FormWindow stay inactive, because both depend on a non-empty
        ' key.
        Dim FormBase As New FormWindow
        Dim EW1 As New DOKVL_select
        EW1.DOKVL_select_show(Nothing, Nothing, nProjektnr)
        FormBase.Controls.Add(EW1)
        Call CalcWindowPos(FormBase.Height, FormBase.Width)
        ' The window opens at the position held in the globals gMousePosX and gMousePosY.
        FormBase.Top = gMousePosY
        FormBase.Left = gMousePosX
        FormBase.Text = "  Dokumente für Einheiten generieren "
        ' ShowDialog blocks until the window closes, so the values copied below are the panel's
        ' final state.
        FormBase.ShowDialog()
        xListe = EW1.xListe
        xDatei = EW1.xDatei
        xBaulos = EW1.xBaulos
        xArt = EW1.xArt
        xSelect = EW1.xSelect
        xEinheit = EW1.xEinheit
        xZimmer = EW1.xZimmer
        xPrint = EW1.xPrint
        xPrinter = EW1.xPrinter
        xCopies = EW1.xCopies
        xPortal = EW1.xPortal
        xEXPdoc = EW1.xEXPdoc
        xEXPdir = EW1.xEXPdir
        xEXPname = EW1.xEXPname
        xDeckblatt = EW1.xDeckblatt
        xPelvetor = EW1.xPelvetor
        ' The form is disposed only after the copy, since every value is read from the panel
        ' hosted inside it.
        FormBase.Dispose()
    End Sub
End Class
