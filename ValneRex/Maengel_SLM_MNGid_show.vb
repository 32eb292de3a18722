''' <summary>
''' Lists the defect ids recorded for one case number, shows them in a modal, resizable window that
''' hosts a selection control, and copies the control's results into the public Erg fields. All of
''' this runs in the constructor, so callers read the Erg fields as soon as New returns. The window
''' size is loaded from VB application settings before showing and saved again after closing.
''' </summary>
Public Class Maengel_SLM_MNGid_show

    Private xAnfang As Long
    Private xGFnummer As Long

    Private dtMNG As New DataTable

    Private dtKeys(0) As DataColumn
    Private x1 As Long

    Public ErgMNGid As Long
    Public ErgMNGbeschreibung As String
    Public ErgMNGdt As DataTable
    Public ErgButton As String
    Public ErgMNGEinheitennr As String


    Sub New(ByVal nAnfang As Long, ByVal nGFnummer As Long)

        xAnfang = nAnfang
        xGFnummer = nGFnummer

        dtMNG.Columns.Add("Id", GetType(Long))
        dtKeys(0) = dtMNG.Columns.Item(0)
        ' Because Id is the primary key, a repeated defect id in the list makes Rows.Add throw.
        dtMNG.PrimaryKey = dtKeys

        Dim MNG As New GBO.GFALL_MGListe
        MNG.Load_GFALL_MG_Liste("", "WHERE GFMgfnummer = " & xGFnummer)
        Dim iZeilen As Long

        iZeilen = MNG.Count_GFALL_MG
        ' The list is read 1-based, from item 1 up to the count.
        For x1 = 1 To iZeilen
            Dim Anzeigezeile As DataRow
            Anzeigezeile = dtMNG.NewRow
            Anzeigezeile.Item("Id") = MNG.Get_GFALL_MG(x1).GFMmangelid
            dtMNG.Rows.Add(Anzeigezeile)
        Next

        Dim w As New FormWindow
        Dim uc As New Maengel_SLM_MNGid 'Dein Usercontrol

        Dim iH As Integer
        Dim iB As Integer

        Try
            iH = GetSetting("Pelvetor", "MNG_SLM", "Size.Height", 480)
            iB = GetSetting("Pelvetor", "MNG_SLM", "Size.Width", 640)

            ' Undersized saved values are reset, e.g. a stored 300 by 500 opens at 480 by 640; the
            ' Catch covers non-numeric stored values.
            If iH < 400 Then iH = 480
            If iB < 640 Then iB = 640
        Catch ex As Exception
            iH = 480
            iB = 640
        End Try

        w.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        w.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        w.Height = iH
        w.Width = iB

        w.Controls.Add(uc)

        uc.Maengel_SLM_MNGid_show(xAnfang, "", xGFnummer, dtMNG)

        uc.Dock = DockStyle.Fill

        VELLENIA.syFunktionen.CalcWindowPos(w.Height, w.Width)

        ' Manual start position makes Windows honour the Top and Left values set next.
        w.StartPosition = Windows.Forms.FormStartPosition.Manual
        w.Top = VELLENIA.syKonstanten.gMousePosY
        w.Left = VELLENIA.syKonstanten.gMousePosX
        w.Text = "  Mangel auswählen"
        w.ShowDialog()

        Try
            ' Saving runs after ShowDialog returns, so the next opening reuses the size the user
            ' left.
            SaveSetting("Pelvetor", "MNG_SLM", "Size.Height", w.Height)
            SaveSetting("Pelvetor", "MNG_SLM", "Size.Width", w.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try

        w.Dispose()

        ' Results are copied after the window closes, whichever way the dialog was ended.
        ErgMNGid = uc.ErgMNGid
        ErgMNGbeschreibung = uc.ErgMNGbeschreibung
        ErgMNGdt = uc.ErgMNGdt
        ErgButton = uc.ErgButton
        ErgMNGEinheitennr = uc.ErgMNGEinheitennr
    End Sub
End Class
