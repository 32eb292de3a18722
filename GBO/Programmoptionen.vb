Imports System.Reflection
Imports VELLENIA.syKonstanten

''' <summary>
''' Ein Optionssatz: Zeile der Codetabelle CODE_POS (z.B. Codename "*PAR", Index "TAP"). x1..x6 sind
''' CTPtxt1..6, z1/z2 CTPnum1/2, m1 CTPmemo1. Code_schreiben schreibt in die zuletzt gelesene Zeile.
''' </summary>
Public Class Parameter
    Public x1 As String = ""
    Public x2 As String = ""
    Public x3 As String = ""
    Public x4 As String = ""
    Public x5 As String = ""
    Public x6 As String = ""
    Public z1 As Double
    Public z2 As Double
    Public m1 As String = ""

    Private mCodename As String = ""
    Private mIndex As String = ""

    ''' <summary>
    ''' Liest die Zeile nCodename/nIndex in dieses Objekt; fehlt sie, sind alle Werte leer bzw. 0.
    ''' </summary>
    Public Sub Code_lesen(ByVal nCodename As String, ByVal nIndex As String)
        mCodename = nCodename
        mIndex = nIndex
        Dim c As CODE_POS = LesenEins(Of CODE_POS)(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND CTPindex = ?", "CODE_POS", nCodename, nIndex)
        If c Is Nothing Then c = New CODE_POS
        x1 = c.CTPtxt1
        x2 = c.CTPtxt2
        x3 = c.CTPtxt3
        x4 = c.CTPtxt4
        x5 = c.CTPtxt5
        x6 = c.CTPtxt6
        z1 = c.CTPnum1
        z2 = c.CTPnum2
        m1 = c.CTPmemo1
    End Sub

    ''' <summary>
    ''' Schreibt die Werte von nParameter in seine Codetabellen-Zeile (neu, wenn sie fehlt).
    ''' </summary>
    Public Sub Code_schreiben(ByVal nParameter As Parameter)
        If nParameter.mCodename = "" Then Exit Sub
        Dim c As CODE_POS = New CODE_POS().Read_CODE_POS(nParameter.mCodename, nParameter.mIndex)
        Dim neu As Boolean = c Is Nothing
        If neu Then
            c = New CODE_POS
            c.CTPcodename = nParameter.mCodename
            c.CTPindex = nParameter.mIndex
            c.CTPcodeart = "S"
        End If
        c.CTPtxt1 = If(nParameter.x1, "")
        c.CTPtxt2 = If(nParameter.x2, "")
        c.CTPtxt3 = If(nParameter.x3, "")
        c.CTPtxt4 = If(nParameter.x4, "")
        c.CTPtxt5 = If(nParameter.x5, "")
        c.CTPtxt6 = If(nParameter.x6, "")
        c.CTPnum1 = CDec(nParameter.z1)
        c.CTPnum2 = CDec(nParameter.z2)
        c.CTPmemo1 = If(nParameter.m1, "")
        If neu Then c.Insert_CODE_POS(c) Else c.Update_CODE_POS(c)
    End Sub

    ''' <summary>
    ''' Liest alle Programmoptionen (Programmoptionen.PARxx) neu und setzt die davon abhängigen
    ''' globalen Werte.
    ''' </summary>
    Public Shared Sub Standardwerte_initialisieren()
        Programmoptionen.Alle_lesen()
    End Sub

    ''' <summary>
    ''' Dasselbe für das Outlook-AddIn.
    ''' </summary>
    Public Shared Sub Standardwerte_AddIn()
        Programmoptionen.Alle_lesen()
    End Sub
End Class

''' <summary>
''' Die Programmoptionen: je Option ein Parameter aus CODE_POS "*PAR" (Index = Name ohne "PAR"),
''' PARSTD aus "*STD" Index "1". Die Objekte bleiben dieselben, sie werden nur neu befüllt.
''' Als Modul sind die Optionen auch als GBO.PARxx
''' erreichbar.
''' </summary>
Public Module Programmoptionen
    Public ReadOnly PARSY1 As New Parameter
    Public ReadOnly PARSY2 As New Parameter
    Public ReadOnly PARSY3 As New Parameter
    Public ReadOnly PARSY4 As New Parameter
    Public ReadOnly PARSY5 As New Parameter
    Public ReadOnly PARSY6 As New Parameter
    Public ReadOnly PARSY7 As New Parameter
    Public ReadOnly PARSY8 As New Parameter
    Public ReadOnly PARSY9 As New Parameter
    Public ReadOnly PARVK0 As New Parameter
    Public ReadOnly PARVK1 As New Parameter
    Public ReadOnly PARVK2 As New Parameter
    Public ReadOnly PARVK3 As New Parameter
    Public ReadOnly PARVK4 As New Parameter
    Public ReadOnly PARVK5 As New Parameter
    Public ReadOnly PARVK6 As New Parameter
    Public ReadOnly PARKM1 As New Parameter
    Public ReadOnly PARKM2 As New Parameter
    Public ReadOnly PARKM3 As New Parameter
    Public ReadOnly PARKM4 As New Parameter
    Public ReadOnly PARKM5 As New Parameter
    Public ReadOnly PARKM6 As New Parameter
    Public ReadOnly PARKM7 As New Parameter
    Public ReadOnly PARKM8 As New Parameter
    Public ReadOnly PARKM9 As New Parameter
    Public ReadOnly PARKMP As New Parameter
    Public ReadOnly PARPC1 As New Parameter
    Public ReadOnly PARPC2 As New Parameter
    Public ReadOnly PARPC3 As New Parameter
    Public ReadOnly PARPC4 As New Parameter
    Public ReadOnly PARPC5 As New Parameter
    Public ReadOnly PARFB1 As New Parameter
    Public ReadOnly PARFB2 As New Parameter
    Public ReadOnly PARPJA As New Parameter
    Public ReadOnly PARPJ0 As New Parameter
    Public ReadOnly PAROL1 As New Parameter
    Public ReadOnly PARPLT As New Parameter
    Public ReadOnly PARWWW As New Parameter
    Public ReadOnly PARWWY As New Parameter
    Public ReadOnly PARWWZ As New Parameter
    Public ReadOnly PARTAP As New Parameter
    Public ReadOnly PARMNG As New Parameter
    Public ReadOnly PARELB As New Parameter
    Public ReadOnly PARIN1 As New Parameter
    Public ReadOnly PARSTD As New Parameter

    ''' <summary>
    ''' Befüllt jedes PARxx aus der Codetabelle und übernimmt die Optionen in die globalen Werte.
    ''' </summary>
    Friend Sub Alle_lesen()
        For Each f As FieldInfo In GetType(Programmoptionen).GetFields(BindingFlags.Public Or BindingFlags.Static)
            If f.Name.StartsWith("PAR") AndAlso f.Name <> "PARSTD" Then
                CType(f.GetValue(Nothing), Parameter).Code_lesen("*PAR", f.Name.Substring(3))
            End If
        Next
        PARSTD.Code_lesen("*STD", "1")

        gPARSY9 = PARSY9
        ' E-Mail-Schrift und -grösse (Optionen SY2 x3 / z1, Grösse 10 bis 12)
        If PARSY2.x3 <> "" Then gMailFont = PARSY2.x3
        If PARSY2.z1 >= 10 And PARSY2.z1 <= 12 Then gMailFontSize = CInt(PARSY2.z1)
        ' Text für die Steuer (Option SY4 x3 "Mehrwertsteuer" oder "Umsatzsteuer")
        If PARSY4.x3 <> "" Then
            gMwStText = PARSY4.x3
            gMwStTextKurz = If(PARSY4.x3 = "Umsatzsteuer", "USt", "MwSt")
        End If
        gMwStPosAnleger = (PARSY4.x2 = "J")
    End Sub
End Module
