' Fills an address sub-form that has two parallel tabs, one for the "W" record and one for the "G"
' record, and checks its input before saving. Show reads each record with Read_AD_INT, copies its
' flags into check boxes and its fields into text controls, and turns each stored pipe-separated
' region code list into descriptions. If a record is not found, Show creates an empty GBO.AD_INT,
' so the rADIw and rADIg fields hold an object after a successful read. xWohnen and xGewerbe
' record which records exist, and xWohnen also decides the starting tab. Check is called
' separately and returns the first validation message, or Nothing.
Imports Infragistics.Win

Partial Public Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl

#Region "Variablen"
#End Region

#Region "Start/Show/Close"

    ''' <summary>
    ''' xSec controls editing: only "2" leaves both tab boxes enabled. xADNR is the address number
    ''' used to read both records.
    ''' </summary>
    Public Sub Show(ByVal xSec As String, ByVal xADNR As Long)

        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        ' Both region lists are bound to the "ALL" region code table before any record values are
        ' written. The code and description lookups further down rely on these lists.
        wADIf03.DataSource = GBO.A_BO.LadeCodetabelle_REGION("ALL")
        gADIf03.DataSource = GBO.A_BO.LadeCodetabelle_REGION("ALL")

        ' Any exception from either read or from copying values is only traced, so the form may be
        ' left partly filled.
        Try
            'AD-INT Wohnen
            rADIw = rADIw.Read_AD_INT(xADNR, "W")

            If Not rADIw Is Nothing Then
                With rADIw
                    wADI11.Checked = .ADI11
                    wADI12.Checked = .ADI12
                    wADI13.Checked = .ADI13
                    wADI14.Checked = .ADI14
                    wADI15.Checked = .ADI15
                    wADI21.Checked = .ADI21
                    wADI22.Checked = .ADI22
                    wADI23.Checked = .ADI23
                    wADI24.Checked = .ADI24
                    wADI25.Checked = .ADI25
                    wADI31.Checked = .ADI31
                    wADI32.Checked = .ADI32
                    wADI33.Checked = .ADI33
                    wADI35.Checked = .ADI35
                    wADI41.Checked = .ADI41
                    wADI42.Checked = .ADI42
                    wADI43.Checked = .ADI43
                    wADI44.Checked = .ADI44
                    wADI45.Checked = .ADI45
                    wADI51.Checked = .ADI51
                    wADI52.Checked = .ADI52
                    wADI53.Checked = .ADI53
                    wADI54.Checked = .ADI54
                    wADI55.Checked = .ADI55
                    wADIf01.Text = .ADIf01
                    wADIf02.Text = .ADIf02
                    wADIf04.Text = .ADIf04
                    wADIf05.Text = .ADIf05
                    wADIf06.Text = .ADIf06
                    wADIf07.Text = .ADIf07
                    wADIf08.Text = .ADIf08
                    wADIbem.Text = .ADIbem
                End With

                xWohnen = True

                Trace.WriteLine("AD_INT_show: W exist")
            Else
                ' A new empty object takes the place of the missing record, so later code can use
                ' rADIw. Region text "0" is the default code for a new record.
                rADIw = New GBO.AD_INT
                wADIf03.Text = "0"
                Trace.WriteLine("AD_INT_show: W new")
            End If

            'AD-INT Gewerbe
            rADIg = rADIg.Read_AD_INT(xADNR, "G")

            If Not rADIg Is Nothing Then
                With rADIg
                    gADI11.Checked = .ADI11
                    gADI12.Checked = .ADI12
                    gADI13.Checked = .ADI13
                    gADI14.Checked = .ADI14
                    gADI15.Checked = .ADI15
                    gADI21.Checked = .ADI21
                    gADI22.Checked = .ADI22
                    gADI23.Checked = .ADI23
                    gADI24.Checked = .ADI24
                    gADI25.Checked = .ADI25
                    gADI31.Checked = .ADI31
                    gADI32.Checked = .ADI32
                    gADI33.Checked = .ADI33
                    gADI34.Checked = .ADI34
                    gADI35.Checked = .ADI35
                    gADI41.Checked = .ADI41
                    gADI42.Checked = .ADI42
                    gADI43.Checked = .ADI43
                    gADI44.Checked = .ADI44
                    gADI45.Checked = .ADI45
                    gADIf01.Text = .ADIf01
                    gADIf02.Text = .ADIf02
                    gADIf04.Text = .ADIf04
                    gADIf07.Text = .ADIf07
                    gADIf08.Text = .ADIf08
                    gADIf09.Text = .ADIf09
                    gADIbem.Text = .ADIbem
                End With

                xGewerbe = True

                If Not xWohnen Then
                    ' The Gewerbe tab is activated and selected only when a G record exists and no
                    ' W record set xWohnen to True.
                    TabControl.Tabs("Gewerbe").Active = True
                    TabControl.Tabs("Gewerbe").Selected = True
                End If

                Trace.WriteLine("AD_INT_show: G exist")
            Else
                rADIg = New GBO.AD_INT
                gADIf03.Text = "0"
                Trace.WriteLine("AD_INT_show: G new")
            End If

            ' Any value other than "2", including an empty string, locks both group boxes to
            ' read-only display.
            If xSec <> "2" Then
                boxADIw.Enabled = False
                boxADIg.Enabled = False
            End If

            Dim strX() As String
            Dim I As Long

            Try
                ' ADIf03 holds region codes joined by "|". For example, "a|b" splits into two
                ' codes, and the text becomes the description of a, then "|", then the description
                ' of b. A value with no "|" gives one element and one lookup.
                strX = rADIw.ADIf03.Split("|"c)
                If strX.Length = 1 Then
                    wADIf03.Text = GBO.A_BO.LadeCodebezeichnung("REGION", strX(0), "A")
                Else
                    Dim s As String = GBO.A_BO.LadeCodebezeichnung("REGION", strX(0), "A")
                    For I = 1 To strX.Length - 1
                        s = s & "|" & GBO.A_BO.LadeCodebezeichnung("REGION", strX(I), "A")
                    Next
                    wADIf03.Text = s
                End If
            Catch
            End Try

            Try
                strX = rADIg.ADIf03.Split("|"c)
                If strX.Length = 1 Then
                    gADIf03.Text = GBO.A_BO.LadeCodebezeichnung("REGION", strX(0), "A")
                Else
                    Dim s As String = GBO.A_BO.LadeCodebezeichnung("REGION", strX(0), "A")
                    For I = 1 To strX.Length - 1
                        s = s & "|" & GBO.A_BO.LadeCodebezeichnung("REGION", strX(I), "A")
                    Next
                    gADIf03.Text = s
                End If
            Catch
            End Try

        Catch ex As Exception
            Trace.WriteLine("AD_INT_show: " & ex.ToString)
        End Try

    End Sub
#End Region

#Region "Prüfen der Eingaben"
    ''' <summary>
    ''' Returns the first message found, with the W tab checked before the G tab. Nothing means the
    ''' input passed.
    ''' </summary>
    Public Function Check() As String
        ' A region is required only when at least one of the first four flags on the tab is
        ' checked.
        If wADI11.Checked Or wADI12.Checked Or wADI13.Checked Or
            wADI14.Checked Then
            ' Selecting a region is enforced only when the list offers more than one item. A
            ' single-item or empty list passes without a selection.
            If wADIf03.Items.Count > 1 And wADIf03.CheckedItems.Count = 0 Then
                wADIf03.Focus()
                Return "- Region muss angegeben werden."
            End If
        End If
        If gADI11.Checked Or gADI12.Checked Or gADI13.Checked Or
            gADI14.Checked Then
            ' Same rule as for the W tab. Focus is moved to the list that failed so the user can
            ' fix it directly.
            If gADIf03.Items.Count > 1 And gADIf03.CheckedItems.Count = 0 Then
                gADIf03.Focus()
                Return "- Region muss angegeben werden."
            End If
        End If
        Return Nothing
    End Function
#End Region
End Class
