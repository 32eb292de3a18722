' Edits the net, VAT and gross amounts of one unit entry of a purchase contract and saves them.
' KVERTRAG_TOP_DTL_show must run first. It takes the record from the event arguments and loads the
' parent contract into rKVK. It then uses security level, country and tax type to decide which
' fields stay editable. The ValueChanged handlers keep the three amounts consistent while typing,
' according to rKVK.KVKsteuertyp. cmdOK_Click re-reads the stored record, confirms and
' recalculates changed amounts, and saves; it then updates TOPS and, for countries other than
' "IT", recalculates the contract and regenerates its document.
Imports System
Imports Microsoft.VisualBasic

Public Class KVERTRAG_TOP_DTL

    Private gSec As String
    ''' <summary>
    ''' The record as handed over when the mask opened; its KVTaeda is sent back unchanged with the
    ''' update.
    ''' </summary>
    Private mRec As GBO.KVERTRAG_TOP
    ''' <summary>
    ''' Parent contract; its KVKsteuertyp decides whether gross follows net with a VAT rate ("2") or
    ''' net simply mirrors gross (any other value).
    ''' </summary>
    Private rKVK As New GBO.KVERTRAG
    ''' <summary>
    ''' Country code of the contract's project, copied from rKVK._PJland; "IT" gets different
    ''' locking and skips the automatic recalculation.
    ''' </summary>
    Private Länderversion As String

#Region " Maskenprozeduren "

    Public Sub KVERTRAG_TOP_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs)

        On Error GoTo Err_Handler

        KVERTRAG_TOP_DTL_colors()

        ' Security level "0" leaves the mask unfilled, and "1" makes every amount field read-only
        ' and hides OK. gTHpgm forces "1" regardless of the stored level.
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "KVERTRAG_TOP")

        If VELLENIA.syKonstanten.gTHpgm Then gSec = "1"

        Select Case gSec

            Case "0"

                Exit Sub

            Case "1"

                TxtKVTvertragsnr.Enabled = False
                TxtKVTvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTprojektnr.Enabled = False
                TxtKVTprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTeinheitennr.Enabled = False
                TxtKVTeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTnetto.Enabled = False
                TxtKVTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTmwst.Enabled = False
                TxtKVTmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTmwstproz.Enabled = False
                TxtKVTmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTbrutto.Enabled = False
                TxtKVTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTloek.Enabled = False
                TxtKVTloek.Appearance = VELLENIA.syKonstanten.gAppDisabled

                cmdOK.Visible = False

        End Select

        ' e must be a KVERTRAG_TOP_Args; any other type makes CType fail and ends in the error
        ' handler.
        Dim e1 As KVERTRAG_TOP_Args = CType(e, KVERTRAG_TOP_Args)
        mRec = e1.KVERTRAG_TOP_Get()

        ' The contract is read before any amount is assigned, so the ValueChanged handlers already
        ' see the right tax type.
        rKVK = rKVK.Read_KVERTRAG(mRec.KVTvertragsnr)
        Länderversion = rKVK._PJland

        Dim rPOS As New GBO.KVERTRAG_POSListe
        ' Counts sale positions ('V') that carry an invoice number, excluding 999999. A non-zero
        ' count is used only to lock the amounts below.
        rPOS.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & mRec.KVTvertragsnr &
                                      " AND KVPpositionsart = 'V' AND KVParechnungsnr > 0 AND KVParechnungsnr <> 999999")

        ' "UPD" makes cmdOK re-read the stored row and update it instead of inserting.
        Me.Tag = "UPD"
        lblHeader.Text = "Kaufvertrag » " & mRec.KVTvertragsnr & " « - Einheit » " & mRec.KVTeinheitennr & " «"

        TxtKVTvertragsnr.Enabled = False
        TxtKVTvertragsnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtKVTvertragsnr.Text = mRec.KVTvertragsnr

        TxtKVTprojektnr.Enabled = False
        TxtKVTprojektnr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtKVTprojektnr.Text = mRec.KVTprojektnr

        TxtKVTeinheitennr.Enabled = False
        TxtKVTeinheitennr.Appearance = VELLENIA.syKonstanten.gAppDisabled
        TxtKVTeinheitennr.Text = mRec.KVTeinheitennr

        ' These assignments also fire the ValueChanged handlers. Mwst and brutto are assigned
        ' after netto, so for tax type "2" the stored values overwrite the computed ones. For
        ' other types, setting brutto copies it into netto.
        TxtKVTmwstproz.Value = mRec.KVTmwstproz
        TxtKVTnetto.Value = mRec.KVTnetto
        TxtKVTmwst.Value = mRec.KVTmwst
        TxtKVTbrutto.Value = mRec.KVTbrutto
        TxtKVTmwst.Enabled = False
        TxtKVTmwst.Appearance = VELLENIA.syKonstanten.gAppDisabled

        If rPOS.Count_KVERTRAG_POS > 0 And rKVK._PJland <> "IT" Then
            TxtKVTnetto.Enabled = False
            TxtKVTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            TxtKVTbrutto.Enabled = False
            TxtKVTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
        Else
            If rKVK.KVKsteuertyp <> "2" Then
                TxtKVTmwstproz.Enabled = False
                TxtKVTmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
                TxtKVTnetto.Enabled = False
                TxtKVTnetto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            Else
                TxtKVTbrutto.Enabled = False
                TxtKVTbrutto.Appearance = VELLENIA.syKonstanten.gAppDisabled
            End If
        End If

        If Länderversion <> "IT" Then
            TxtKVTmwstproz.Enabled = False
            TxtKVTmwstproz.Appearance = VELLENIA.syKonstanten.gAppDisabled
        End If

        LblKVTmwst.Text = VELLENIA.syKonstanten.gMwStTextKurz

        TxtKVTloek.Text = mRec.KVTloek
        ' Dates not after 1900-01-01 count as empty and leave the field blank.
        If mRec.KVTaeda > #1/1/1900# Then txtKVTaeda.Text = mRec.KVTaeda
        TxtKVTaeuser.Text = mRec.KVTaeuser
        If mRec.KVTerda > #1/1/1900# Then txtKVTerda.Text = mRec.KVTerda
        txtKVTeruser.Text = mRec.KVTeruser
        txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(mRec.KVTprojektnr)

        Exit Sub

