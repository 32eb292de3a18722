' Handles the exit, project-rights and colour-scheme actions of the user detail control, with
' ReleaseComObject used unqualified through the Marshal import. Choosing a scheme in
' txtColorDefault usually sets the thirteen colour pickers, copies a style library into the user
' folder under one fixed name and loads it. It then pushes the picker colours into the shared
' appearance objects in VELLENIA.syKonstanten and calls BENUTZER_DTL_colors. The paired
' ColorChanged handlers keep the preview areas VShdr, VSbot, VStab and VSgrid in step with the
' pickers. Exit releases the Outlook COM objects held in OutlookApp and OutlookNs before disposing
' the parent.
Imports System.Runtime.InteropServices.Marshal

Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Ends the user detail session: Outlook cleanup happens only when a namespace is held, and the
    ''' return code and disposal happen in every case.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As System.EventArgs) Handles cmdExit.Click

        If OutlookNs IsNot Nothing Then
            ' Logoff runs outside the Try, so an exception here leaves the handler before the
            ' release, the return code and the disposal.
            OutlookNs.Logoff()
            ' The application is released before the namespace, and any failure is swallowed; a
            ' failure on the first release skips the second one.
            Try
                ReleaseComObject(OutlookApp)
                ReleaseComObject(OutlookNs)
            Catch ex As Exception

            End Try

            ' Clearing both fields makes the guard above skip the cleanup if this runs again, so
            ' released wrappers are not used twice.
            OutlookApp = Nothing
            OutlookNs = Nothing
            ' Collect followed by WaitForPendingFinalizers makes remaining COM wrappers finalize
            ' now rather than at some later collection.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If

        ' The return code is set before disposal so that whatever reads gCmdRC after the control
        ' is gone finds "exit".
        VELLENIA.syKonstanten.gCmdRC = "exit"

        ' Disposing the parent also disposes this control, so no code here may touch controls
        ' after this line.
        Parent.Dispose()

    End Sub
    ''' <summary>
    ''' Wired to cmdColorTest.Click. Unlike the Default case in txtColorDefault_ValueChanged, it
    ''' sets the grid row to ControlLight rather than LightGoldenrodYellow. It only sets the
    ''' pickers: it loads no style library and writes none of the shared appearance objects.
    ''' </summary>
    Private Sub cmdColorReset_Click(sender As Object, e As System.EventArgs) Handles cmdColorTest.Click
        TxtUSRchdr1.Color = SystemColors.InactiveCaption
        TxtUSRchdr2.Color = SystemColors.InactiveCaptionText
        TxtUSRcbot1.Color = SystemColors.InactiveCaption
        TxtUSRcbot2.Color = SystemColors.InactiveCaptionText

        TxtUSRctab1.Color = SystemColors.InactiveCaption
        TxtUSRctab2.Color = SystemColors.InactiveCaption

        TxtUSRctaba1.Color = SystemColors.InactiveCaption
        TxtUSRctaba2.Color = SystemColors.ActiveCaption

        TxtUSRctabc1.Color = SystemColors.ActiveCaption
        TxtUSRctabc2.Color = SystemColors.Window

        TxtUSRcgridh1.Color = SystemColors.Highlight
        TxtUSRcgridh2.Color = SystemColors.Window
        TxtUSRcgridr.Color = SystemColors.ControlLight

    End Sub
    Private Sub cmdAllprojects_Click(sender As Object, e As EventArgs) Handles cmdAllprojects.Click

        ' Only OK proceeds; Cancel or closing the box leaves the project rights unchanged.
        If MessageBox.Show(
                "Soll der Benutzer für alle Projekte berechtigt werden?",
                "Projektberechtigung",
                MessageBoxButtons.OKCancel,
                MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then

            ' The add uses the text of TxtUSRbenutzer, while the reload that follows uses its
            ' Value. The reload comes after the add so the list shows the newly granted projects.
            Projekt_usr_LST_PJUbenutzer2.Add_All_Projects(TxtUSRbenutzer.Text)
            Projekt_usr_LST_PJUbenutzer2.Projekt_usr_LST_PJUbenutzer_show(TxtUSRbenutzer.Value, Tag)
        End If
    End Sub
    ''' <summary>
    ''' Each handler of a picker pair reads both pickers, so changing either one reapplies the whole
    ''' gradient; for example, changing only TxtUSRchdr2 still sets BackColor from TxtUSRchdr1.
    ''' </summary>
    Private Sub TxtUSRchdr1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRchdr1.ColorChanged
        VShdr.Appearance.BackColor = TxtUSRchdr1.Value
        VShdr.Appearance.BackColor2 = TxtUSRchdr2.Value
    End Sub
    Private Sub TxtUSRchdr2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRchdr2.ColorChanged
        VShdr.Appearance.BackColor = TxtUSRchdr1.Value
        VShdr.Appearance.BackColor2 = TxtUSRchdr2.Value
    End Sub
    ''' <summary>
    ''' Same pairing as above, applied to the grid header of the VSgrid preview.
    ''' </summary>
    Private Sub TxtUSRcgridh1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRcgridh1.ColorChanged
        VSgrid.DisplayLayout.Override.HeaderAppearance.BackColor = TxtUSRcgridh1.Value
        VSgrid.DisplayLayout.Override.HeaderAppearance.BackColor2 = TxtUSRcgridh2.Value
    End Sub
    Private Sub TxtUSRcgridh2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRcgridh2.ColorChanged
        VSgrid.DisplayLayout.Override.HeaderAppearance.BackColor = TxtUSRcgridh1.Value
        VSgrid.DisplayLayout.Override.HeaderAppearance.BackColor2 = TxtUSRcgridh2.Value
    End Sub
    ''' <summary>
    ''' The hot-track row has a single colour, so there is no partner picker to read.
    ''' </summary>
    Private Sub TxtUSRcgridr_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRcgridr.ColorChanged
        VSgrid.DisplayLayout.Override.HotTrackRowAppearance.BackColor = TxtUSRcgridr.Value
    End Sub
    Private Sub TxtUSRcbot1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRcbot1.ColorChanged
        VSbot.Appearance.BackColor = TxtUSRcbot1.Value
        VSbot.Appearance.BackColor2 = TxtUSRcbot2.Value
    End Sub
    Private Sub TxtUSRcbot2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRcbot2.ColorChanged
        VSbot.Appearance.BackColor = TxtUSRcbot1.Value
        VSbot.Appearance.BackColor2 = TxtUSRcbot2.Value
    End Sub
    ''' <summary>
    ''' VStab takes three pairs: the tab strip, the active tab and the client area. Each pair is
    ''' handled like the header pair.
    ''' </summary>
    Private Sub TxtUSRctab1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctab1.ColorChanged
        VStab.Appearance.BackColor = TxtUSRctab1.Value
        VStab.Appearance.BackColor2 = TxtUSRctab2.Value
    End Sub
    Private Sub TxtUSRctab2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctab2.ColorChanged
        VStab.Appearance.BackColor = TxtUSRctab1.Value
        VStab.Appearance.BackColor2 = TxtUSRctab2.Value
    End Sub
    Private Sub TxtUSRctaba1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctaba1.ColorChanged
        VStab.ActiveTabAppearance.BackColor = TxtUSRctaba1.Value
        VStab.ActiveTabAppearance.BackColor2 = TxtUSRctaba2.Value
    End Sub
    Private Sub TxtUSRctaba2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctaba2.ColorChanged
        VStab.ActiveTabAppearance.BackColor = TxtUSRctaba1.Value
        VStab.ActiveTabAppearance.BackColor2 = TxtUSRctaba2.Value
    End Sub
    Private Sub TxtUSRctabc1_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctabc1.ColorChanged
        VStab.ClientAreaAppearance.BackColor = TxtUSRctabc1.Value
        VStab.ClientAreaAppearance.BackColor2 = TxtUSRctabc2.Value
    End Sub
    Private Sub TxtUSRctabc2_ColorChanged(sender As Object, e As EventArgs) Handles TxtUSRctabc2.ColorChanged
        VStab.ClientAreaAppearance.BackColor = TxtUSRctabc1.Value
        VStab.ClientAreaAppearance.BackColor2 = TxtUSRctabc2.Value
    End Sub
    Private Sub txtColorDefault_ValueChanged(sender As Object, e As EventArgs) Handles txtColorDefault.ValueChanged

        ' Returns while the First flag is set, so the selection change raised during initial
        ' loading applies no scheme.
        If First = True Then Exit Sub
        ' Returns when nothing is selected, before DataValue is read.
        If txtColorDefault.SelectedItem Is Nothing Then Exit Sub

        Select Case txtColorDefault.SelectedItem.DataValue
            ' The values "0" and "1" return before the shared appearance update below, so neither
            ' the pickers, the style library nor cmdExit change.
            Case "0"
                Exit Sub

            Case "1"
                Exit Sub

            Case "Default" 'ajust user color 
                ' This is the same set as cmdColorTest gives, except for the grid row colour
                ' further down.
                TxtUSRchdr1.Color = SystemColors.InactiveCaption
                TxtUSRchdr2.Color = SystemColors.InactiveCaptionText
                TxtUSRcbot1.Color = SystemColors.InactiveCaption
                TxtUSRcbot2.Color = SystemColors.InactiveCaptionText

                TxtUSRctab1.Color = SystemColors.InactiveCaption
                TxtUSRctab2.Color = SystemColors.InactiveCaption

                TxtUSRctaba1.Color = SystemColors.InactiveCaption
                TxtUSRctaba2.Color = SystemColors.ActiveCaption

                TxtUSRctabc1.Color = SystemColors.ActiveCaption
                TxtUSRctabc2.Color = SystemColors.Window

                TxtUSRcgridh1.Color = SystemColors.Highlight
                TxtUSRcgridh2.Color = SystemColors.Window
                TxtUSRcgridr.Color = Color.LightGoldenrodYellow

                ' Default, Blau and Silber leave both colour groups editable.
                grpHeaderColor.Enabled = True
                grpMaskColor.Enabled = True

                ' The library is always loaded from the user folder copy, which is named
                ' Pelvetor.isl whatever the theme.
                FileCopy(Application.StartupPath & "\Pelvetor.isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")

            Case "Blau" 'ajust user color 
                ' Blau copies the fixed Pelvetor.isl, just like Default, and differs from it only
                ' in the picker colours.
                TxtUSRchdr1.Color = Color.CornflowerBlue
                TxtUSRchdr2.Color = Color.WhiteSmoke
                TxtUSRcbot1.Color = Color.CornflowerBlue
                TxtUSRcbot2.Color = Color.WhiteSmoke

                TxtUSRctab1.Color = Color.CornflowerBlue
                TxtUSRctab2.Color = Color.WhiteSmoke

                TxtUSRctaba1.Color = Color.WhiteSmoke
                TxtUSRctaba2.Color = Color.CornflowerBlue

                TxtUSRctabc1.Color = Color.CornflowerBlue
                TxtUSRctabc2.Color = Color.WhiteSmoke

                TxtUSRcgridh1.Color = Color.RoyalBlue
                TxtUSRcgridh2.Color = Color.WhiteSmoke
                TxtUSRcgridr.Color = Color.LightGoldenrodYellow

                grpHeaderColor.Enabled = True
                grpMaskColor.Enabled = True

                FileCopy(Application.StartupPath & "\Pelvetor.isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")

            Case "Silber" 'ajust user color 
                ' Silber also uses the fixed Pelvetor.isl and enables both groups.
                TxtUSRchdr1.Color = Color.WhiteSmoke
                TxtUSRchdr2.Color = Color.Silver
                TxtUSRcbot1.Color = Color.Silver
                TxtUSRcbot2.Color = Color.WhiteSmoke

                TxtUSRctab1.Color = Color.DarkGray
                TxtUSRctab2.Color = Color.WhiteSmoke

                TxtUSRctaba1.Color = Color.WhiteSmoke
                TxtUSRctaba2.Color = Color.DarkGray

                TxtUSRctabc1.Color = Color.DarkGray
                TxtUSRctabc2.Color = Color.WhiteSmoke

                TxtUSRcgridh1.Color = Color.DarkGray
                TxtUSRcgridh2.Color = Color.WhiteSmoke
                TxtUSRcgridr.Color = Color.LightGoldenrodYellow

                grpHeaderColor.Enabled = True
                grpMaskColor.Enabled = True

                FileCopy(Application.StartupPath & "\Pelvetor.isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")

            ' Both values share these colours. The library file comes from the value itself, e.g.
            ' "2010_blue" copies StartupPath\2010_blue.isl to gUserApplPath\Pelvetor.isl.
            Case "2007_blue", "2010_blue" 'ajust user color 
                TxtUSRchdr1.Color = Color.White
                TxtUSRchdr2.Color = Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(232, Byte), Integer))
                TxtUSRcbot1.Color = Color.White
                TxtUSRcbot2.Color = Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(232, Byte), Integer))

                TxtUSRctab1.Color = Color.LightSkyBlue
                TxtUSRctab2.Color = Color.White

                TxtUSRctaba1.Color = Color.White
                TxtUSRctaba2.Color = Color.LightSkyBlue

                TxtUSRctabc1.Color = Color.LightSkyBlue
                TxtUSRctabc2.Color = Color.White

                TxtUSRcgridh1.Color = Color.LightBlue
                TxtUSRcgridh2.Color = Color.LightBlue
                TxtUSRcgridr.Color = Color.LightGoldenrodYellow

                If txtColorDefault.SelectedItem.DataValue <> "Pelvetor" Then
                    grpHeaderColor.Enabled = False
                    grpMaskColor.Enabled = False
                Else
                    grpHeaderColor.Enabled = True
                    grpMaskColor.Enabled = True
                End If

                ' FileCopy overwrites the target; if the source .isl is missing it throws, and the
                ' shared appearance objects below are not updated.
                FileCopy(Application.StartupPath & "\" & txtColorDefault.SelectedItem.DataValue & ".isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")

            Case "2007_silver", "2007_black", "2010_silver", "2010_black" 'ajust user color 

                ' Silver and black share every colour except the second header and bottom colour.
                ' Or evaluates both comparisons, which only costs a second string compare.
                If txtColorDefault.SelectedItem.DataValue = "2007_silver" Or
                   txtColorDefault.SelectedItem.DataValue = "2010_silver" Then
                    TxtUSRchdr1.Color = Color.White
                    TxtUSRchdr2.Color = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer))
                    TxtUSRcbot1.Color = Color.White
                    TxtUSRcbot2.Color = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer))
                Else
                    TxtUSRchdr1.Color = Color.White
                    TxtUSRchdr2.Color = Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(167, Byte), Integer))
                    TxtUSRcbot1.Color = Color.White
                    TxtUSRcbot2.Color = Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(167, Byte), Integer))
                End If

                TxtUSRctab1.Color = Color.DarkGray
                TxtUSRctab2.Color = Color.WhiteSmoke

                TxtUSRctaba1.Color = Color.WhiteSmoke
                TxtUSRctaba2.Color = Color.DarkGray

                TxtUSRctabc1.Color = Color.DarkGray
                TxtUSRctabc2.Color = Color.WhiteSmoke

                TxtUSRcgridh1.Color = Color.DarkGray
                TxtUSRcgridh2.Color = Color.WhiteSmoke
                TxtUSRcgridr.Color = Color.LightGoldenrodYellow

                ' Unlike the self-coloured schemes, these four lock the colour groups, so the
                ' pickers keep the values set above.
                grpHeaderColor.Enabled = False
                grpMaskColor.Enabled = False

                ' As with the blue schemes, the file name follows the value; for example,
                ' "2010_black" copies 2010_black.isl to Pelvetor.isl.
                FileCopy(Application.StartupPath & "\" & txtColorDefault.SelectedItem.DataValue & ".isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")

            ' Natur sets no picker colours. The shared appearance objects below then receive
            ' whatever the pickers held before this selection.
            Case "Natur"

                grpHeaderColor.Enabled = False
                grpMaskColor.Enabled = False

                FileCopy(Application.StartupPath & "\" & txtColorDefault.SelectedItem.DataValue & ".isl", VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
                Infragistics.Win.AppStyling.StyleManager.Load(VELLENIA.syKonstanten.gUserApplPath & "\Pelvetor.isl")
        End Select


        ' form color
        VELLENIA.syKonstanten.gAppHeader.BackColor = TxtUSRchdr1.Color
        ' Each shared object takes the same pair as its preview, first colour to BackColor and
        ' second to BackColor2, so the previews and the application agree.
        VELLENIA.syKonstanten.gAppHeader.BackColor2 = TxtUSRchdr2.Color

        VELLENIA.syKonstanten.gAppBottom.BackColor = TxtUSRcbot1.Color
        VELLENIA.syKonstanten.gAppBottom.BackColor2 = TxtUSRcbot2.Color

        VELLENIA.syKonstanten.gAppTab.BackColor = TxtUSRctab1.Color
        VELLENIA.syKonstanten.gAppTab.BackColor2 = TxtUSRctab2.Color

        VELLENIA.syKonstanten.gAppTabActiv.BackColor = TxtUSRctaba1.Color
        VELLENIA.syKonstanten.gAppTabActiv.BackColor2 = TxtUSRctaba2.Color

        VELLENIA.syKonstanten.gAppTabClient.BackColor = TxtUSRctabc1.Color
        VELLENIA.syKonstanten.gAppTabClient.BackColor2 = TxtUSRctabc2.Color

        'grid header color
        VELLENIA.syKonstanten.gappGridHdr.BackColor = TxtUSRcgridh1.Color
        ' The grid header pair is copied like the others. The row colour below has no second
        ' value.
        VELLENIA.syKonstanten.gappGridHdr.BackColor2 = TxtUSRcgridh2.Color

        'grid row color 
        VELLENIA.syKonstanten.gappGridRow.BackColor = TxtUSRcgridr.Color

        ' Runs only after every shared appearance object has been assigned, and only for the cases
        ' that reached this point.
        BENUTZER_DTL_colors()

        ' Exit stays disabled after any scheme that reaches this line. Guard exits and the values
        ' "0" and "1" leave it unchanged.
        cmdExit.Enabled = False

    End Sub

End Class
