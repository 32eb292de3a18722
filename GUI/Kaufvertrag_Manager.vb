' Opens a sale-contract position's Excel file through late-bound COM automation. It either writes
' project, unit, buyer and tax data into named cells, or reads net, gross and VAT amounts back
' into the control's fields. cmdMMXLS_edit runs the sequence: get or start Excel, open the
' workbook, write or read through the named-cell helpers, save, close, then call Excel_Cleanup.
' The shared fields ExcelApp, ExcelBook, ExcelSheet and IstGeladen carry the Excel objects between
' these methods, so Excel_Cleanup must come last. KVERTRAG_POS_Args wraps one KVERTRAG_POS for an
' event.
Imports GBO
Partial Public Class KVERTRAG_POS_DTL
    Inherits System.Windows.Forms.UserControl

    '=========================================================================
    'Schreibt Daten ins POS-Excel
    '=========================================================================
    Private Sub cmdMMXLS_edit(ByVal Docablage As String, ByVal nOption As String)

        ' The extension check ignores case; any other path returns without a message.
        If Docablage.ToUpper.EndsWith("XLS") Or Docablage.ToUpper.EndsWith("XLSX") Then
            Try
            Catch ex As Exception
            End Try

            Try
                ' IstGeladen records whether Excel was already running, so Excel_Cleanup later
                ' quits only an instance started here.
                If ExcelApp Is Nothing Then
                    ExcelApp = CreateObject("Excel.Application")
                    IstGeladen = False
                Else
                    IstGeladen = True
                End If
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen") : Exit Sub
            End Try

            Try
                ExcelApp.Visible = False

                ' The first worksheet is activated because the helpers work through ActiveCell
                ' after each Goto.
                ExcelBook = ExcelApp.Workbooks.Open(Docablage)
                ExcelSheet = ExcelBook.Worksheets(1)
                ExcelSheet.Activate()
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                Excel_Cleanup()
                MsgBox("Fehler beim Laden von Datei " & Docablage & " !" & vbCrLf & ex.ToString(), MsgBoxStyle.Critical, "Dokument erstellen") : Exit Sub
            End Try

            Try
            ' Each marker write swallows its own errors, so a name missing from the sheet is
            ' skipped without notice.
            If nOption = "Write" Then
                Dim aufbereitet As New Kaufvertrag_aufbereitet(TxtKVPvertragsnr.Value, "TH")
                Excel_Textmarke("Projektnummer", CStr(rPJ.PJprojektnr))
                Excel_Textmarke("Projektcode", rPJ.PJkurzzeichen)
                Excel_Textmarke("Projekt", rPJ.PJname)
                Try
                    ' If reading the first kaTopsW entry throws, the unit number comes from the
                    ' first kaTopsTG entry instead.
                    Excel_Textmarke("Top", CStr(aufbereitet.kaTopsW.GetByIndex(0).KVTeinheitennr))
                    Excel_Textmarke("Top2", "Top " & aufbereitet.kaTopsW.GetByIndex(0).KVTeinheitennr)
                Catch ex2 As Exception
                    Excel_Textmarke("Top", aufbereitet.kaTopsTG.GetByIndex(0).KVTeinheitennr)
                    Excel_Textmarke("Top2", "Top " & aufbereitet.kaTopsTG.GetByIndex(0).KVTeinheitennr)
                End Try
                Excel_Textmarke("Käufer", aufbereitet.baBankNamenKäuferoA)
                Excel_Textmarke("Anschrift", aufbereitet.raAdresse)
                Excel_Textmarke("Steuertyp", A_BO.LadeCodebezeichnung("STEUERTYP", aufbereitet.kaSteuertyp, "A"))
            End If
            Catch ex As Exception
                ' On any failure while writing, the workbook is closed unsaved and Excel is
                ' released before the exception is passed to the caller.
                Try
                    ExcelBook.Close(False)
                Catch ex3 As Exception
                End Try
                ExcelBook = Nothing
                ExcelSheet = Nothing
                Excel_Cleanup()
                Throw
            End Try
            If nOption = "Read" Then
                ' Tax type "2" reads net, gross, rate and VAT. Any other type reads only gross,
                ' sets rate and VAT to 0 and copies gross into net, e.g. gross 1200 gives net
                ' 1200.
                If mSteuertyp = "2" Then
                    Try
                        TxtKVPnetto.Value = Excel_Textmarke_Read("NETTO")
                    Catch ex2 As Exception
                    End Try
                    Try
                        TxtKVPbrutto.Value = Excel_Textmarke_Read("BRUTTO")
                    Catch ex2 As Exception
                    End Try
                    Try
                        ' An empty or failed read falls back to mSteuerProz.
                        Dim aValue As String = Excel_Textmarke_Read("MWSTprozent")
                        If Len(aValue) > 0 Then
                            TxtKVPmwstproz.Value = aValue
                        Else
                            TxtKVPmwstproz.Value = mSteuerProz
                        End If
                    Catch ex2 As Exception
                        TxtKVPmwstproz.Value = mSteuerProz
                    End Try
                    Try
                        Dim aValue As String = Excel_Textmarke_Read("MWST")
                        If Len(aValue) > 0 Then
                            TxtKVPmwst.Value = aValue
                        Else
                            ' VAT is computed from net and rate, e.g. net 1000 at 20 percent gives
                            ' 1000 * 20 / 100 = 200.
                            TxtKVPmwst.Value = (TxtKVPnetto.Value * TxtKVPmwstproz.Value) / 100
                        End If
                    Catch ex2 As Exception
                        TxtKVPmwst.Value = (TxtKVPnetto.Value * TxtKVPmwstproz.Value) / 100
                    End Try

                Else
                    Try
                        TxtKVPbrutto.Value = Excel_Textmarke_Read("BRUTTO")
                    Catch ex2 As Exception
                    End Try
                    TxtKVPmwstproz.Value = 0
                    TxtKVPmwst.Value = 0
                    TxtKVPnetto.Value = TxtKVPbrutto.Value
                End If

            End If
            Try
                ExcelApp.Range("A1").Select()
            Catch ex2 As Exception
            End Try
            ' The workbook is saved for every option, Read included.
            ExcelBook.Save()
            ExcelBook.Close()

            ExcelBook = Nothing
            ExcelSheet = Nothing

            Excel_Cleanup()
            ' Forces a collection so the COM references just dropped can be released.
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Application.Goto selects the named cell. With nReplace False the text is appended after a
    ''' space, e.g. "A" plus "B" gives "A B".
    ''' </summary>
    Private Sub Excel_Textmarke(ByVal nBookmark As String, ByVal nText As String, Optional ByVal nReplace As Boolean = True)
        Try
            ExcelApp.goto(nBookmark)
            If nReplace Then
                ExcelApp.ActiveCell.Value() = nText
            Else
                ExcelApp.ActiveCell.Value() = ExcelApp.ActiveCell.Value() & " " & nText
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing when the name cannot be reached; Len treats that as 0, which triggers the
    ''' callers' fallbacks.
    ''' </summary>
    Private Function Excel_Textmarke_Read(ByVal nBookmark As String) As String
        Try
            ExcelApp.goto(nBookmark)
            Return CStr(ExcelApp.ActiveCell.Value())
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    Private Sub Excel_Cleanup()
        Try
            ' An Excel instance found already running is left open and made visible instead of
            ' quit.
            If Not IstGeladen Then
                ExcelApp.Quit()
            Else
                ExcelApp.Visible = True
            End If
            ExcelApp = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
        End Try
    End Sub

End Class


''' <summary>
''' Event arguments carrying one KVERTRAG_POS, which the constructor sets and KVERTRAG_POS_Get
''' returns unchanged.
''' </summary>
Public Class KVERTRAG_POS_Args
    Inherits EventArgs
    Protected mKVERTRAG_POS As New KVERTRAG_POS
    Public Sub New(ByVal KVERTRAG_POS As KVERTRAG_POS)
        mKVERTRAG_POS = KVERTRAG_POS
    End Sub
    Public Function KVERTRAG_POS_Get() As KVERTRAG_POS
        Return mKVERTRAG_POS
    End Function
End Class
