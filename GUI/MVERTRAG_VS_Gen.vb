''' <summary>
''' Generates the monthly records for the leases that have MVKtopstatus '0'. This is either every
''' such lease or only the one whose number was passed to MVERTRAG_VS_Gen_show. That method must run
''' first, because it sets the two pieces of state the OK handler reads: lVertragsnr and the
''' SteuerProz rate from CODE_POS. For each lease whose term covers the chosen month and whose
''' interval falls due in it, cmdOK_Click inserts one MVERTRAG_VS row, less up to three dated
''' reductions. It then replaces that month's MVERTRAG_VST rows with one row per MVERTRAG_TOP entry.
''' The half-rent checkbox scales the base amounts by 0.5. The caller learns the outcome from gCmdRC
''' when the parent container is disposed.
''' </summary>
Public Class MVERTRAG_VS_Gen
    Private gSec As String

    Private lVertragsnr As Long
    Private SteuerProz As Double

    ''' <summary>
    ''' The rate lookup runs in two steps: the "*STD" entry supplies CTPtxt1, which selects the
    ''' "MWST" entry whose CTPnum1 becomes SteuerProz. A contract number of 0 means all leases. The
    ''' direct call to the AfterCloseUp handler sets the half-rent controls to match the default
    ''' month. On any error, the remaining setup is skipped and only a message box is shown.
    ''' </summary>
    Sub MVERTRAG_VS_Gen_show(ByVal nVertragsnr As Long, ByVal nMieter As String)
        On Error GoTo L0

        Dim cPos As New GBO.CODE_POS
        cPos = cPos.Lade_CODE_POS("*STD", "1")
        cPos = cPos.Lade_CODE_POS("MWST", cPos.CTPtxt1)
        SteuerProz = cPos.CTPnum1

        lVertragsnr = nVertragsnr

        MVERTRAG_VS_Gen_colors()

        Me.Tag = "NEU"

        xxxMietvertrag.Text = nMieter
        If lVertragsnr = 0 Then
            xxxMietvertrag.Text = "(alle)"
        End If

        xxxMonat.DateTime = Now

        xxxMonatVon_AfterCloseUp(Nothing, Nothing)
        Exit Sub

