Imports VELLENIA

''' <summary>
''' Form that loads one report file, fills it with database rows and either shows it in its
''' CrystalReportViewer, exports it or prints it.
''' </summary>
Public Class ReportViewer
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Loads Report/&lt;xReport&gt;.rpt from the startup folder, fills the main table and up to
    ''' four subreports with "SELECT *" over syKonstanten.gCnn, sets the report parameters and then
    ''' acts on xOption. xWhere is appended as-is after the table name, so it must be empty or a
    ''' complete clause such as "WHERE ...". xOutfile is needed only for the export options.
    ''' </summary>
    Sub ReportShow(ByVal xBauherr As String, ByVal e As EventArgs, ByVal xReport As String, ByVal xReportname As String, ByVal xTitel As String, ByVal xSelect As String, ByVal xWhere As String, ByVal xSubreports As String, ByVal xOption As String, ByVal xPrinter As String, ByVal xLogo As String, Optional ByVal xOutfile As String = "", Optional ByVal xFoto As String = "")

        Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim pv_Firma As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_Titel As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_Select As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_Header As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_Logo As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_Foto As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pv_User As New CrystalDecisions.Shared.ParameterDiscreteValue

        ' Holds every filled table. The main table is stored under its own location name, and
        ' subreport tables get a suffix "1" to "4" so they stay separate.
        Dim cookieDS As New System.Data.DataSet
        Dim i As Integer
        Dim xreportTable As String
        Dim da As OleDb.OleDbDataAdapter

        Me.WindowState = FormWindowState.Maximized

        Try
            ' A load failure reports the error and leaves the routine. The outer Finally still
            ' runs and closes the unused document.
            Try : rpt.Load(System.Windows.Forms.Application.StartupPath & "/Report/" & xReport & ".rpt")
            Catch Ex As Exception
                MsgBox("Fehler beim Laden von Report »" & xReport & "«" & vbNewLine & vbNewLine & Ex.ToString, MsgBoxStyle.Critical, "Report-Viewer") : Exit Sub
            End Try

            ' Only the first table of the main report is filled. Its Location names the database
            ' table that is queried.
            xreportTable = rpt.Database.Tables.Item(0).Location
            Dim cookieCommand As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
            cookieCommand.Fill(cookieDS, xreportTable)
            rpt.Database.Tables.Item(0).SetDataSource(cookieDS.Tables(0))

            ' "N" makes the subreports load unfiltered rows; any other value lets them use the
            ' same filter as the main report.
            If xSubreports = "N" Then xWhere = ""

            If rpt.Subreports.Count > 0 Then
                xreportTable = rpt.Subreports.Item(0).Database.Tables.Item(0).Location

                ' A subreport with its own record selection formula loads the whole table and
                ' leaves the filtering to that formula.
                If Len(rpt.Subreports.Item(0).RecordSelectionFormula) > 0 Then
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable, syKonstanten.gCnn)
                Else
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
                End If
                ' Example: if the main report and subreport 0 both read table TOP, the data set
                ' holds "TOP" and "TOP1".
                da.Fill(cookieDS, xreportTable & "1")
                rpt.Subreports.Item(0).Database.Tables.Item(0).SetDataSource(cookieDS.Tables(xreportTable & "1"))

                ' Only subreport 0 has all of its tables filled; later tables reuse the "1" suffix
                ' with their own names.
                For i = 1 To rpt.Subreports.Item(0).Database.Tables.Count - 1
                    xreportTable = rpt.Subreports.Item(0).Database.Tables.Item(i).Location
                    If Len(rpt.Subreports.Item(0).RecordSelectionFormula) > 0 Then
                        da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable, syKonstanten.gCnn)
                    Else
                        da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
                    End If
                    da.Fill(cookieDS, xreportTable & "1")
                    rpt.Subreports.Item(0).Database.Tables.Item(i).SetDataSource(cookieDS.Tables(xreportTable & "1"))
                Next
            End If

            ' Subreports 1 to 3 get only their first table, with suffixes "2" to "4". A fifth
            ' subreport is not filled here.
            If rpt.Subreports.Count > 1 Then
                xreportTable = rpt.Subreports.Item(1).Database.Tables.Item(0).Location
                If Len(rpt.Subreports.Item(1).RecordSelectionFormula) > 0 Then
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable, syKonstanten.gCnn)
                Else
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
                End If
                da.Fill(cookieDS, xreportTable & "2")
                rpt.Subreports.Item(1).Database.Tables.Item(0).SetDataSource(cookieDS.Tables(xreportTable & "2"))
            End If

            If rpt.Subreports.Count > 2 Then
                xreportTable = rpt.Subreports.Item(2).Database.Tables.Item(0).Location
                If Len(rpt.Subreports.Item(2).RecordSelectionFormula) > 0 Then
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable, syKonstanten.gCnn)
                Else
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
                End If
                da.Fill(cookieDS, xreportTable & "3")
                rpt.Subreports.Item(2).Database.Tables.Item(0).SetDataSource(cookieDS.Tables(xreportTable & "3"))
            End If

            If rpt.Subreports.Count > 3 Then
                xreportTable = rpt.Subreports.Item(3).Database.Tables.Item(0).Location
                If Len(rpt.Subreports.Item(3).RecordSelectionFormula) > 0 Then
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable, syKonstanten.gCnn)
                Else
                    da = New OleDb.OleDbDataAdapter("SELECT * from " & xreportTable & " " & xWhere, syKonstanten.gCnn)
                End If
                da.Fill(cookieDS, xreportTable & "4")
                rpt.Subreports.Item(3).Database.Tables.Item(0).SetDataSource(cookieDS.Tables(xreportTable & "4"))
            End If

            rpt.SetDataSource(cookieDS)

            ' Uses xBauherr when it is given. Otherwise it uses gFirma1, plus ", " and
            ' gFirmaPlzOrt when that is set. Example: gFirma1 "Bau AG" with gFirmaPlzOrt "1010
            ' Wien" gives "Bau AG, 1010 Wien".
            If Len(xBauherr) > 0 Then pv_Firma.Value = xBauherr Else If Len(syKonstanten.gFirmaPlzOrt) = 0 Then pv_Firma.Value = syKonstanten.gFirma1 Else pv_Firma.Value = syKonstanten.gFirma1 + ", " + syKonstanten.gFirmaPlzOrt
            ' Firma is not guarded, so a report without this parameter ends in the outer Catch and
            ' is neither shown nor printed.
            rpt.ParameterFields("Firma").CurrentValues.Add(pv_Firma)

            ' Each later parameter sits in its own Try, so a report that lacks it still runs. An
            ' empty title is sent as a single space.
            Try : pv_Titel.Value = " " : If Len(xTitel) > 0 Then pv_Titel.Value = xTitel
                rpt.ParameterFields("Titel").CurrentValues.Add(pv_Titel)
            Catch
            End Try
            Try : pv_Header.Value = xReportname
                rpt.ParameterFields("Header").CurrentValues.Add(pv_Header)
            Catch
            End Try
            Try : pv_Select.Value = xSelect
                rpt.ParameterFields("Select").CurrentValues.Add(pv_Select)
            Catch
            End Try
            Try : pv_User.Value = syKonstanten.gWinUser
                rpt.ParameterFields("RptUser").CurrentValues.Add(pv_User)
            Catch
            End Try
            Try
                ' "" or "0" selects Logo.jpg. A single character such as "2" selects Logo2.jpg. A
                ' longer value such as "firma.png" is taken as a file name inside the Report
                ' folder.
                If (xLogo = "" Or xLogo = "0") Then
                    pv_Logo.Value = System.Windows.Forms.Application.StartupPath & "/Report/Logo.jpg"
                ElseIf Len(xLogo) > 1 Then
                    pv_Logo.Value = System.Windows.Forms.Application.StartupPath & "/Report/" & xLogo
                ElseIf Len(xLogo) = 1 Then
                    pv_Logo.Value = System.Windows.Forms.Application.StartupPath & "/Report/Logo" & xLogo & ".jpg"
                End If
                rpt.ParameterFields("Logo").CurrentValues.Add(pv_Logo)
            Catch
            End Try
            Try
                ' An empty xFoto still adds the parameter value, only without setting it.
                If Len(xFoto) > 0 Then pv_Foto.Value = xFoto
                rpt.ParameterFields("Foto").CurrentValues.Add(pv_Foto)
            Catch
            End Try

            ' "Bildschirm" shows the report on screen. The three export options write to xOutfile
            ' as RTF, PDF or Excel. Any other value prints it.
            If xOption = "Bildschirm" Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Me.CrystalReportViewer.ReportSource = rpt
            ElseIf xOption = "ExportText" Then
                rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.EditableRTF, xOutfile)
            ElseIf xOption = "ExportPDF" Then
                rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, xOutfile)
            ElseIf xOption = "ExportXLS" Then
                rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.ExcelWorkbook, xOutfile)
            Else
                ' With no printer name, the printer stored in the report is used.
                If Len(xPrinter) > 0 Then
                    rpt.PrintOptions.PrinterName = xPrinter
                End If
                ' Prints one collated copy. Page numbers 0 and 0 request the whole report.
                rpt.PrintToPrinter(1, True, 0, 0)
            End If
        Catch Ex As Exception
            MsgBox(Ex.ToString, MsgBoxStyle.Critical, "Report-Viewer")
        Finally
            ' A document bound to the viewer stays open because the viewer still draws from it.
            ' Every export, print or failed run closes and disposes it here.
            If Me.CrystalReportViewer.ReportSource IsNot rpt Then
                rpt.Close()
                rpt.Dispose()
            End If
        End Try

    End Sub

End Class
