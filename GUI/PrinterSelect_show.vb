' Shows a printer-selection control in a modal window at the stored mouse position, then copies
' its chosen printer, copy count and default printer into public fields.
Imports VELLENIA.syKonstanten, VELLENIA.syFunktionen

Public Class PrinterSelect_show

  Public xPrinter As String
  Public xCopies As Long
  Public xDefaultPrinter As String

  Public Sub New()
    Dim f As New FormWindow
    Dim ucPrinterSelect As New PrinterSelect

    ucPrinterSelect.PrinterSelect_show(Nothing, Nothing)
    f.Controls.Add(ucPrinterSelect)

    CalcWindowPos(f.Height, f.Width)
    f.Top = gMousePosY
    f.Left = gMousePosX
    f.Text = "  Drucker auswählen "

    ' Blocks until the window closes, so the values read next are final.
    f.ShowDialog()

    Me.xPrinter = ucPrinterSelect.xPrinter
    Me.xCopies = ucPrinterSelect.xCopies
    Me.xDefaultPrinter = ucPrinterSelect.xDefaultPrinter

    f.Dispose()
  End Sub

End Class