L0:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MVERTRAG_VS_Gen_show")
    End Sub

    '-------------------------------------------------------------------------------------------------

    Private Sub MVERTRAG_VS_Gen_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Moves the chosen date back to day 1, e.g. the 17th minus 16 days. nende and the stored
        ' month therefore always fall on the first of the month.
        If Me.xxxMonat.DateTime.Day > 1 Then
            Me.xxxMonat.Value = DateAdd(DateInterval.Day, (xxxMonat.DateTime.Day - 1) * -1, xxxMonat.Value)
        End If

        Dim nBeginn As DateTime
        Dim nende As DateTime


        Dim rc As String
        Dim stSig As Double

        ' stSig scales the base amounts, not the reductions or MVKstrom; 0.5 when half rent is
        ' checked.
        stSig = 1

        If chkXXXhalbemiete.Checked = True Then
            stSig = 0.5
        End If

        Dim vl As New GBO.MVERTRAGListe
        If lVertragsnr = 0 Then
          vl.Load_MVERTRAG_Liste("", "WHERE MVKtopstatus = '0'")
        Else
          vl.Load_MVERTRAG_Liste("", "WHERE MVKvertragsnr = " & lVertragsnr & " AND MVKtopstatus = '0'")
        End If
        For j As Long = 1 To vl.Count_MVERTRAG
            Dim v As New GBO.MVERTRAG
            v = vl.Get_MVERTRAG(j)

            nBeginn = v.MVKbeginn
            nende = Me.xxxMonat.DateTime

            ' Finds the month's last day: for example, 1 Feb 2024 plus one month is 1 Mar, minus
            ' one day is 29 Feb.
            Dim vDte As New Date
            vDte = New Date(xxxMonat.DateTime.Year, xxxMonat.DateTime.Month, 1)
            vDte = vDte.AddMonths(1)
            vDte = vDte.AddDays(-1)

            ' The lease must have started by the last day of the month and still run on the first day of the month.
            ' An end date before the year 2000 counts as no end date.
            If v.MVKbeginn <= vDte And (v.MVKende >= New Date(vDte.Year, vDte.Month, 1) Or v.MVKende < #1/1/2000#) Then
                ' Passes only months that are billing dates for the lease's interval, counted from
                ' MVKbeginn.
                If WirdAbgerechnet(v.MVKbeginn, v.MVKende, v.MVKintervall, xxxMonat.DateTime.Date) = True Then

                    Dim lAnzahl As Long

                    ' lAnzahl is never anything but 1, so every product with it leaves the value
                    ' unchanged.
                    lAnzahl = 1

                    Dim lFaktor As Long

                    ' lFaktor only multiplies the MVKstrom term; an interval code outside M/Q/H/J
                    ' leaves it at 0, which drops that term.
                    Select Case v.MVKintervall
                        Case "M"
                            lFaktor = 1
                        Case "Q"
                            lFaktor = 3
                        Case "H"
                            lFaktor = 6
                        Case "J"
                            lFaktor = 12
                    End Select

                    Dim dSta As Double
                    Dim dMwt As Double

                    Dim dSt1 As Double
                    Dim dMw1 As Double
                    Dim dSt2 As Double
                    Dim dMw2 As Double
                    Dim dSt3 As Double
                    Dim dMw3 As Double

                    dSta = 0
                    dMwt = 0

                    dSt1 = 0
                    dMw1 = 0
                    dSt2 = 0
                    dMw2 = 0
                    dSt3 = 0
                    dMw3 = 0


                    With v
                        ' Each of the three slots applies when the first day of the month lies
                        ' within its vd–bd range, inclusive. A non-zero percentage of MVKbrutto
                        ' takes precedence over the fixed amount. The dSt value removes _MwstProz
                        ' from dMw: 119 at 19 gives 100.
                        If nende >= .MVKmm1vd And nende <= .MVKmm1bd Then

                            If .MVKmm1p <> 0 Then
                                dMw1 = (.MVKbrutto * lAnzahl * .MVKmm1p) / 100
                            Else
                                dMw1 = (.MVKmm1b * lAnzahl)
                            End If

                            dSt1 = ((dMw1) / (100 + ._MwstProz)) * 100
                        End If

                        If nende >= .MVKmm2vd And nende <= .MVKmm2bd Then

                            If .MVKmm2p <> 0 Then
                                dMw2 = (.MVKbrutto * lAnzahl * .MVKmm2p) / 100
                            Else
                                dMw2 = (.MVKmm2b * lAnzahl)
                            End If

                            dSt2 = ((dMw2) / (100 + ._MwstProz)) * 100
                        End If

                        If nende >= .MVKmm3vd And nende <= .MVKmm3bd Then

                            If .MVKmm3p <> 0 Then
                                dMw3 = (.MVKbrutto * lAnzahl * .MVKmm3p) / 100
                            Else
                                dMw3 = (.MVKmm3b * lAnzahl)
                            End If

                            dSt3 = ((dMw3) / (100 + ._MwstProz)) * 100
                        End If
                    End With

                    ' The totals are subtracted in full, without stSig, so a half-rent month still
                    ' loses the whole reduction.
                    dSta = dSt1 + dSt2 + dSt3
                    dMwt = dMw1 + dMw2 + dMw3

                    Dim vs As New GBO.MVERTRAG_VS
                    With vs
                        .MVVvertragsnr = v.MVKvertragsnr
                        .MVVmonat = nende
                        .MVVnetto1 = v.MVKnetto * lAnzahl * stSig
                        .MVVbrutto1 = v.MVKbrutto * lAnzahl * stSig
                        .MVVnetto2 = v.MVKnetto2 * lAnzahl * stSig
                        .MVVbrutto2 = v.MVKbrutto2 * lAnzahl * stSig
                        .MVVbruttoG = (v.MVKbrutto + v.MVKbrutto2) * lAnzahl * stSig
                        ' Example: MVKstrom 50 with SteuerProz 19 on a quarterly lease adds 50 ×
                        ' 1.19 × 3 = 178.5.
                        .MVVbruttoG += (v.MVKstrom * (1 + SteuerProz / 100)) * lFaktor

                        .MVVbezahlt = 0
                        .MVVnetto1 -= dSta
                        .MVVbrutto1 -= dMwt
                        .MVVbruttoG -= dMwt

                        ' The fee is based on MVVnetto1 after the reduction, rounded to two
                        ' places. The tax on it is left unrounded.
                        .MVVhonorar = VELLENIA.syFunktionen.MathRound(.MVVnetto1 * v.MVKhonorar / 100, 2)
                        .MVVhonorarMwst = .MVVhonorar * SteuerProz / 100

                        .Insert_MVERTRAG_VS(vs)
                    End With

                    Dim rcd As String
                    ' Deleting this contract's rows for the month first lets a rerun avoid
                    ' duplicate rows. The match uses ToShortDateString, so it depends on the
                    ' current culture's date format.
                    rcd = GBO.A_BO.Delete_ALL("MVERTRAG_VST", " MVSvertragsnr = " & v.MVKvertragsnr & " AND MVSmonat = '" & nende.ToShortDateString & "'")

                    Dim tl As New GBO.MVERTRAG_TOPListe

                    tl.Load_MVERTRAG_TOP_Liste("", "WHERE MVTvertragsnr = " & v.MVKvertragsnr)
                    For k As Long = 1 To tl.Count_MVERTRAG_TOP
                        Dim t As New GBO.MVERTRAG_TOP
                        t = tl.Get_MVERTRAG_TOP(k)

                        Dim ts As New GBO.MVERTRAG_VST
                        With ts
                            .MVSvertragsnr = v.MVKvertragsnr
                            .MVSeinheitennr = t.MVTeinheitennr
                            .MVSmonat = nende
                            .MVSprojektnr = t.MVTprojektnr
                            ' The full reduction totals are taken off every MVERTRAG_TOP row, so a
                            ' lease with several rows is reduced once per row. MVSmwst is derived
                            ' as gross minus net rather than computed from the rate.
                            .MVSnetto = t.MVTnetto * lAnzahl * stSig - dSta
                            .MVSmwstproz = t.MVTmwstproz
                            .MVSbrutto = t.MVTbrutto * lAnzahl * stSig - dMwt
                            .MVSmwst = .MVSbrutto - .MVSnetto
                            .MVSnetto2 = t.MVTnetto2 * lAnzahl * stSig
                            .MVSmwstproz2 = t.MVTmwstproz2
                            .MVSmwst2 = (t.MVTmwst2 * lAnzahl) * stSig
                            .MVSbrutto2 = (t.MVTbrutto2 * lAnzahl) * stSig
                            .MVSbruttoG = .MVSbrutto + .MVSbrutto2

                            .Insert_MVERTRAG_VST(ts)
                        End With
                    Next
                End If
            End If
        Next
        ' The caller reads "ok" or "exit" from gCmdRC after the parent container is disposed.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Steps from beginn in interval months until it passes ende, and returns True as soon as a
    ''' step shares heute's year and month. Example: beginning 15 Jan, quarterly: April gives Jan,
    ''' Apr, so True; May gives Jan, Apr, Jul, so False. Day-of-month clamping by AddMonths does not
    ''' matter, because only year and month are compared.
    ''' </summary>
    Public Function WirdAbgerechnet(ByVal beginn As DateTime, ByVal ende As DateTime, intervall As String, ByVal heute As DateTime) As Boolean
        ' An end date before 2000 means an open-ended lease, so it is treated as running to 2100.
        If ende < #1/1/2000# Then
            ende = #12/31/2100#
        End If

        ' A lease that ends before it begins is never billed.
        If ende < beginn Then Return False

        Dim M As Integer
        Select Case intervall
            Case "M"
                M = 1
            Case "Q"
                M = 3
            Case "H"
                M = 6
            Case "J"
                M = 12
        End Select

        Dim d As DateTime

        d = beginn

        Do Until d > ende
            If d.Year = heute.Year AndAlso d.Month = heute.Month Then Return True

            d = d.AddMonths(M)
        Loop

        Return False
    End Function

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    Private Sub xxxMonatVon_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles xxxMonat.AfterCloseUp
        ' Applies only to a single lease; with "(alle)" the half-rent controls keep their current
        ' state.
        If lVertragsnr > 0 Then
            Dim v As New GBO.MVERTRAG
            v = v.Read_MVERTRAG(lVertragsnr)

            ' And binds tighter than Or, so this tests "start month equals the chosen month" or
            ' "end month equals the chosen month".
            If v.MVKbeginn.Year = xxxMonat.DateTime.Year And v.MVKbeginn.Month = xxxMonat.DateTime.Month _
                                  Or v.MVKende.Year = xxxMonat.DateTime.Year And v.MVKende.Month = xxxMonat.DateTime.Month Then
                lblXXXhalbemiete.Visible = True
                chkXXXhalbemiete.Visible = True
            Else
                lblXXXhalbemiete.Visible = False
                chkXXXhalbemiete.Visible = False
                ' Unchecking when hidden keeps an invisible checkbox from halving the amounts.
                chkXXXhalbemiete.Checked = False
            End If

        End If
    End Sub
End Class
