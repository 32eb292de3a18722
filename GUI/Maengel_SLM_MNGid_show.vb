' Lets the user pick a defect for one GF number through a modal dialog, all inside the
' constructor. It loads the GFALL_MG entries filtered on GFMgfnummer, puts each GFMmangelid into a
' keyed one-column DataTable, and passes that table with the start value to a Maengel_SLM_MNGid
' control hosted in a FormWindow. Once the window closes, the control's result fields are copied
' to the public Erg fields for the caller.
Imports GBO.Maengel
Imports GBO.MNGextension
Imports VELLENIA
Imports GBO

Public Class Maengel_SLM_MNGid_show
    Private xAnfang, xGFnummer As Int64

    Private dtMNG As New DataTable
    Private dtKeys(0) As DataColumn
    Private x1 As Int64

    ' Local Declaration for result variables
    Public ErgMNGid As Long
    Public ErgMNGbeschreibung As String
    Public ErgMNGdt As DataTable
    Public ErgButton, ErgMNGEinheitennr As String

    Sub New(ByVal nAnfang As Long, ByVal nGFnummer As Long)
        Dim nFormWindow As FormWindow
        Dim dlg As Maengel_SLM_MNGid
        Dim nMNGlisten As GBO.GFALL_MGListe

        xAnfang = nAnfang
        xGFnummer = nGFnummer

        dtMNG.Columns.Add("Id", GetType(System.Int64))
        dtKeys(0) = dtMNG.Columns(0)
        ' With Id as primary key, a duplicate mangel id makes Rows.Add throw.
        dtMNG.PrimaryKey = dtKeys

        nMNGlisten = New GBO.GFALL_MGListe()
        nMNGlisten.Load_GFALL_MG_Liste("", "WHERE GFMgfnummer = " & xGFnummer)
        ' Fill the MNG ids into the data table
        For x1 = 1 To nMNGlisten.Count_GFALL_MG
            Dim nRow As DataRow
            nRow = dtMNG.NewRow()
            nRow("Id") = nMNGlisten.Get_GFALL_MG(x1).GFMmangelid
            dtMNG.Rows.Add(nRow)
        Next

        ' Show the Mangel selection box
        nFormWindow = New FormWindow()
        dlg = New Maengel_SLM_MNGid()

        dlg.Maengel_SLM_MNGid_show(xAnfang, "", xGFnummer, dtMNG)
        nFormWindow.Controls.Add(dlg)

        nFormWindow.Dock = System.Windows.Forms.DockStyle.Fill
        CalcWindowPos(nFormWindow.Height, nFormWindow.Width)
        ' A manual start position lets the Top and Left below take effect.
        nFormWindow.StartPosition = FormStartPosition.Manual
        nFormWindow.Top = gMousePosY
        nFormWindow.Left = gMousePosX

        nFormWindow.Text = "  Mangel auswählen"
        nFormWindow.ShowDialog()
        nFormWindow.Dispose()

        ' Result

        ErgMNGid = dlg.ErgMNGid
        ErgMNGbeschreibung = dlg.ErgMNGbeschreibung
        ErgMNGdt = dlg.ErgMNGdt
        ErgButton = dlg.ErgButton
        ErgMNGEinheitennr = dlg.ErgMNGeinheitennr


    End Sub

End Class 'Maengel_SLM_MNGid_show
