' Saves the options dialog when OK is clicked. Each settings group's controls are read into that
' group's parameter record, and the record is then passed to its own Code_schreiben. Values come
' from three kinds of control: a combo's SelectedItem.DataValue, a text box's Text, or an editor's
' Value. Groups are written one after another in a fixed order, each as soon as its fields are
' filled, not all together at the end. Two text records, rWWP and rWWT, are saved through
' Update_WWW instead. After the last group, the handler stores "ok" in a shared field and disposes
' the containing parent.
Imports GCON.grundCls
Imports GCON.objCls
Imports Infragistics.Win.UltraWinGrid

Imports CrystalDecisions.CrystalReports.Engine
Imports QRCoder
Imports GBO.objFunc
Imports GBO.gboWebService
Imports Infragistics.Win.UltraWinEditors
Imports OleDb
Imports GBO.gboKBSYS
Imports GCON.BDEFUNC
Imports GCON.UserProfile
Imports GCON.MODULFUNC
Imports GCON.TAB_LOG
Imports System.IO.Compression
Imports QlmLicenseLib
Imports GCON.PERFORMANCE
Imports GBO


Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis

    ''' <summary>
    ''' Runs the whole save in one pass with no rollback. If an unguarded combo has no selection,
    ''' reading SelectedItem.DataValue raises an exception and the handler stops there. Every group
    ''' written before that point stays written, and the wait cursor is not reset.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Dim Text1 As String

        ' Any collected error text is shown under a heading, with the parent form's caption as
        ' title. The handler then returns before the wait cursor is set or any record is touched.
        ' Len treats an unassigned string as length 0, so an empty Text1 lets the save go ahead.
        If Len(Text1) > 0 Then
            Text1 = "Folgende Fehler sind aufgetreten:" + vbCrLf & vbCrLf + Text1
            MsgBox(Text1, , Me.ParentForm.Text)
            Exit Sub
        End If


        Cursor = Cursors.WaitCursor

        PARSY1.x1 = SY1x1.SelectedItem.DataValue
        ' SY1x2 is saved as free text. The other SY1 fields take the combo's stored DataValue, not
        ' its displayed text.
        PARSY1.x2 = SY1x2.Text
        PARSY1.x3 = SY1x3.SelectedItem.DataValue
        PARSY1.x4 = SY1x4.SelectedItem.DataValue
        PARSY1.x5 = SY1x5.SelectedItem.DataValue
        PARSY1.x6 = SY1x6.SelectedItem.DataValue
        PARSY1.z1 = SY1z1.SelectedItem.DataValue

        ' The record is passed to its own Code_schreiben only after all its fields are set, so
        ' moving this call up would write a half-filled group.
        PARSY1.Code_schreiben(PARSY1)

        PARSY2.x1 = SY2x1.SelectedItem.DataValue
        PARSY2.x2 = SY2x2.SelectedItem.DataValue
        PARSY2.x3 = SY2x3.SelectedItem.DataValue
        PARSY2.x4 = SY2x4.SelectedItem.DataValue
        PARSY2.x5 = SY2x5.SelectedItem.DataValue
        PARSY2.x6 = SY2x6.SelectedItem.DataValue
        PARSY2.z1 = SY2z1.SelectedItem.DataValue

        PARSY2.Code_schreiben(PARSY2)

        PARSY3.x1 = SY3x1.SelectedItem.DataValue
        PARSY3.x2 = SY3x2.SelectedItem.DataValue
        PARSY3.x3 = SY3x3.SelectedItem.DataValue
        PARSY3.x4 = SY3x4.SelectedItem.DataValue
        PARSY3.x5 = SY3x5.Text
        PARSY3.x6 = SY3x6.SelectedItem.DataValue

        PARSY3.Code_schreiben(PARSY3)

        PARSY4.x1 = SY4x1.SelectedItem.DataValue
        PARSY4.x2 = SY4x2.SelectedItem.DataValue
        PARSY4.x3 = SY4x3.SelectedItem.DataValue
        PARSY4.x4 = SY4x4.SelectedItem.DataValue
        PARSY4.x5 = SY4x5.SelectedItem.DataValue

        PARSY4.Code_schreiben(PARSY4)

        PARSY5.x1 = SY5x1.Text
        PARSY5.x2 = SY5x2.Text
        ' SY5x4 may have no selection. The resulting exception is caught and "N" is stored
        ' instead, so this group is still saved when that combo is empty.
        Try
            PARSY5.x4 = SY5x4.SelectedItem.DataValue
        Catch
            PARSY5.x4 = "N"
        End Try
        PARSY5.x5 = SY5x5.SelectedItem.DataValue
        PARSY5.x6 = SY5x6.SelectedItem.DataValue

        PARSY5.Code_schreiben(PARSY5)

        PARSY6.x1 = SY6x1.SelectedItem.DataValue
        PARSY6.x2 = SY6x2.SelectedItem.DataValue
        PARSY6.x3 = SY6x3.SelectedItem.DataValue
        PARSY6.x4 = SY6x4.SelectedItem.DataValue
        PARSY6.x5 = SY6x5.SelectedItem.DataValue
        PARSY6.x6 = SY6x6.SelectedItem.DataValue

        PARSY6.Code_schreiben(PARSY6)

        PARSY7.x1 = SY7x1.SelectedItem.DataValue
        PARSY7.x2 = SY7x2.SelectedItem.DataValue
        PARSY7.x3 = SY7x3.SelectedItem.DataValue
        PARSY7.x5 = SY7x5.SelectedItem.DataValue
        PARSY7.x6 = SY7x6.SelectedItem.DataValue
        PARSY7.m1 = SY7m1.Text

        PARSY7.Code_schreiben(PARSY7)

        ' PARSY8.x1 is not assigned here, so the record keeps whatever value it already held when
        ' it is written. The same holds for other fields a group skips, such as PARSY7.x4 and
        ' PARKM5.x5.
        PARSY8.x2 = SY8x2.SelectedItem.DataValue
        PARSY8.x3 = SY8x3.SelectedItem.DataValue
        PARSY8.x4 = SY8x4.SelectedItem.DataValue
        PARSY8.x5 = SY8x5.SelectedItem.DataValue
        PARSY8.x6 = SY8x6.SelectedItem.DataValue
        ' z1 and z2 take the editors' Value property directly, not a combo's DataValue.
        PARSY8.z1 = SY8z1.Value
        PARSY8.z2 = SY8z2.Value

        PARSY8.Code_schreiben(PARSY8)

        PARSY9.x1 = SY9x1.SelectedItem.DataValue
        PARSY9.x2 = SY9x2.SelectedItem.DataValue
        PARSY9.x3 = SY9x3.SelectedItem.DataValue
        PARSY9.x4 = SY9x4.SelectedItem.DataValue

        PARSY9.Code_schreiben(PARSY9)

        PARVK0.x1 = VK0x1.SelectedItem.DataValue
        PARVK0.x2 = VK0x2.SelectedItem.DataValue
        PARVK0.x3 = VK0x3.SelectedItem.DataValue
        PARVK0.x4 = VK0x4.SelectedItem.DataValue
        PARVK0.x5 = VK0x5.SelectedItem.DataValue

        PARVK0.Code_schreiben(PARVK0)

        PARVK1.x1 = VK1x1.SelectedItem.DataValue
        PARVK1.x2 = VK1x2.SelectedItem.DataValue
        PARVK1.x3 = VK1x3.SelectedItem.DataValue
        PARVK1.x4 = VK1x4.Text
        PARVK1.x5 = VK1x5.SelectedItem.DataValue

        PARVK1.Code_schreiben(PARVK1)

        PARVK2.x1 = VK2x1.Text
        PARVK2.x2 = VK2x2.Text
        ' x3 and x4 are first set to "". A combo with no selection then saves an empty string
        ' instead of raising an exception or keeping the previous value.
        PARVK2.x3 = ""
        PARVK2.x4 = ""
        If Not VK2x3.SelectedItem Is Nothing Then
            PARVK2.x3 = VK2x3.SelectedItem.DataValue
        End If
        If Not VK2x4.SelectedItem Is Nothing Then
            PARVK2.x4 = VK2x4.SelectedItem.DataValue
        End If
        PARVK2.x5 = VK2x5.Text
        PARVK2.x6 = VK2x6.Text
        PARVK2.z1 = VK2z1.Value
        PARVK2.z2 = VK2z2.Value

        PARVK2.Code_schreiben(PARVK2)

        PARVK3.x1 = VK3x1.Text
        ' Same pattern for VK3x2, which saves "" when nothing is selected. VK3x3 and VK3z2 just
        ' below have no such guard.
        PARVK3.x2 = ""
        If Not VK3x2.SelectedItem Is Nothing Then
            PARVK3.x2 = VK3x2.SelectedItem.DataValue
        End If
        PARVK3.x3 = VK3x3.SelectedItem.DataValue
        PARVK3.x4 = VK3x4.Text
        PARVK3.z1 = VK3z1.Value
        PARVK3.z2 = VK3z2.SelectedItem.DataValue

        PARVK3.Code_schreiben(PARVK3)

        ' Each VK4 combo is guarded on its own, so one empty combo does not affect the others. The
        ' fallbacks for x1 to x4 are "K", "N", "J" and "0", in that order.
        Try
            PARVK4.x1 = VK4x1.SelectedItem.DataValue
        Catch
            PARVK4.x1 = "K"
        End Try
        Try
            PARVK4.x2 = VK4x2.SelectedItem.DataValue
        Catch ex As Exception
            PARVK4.x2 = "N"
        End Try
        Try
            PARVK4.x3 = VK4x3.SelectedItem.DataValue
        Catch ex As Exception
            PARVK4.x3 = "J"
        End Try
        Try
            PARVK4.x4 = VK4x4.SelectedItem.DataValue
        Catch ex As Exception
            PARVK4.x4 = "0"
        End Try
        PARVK4.Code_schreiben(PARVK4)

        ' Only m1 is set for PARVK5, from a text box, before the group is written.
        PARVK5.m1 = VK5m1.Text
        PARVK5.Code_schreiben(PARVK5)

        PARVK6.x2 = VK6x2.SelectedItem.DataValue
        PARVK6.x3 = VK6x3.SelectedItem.DataValue
        PARVK6.x4 = VK6x4.SelectedItem.DataValue
        PARVK6.x5 = VK6x5.SelectedItem.DataValue
        PARVK6.x6 = VK6x6.SelectedItem.DataValue
        ' Here m1 is a combo's DataValue, whereas PARSY7.m1 and PARVK5.m1 come from text boxes.
        PARVK6.m1 = VK6M1.SelectedItem.DataValue

        PARVK6.Code_schreiben(PARVK6)

        PARSTD.x1 = STDx1.SelectedItem.DataValue
        PARSTD.x2 = STDx2.SelectedItem.DataValue
        PARSTD.z1 = STDz1.Value
        PARSTD.z2 = STDz2.Value

        PARSTD.Code_schreiben(PARSTD)

        PARKM1.x1 = KM1x1.SelectedItem.DataValue
        PARKM1.x2 = KM1x2.SelectedItem.DataValue
        PARKM1.x3 = KM1x3.SelectedItem.DataValue
        ' KM1x4 falls back to "0" when empty. The check is made up front instead of by catching
        ' the exception.
        If KM1x4.SelectedItem Is Nothing Then
            PARKM1.x4 = "0"
        Else
            PARKM1.x4 = KM1x4.SelectedItem.DataValue
        End If
        PARKM1.x5 = KM1x5.SelectedItem.DataValue
        PARKM1.x6 = KM1x6.SelectedItem.DataValue

        ' In this group z1 and z2 come from combos, unlike the z fields of most other groups,
        ' which read an editor's Value.
        PARKM1.z1 = KM1z1.SelectedItem.DataValue
        PARKM1.z2 = KM1z2.SelectedItem.DataValue

        PARKM1.Code_schreiben(PARKM1)

        PARKM2.x1 = KM2x1.SelectedItem.DataValue
        PARKM2.x2 = KM2x2.SelectedItem.DataValue
        PARKM2.x3 = KM2x3.SelectedItem.DataValue
        PARKM2.x4 = KM2x4.SelectedItem.DataValue
        PARKM2.x5 = KM2x5.SelectedItem.DataValue
        PARKM2.x6 = KM2x6.SelectedItem.DataValue

        PARKM2.z1 = KM2z1.Value


        PARKM2.Code_schreiben(PARKM2)

        PARKM3.x1 = KM3x1.Value
        PARKM3.x2 = KM3x2.Value
        PARKM3.x3 = KM3x3.SelectedItem.DataValue
        PARKM3.x4 = KM3x4.SelectedItem.DataValue
        PARKM3.x5 = KM3x5.SelectedItem.DataValue
        PARKM3.x6 = KM3x6.SelectedItem.DataValue

        PARKM3.Code_schreiben(PARKM3)

        PARKM4.x1 = KM4x1.SelectedItem.DataValue
        PARKM4.x2 = KM4x2.SelectedItem.DataValue
        PARKM4.x3 = KM4x3.SelectedItem.DataValue
        PARKM4.x4 = KM4x4.SelectedItem.DataValue
        PARKM4.x5 = KM4x5.SelectedItem.DataValue
        PARKM4.x6 = KM4x6.SelectedItem.DataValue


        PARKM4.z1 = KM4z1.Value
        PARKM4.z2 = KM4z2.Value

        PARKM4.Code_schreiben(PARKM4)

        PARKM5.x1 = KM5x1.SelectedItem.DataValue
        PARKM5.x2 = KM5x2.SelectedItem.DataValue
        PARKM5.x3 = KM5x3.SelectedItem.DataValue
        PARKM5.x4 = KM5x4.SelectedItem.DataValue

        PARKM5.x6 = KM5x6.SelectedItem.DataValue

        PARKM5.Code_schreiben(PARKM5)

        PARKM6.x1 = KM6x1.SelectedItem.DataValue
        PARKM6.x2 = KM6x2.SelectedItem.DataValue
        PARKM6.x3 = KM6x3.SelectedItem.DataValue
        PARKM6.x4 = KM6x4.SelectedItem.DataValue
        PARKM6.x5 = KM6x5.SelectedItem.DataValue
        PARKM6.x6 = KM6x6.SelectedItem.DataValue

        PARKM6.Code_schreiben(PARKM6)

        PARKM7.x1 = KM7x1.Text
        PARKM7.x2 = KM7x2.Text
        PARKM7.x3 = KM7x3.SelectedItem.DataValue
        PARKM7.x4 = KM7x4.SelectedItem.DataValue
        PARKM7.x5 = KM7x5.SelectedItem.DataValue
        PARKM7.x6 = KM7x6.SelectedItem.DataValue

        PARKM7.Code_schreiben(PARKM7)

        ' KM8 and KM9 text fields are trimmed of leading and trailing spaces before saving, so "
        ' abc " is stored as "abc". Other text fields in this method are saved untrimmed.
        PARKM8.x1 = Trim(KM8x1.Text)
        PARKM8.x2 = Trim(KM8x2.Text)
        PARKM8.x3 = Trim(KM8x3.Text)
        PARKM8.x4 = KM8x4.SelectedItem.DataValue
        PARKM8.x5 = KM8x5.SelectedItem.DataValue
        PARKM8.x6 = KM8x6.SelectedItem.DataValue

        PARKM8.Code_schreiben(PARKM8)

        PARKM9.x1 = Trim(KM9x1.Text)
        PARKM9.x2 = Trim(KM9x2.Text)
        PARKM9.x3 = Trim(KM9x3.Text)
        PARKM9.x4 = Trim(KM9x4.Text)
        PARKM9.x5 = Trim(KM9x5.Text)
        PARKM9.x6 = KM9x6.SelectedItem.DataValue

        PARKM9.Code_schreiben(PARKM9)

        PAROL1.x1 = OL1x1.SelectedItem.DataValue
        PAROL1.x2 = OL1x2.SelectedItem.DataValue
        PAROL1.x3 = OL1x3.SelectedItem.DataValue
        PAROL1.x4 = OL1x4.SelectedItem.DataValue

        PAROL1.Code_schreiben(PAROL1)

        PARTAP.x1 = TAPx1.SelectedItem.DataValue
        PARTAP.x2 = TAPx2.Text
        PARTAP.x3 = TAPx3.Text
        PARTAP.x4 = TAPx4.SelectedItem.DataValue
        PARTAP.z1 = TAPz1.SelectedItem.DataValue
        PARTAP.z2 = TAPz2.SelectedItem.DataValue

        PARTAP.Code_schreiben(PARTAP)

        PARWWW.x1 = WWWx1.Text
        PARWWW.x2 = WWWx2.Text
        PARWWW.x3 = WWWx3.Text
        PARWWW.x4 = WWWx4.Text
        PARWWW.x5 = WWWx5.SelectedItem.DataValue

        PARWWW.Code_schreiben(PARWWW)

        PARMNG.x1 = MNGx1.SelectedItem.DataValue
        PARMNG.x2 = MNGx2.SelectedItem.DataValue
        PARMNG.x3 = MNGx3.SelectedItem.DataValue
        PARMNG.x4 = MNGx4.SelectedItem.DataValue
        PARMNG.x5 = MNGx5.SelectedItem.DataValue
        PARMNG.x6 = MNGx6.SelectedItem.DataValue

        PARMNG.Code_schreiben(PARMNG)

        PARPLT.x1 = PLTx1.Text
        PARPLT.x2 = PLTx2.Text

        PARPLT.Code_schreiben(PARPLT)

        PARPJA.x1 = PJAx1.Text
        PARPJA.x2 = PJAx2.Text
        PARPJA.x3 = PJAx3.Text

        PARPJA.Code_schreiben(PARPJA)

        ' Each of the two text blocks is filled field for field from five text boxes and saved
        ' through Update_WWW rather than Code_schreiben.
        rWWP.WWtext1 = WWP1.Text
        rWWP.WWtext2 = WWP2.Text
        rWWP.WWtext3 = WWP3.Text
        rWWP.WWtext4 = WWP4.Text
        rWWP.WWtext5 = WWP5.Text
        rWWP.Update_WWW(rWWP)

        rWWT.WWtext1 = WWT1.Text
        rWWT.WWtext2 = WWT2.Text
        rWWT.WWtext3 = WWT3.Text
        rWWT.WWtext4 = WWT4.Text
        rWWT.WWtext5 = WWT5.Text
        rWWT.Update_WWW(rWWT)

        PARELB.x1 = ELBx1.Text
        PARELB.x2 = ELBx2.SelectedItem.DataValue

        PARELB.Code_schreiben(PARELB)

        PARFB1.x1 = FB1x1.SelectedItem.DataValue
        PARFB1.x2 = FB1x2.SelectedItem.DataValue
        PARFB1.x3 = FB1x3.SelectedItem.DataValue
        PARFB1.x4 = FB1x4.SelectedItem.DataValue
        PARFB1.x5 = FB1x5.Text

        PARFB1.Code_schreiben(PARFB1)

        PARFB2.x1 = FB2x1.Text
        PARFB2.x2 = FB2x2.SelectedItem.DataValue
        PARFB2.x3 = FB2x3.Text
        PARFB2.x4 = FB2x4.Text
        PARFB2.x5 = FB2x5.Text

        PARFB2.Code_schreiben(PARFB2)

        PARPC1.x1 = PC1x1.SelectedItem.DataValue
        PARPC1.x2 = PC1x2.Text
        PARPC1.x3 = PC1x3.SelectedItem.DataValue
        PARPC1.x4 = PC1x4.Text
        PARPC1.x5 = PC1x5.Text
        PARPC1.x6 = PC1x6.Text
        PARPC1.z1 = PC1z1.Value
        PARPC1.z2 = PC1z2.Value

        PARPC1.Code_schreiben(PARPC1)
        ' An empty PC2x6 is filled with a default message before it is copied, so both the control
        ' and PARPC2.x6 receive it. The *P1* and *P2* markers are stored exactly as written.
        If PC2x6.Text = "" Then PC2x6.Text = "Projekt *P1*-*P2*: Neue / geänderte Pläne abrufbar"

        PARPC2.x1 = PC2x1.Text
        PARPC2.x2 = PC2x2.Text
        PARPC2.x3 = PC2x3.Text
        PARPC2.x4 = PC2x4.Text
        PARPC2.x5 = PC2x5.Text
        PARPC2.x6 = PC2x6.Text
        PARPC2.z1 = PC2z1.Value

        PARPC2.Code_schreiben(PARPC2)

        PARPC3.x1 = PC3x1.Text
        PARPC3.x2 = PC3x2.Text
        PARPC3.x3 = PC3x3.SelectedItem.DataValue
        PARPC3.x4 = PC3x4.Text
        PARPC3.x5 = PC3x5.Text
        PARPC3.x6 = PC3x6.Text

        PARPC3.Code_schreiben(PARPC3)

        ' This is reached only when every group above was read and written without an unhandled
        ' exception.
        Cursor = Cursors.Default
        ' gCmdRC is set to "ok" before the parent container holding this options control is
        ' disposed. Nothing after Dispose should use the form or its controls.
        VELLENIA.syKonstanten.gCmdRC = "ok"
        Me.Parent.Dispose()
    End Sub

End Class