' Any failure shows the error number and text; the mask stays open, possibly only partly filled.
Err_Handler:

        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in KVERTRAG_TOP_DTL_show")

    End Sub

    Private Sub KVERTRAG_TOP_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim wMsg$ = Nothing
        Dim vNeuGerechnet As Boolean
        Dim rKVT As New GBO.KVERTRAG_TOP

        On Error GoTo Err_Handler

        '------------------------------------------------------------------------------------
        If Len(wMsg) > 0 Then

            wMsg = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & wMsg
            MsgBox(wMsg, MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub

        End If

        '-- Datensatz noch einmal lesen, um neuen Timestamp zu bekommen, bevor Update ausgeführt wird --
        If Me.Tag = "UPD" Then
            ' Fresh stored values, so the comparison below sees what the database holds now rather
            ' than what was loaded.
            rKVT = rKVT.Read_KVERTRAG_TOP(TxtKVTvertragsnr.Value, TxtKVTprojektnr.Value, CType(TxtKVTeinheitennr.Value, String))
        End If

        ' Any difference in one of the three amounts counts as a change and triggers confirmation
        ' and recalculation.
        If rKVT.KVTnetto <> TxtKVTnetto.Value Or rKVT.KVTmwst <> TxtKVTmwst.Value _
        Or rKVT.KVTbrutto <> TxtKVTbrutto.Value Then
            If Länderversion <> "IT" Then
                If MsgBox("Werte wurden verändert - Vertrag wird neu berechnet" & vbCrLf _
                    & "und Vertragsdokument wird aktualisiert." & vbCrLf _
                    & "Bitte Vertragsdokument ggf. schliessen.", vbInformation + vbOKCancel, "Vertragsänderung") _
                        = vbCancel Then

                    ' Cancel closes the mask through cmdExit_Click without saving anything.
                    cmdExit_Click(Nothing, Nothing)
                    Exit Sub

                End If
            Else
                If MsgBox("Werte wurden verändert - Bitte Vertragspositionen " & vbCrLf _
                    & "und Vertragsdokument manuell aktualisieren.", vbInformation + vbOKCancel, "Vertragsänderung") _
                        = vbCancel Then

                    cmdExit_Click(Nothing, Nothing)
                    Exit Sub

                End If
            End If
            vNeuGerechnet = True
            ' Ordinary tax types set net equal to gross. Type "2" rounds VAT to 2 places: netto
            ' 333.33 at 19 % gives 63.3327, stored as 63.33, brutto 396.66.
            If rKVK.KVKsteuertyp <> "2" Then
                TxtKVTnetto.Value = TxtKVTbrutto.Value
            Else
                TxtKVTmwst.Value = VELLENIA.syFunktionen.MathRound(TxtKVTnetto.Value * TxtKVTmwstproz.Value / 100, 2)
                TxtKVTbrutto.Value = TxtKVTnetto.Value + TxtKVTmwst.Value
            End If
        End If

        '-- Update des Datensatzes --
        rKVT.KVTvertragsnr = TxtKVTvertragsnr.Value
        rKVT.KVTprojektnr = TxtKVTprojektnr.Value
        rKVT.KVTeinheitennr = TxtKVTeinheitennr.Value
        rKVT.KVTmwstproz = TxtKVTmwstproz.Value
        rKVT.KVTnetto = TxtKVTnetto.Value
        rKVT.KVTmwst = TxtKVTmwst.Value
        rKVT.KVTbrutto = TxtKVTbrutto.Value
        rKVT.KVTloek = TxtKVTloek.Value

        ' If Insert or Update returns False, the mask stays open and TOPS and the contract are
        ' left untouched.
        If Me.Tag = "NEU" Then
            If Not rKVT.Insert_KVERTRAG_TOP(rKVT) Then
                Exit Sub
            End If

        Else
            ' The change date as read at load is passed back with the update.
            rKVT.KVTaeda = mRec.KVTaeda
            If Not rKVT.Update_KVERTRAG_TOP(rKVT) Then
                Exit Sub
            End If

        End If

        '-- Verkaufspreis in den TOPS aktualisieren --
        '-----------------------------------------
        If vNeuGerechnet Then
            Me.Cursor = Cursors.WaitCursor
            Dim rTOP As New GBO.TOPS
            ' The TOPS entry is found by project and unit; if none exists, its sales price is
            ' simply not updated.
            rTOP = rTOP.Read_TOPS(rKVT.KVTprojektnr, rKVT.KVTeinheitennr, "")
            If rTOP IsNot Nothing Then
                rTOP.TOPvkISTbrutto = rKVT.KVTbrutto
                rTOP.TOPvkISTnetto = rKVT.KVTnetto
                rTOP.Update_TOPS_VKist(rTOP)
            End If
            If Länderversion <> "IT" Then
                ' Recalculates the whole contract from the saved unit amounts before the document
                ' is rebuilt from it.
                GBO.A_BO.Kaufvertrag_neu_berechnen(rKVK.KVKvertragsnr)
                '-- Vertrag neu erstellen --
                If rKVK.KVKkvgfnummer > 0 Then
                    ' The document is rebuilt only when the contract has a linked GFALL number
                    ' above 0. Its file name comes from the MIVILOR entry referenced by that
                    ' GFALL.
                    Dim rDOK As New GBO.GFALL
                    Dim rSTO As New GBO.MIVILOR
                    rDOK = rDOK.Read_GFALL(rKVK.KVKkvgfnummer)
                    rSTO = rSTO.Read_MIVILOR(rDOK.GFAstoreid)

                    Dim path As String = VELLENIA.syKonstanten.gFilePath & rSTO.STfilename
                    path = KVERTRAG_NEW.Kaufvertrag_erstellen(rKVK.KVKvertragsnr, path)
                End If
            End If
            Me.Cursor = Cursors.Default
        End If
        '-----------------------------------------

        VELLENIA.syKonstanten.gCmdRC = "ok"
        ' gCmdRC tells the opener the mask ended with a save; disposing the parent closes the
        ' hosting container.
        Me.Parent.Dispose()

        Exit Sub

Err_Handler:

        ' On failure, gCmdRC is not set and the mask stays open.
        MsgBox(Err.Number & " " & Err.Description, vbCritical, "Fehler in KVERTRAG_TOP_cmdOK_Click")

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' "exit" tells the opener nothing was saved.
        VELLENIA.syKonstanten.gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub
#End Region

#Region " Object Handler "

    Private Sub txtKVTvertragsnr_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTvertragsnr.GotFocus

        ' Selecting the whole content on focus lets typing replace the old value instead of
        ' appending to it.
        TxtKVTvertragsnr.SelectAll()

    End Sub

    Private Sub txtKVTprojektnr_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTprojektnr.GotFocus

        TxtKVTprojektnr.SelectAll()

    End Sub

    Private Sub txtKVTnetto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTnetto.GotFocus

        TxtKVTnetto.SelectAll()

    End Sub

    Private Sub txtKVTmwstproz_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTmwstproz.GotFocus

        TxtKVTmwstproz.SelectAll()

    End Sub

    Private Sub txtKVTmwst_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTmwst.GotFocus

        TxtKVTmwst.SelectAll()

    End Sub

    Private Sub txtKVTbrutto_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtKVTbrutto.GotFocus

        TxtKVTbrutto.SelectAll()

    End Sub

    Private Sub TxtKVTnetto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                     Handles TxtKVTnetto.ValueChanged

        ' Live recalculation for tax type "2" is not rounded; cmdOK_Click rounds VAT to 2 places
        ' when saving.
        If rKVK.KVKsteuertyp = "2" Then
            TxtKVTmwst.Value = TxtKVTnetto.Value * TxtKVTmwstproz.Value / 100
            TxtKVTbrutto.Value = TxtKVTnetto.Value + TxtKVTmwst.Value
        End If

    End Sub

    Private Sub TxtKVTbrutto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                     Handles TxtKVTbrutto.ValueChanged
        ' For ordinary tax types, net has no separate meaning here and always mirrors gross.
        If rKVK.KVKsteuertyp <> "2" Then
            TxtKVTnetto.Value = TxtKVTbrutto.Value
        End If
    End Sub

    Private Sub TxtKVTmwstproz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                 Handles TxtKVTmwstproz.ValueChanged

        ' A new rate recomputes VAT and gross from the current net, the same as a net change.
        If rKVK.KVKsteuertyp = "2" Then
            TxtKVTmwst.Value = TxtKVTnetto.Value * TxtKVTmwstproz.Value / 100
            TxtKVTbrutto.Value = TxtKVTnetto.Value + TxtKVTmwst.Value
        End If

    End Sub

#End Region

End Class
