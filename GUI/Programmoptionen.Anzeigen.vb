' Loads the stored program options into the controls of the options form. Each parameter record is
' read by a table key and a three-character code. The drop-down lists that need code tables are
' then bound. Each record field is checked against its allowed letters, and an invalid field is
' overwritten with a default on the record object itself before its value is copied into the
' matching control. Two description records are read as well, and each is created with default
' texts if it does not exist yet. Any runtime error jumps to a single message-box handler at the
' end.
Imports GBO.Extensions
Imports Vintasoft.Imaging
Imports Infragistics.Win
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.Pdf
Imports Vintasoft.Imaging.Pdf.Tree
Imports Vintasoft.Imaging.Pdf.Tree.Interactive
Imports LLC.TapiWrapper
Imports GUI.Editoren
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinPrintPreviewDialog
Imports GBO.Enumerationen
Imports GBO.GCON
Imports Infragistics.Shared

Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis
    ''' <summary>
    ''' Fills the form in a fixed order: colours, header and Tag first, then every record is read,
    ''' then list controls are bound, and only then are fields normalized and copied into controls,
    ''' so every check below sees freshly loaded values.
    ''' </summary>
    Public Sub Programmoptionen_show(sender As Object, e As EventArgs)
        '     * Today            08.10.2008
        '     * Modified         18.09.2010
        '     *----------------------------------------------------------------------
        On Error GoTo fehler
        Programmoptionen_colors()
        Me.Tag = "NEU"
        lblHeader.Text = "Programmoptionen"
        ' Every PAR record is loaded from key "*PAR" and a three-character code into its own
        ' record object. The fields x1..x6, z1, z2 and m1 of these objects are what the rest of
        ' the method reads and adjusts.
        PARSY1.Code_lesen("*PAR", "SY1")
        PARSY2.Code_lesen("*PAR", "SY2")
        PARSY3.Code_lesen("*PAR", "SY3")
        PARSY4.Code_lesen("*PAR", "SY4")
        PARSY5.Code_lesen("*PAR", "SY5")
        PARSY6.Code_lesen("*PAR", "SY6")
        PARSY7.Code_lesen("*PAR", "SY7")
        PARSY8.Code_lesen("*PAR", "SY8")
        PARSY9.Code_lesen("*PAR", "SY9")
        PARVK0.Code_lesen("*PAR", "VK0")
        PARVK1.Code_lesen("*PAR", "VK1")
        PARVK2.Code_lesen("*PAR", "VK2")
        PARVK3.Code_lesen("*PAR", "VK3")
        PARVK4.Code_lesen("*PAR", "VK4")
        PARVK5.Code_lesen("*PAR", "VK5")
        PARVK6.Code_lesen("*PAR", "VK6")
        PARKM1.Code_lesen("*PAR", "KM1")
        PARKM2.Code_lesen("*PAR", "KM2")
        PARKM3.Code_lesen("*PAR", "KM3")
        PARKM4.Code_lesen("*PAR", "KM4")
        PARKM5.Code_lesen("*PAR", "KM5")
        PARKM6.Code_lesen("*PAR", "KM6")
        PARKM7.Code_lesen("*PAR", "KM7")
        PARKM8.Code_lesen("*PAR", "KM8")
        PARKM9.Code_lesen("*PAR", "KM9")
        PARPJA.Code_lesen("*PAR", "PJA")
        PAROL1.Code_lesen("*PAR", "OL1")
        PARPLT.Code_lesen("*PAR", "PLT")
        PARWWW.Code_lesen("*PAR", "WWW")
        PARTAP.Code_lesen("*PAR", "TAP")
        PARMNG.Code_lesen("*PAR", "MNG")
        PARELB.Code_lesen("*PAR", "ELB")
        PARFB1.Code_lesen("*PAR", "FB1")
        PARFB2.Code_lesen("*PAR", "FB2")
        PARPC1.Code_lesen("*PAR", "PC1")
        PARPC2.Code_lesen("*PAR", "PC2")
        PARPC3.Code_lesen("*PAR", "PC3")
        PARPC4.Code_lesen("*PAR", "PC4")
        PARPC5.Code_lesen("*PAR", "PC5")

        ' The STD record comes from a different key, "*STD". Its code is "1" padded with two
        ' spaces to the same three-character width as the PAR codes.
        PARSTD.Code_lesen("*STD", "1  ")

#Disable Warning BC42016 ' Impliziete Konvertierung von "System.Collections.Generic.List(Of GBO.BOCodeTabelle)" in "System.Collections.Generic.IEnumerable(Of GUI.Cls_Combo)".
        VK2x3.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", "A")
        VK2x4.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", "A")
        VK3x2.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", "A")
        VK3x3.DataSource = GBO.A_BO.LadeCodetabelle("ZAHLUNGSTERMIN", "A")
        STDx1.DataSource = GBO.A_BO.LadeCodetabelle("MWST", "A")
        STDx2.DataSource = GBO.A_BO.LadeCodetabelle("FÄLLIGKEIT", "A")
#Enable Warning BC42016 ' Impliziete Konvertierung von "System.Collections.Generic.List(Of GBO.BOCodeTabelle)" in "System.Collections.Generic.IEnumerable(Of GUI.Cls_Combo)".

        '05.12.2016 Falsch Codierung doppelte Rechnungen verhindern löst bei jeder Neu-Buchung eine Warung aus "PARSY1.x5=J"
        If PARSY1.x5 <> "J" And PARSY1.x5 <> "N" Then PARSY1.x5 = "J"
        ' Normalization pattern used throughout: any value other than the allowed letters is
        ' replaced by a per-field default. Because VB treats Nothing as equal to "", empty and
        ' Nothing values fail both tests too. For example, x6 = "" or "X" becomes "N", while "J"
        ' is kept. The defaults differ by field, so SY1.x5 falls back to "J" but x6 to "N".
        If PARSY1.x6 <> "J" And PARSY1.x6 <> "N" Then PARSY1.x6 = "N"
        SY1x1.Text = PARSY1.x1
        SY1x2.Text = PARSY1.x2
        SY1x3.Text = PARSY1.x3
        SY1x4.Text = PARSY1.x4
        SY1x5.Text = PARSY1.x5
        SY1x6.Text = PARSY1.x6
        SY1z1.Text = PARSY1.z1
        If PARSY2.x5 <> "J" And PARSY2.x5 <> "N" Then PARSY2.x5 = "N"
        If PARSY2.x6 <> "J" And PARSY2.x6 <> "N" Then PARSY2.x6 = "J"
        ' Keeps z1 within 10 to 12: a stored 0, 9 or 13 becomes 10, and 11 stays 11.
        If PARSY2.z1 < 10 Or PARSY2.z1 > 12 Then PARSY2.z1 = 10
        SY2x1.Text = PARSY2.x1
        SY2x2.Text = PARSY2.x2
#Disable Warning BC42016 ' Impliziete Konvertierung von "String" in "System.Collections.Generic.List(Of GBO.BOCodeTabelle)".
        SY2x3.Text = PARSY2.x3
#Enable Warning BC42016 ' Impliziete Konvertierung von "System.Collections.Generic.List(Of GBO.BOCodeTabelle)" in "String".
        SY2x4.Text = PARSY2.x4
        SY2x5.Text = PARSY2.x5
        SY2x6.Text = PARSY2.x6
        ' Formatting with "00" gives a two-digit text, so 10 is shown as "10".
        SY2z1.Text = Format(PARSY2.z1, "00")
        If PARSY3.x6 <> "J" And PARSY3.x6 <> "N" Then PARSY3.x6 = "J"
        SY3x1.Text = PARSY3.x1
        SY3x2.Text = PARSY3.x2
        SY3x3.Text = PARSY3.x3
        SY3x4.Text = PARSY3.x4
        SY3x5.Text = PARSY3.x5
        SY3x6.Text = PARSY3.x6
        If PARSY4.x5 <> "J" And PARSY4.x5 <> "N" Then PARSY4.x5 = "N"
        SY4x1.Text = PARSY4.x1
        SY4x2.Text = PARSY4.x2
        SY4x3.Text = PARSY4.x3
        SY4x4.Text = PARSY4.x4
        SY4x5.Text = PARSY4.x5
        ' For SY5.x5 the allowed letters are "N" and "W", not "J"; anything else becomes "N".
        If PARSY5.x5 <> "N" And PARSY5.x5 <> "W" Then PARSY5.x5 = "N"
        If PARSY5.x6 <> "J" And PARSY5.x6 <> "N" Then PARSY5.x6 = "N"
        SY5x1.Text = PARSY5.x1
        SY5x2.Text = PARSY5.x2
        SY5x4.Text = PARSY5.x4
        SY5x5.Text = PARSY5.x5
        SY5x6.Text = PARSY5.x6
        If PARSY6.x1 <> "J" And PARSY6.x1 <> "N" Then PARSY6.x1 = "N"
        If PARSY6.x2 <> "J" And PARSY6.x2 <> "N" Then PARSY6.x2 = "N"
        ' SY6.x3 accepts four letters, J, N, D or A; every other value becomes "N".
        If PARSY6.x3 <> "J" And PARSY6.x3 <> "N" And PARSY6.x3 <> "D" And PARSY6.x3 <> "A" Then PARSY6.x3 = "N"
        If PARSY6.x4 <> "J" And PARSY6.x4 <> "N" Then PARSY6.x4 = "N"
        If PARSY6.x5 <> "J" And PARSY6.x5 <> "N" Then PARSY6.x5 = "N"
        If PARSY6.x6 <> "J" And PARSY6.x6 <> "N" Then PARSY6.x6 = "J"
        SY6x1.Text = PARSY6.x1
        SY6x2.Text = PARSY6.x2
        SY6x3.Text = PARSY6.x3
        SY6x4.Text = PARSY6.x4
        SY6x5.Text = PARSY6.x5
        SY6x6.Text = PARSY6.x6
        If PARSY7.x1 <> "J" And PARSY7.x1 <> "N" Then PARSY7.x1 = "N"
        If PARSY7.x2 <> "J" And PARSY7.x2 <> "N" Then PARSY7.x2 = "N"
        ' SY7.x3 accepts only "U" or "A", with "A" as the default.
        If PARSY7.x3 <> "U" And PARSY7.x3 <> "A" Then PARSY7.x3 = "A"
        If PARSY7.x5 <> "J" And PARSY7.x5 <> "N" Then PARSY7.x5 = "N"
        If PARSY7.x6 <> "J" And PARSY7.x6 <> "N" Then PARSY7.x6 = "N"
        SY7x1.Text = PARSY7.x1
        SY7x2.Text = PARSY7.x2
        SY7x3.Text = PARSY7.x3
        SY7x5.Text = PARSY7.x5
        SY7x6.Text = PARSY7.x6
        SY7m1.Text = PARSY7.m1
        If PARSY8.x1 <> "J" And PARSY8.x1 <> "N" Then PARSY8.x1 = "N"
        If PARSY8.x2 <> "J" And PARSY8.x2 <> "N" Then PARSY8.x2 = "N"
        If PARSY8.x3 <> "J" And PARSY8.x3 <> "N" Then PARSY8.x3 = "N"
        If PARSY8.x5 <> "J" And PARSY8.x5 <> "N" Then PARSY8.x5 = "N"
        If PARSY8.x6 <> "J" And PARSY8.x6 <> "N" Then PARSY8.x6 = "N"
        SY8x2.Text = PARSY8.x2
        SY8x3.Text = PARSY8.x3
        SY8x4.Text = PARSY8.x4
        SY8x5.Text = PARSY8.x5
        SY8x6.Text = PARSY8.x6
        ' The SY8 numbers go to Value rather than Text, unlike the z fields of other records.
        SY8z1.Value = PARSY8.z1
        SY8z2.Value = PARSY8.z2
        If PARSY9.x1 <> "J" And PARSY9.x1 <> "N" Then PARSY9.x1 = "N"
        If PARSY9.x2 <> "J" And PARSY9.x2 <> "N" Then PARSY9.x2 = "N"
        If PARSY9.x3 <> "J" And PARSY9.x3 <> "N" Then PARSY9.x3 = "N"
        If PARSY9.x4 <> "J" And PARSY9.x4 <> "N" Then PARSY9.x4 = "N"
        SY9x1.Text = PARSY9.x1
        SY9x2.Text = PARSY9.x2
        SY9x3.Text = PARSY9.x3
        SY9x4.Text = PARSY9.x4
        If PARVK0.x5 <> "J" And PARVK0.x5 <> "N" Then PARVK0.x5 = "N"
        VK0x1.Text = PARVK0.x1
        VK0x2.Text = PARVK0.x2
        VK0x3.Text = PARVK0.x3
        VK0x4.Text = PARVK0.x4
        VK0x5.Text = PARVK0.x5
        If PARVK1.x5 <> "J" And PARVK1.x5 <> "N" Then PARVK1.x5 = "J"
        VK1x1.Text = PARVK1.x1
        VK1x2.Text = PARVK1.x2
        VK1x3.Text = PARVK1.x3
        VK1x4.Text = PARVK1.x4
        VK1x5.Text = PARVK1.x5
        ' The VK2 to VK5 fields are copied exactly as stored, with no normalization, so whatever
        ' the record holds reaches the controls.
        VK2x1.Text = PARVK2.x1
        VK2x2.Text = PARVK2.x2
        VK2x3.Text = PARVK2.x3
        VK2x4.Text = PARVK2.x4
        VK2x5.Text = PARVK2.x5
        VK2x6.Text = PARVK2.x6
        VK2z1.Text = PARVK2.z1
        VK2z2.Text = PARVK2.z2
        VK3x1.Text = PARVK3.x1
        VK3x2.Text = PARVK3.x2
        VK3x3.Text = PARVK3.x3
        VK3x4.Text = PARVK3.x4
        VK3z1.Text = PARVK3.z1
        VK3z2.Text = PARVK3.z2
        VK4x1.Text = PARVK4.x1
        VK4x2.Text = PARVK4.x2
        VK4x3.Text = PARVK4.x3
        VK4x4.Text = PARVK4.x4
        VK5m1.Text = PARVK5.m1
        ' VK6.x2 must be "E" or "F", defaulting to "E".
        If PARVK6.x2 <> "E" And PARVK6.x2 <> "F" Then PARVK6.x2 = "E"
        If PARVK6.x3 <> "J" And PARVK6.x3 <> "N" Then PARVK6.x3 = "N"
        If PARVK6.x4 <> "J" And PARVK6.x4 <> "N" Then PARVK6.x4 = "N"
        If PARVK6.x5 <> "J" And PARVK6.x5 <> "N" Then PARVK6.x5 = "N"
        If PARVK6.x5 <> "J" And PARVK6.x5 <> "N" Then PARVK6.x5 = "N"
        ' VK6.x6 must be "P" or "V", defaulting to "V".
        If PARVK6.x6 <> "P" And PARVK6.x6 <> "V" Then PARVK6.x6 = "V"
        ' VK6.m1 accepts three letters, J, N or F; others become "N".
        If PARVK6.m1 <> "J" And PARVK6.m1 <> "N" And PARVK6.m1 <> "F" Then PARVK6.m1 = "N"
        VK6x2.Text = PARVK6.x2
        VK6x3.Text = PARVK6.x3
        VK6x4.Text = PARVK6.x4
        VK6x5.Text = PARVK6.x5
        VK6x6.Text = PARVK6.x6
        VK6M1.Text = PARVK6.m1
        STDx1.Text = PARSTD.x1
        STDx2.Text = PARSTD.x2
        STDz1.Text = PARSTD.z1
        STDz2.Text = PARSTD.z2
        'Keine Leertasten
        If PARKM1.x4 = "" Then PARKM1.x4 = "1"
        ' Runs after the empty check, so x4 maps "" (or Nothing) to "1" and "DB" to "2". Any other
        ' value, such as "3", passes through unchanged.
        If PARKM1.x4 = "DB" Then PARKM1.x4 = "2"
        If PARKM1.x5 <> "J" And PARKM1.x5 <> "N" Then PARKM1.x5 = "J"
        ' KM1.x6 is limited to the digits "1" or "2", defaulting to "1".
        If PARKM1.x6 <> "1" And PARKM1.x6 <> "2" Then PARKM1.x6 = "1"
        KM1x1.Text = PARKM1.x1
        KM1x2.Text = PARKM1.x2
        KM1x3.Text = PARKM1.x3
        KM1x4.Text = PARKM1.x4
        KM1x5.Text = PARKM1.x5
        KM1x6.Text = PARKM1.x6
        ' The z fields are converted with ToString before being assigned as text.
        KM1z1.Text = PARKM1.z1.ToString()
        KM1z2.Text = PARKM1.z2.ToString()
        ' KM2.x4 accepts the digits 1 to 4 or "N"; anything else, including "5", becomes "N".
        If PARKM2.x4 <> "1" And PARKM2.x4 <> "2" And PARKM2.x4 <> "3" And PARKM2.x4 <> "4" And PARKM2.x4 <> "N" Then PARKM2.x4 = "N"
        ' KM2.x5 accepts J, N or B, defaulting to "N".
        If PARKM2.x5 <> "J" And PARKM2.x5 <> "N" And PARKM2.x5 <> "B" Then PARKM2.x5 = "N"
        If PARKM2.x6 <> "C" And PARKM2.x6 <> "F" Then PARKM2.x6 = "C"
        KM2x1.Text = PARKM2.x1
        KM2x2.Text = PARKM2.x2
        KM2x3.Text = PARKM2.x3
        KM2x4.Text = PARKM2.x4
        KM2x5.Text = PARKM2.x5
        KM2x6.Text = PARKM2.x6
        KM2z1.Text = PARKM2.z1
        ' KM3.x4 accepts J, N or F, defaulting to "N".
        If PARKM3.x4 <> "J" And PARKM3.x4 <> "N" And PARKM3.x4 <> "F" Then PARKM3.x4 = "N"
        If PARKM3.x5 <> "J" And PARKM3.x5 <> "N" Then PARKM3.x5 = "J"
        If PARKM3.x6 <> "J" And PARKM3.x6 <> "N" Then PARKM3.x6 = "N"
        KM3x1.Text = PARKM3.x1
        KM3x2.Text = PARKM3.x2
        KM3x3.Text = PARKM3.x3
        KM3x4.Text = PARKM3.x4
        KM3x5.Text = PARKM3.x5
        KM3x6.Text = PARKM3.x6
        If PARKM4.x2 <> "J" And PARKM4.x2 <> "N" Then PARKM4.x2 = "N"
        ' KM4.x3 accepts J, N or P, defaulting to "N".
        If PARKM4.x3 <> "J" And PARKM4.x3 <> "N" And PARKM4.x3 <> "P" Then PARKM4.x3 = "N"
        If PARKM4.x4 <> "J" And PARKM4.x4 <> "N" Then PARKM4.x4 = "N"
        If PARKM4.x5 <> "J" And PARKM4.x5 <> "N" Then PARKM4.x5 = "J"
        If PARKM4.x6 <> "J" And PARKM4.x6 <> "N" Then PARKM4.x6 = "N"
        KM4x1.Text = PARKM4.x1
        KM4x2.Text = PARKM4.x2
        KM4x3.Text = PARKM4.x3
        KM4x4.Text = PARKM4.x4
        KM4x5.Text = PARKM4.x5
        KM4x6.Text = PARKM4.x6
        KM4z1.Text = PARKM4.z1
        KM4z2.Text = PARKM4.z2
        If PARKM5.x1 <> "J" And PARKM5.x1 <> "N" Then PARKM5.x1 = "N"
        If PARKM5.x2 <> "J" And PARKM5.x2 <> "N" Then PARKM5.x2 = "N"
        If PARKM5.x3 <> "J" And PARKM5.x3 <> "N" Then PARKM5.x3 = "J"
        ' KM5.x4 accepts C, T or A, defaulting to "A".
        If PARKM5.x4 <> "C" And PARKM5.x4 <> "T" And PARKM5.x4 <> "A" Then PARKM5.x4 = "A"
        If PARKM5.x6 <> "J" And PARKM5.x6 <> "N" Then PARKM5.x6 = "N"
        KM5x1.Text = PARKM5.x1
        KM5x2.Text = PARKM5.x2
        KM5x3.Text = PARKM5.x3
        KM5x4.Text = PARKM5.x4
        KM5x6.Text = PARKM5.x6
        If PARKM6.x1 <> "J" And PARKM6.x1 <> "N" Then PARKM6.x1 = "N"
        If PARKM6.x2 <> "J" And PARKM6.x2 <> "N" Then PARKM6.x2 = "N"
        If PARKM6.x3 <> "J" And PARKM6.x3 <> "N" Then PARKM6.x3 = "N"
        ' KM6.x4 accepts J, N or the digit "2", defaulting to "N".
        If PARKM6.x4 <> "J" And PARKM6.x4 <> "N" And PARKM6.x4 <> "2" Then PARKM6.x4 = "N"
        If PARKM6.x5 <> "J" And PARKM6.x5 <> "N" Then PARKM6.x5 = "N"
        If PARKM6.x6 <> "J" And PARKM6.x6 <> "N" Then PARKM6.x6 = "J"
        KM6x1.Text = PARKM6.x1
        KM6x2.Text = PARKM6.x2
        KM6x3.Text = PARKM6.x3
        KM6x4.Text = PARKM6.x4
        KM6x5.Text = PARKM6.x5
        KM6x6.Text = PARKM6.x6
        ' Only an empty or Nothing label gets a default text. A label holding just spaces is not
        ' equal to "", so it is kept as it is.
        If PARKM7.x1 = "" Then PARKM7.x1 = "Detailbeschreibung-1"
        If PARKM7.x2 = "" Then PARKM7.x2 = "Detailbeschreibung-2"
        If PARKM7.x3 <> "J" And PARKM7.x3 <> "N" And PARKM7.x3 <> "P" Then PARKM7.x3 = "N"
        If PARKM7.x4 <> "J" And PARKM7.x4 <> "N" Then PARKM7.x4 = "J"
        If PARKM7.x5 <> "J" And PARKM7.x5 <> "N" Then PARKM7.x5 = "N"
        If PARKM7.x6 <> "J" And PARKM7.x6 <> "N" Then PARKM7.x6 = "N"
        KM7x1.Text = PARKM7.x1
        KM7x2.Text = PARKM7.x2
        KM7x3.Text = PARKM7.x3
        KM7x4.Text = PARKM7.x4
        KM7x5.Text = PARKM7.x5
        KM7x6.Text = PARKM7.x6
        ' As with KM7, the three KM8 captions fall back to fixed German texts only when they are
        ' empty.
        If PARKM8.x1 = "" Then PARKM8.x1 = "Geprüfte Rechnungssumme"
        If PARKM8.x2 = "" Then PARKM8.x2 = "Anerkannte Rechnungssumme"
        If PARKM8.x3 = "" Then PARKM8.x3 = "Reduzierte Rechnungssumme"
        If PARKM8.x5 <> "J" And PARKM8.x5 <> "N" Then PARKM8.x5 = "N"
        If PARKM8.x6 <> "J" And PARKM8.x6 <> "N" Then PARKM8.x6 = "N"
        KM8x1.Text = PARKM8.x1
        KM8x2.Text = PARKM8.x2
        KM8x3.Text = PARKM8.x3
        KM8x4.Text = PARKM8.x4
        KM8x5.Text = PARKM8.x5
        KM8x6.Text = PARKM8.x6
        ' KM9.x6 accepts J, N or B, defaulting to "N"; its other fields are shown unchanged.
        If PARKM9.x6 <> "J" And PARKM9.x6 <> "N" And PARKM9.x6 <> "B" Then PARKM9.x6 = "N"
        KM9x1.Text = PARKM9.x1
        KM9x2.Text = PARKM9.x2
        KM9x3.Text = PARKM9.x3
        KM9x4.Text = PARKM9.x4
        KM9x5.Text = PARKM9.x5
        KM9x6.Text = PARKM9.x6
        OL1x1.Text = PAROL1.x1
        OL1x2.Text = PAROL1.x2
        OL1x3.Text = PAROL1.x3
        OL1x4.Text = PAROL1.x4
        TAPx1.Text = PARTAP.x1
        TAPx2.Text = PARTAP.x2
        TAPx3.Text = PARTAP.x3
        TAPx4.Text = PARTAP.x4
        TAPz1.Text = PARTAP.z1
        TAPz2.Text = PARTAP.z2
        WWWx1.Text = PARWWW.x1
        WWWx2.Text = PARWWW.x2
        WWWx3.Text = PARWWW.x3
        WWWx4.Text = PARWWW.x4
        If PARWWW.x5 <> "A" And PARWWW.x5 <> "P" Then PARWWW.x5 = "A"
        WWWx5.Text = PARWWW.x5
        ' MNG.x1 is set to "J" unconditionally, whatever was stored, so MNGx1 always shows "J".
        PARMNG.x1 = "J"
        If PARMNG.x2 <> "J" And PARMNG.x2 <> "N" Then PARMNG.x2 = "N"
        If PARMNG.x3 <> "J" And PARMNG.x3 <> "N" Then PARMNG.x3 = "N"
        If PARMNG.x4 <> "J" And PARMNG.x4 <> "N" Then PARMNG.x4 = "N"
        If PARMNG.x5 <> "J" And PARMNG.x5 <> "N" Then PARMNG.x5 = "J"
        If PARMNG.x6 <> "J" And PARMNG.x6 <> "N" Then PARMNG.x6 = "N"
        MNGx1.Text = PARMNG.x1
        MNGx2.Text = PARMNG.x2
        MNGx3.Text = PARMNG.x3
        MNGx4.Text = PARMNG.x4
        MNGx5.Text = PARMNG.x5
        MNGx6.Text = PARMNG.x6
        PLTx1.Text = PARPLT.x1
        PLTx2.Text = PARPLT.x2
        PJAx1.Text = PARPJA.x1
        PJAx2.Text = PARPJA.x2
        PJAx3.Text = PARPJA.x3
        ' Looks up the description record with type "P", project 0 and unit "*". A result of
        ' Nothing is handled on the next line.
        rWWP = rWWP.Read_WWW("P", 0, "*")
        ' In a single-line If, every colon-separated statement depends on the condition. The new
        ' record with its five default texts is therefore built and passed to Insert_WWW only when
        ' the lookup found nothing. These defaults are then what the five WWP controls show.
        If rWWP Is Nothing Then rWWP = New GBO.WWW : rWWP.WWart = "P" : rWWP.WWprojektnr = 0 : rWWP.WWeinheitennr = "*" : rWWP.WWtext1 = "Beschreibung-1" : rWWP.WWtext2 = "Beschreibung-2" : rWWP.WWtext3 = "Beschreibung-3" : rWWP.WWtext4 = "Beschreibung-4" : rWWP.WWtext5 = "Beschreibung-5" : rWWP.Insert_WWW(rWWP)
        WWP1.Text = rWWP.WWtext1
        WWP2.Text = rWWP.WWtext2
        WWP3.Text = rWWP.WWtext3
        WWP4.Text = rWWP.WWtext4
        WWP5.Text = rWWP.WWtext5

        ' Same lookup and create-if-missing sequence as for "P", here for type "T", feeding the
        ' WWT controls.
        rWWT = rWWT.Read_WWW("T", 0, "*")
        If rWWT Is Nothing Then rWWT = New GBO.WWW : rWWT.WWart = "T" : rWWT.WWprojektnr = 0 : rWWT.WWeinheitennr = "*" : rWWT.WWtext1 = "Beschreibung-1" : rWWT.WWtext2 = "Beschreibung-2" : rWWT.WWtext3 = "Beschreibung-3" : rWWT.WWtext4 = "Beschreibung-4" : rWWT.WWtext5 = "Beschreibung-5" : rWWT.Insert_WWW(rWWT)
        WWT1.Text = rWWT.WWtext1
        WWT2.Text = rWWT.WWtext2
        WWT3.Text = rWWT.WWtext3
        WWT4.Text = rWWT.WWtext4
        WWT5.Text = rWWT.WWtext5

        ' ELB.x2 accepts "C" or "X", defaulting to "C".
        If PARELB.x2 <> "C" And PARELB.x2 <> "X" Then PARELB.x2 = "C"
        ELBx1.Text = PARELB.x1
        ELBx2.Text = PARELB.x2
        ' FB1.x1 accepts N, V or B, defaulting to "N"; FB1.x5 is shown without a check.
        If PARFB1.x1 <> "N" And PARFB1.x1 <> "V" And PARFB1.x1 <> "B" Then PARFB1.x1 = "N"
        If PARFB1.x2 <> "N" And PARFB1.x2 <> "J" Then PARFB1.x2 = "N"
        If PARFB1.x3 <> "N" And PARFB1.x3 <> "J" Then PARFB1.x3 = "N"
        If PARFB1.x4 <> "N" And PARFB1.x4 <> "J" Then PARFB1.x4 = "N"
        FB1x1.Text = PARFB1.x1
        FB1x2.Text = PARFB1.x2
        FB1x3.Text = PARFB1.x3
        FB1x4.Text = PARFB1.x4
        FB1x5.Text = PARFB1.x5
        If PARFB2.x2 <> "N" And PARFB2.x2 <> "J" Then PARFB2.x2 = "N"
        FB2x1.Text = PARFB2.x1
        FB2x2.Text = PARFB2.x2
        FB2x3.Text = PARFB2.x3
        FB2x4.Text = PARFB2.x4
        FB2x5.Text = PARFB2.x5
        ' This is a string range check, not a numeric one. "1" is kept, while "3" and "" become
        ' "0". A multi-character value such as "10" sorts between "0" and "2", so it passes.
        If PARPC1.x1 < "0" Or PARPC1.x1 > "2" Then PARPC1.x1 = "0"
        If PARPC1.x3 <> "A" And PARPC1.x3 <> "P" Then PARPC1.x3 = "A"
        PC1x1.Text = PARPC1.x1
        PC1x2.Text = PARPC1.x2
        PC1x3.Text = PARPC1.x3
        PC1x4.Text = PARPC1.x4
        PC1x5.Text = PARPC1.x5
        PC1x6.Text = PARPC1.x6
        ' The numeric PC fields go to Value, as with SY8.
        PC1z1.Value = PARPC1.z1
        PC1z2.Value = PARPC1.z2
        PC2x1.Text = PARPC2.x1
        PC2x2.Text = PARPC2.x2
        PC2x3.Text = PARPC2.x3
        PC2x4.Text = PARPC2.x4
        PC2x5.Text = PARPC2.x5
        PC2x6.Text = PARPC2.x6
        PC2z1.Value = PARPC2.z1

        ' Only x3 of PC3 is checked, against N or J; the other PC3 fields pass through. PC4 and
        ' PC5 are read at the start but not shown here.
        If PARPC3.x3 <> "N" And PARPC3.x3 <> "J" Then PARPC3.x3 = "N"
        PC3x1.Text = PARPC3.x1
        PC3x2.Text = PARPC3.x2
        PC3x3.Text = PARPC3.x3
        PC3x4.Text = PARPC3.x4
        PC3x5.Text = PARPC3.x5
        PC3x6.Text = PARPC3.x6
        ' Leaves before the label so that a successful run never reaches the error message.
        Exit Sub
fehler:
        ' Shows the error number and description in a critical message box titled with the method
        ' name. The method then ends, leaving the remaining controls unfilled.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Programmoptionen_show")
    End Sub
End Class
