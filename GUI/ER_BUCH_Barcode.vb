' Windows form that prints barcode labels for a chosen location and records each newly printed
' barcode. Loading restores the window position and the last location from the registry and, if
' one was stored, confirms it at once. Picking a location fills the prefix, printer and label
' template fields that the confirm and print steps read. Confirming checks the template and
' switches the form to the print controls. Printing then loops over the requested count, either
' drawing fresh numbers or, in reprint mode, counting up from a number the user typed.
Imports Microsoft.Win32
Public Class ER_BUCH_Barcode
    Dim RegKey As RegistryKey
    Dim LastStandort As String
    Dim nLabel As String
    Dim nBCprinter As String
    Dim nPrefix As String

    Private Sub ER_BUCH_Barcode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The stored position is replaced by 1 when it is below -4. If reading or applying it
            ' throws, the form falls back to 1,1.
            Dim xPos As Integer = GetSetting("Pelvetor", "Barcode", "Location.X", 1)
            Dim yPos As Integer = GetSetting("Pelvetor", "Barcode", "Location.Y", 1)
            If xPos < -4 Then xPos = 1
            If yPos < -4 Then yPos = 1
            Me.Left = xPos
            Me.Top = yPos
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            Me.Left = 1
            Me.Top = 1
            Me.WindowState = FormWindowState.Normal
        End Try

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        '! TAB-Page Style 
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        ''$ Registry

        RegKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        If RegKey Is Nothing Then
            Registry.CurrentUser.CreateSubKey("Software\Pelvetor")
            RegKey = Registry.CurrentUser.OpenSubKey("Software\Pelvetor", True)
        End If

        Try
            ' When the value is absent, GetValue returns Nothing and ToString throws. The empty
            ' Catch then leaves LastStandort as Nothing, which Len treats as length 0.
            LastStandort = RegKey.GetValue("LastStandort").ToString
        Catch ex As Exception
        End Try
        Me.txtStandort.DataSource = GBO.A_BO.LadeCodetabelle("ER_BARCODE", "A")

        If Len(LastStandort) > 0 Then
            Me.txtStandort.Text = LastStandort
        Else
            Try
                ' The user field can hold several entries separated by "|", and only the first is
                ' used as the default location.
                Me.txtStandort.Text = GBO.A_BO.gUSR.USRbererbuch.Split("|"c)(0)
            Catch ex As Exception
                Me.txtStandort.Text = GBO.A_BO.gUSR.USRbererbuch
            End Try
        End If
        ' A remembered location skips the manual confirm step. This depends on the location's
        ' template name already having been loaded into nLabel.
        If Not LastStandort = "" Then
            cmdOK_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Called whenever the location changes. It resets the date, shows the location's last barcode
    ''' read-only, and caches the prefix, printer and label template from the code table for the
    ''' confirm and print steps.
    ''' </summary>
    Private Sub txtStandort_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStandort.ValueChanged

        txtDatum.Value = Now.Date
        txtLastnr.Value = GBO.A_BO.GetLastBarcode(Me.txtStandort.SelectedItem.DataValue)

        txtLastnr.Enabled = False
        txtLastnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        nPrefix = GBO.A_BO.LadeCodebezeichnung_2("ER_BARCODE", Me.txtStandort.SelectedItem.DataValue, "A")
        nBCprinter = GBO.A_BO.LadeCodebezeichnung_3("ER_BARCODE", Me.txtStandort.SelectedItem.DataValue, "A")
        nLabel = GBO.A_BO.LadeCodebezeichnung_4("ER_BARCODE", Me.txtStandort.SelectedItem.DataValue, "A")

    End Sub

    ''' <summary>
    ''' Returns the form to location selection and hides the print controls until OK is pressed
    ''' again.
    ''' </summary>
    Private Sub cmdChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        txtStandort.Enabled = True
        txtStandort.Appearance = Nothing
        cmdChange.Visible = False
        cmdReprint.Visible = False
        lblDatum.Visible = False
        txtDatum.Visible = False
        lblAnzahl.Visible = False
        txtAnzahl.Visible = False
        txtAnzahl.Value = 1
        cmdPrint.Visible = False
        cmdOK.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to reprint mode. The user types the starting number into the now-editable
    ''' last-number field, and cmdPrint_Click counts up from it instead of drawing new numbers.
    ''' </summary>
    Private Sub cmdReprint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReprint.Click
        If MsgBox("HINWEIS: " & vbCrLf & "Bitte sicherstellen, dass Barcode nicht mehrfach verwendet wird!", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Barcode nachdrucken") = MsgBoxResult.Cancel Then Exit Sub
        NachdruckModus.Text = "J"
        lblNextnr.Text = "Druck starten mit"
        txtLastnr.Enabled = True
        txtLastnr.Appearance = Nothing
        txtLastnr.Focus()
        cmdChange.Visible = False
        cmdReprint.Visible = False
        lblDatum.Visible = False
        txtDatum.Visible = False
        lblAnzahl.Visible = False
        txtAnzahl.Visible = False
        txtAnzahl.Value = 1
        cmdPrint.Visible = False
        cmdOK.Visible = True
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Try
            ' Sets a shared return code before the form disposes itself. cmdPrint_Click also calls
            ' this method after a finished run.
            VELLENIA.syKonstanten.gCmdRC = "exit"
            Me.Dispose()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The template must be named in the code table and exist in the Report folder under the
        ' startup path, otherwise confirming stops.
        If Len(nLabel) > 0 Then
            If VELLENIA.syFunktionen.FileExists(Application.StartupPath & "/Report/" & nLabel) = False Then
                MsgBox("Vorlage »" & nLabel & "« für Barcodeetikette nicht vorhanden", MsgBoxStyle.Critical, "Barcode drucken")
                Exit Sub
            End If
        Else
            MsgBox("Etikettenvorlage in Codetabelle fehlt", MsgBoxStyle.Critical, "Barcode drucken")
            Exit Sub
        End If
        RegKey.SetValue("LastStandort", Me.txtStandort.SelectedItem.DataValue)

        If NachdruckModus.Text <> "J" Then
            ' Outside reprint mode, a last number is written back only if the field is editable.
            ' txtStandort_ValueChanged leaves it locked.
            If txtLastnr.Enabled = True Then GBO.A_BO.PutLastBarcode(Me.txtStandort.SelectedItem.DataValue, txtLastnr.Value)
            cmdChange.Visible = True
            cmdReprint.Visible = True
        Else
            ' In reprint mode the change and reprint buttons stay hidden, so reprint mode cannot
            ' be left from this form state.
            cmdChange.Visible = False
            cmdReprint.Visible = False
            cmdPrint.Text = "Nachdruck"

        End If

        txtStandort.Enabled = False
        txtStandort.Appearance = VELLENIA.syKonstanten.gAppDisabled

        txtLastnr.Enabled = False
        txtLastnr.Appearance = VELLENIA.syKonstanten.gAppDisabled

        cmdOK.Visible = False
        lblDatum.Visible = True
        txtDatum.Visible = True
        lblAnzahl.Visible = True
        txtAnzahl.Visible = True
        txtAnzahl.Value = 1
        txtAnzahl.Focus()
        cmdPrint.Visible = True
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim PrintDoc As bpac.Document = Nothing
        Try
            PrintDoc = CreateObject("bpac.Document", "")
            Me.Cursor = Cursors.WaitCursor

            If PrintDoc.Open(Application.StartupPath & "/Report/" & nLabel) Then
                ' Only when the code table's sixth description for the location is "J" is the
                ' document sent to the location's printer. Otherwise the template's own printer is
                ' used. The trace lines log the printer before and after the switch.
                If GBO.A_BO.LadeCodebezeichnung_6("ER_BARCODE", Me.txtStandort.SelectedItem.DataValue) = "J" Then
                    Trace.WriteLine("ERB-Printer-1a: " & PrintDoc.GetPrinterName)
                    Trace.WriteLine("ERB-Printer-1b: " & PrintDoc.Printer.Name)
                    Trace.WriteLine("ERB-Printer-xx: " & nBCprinter)
                    PrintDoc.SetPrinter(nBCprinter, True)
                    Trace.WriteLine("ERB-Printer-2a: " & PrintDoc.GetPrinterName)
                    Trace.WriteLine("ERB-Printer-2b: " & PrintDoc.Printer.Name)
                End If


                ' Runs once per requested label. In normal mode each pass draws the next number
                ' from the location's counter.
                For i As Long = 1 To txtAnzahl.Value

                    Dim ERBUCH As New GBO.ER_BUCH
                    If NachdruckModus.Text <> "J" Then txtLastnr.Value = GBO.A_BO.GetNextBarcode(Me.txtStandort.SelectedItem.DataValue)

                    ' A record found for the number means the barcode is already in use. Cancel
                    ' aborts the whole run, while OK skips this number without printing it.
                    ERBUCH = ERBUCH.Read_ER_BUCH_Barcode(txtLastnr.Value)
                    If Not ERBUCH Is Nothing Then
                        If MsgBox("Barcode " & Format(txtLastnr.Value, "000-0000") & " existiert bereits", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, "Barcode drucken") = MsgBoxResult.Cancel Then
                            PrintDoc.EndPrint()
                            PrintDoc.Close()
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    Else

                        '' Print Stuff and Insert
                        Try
                            ' Each template field is filled in its own Try, so a template lacking
                            ' one of these named objects still prints the others.
                            PrintDoc.GetObject("objStandort").Text = Me.nPrefix
                        Catch ex As Exception
                        End Try
                        Try
                            PrintDoc.GetObject("objBarcode").Text = txtLastnr.Value
                        Catch ex As Exception
                        End Try
                        Try
                            ' Example: 1230005 formatted with "000-0000" becomes "123-0005".
                            PrintDoc.GetObject("objBarcodeText").Text = Format(txtLastnr.Value, "000-0000")
                        Catch ex As Exception
                        End Try
                        Try
                            PrintDoc.GetObject("objDatum").Text = txtDatum.DateTime.ToShortDateString
                        Catch ex As Exception
                        End Try

                        ' Each label is printed as one copy within the print job that is ended
                        ' after the loop.
                        PrintDoc.StartPrint("", bpac.PrintOptionConstants.bpoDefault)
                        PrintDoc.PrintOut(1, bpac.PrintOptionConstants.bpoDefault)

                        If ERBUCH Is Nothing Then
                            ''Create
                            ERBUCH = New GBO.ER_BUCH
                            With ERBUCH
                                .ERBid = GBO.A_BO.GetNewRecordID("ERB")
                                ' The location is taken as the first two characters of the number.
                                ' Example: 1230005 gives "12".
                                .ERBstandort = txtLastnr.Value.ToString.Substring(0, 2)
                                .ERBbarcode = txtLastnr.Value
                                .ERBdatum = txtDatum.Value
                                .ERBadnr = 0
                                .ERBmandant = ""
                                .ERBstatus = "0"
                                .Insert_ER_BUCH(ERBUCH)
                            End With
                        End If

                    End If

                    ' In reprint mode the number advances after every pass, including a skipped
                    ' one. Starting at 1230005 with a count of 3, the numbers 1230005, 1230006 and
                    ' 1230007 are tried.
                    If NachdruckModus.Text = "J" Then txtLastnr.Value += 1

                Next
                PrintDoc.EndPrint()
                PrintDoc.Close()
            End If

            Me.Cursor = Cursors.Default
            cmdExit_Click(Nothing, Nothing)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On any error, the open print job is ended and closed with its own errors ignored,
            ' and then the full exception text is shown.
            If PrintDoc IsNot Nothing Then
                Try
                    PrintDoc.EndPrint()
                    PrintDoc.Close()
                Catch
                End Try
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Barcode drucken")
        End Try
    End Sub

    Private Sub TabControl_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) _
           Handles TabControl.ActiveTabChanging
        ' The "Drucken" tab can never be activated by switching tabs.
        If e.Tab.Key = "Drucken" Then

            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub ER_BUCH_Barcode_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Positions of 0 or below are saved as 0. The Load handler accepts values down to -4.
            If Me.Location.X > 0 Then

                SaveSetting("Pelvetor", "Barcode", "Location.X", Me.Location.X)
            Else

                SaveSetting("Pelvetor", "Barcode", "Location.X", 0)

            End If
            If Me.Location.Y > 0 Then
                SaveSetting("Pelvetor", "Barcode", "Location.Y", Me.Location.Y)
            Else
                SaveSetting("Pelvetor", "Barcode", "Location.Y", 0)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtAnzahl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAnzahl.KeyDown
        ' Enter in a field moves focus to the button for the next step. Here it is print, and in
        ' the last-number field it is OK.
        If e.KeyCode = Keys.Enter Then

            cmdPrint.Focus()
        End If
    End Sub

    Private Sub txtLastnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLastnr.KeyDown
        If e.KeyCode = Keys.Enter Then

            cmdOK.Focus()
        End If
    End Sub

    Private Sub NachdruckModus_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachdruckModus.ValueChanged
        ' The window title shows whether the form is in reprint mode. It follows the "J" flag that
        ' cmdReprint_Click sets.
        Me.Text = IIf(Me.NachdruckModus.Text = "J", "Barcode - NACHDRUCK", "Barcode drucken")
    End Sub
End Class
