' Reads PDF text settings from one stored code record and splits three pipe-delimited strings into
' font, colour and position fields. Each piece is parsed in its own Try block, so a missing or
' unparsable piece falls back only to its own default.
Imports GBO.DOCREPORT



Public Class PDFtextParms
    Public FontName As String
    Public FontSize As Single
    Public FontStyle As System.Drawing.FontStyle
    Public ColorRed As Integer = 0
    Public ColorGreen As Integer = 0
    Public ColorBlue As Integer = 0
    Public Alignment As String
    ''' <summary>
    ''' PosBottom and PosBorder are read in millimetres but hold points once the constructor
    ''' finishes.
    ''' </summary>
    Public PosBottom As Single
    Public PosBorder As Single

    Public Sub New()
        Dim CODE_LIB As New GBO.CODE_POS
        CODE_LIB = CODE_LIB.Read_CODE_POS("EXPOSE", "000")
        ' A new instance replaces a Nothing lookup result, so the parsing below does not
        ' dereference Nothing.
        If CODE_LIB Is Nothing Then CODE_LIB = New GBO.CODE_POS

        Try
            FontName = CODE_LIB.CTPtxt1.Split("|")(0)
        Catch
            FontName = "Arial"
        End Try
        Try
            FontSize = CSng(CODE_LIB.CTPtxt1.Split("|")(1))
        Catch
            FontSize = 35
        End Try
        Try
            ' 1 gives bold, 2 italic and 3 both; any other token gives Regular.
            Select Case CODE_LIB.CTPtxt1.Split("|")(2)
                Case "1"
                    FontStyle = Drawing.FontStyle.Bold
                Case "2"
                    FontStyle = Drawing.FontStyle.Italic
                Case "3"
                    FontStyle = Drawing.FontStyle.Bold Or Drawing.FontStyle.Italic
                Case Else
                    FontStyle = Drawing.FontStyle.Regular
            End Select
        Catch
            FontStyle = Drawing.FontStyle.Regular
        End Try
        Try
            ColorRed = CInt(CODE_LIB.CTPtxt2.Split("|")(0))
        Catch
            ColorRed = 0
        End Try
        Try
            ColorGreen = CInt(CODE_LIB.CTPtxt2.Split("|")(1))
        Catch
            ColorGreen = 0
        End Try
        Try
            ColorBlue = CInt(CODE_LIB.CTPtxt2.Split("|")(2))
        Catch
            ColorBlue = 0
        End Try
        Try
            Alignment = CODE_LIB.CTPtxt3.Split("|")(0)
        Catch
            Alignment = "L"
        End Try

        Try
            PosBottom = CSng(CODE_LIB.CTPtxt3.Split("|")(1))
        Catch
            PosBottom = 10
        End Try
        Try
            PosBorder = CSng(CODE_LIB.CTPtxt3.Split("|")(2))
        Catch
            PosBorder = 10
        End Try

        ' The factor is 72 points per inch over 25.4 mm per inch, so the default 10 becomes about
        ' 28.35 points.
        PosBottom *= 2.83464566929134
        PosBorder *= 2.83464566929134
    End Sub

End Class
