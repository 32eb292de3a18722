Imports VELLENIA.syKonstanten

''' <summary>
''' Auf welchen Immobilienportalen (Codetabelle PORTALE) eine Einheit veröffentlicht wird. Ein neu
''' gewähltes Portal wird im Portalprotokoll (WWW_LOG) als neu ("N") vermerkt, ein abgewähltes
''' zum Löschen ("D"); der nächste Export der Portale arbeitet die Vermerke ab.
''' </summary>
Public Class Top_Portale_show

    ''' <summary>
    ''' Everything happens in the constructor: it builds the dialog, loads the portals, shows it
    ''' modally and writes the changes when OK is pressed.
    ''' </summary>
    Public Sub New(ByVal nProjektnr As Long, ByVal nEinheitennr As String)
        Dim frm As New FormWindow
        Dim ctl As New UserControl With {.Size = New Size(340, 240)}
        Dim lst As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
        Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 42}
        Dim cmdOK As New Infragistics.Win.Misc.UltraButton With {.Text = "OK", .Location = New Point(8, 8), .Size = New Size(90, 26)}
        Dim cmdExit As New Infragistics.Win.Misc.UltraButton With {.Text = "Abbrechen", .Location = New Point(106, 8), .Size = New Size(90, 26)}
        pnl.Controls.Add(cmdOK)
        pnl.Controls.Add(cmdExit)
        ctl.Controls.Add(lst)
        ctl.Controls.Add(pnl)

        ' Holds each portal's checked state at load time, keyed by CTPindex, so that OK writes
        ' only portals whose state the user changed.
        Dim vorher As New Dictionary(Of String, Boolean)
        Try
            Dim lPortale As New GBO.CODE_POSListe
            lPortale.Load_CODE_POS_Liste("", "WHERE CTPcodename = 'PORTALE' AND CTPloek <> '*' ORDER BY CTPsort, CTPindex")
            For i As Integer = 1 To lPortale.Count_CODE_POS
                Dim p As GBO.CODE_POS = lPortale.Get_CODE_POS(i)
                Dim wl As GBO.WWW_LOG = New GBO.WWW_LOG().Read_WWW_LOG(nProjektnr, nEinheitennr, p.CTPindex)
                ' A portal counts as active if a log entry exists and its action is not "D". An
                ' entry with "N" starts checked; a "D" entry or no entry starts unchecked.
                Dim aktiv As Boolean = wl IsNot Nothing AndAlso wl.WLaktion <> "D"
                vorher(p.CTPindex) = aktiv
                ' Each item gets its vorher entry on the line before, so the lookup in the OK
                ' handler always finds one, even if loading stopped early.
                lst.Items.Add(New Portal With {.Index = p.CTPindex, .Text = p.CTPtxt1.Split("|"c)(0)}, aktiv)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler beim Laden der Portale", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        AddHandler cmdExit.Click, Sub() frm.Close()
        AddHandler cmdOK.Click, Sub()
                                    Try
                                        For i As Integer = 0 To lst.Items.Count - 1
                                            Dim p As Portal = CType(lst.Items(i), Portal)
                                            Dim jetzt As Boolean = lst.GetItemChecked(i)
                                            ' An unchanged portal is skipped, so it keeps its
                                            ' existing log entry.
                                            If jetzt = vorher(p.Index) Then Continue For
                                            ' Delete and then insert leaves one row for this unit
                                            ' and portal. Example: unchecked before and checked
                                            ' now turns an old "D" row into "N".
                                            Ausführen("DELETE FROM WWW_LOG WHERE WLprojektnr = ? AND WLeinheitennr = ? AND WLportal = ?", nProjektnr, nEinheitennr, p.Index)
                                            Ausführen("INSERT INTO WWW_LOG (WLprojektnr, WLeinheitennr, WLportal, WLaktion) VALUES (?, ?, ?, ?)", nProjektnr, nEinheitennr, p.Index, If(jetzt, "N", "D"))
                                        Next
                                        ' Set only after all writes succeed. Abbrechen closes
                                        ' without touching gCmdRC.
                                        gCmdRC = "ok"
                                        frm.Close()
                                    Catch ex As Exception
                                        MessageBox.Show(ex.Message, "Fehler beim Speichern der Portale", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    End Try
                                End Sub

        frm.Controls.Add(ctl)
        VELLENIA.syFunktionen.CalcWindowPos(frm.Height, frm.Width)
        ' A nonzero global mouse position places the form there; otherwise the default start
        ' position stays.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            frm.StartPosition = FormStartPosition.Manual
            frm.Top = gMousePosY
            frm.Left = gMousePosX
        End If
        frm.Text = "  Portale der Einheit " & nEinheitennr
        frm.ShowDialog()
        ' Closing a form shown with ShowDialog does not dispose it, so it is disposed here.
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The Portal object carries the code index, and ToString supplies the text the CheckedListBox
    ''' displays.
    ''' </summary>
    Private Class Portal
        Public Index As String
        Public Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' OleDb binds "?" placeholders by position, so the values must come in placeholder order. The
    ''' command runs on gCnn, which must already be open.
    ''' </summary>
    Private Shared Sub Ausführen(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Using cmd As New OleDb.OleDbCommand(nSql, gCnn)
            For Each w As Object In nWerte
                cmd.Parameters.AddWithValue("?", w)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
