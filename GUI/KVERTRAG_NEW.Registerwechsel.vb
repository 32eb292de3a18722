' When the user switches to the "SNU" tab, the handler gathers the grid rows ticked in "Ausw",
' reloads each as a TOPS for the current project, splits them into two lists and passes both to
' TOPSNU_LST1. If nothing is ticked, the switch is cancelled and "KVT" stays active. HtmlTabZeile
' builds a two-column HTML table row, and BodyMerge inserts one HTML fragment into the body of
' another.
Imports GBO

Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

#Region "allgemein"


    Private Sub TabControl_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TabControl.SelectedTabChanging
        Try
            Dim xAnzTops As Long
            Dim i As Long
            Dim colBo As New ArrayList
            Dim colBoNegativ As New ArrayList

            '****************************
            '*Gedacht als UEBERBLENDUNG *
            '*1x Drueber nicht mit Tab  *
            '****************************
            If e.Tab.Key = "SNU" Then

                colTops.Clear()

                xAnzTops = Me.mTOPListe.Count_TOPS
                For i = 1 To xAnzTops

                    ' Only the first Count_TOPS grid rows are checked, and i - 1 turns the 1-based
                    ' counter into the grid's 0-based row index.
                    If Me.UltraGrid1.Rows(i - 1).Cells("Ausw").Value = True Then colTops.Add(Me.UltraGrid1.Rows(i - 1))

                Next i

                If colTops.Count = 0 Then
                    MsgBox("Es wurden noch keine Einheiten ausgewählt", MsgBoxStyle.OkOnly, ParentForm.Text)
                    Me.TabControl.Tabs("KVT").Active = True
                    Me.TabControl.Tabs("KVT").Selected = True
                    e.Cancel = True
                    Exit Sub
                End If

                For i = 1 To colTops.Count

                    Dim xBo As New TOPS
                    xBo = xBo.Read_TOPS(Me.txtprojektnr.Value, colTops(i - 1).Cells("Einheit").Value, "")
                    xBo._TOPeinheitenart3 = A_BO.LadeCodebezeichnung_3("EINHEITENART", xBo.TOPeinheitenart, "A")
                    ' Units whose EINHEITENART description 3 is "1" go to colBo; the others go to
                    ' colBoNegativ only when TOPvkISTbrutto is 0, and the rest are skipped.
                    If xBo._TOPeinheitenart3 = "1" Then
                        colBo.Add(xBo)
                    Else
                        If xBo.TOPvkISTbrutto = 0 Then
                            colBoNegativ.Add(xBo)
                        End If
                    End If

                Next i

                Me.TOPSNU_LST1.TOPSNU_LST_show(Me.txtprojektnr.Value, colBo, colBoNegativ)

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, ParentForm.Text)
        End Try
    End Sub

#End Region

    Private Function HtmlTabZeile(ByVal z1 As String, ByVal z2 As String) As String
        HtmlTabZeile = "<tr><td valign=top width=100>" & z1 & "</td><td valign=top width=500>" & z2 & "</td></tr>"
    End Function

    Private Function BodyMerge(ByVal x As String, ByVal y As String) As String
        Dim c, i As Long
        Dim x1, x2 As String

        Dim u10 As String

        ' If either fragment is empty, the other one is returned unchanged.
        If x = Nothing Or Len(x) = 0 Then
            BodyMerge = y
            Exit Function
        End If

        If y = Nothing Or Len(y) = 0 Then
            BodyMerge = x
            Exit Function
        End If

        ' y goes right after the closing ">" of the first "<BODY" tag, which is found
        ' case-insensitively: x = "<body id=a>T</body>" and y = "Z" give "<body id=a>ZT</body>".
        ' If there is no such tag or ">", only y is returned.
        c = InStr(x.ToUpper, "<BODY")
        If c > 0 Then
            i = InStr(c, x, ">", CompareMethod.Text)
            If i > 0 Then
                x1 = Mid(x, 1, i)
                x2 = Mid(x, i + 1)
                u10 = x1 & y & x2
                BodyMerge = u10
            Else
                BodyMerge = y
            End If
        Else
            BodyMerge = y
        End If

    End Function
End Class
