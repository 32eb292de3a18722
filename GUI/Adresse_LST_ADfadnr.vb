''' <summary>
''' Shows the addresses whose ADfadnr equals a given number in an Infragistics grid and offers
''' toolbar, keyboard, mouse and drag-and-drop actions on the selected row. Adresse_LST_ADfadnr_show
''' reads the security level into gSec, loads the entries into mADRESSEListe, copies each one into
''' the DataTable dT and binds it to UltraGrid1. gSec then decides which editing actions run. Every
''' action finds its address by taking the active row's ListIndex + 1 as the 1-based list position,
''' which works because dT rows are added in list order. Editing, deleting and assigning reload the
''' list with the stored lADfadnr, and a click passes the chosen address on through
''' Adresse_LST_ADfadnr_Click.
''' </summary>
Public Class Adresse_LST_ADfadnr

    ''' <summary>
    ''' Raised only from UltraGrid1_Click. It carries the clicked address wrapped in ADRESSE_Args,
    ''' after the global gAdressnr has been set.
    ''' </summary>
    Public Event Adresse_LST_ADfadnr_Click As Adresse_LST_ADfadnr_EventHandler

    ''' <summary>
    ''' Entries are 1-based in load order, so entry n belongs to grid row ListIndex n - 1.
    ''' </summary>
    Public mADRESSEListe As New GBO.ADRESSEListe
    ''' <summary>
    ''' The number last passed to Adresse_LST_ADfadnr_show. Every reload reuses it. Update_Record
    ''' and Adresse_zuordnen hand it on, and a value of 0 blocks new entries.
    ''' </summary>
    Private lADfadnr As Long
    ''' <summary>
    ''' The security level returned by GetSecurity. "0" stops loading, "2" is required for new,
    ''' change, assign and delete, and "1" turns the details dialog title into "Anzeige".
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Created once per control. Columns are added only on the first show, and rows are cleared on
    ''' each later show.
    ''' </summary>
    Private dT As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for nAnfang, where 0 loads without a WHERE clause. Errors anywhere in the
    ''' method end in a single message box, and the grid keeps whatever it showed before.
    ''' </summary>
    Public Sub Adresse_LST_ADfadnr_show(ByVal nAnfang As Long)

        ' Stored before the security check, so the reload calls made after editing use the same
        ' number even when loading stopped early.
        lADfadnr = nAnfang

        On Error GoTo Err_

        '******************************************************************************************************
        '*** Berechtigung																						***
        '******************************************************************************************************
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "ADRESSE")
        ' Returning here leaves the grid unchanged and gSec at "0", so the editing actions later
        ' refuse with a permission message.
        If gSec = "0" Then Exit Sub

        ' Clear removes rows but keeps the columns, which is why the column set-up below is
        ' guarded.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            ' A Bitmap column, so the grid can draw the attachment icon directly from the cell
            ' value.
            dT.Columns.Add("Docs", GetType(Bitmap))
            dT.Columns.Add("Suchbegriff")
            dT.Columns.Add("Funktion")
            dT.Columns.Add("Strasse")
            dT.Columns.Add("Land")
            dT.Columns.Add("Plz")
            dT.Columns.Add("Ort")
            dT.Columns.Add("Zuname")
            dT.Columns.Add("Vorname")
            dT.Columns.Add("Tel-Privat")
            dT.Columns.Add("Tel-Firma")
            dT.Columns.Add("Mobil Nummer 1")
            dT.Columns.Add("Mobil Nummer 2")
            dT.Columns.Add("eMail")
            dT.Columns.Add("Bemerkungen")
            dT.Columns.Add("Zuständig")
            dT.Columns.Add("Gruppen")
            ' Holds ADloek. Rows whose value is "*" are filtered out after binding and coloured in
            ' UltraGrid1_InitializeRow.
            dT.Columns.Add("gelöscht")
            ' Typed as Date, so the short-date string written later is converted back into a date
            ' and sorts as one.
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von")
        End If

        ' These shared globals are overwritten on each load, so any other code reading them sees
        ' this list's query afterwards.
        VELLENIA.syKonstanten.gSQLlimit = ""
        ' For example, nAnfang = 4711 gives "WHERE ADRESSE.ADfadnr = 4711 ORDER BY
        ' ADRESSE.ADsube", which sorts the list, and therefore the grid rows, by ADsube.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE ADRESSE.ADfadnr = " & nAnfang & " ORDER BY ADRESSE.ADsube"
        ' With nAnfang = 0 the WHERE and ORDER BY are dropped entirely, so the list is not
        ' restricted by ADfadnr.
        If nAnfang = 0 Then VELLENIA.syKonstanten.gSQLwhere = ""
        ' The WHERE string is built by concatenating the Long value, so only numbers ever reach
        ' the query text.
        Call mADRESSEListe.Load_ADRESSE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, #01/01/1900#)

        Dim n As Integer
        ' Runs from 1 to Count_ADRESSE, matching the 1-based Get_ADRESSE. An empty result adds no
        ' rows.
        For n = 1 To mADRESSEListe.Count_ADRESSE
            Dim mADRESSE As New GBO.ADRESSE
            mADRESSE = mADRESSEListe.Get_ADRESSE(n)

            Dim dr As DataRow = dT.NewRow
            ' Anlagen?
            If mADRESSE._Docs > 0 Then dr("Docs") = VELLENIA.syKonstanten.gIconAtt

            dr("Suchbegriff") = mADRESSE.ADsube
            ' The stored ADfunktion code is turned into its display text here. The grid never
            ' holds the raw code.
            dr("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", mADRESSE.ADfunktion, "A")

            dr("Strasse") = mADRESSE.ADstrasse
            dr("Land") = GBO.A_BO.LadeCodebezeichnung("LAND", mADRESSE.ADland, "A")
            dr("Plz") = mADRESSE.ADplz
            dr("Ort") = mADRESSE.ADort
            ' An empty ADplz or ADort is replaced by the matching underscore field, so the grid
            ' still shows a value when the direct field is blank.
            If mADRESSE.ADplz = "" Then dr("Plz") = mADRESSE._ADplz
            If mADRESSE.ADort = "" Then dr("Ort") = mADRESSE._ADort

            dr("Zuname") = mADRESSE.ADznf1
            dr("Vorname") = mADRESSE.ADvnf2
            dr("Tel-Privat") = mADRESSE.ADtelp
            dr("Tel-Firma") = mADRESSE.ADtelf

            dr("Mobil Nummer 1") = mADRESSE.ADmobil1
            dr("Mobil Nummer 2") = mADRESSE.ADmobil2
            dr("eMail") = mADRESSE.ADemail
            dr("Bemerkungen") = mADRESSE.ADbemerkung

            dr("Zuständig") = mADRESSE.ADzustaendig

            ' _Gruppen is filled in, but UltraGrid1_InitializeLayout hides this column by default.
            dr("Gruppen") = mADRESSE._Gruppen

            dr("gelöscht") = mADRESSE.ADloek

            dr("geändert von") = mADRESSE.ADaeuser
            ' Dates up to 01/01/1900 count as "no date" and leave the cell empty. Later dates are
            ' formatted as short dates, for example 03/15/2021 becomes "3/15/2021" under US
            ' settings.
            If mADRESSE.ADaeda > #01/01/1900# Then dr("geändert am") = Format(mADRESSE.ADaeda, "d")

            dT.Rows.Add(dr)
        Next n

        ' Binding fires UltraGrid1_InitializeLayout, which clears all band filters. That is why
        ' the filter below is added only after this line.
        UltraGrid1.DataSource = dT
        ' No row is preselected, so row-based actions report "Kein Datensatz ausgewählt" until the
        ' user picks a row.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Adds a NotEquals "*" condition on the gelöscht column, which hides addresses marked as
        ' deleted. Row filtering is switched on so the user can still change this filter.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "*")

        Exit Sub
' Reports the error number and text. Because of the Exit Sub just above, this line runs only after
' an error.
Err_:   MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ADRESSE_LST_show")
    End Sub

#Region " Toolbar Funktionen "
    '
    ' -- Toolbar_ToolClick ------------------------------------------------------
    '
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' One handler covers every case below, so an error in any dialog or database call ends the
        ' click with a single message box.
        On Error GoTo Err_

        ' Keys come from the toolbar definition. Keys starting with "T:" are not handled here but
        ' after the Select, where the phone buttons are processed.
        Select Case e.Tool.Key
            Case "Neu"
                ' Only level "2" may create, change or assign. Every other level just gets a
                ' message.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
                Else
                    Call Update_Record("NEW")
                End If

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
                Else
                    Call Update_Record("UPD")
                End If

            Case "Löschen"
                ' Delete_record checks the permission itself, because the Delete key reaches it
                ' without going through this handler.
                Call Delete_record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Zuordnen"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
                Else
                    Adresse_zuordnen()
                End If

            ' Opens the mail dialog for the one selected address, with an empty group list.
            Case "eMail"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If
                Dim mADRESSE As New GBO.ADRESSE
                ' The active row's ListIndex is 0-based and the list is 1-based, hence the + 1.
                mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

                ' If the Outlook check fails, the whole handler ends without opening the dialog.
                If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then
                    Exit Sub
                End If

                ' DSGVO
                GBO.A_BO.ADdsgvo_Check(mADRESSE, False)

                Dim wnd As New FormWindow
                Dim ctl As New eMailversand
                Dim aradnr As New ArrayList
                aradnr.Add(mADRESSE.ADadnr)
                Dim argr As New ArrayList
                ' The address number goes in a one-element ArrayList. argr stays empty, so no
                ' groups are preselected.
                ctl.eMailversand_show(Me, Nothing, VELLENIA.syKonstanten.gProjektnr, aradnr, Nothing, argr, "", "MG:0", "", Nothing, 0, "", Nothing)
                wnd.Controls.Add(ctl)
                wnd.Text = "   Mailversand"
                wnd.BringToFront()
                ' ShowDialog blocks until the window closes, and only then is it disposed.
                wnd.ShowDialog()
                wnd.Dispose()


            ' Creates and stores a new case, attaches the selected address to it, and may also
            ' attach the parent address as a copy. It then opens the case dialog and deletes the
            ' case again if that dialog is cancelled.
            Case "Geschäftsfall"

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If
                Dim mADRESSE As New GBO.ADRESSE
                mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

                ' Neuanlage des Geschäftsfall
                Dim mGFALL As New GBO.GFALL
                ' A fresh ID is fetched under the prefix "GF" and used for both the case and its
                ' distribution entries.
                mGFALL.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
                mGFALL.GFprojektnr = VELLENIA.syKonstanten.gProjektnr
                ' The case is inserted before the dialog opens, so the distribution entries below
                ' can refer to it and the dialog edits a stored record.
                mGFALL.Insert_GFALL(mGFALL)

                ' Geschäftsfall/Firma zuordnen
                Dim mGFALL_VTL As New GBO.GFALL_VTL

                mGFALL_VTL.GFVgfnummer = mGFALL.GFgfnummer
                mGFALL_VTL.GFVzuskennz = mADRESSE.ADzuskennz
                mGFALL_VTL.GFVadnr = mADRESSE.ADadnr
                mGFALL_VTL.GFVsort = mADRESSE.ADsube
                ' This main entry uses the address's own number, its ADzuskennz, and ADsube as the
                ' sort key.
                mGFALL_VTL.Insert_GFALL_VTL(mGFALL_VTL)

                'wenn in der App.config KopieVTLFirma = TRUE ist dann soll der Vater (Firma) als Verteiler mit Kopie angefügt werden
                'oder wenn eine Adresse gewählt wird dann wird auch der Vater (Firma) als Verteiler mit Kopie angefügt
                If VELLENIA.syKonstanten.gKopieVtlFirma = True Or (mADRESSE.ADfadnr > 0 And mADRESSE._ADadtype <> "F") Then
                    'wenn die zugeordnete Person nicht die Firma ist und die Firma Vater der Adresse ist, dann ...
                    If (mADRESSE.ADadtype <> "F" And mADRESSE.ADzuskennz <> "P" And mADRESSE.ADfadnr <> 0) Or (mADRESSE.ADfadnr > 0 And mADRESSE._ADadtype <> "F") Then
                        ' Only reached if the outer and inner conditions both hold. For example,
                        ' ADfadnr = 12 with _ADadtype "P" passes both and adds address 12 as a
                        ' copy. With ADfadnr = 0 the inner test is false whatever gKopieVtlFirma
                        ' says, so no copy is added.
                        Dim mGFALL_VTLKopie_lCmdargValue As New GBO.GFALL_VTL
                        mGFALL_VTLKopie_lCmdargValue.GFVgfnummer = mGFALL.GFgfnummer
                        mGFALL_VTLKopie_lCmdargValue.GFVadnr = mADRESSE.ADfadnr
                        ' The copy shares the main entry's sort key, so it sorts alongside it.
                        mGFALL_VTLKopie_lCmdargValue.GFVsort = mGFALL_VTL.GFVsort
                        mGFALL_VTLKopie_lCmdargValue.GFVkopie = -1 '-1=TRUE
                        ' Uses the nocheck insert, unlike the main entry inserted above.
                        mGFALL_VTLKopie_lCmdargValue.Insert_GFALL_VTL_nocheck(mGFALL_VTLKopie_lCmdargValue)
                    End If
                End If

                Dim lCmdargValue As New GFALL_Args(mGFALL)
                Dim wnd As New FormWindow
                Dim ctl As New GFALL_DTL
                ctl.GFALL_DTL_show("", lCmdargValue, True)
                wnd.Controls.Add(ctl)
                wnd.Text = "   Neuanlage"

                ' Modal, so the gCmdRC check below sees the value left by this dialog.
                wnd.ShowDialog()

                wnd.Dispose()
                ' Geschäftsfall löschen bei Abbruch
                If VELLENIA.syKonstanten.gCmdRC = "exit" Then GBO.A_BO.Geschäftsfall_löschen(mGFALL.GFgfnummer, 0)

                ' verknüpftes Dokument ansehen
                If ctl.GFdokument <> "" Then
                    ' The wait cursor stays on only while the linked document is opened for
                    ' viewing.
                    Me.Cursor = Cursors.WaitCursor
                    VELLENIA.syFunktionen.P_OpenFile(ctl.GFdokument, "VIEW")
                    Me.Cursor = Cursors.Default
                End If

            ' Creates an Outlook appointment for the selected address, with ADsube as the subject.
            Case "Termin"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If
                Dim mADRESSE As New GBO.ADRESSE
                mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

                If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then
                    Exit Sub
                End If

                ' Betreff zusammenstellen
                Dim strBetreff As String = mADRESSE.ADsube

                Dim telaufber As GBO.Telefon_aufbereitet
                Dim telfestnetzt As String
                ' The phone and e-mail block is built only when gTelInTermin is True.
                If VELLENIA.syKonstanten.gTelInTermin = True Then
                    telaufber = New GBO.Telefon_aufbereitet(mADRESSE.ADadnr)
                    telfestnetzt = "Firma: " & telaufber.aaTelefonFirma & vbNewLine & "Privat: " & telaufber.aaTelefon & vbNewLine & "E-Mail: " & telaufber.aaEmail
                End If

                ' The address number is passed along with the subject and the contact text.
                VELLENIA.syFunktionen.CreateAppointmentItem(mADRESSE.ADadnr, strBetreff, telfestnetzt)

            ' Opens a follow-up dialog prefilled with today's date, the current Windows user,
            ' ADsube as subject and the optional phone block. Unlike the appointment, it does not
            ' require the Outlook check.
            Case "Wiedervorlage"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If
                Dim mADRESSE As New GBO.ADRESSE
                mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

                ' Betreff zusammenstellen
                Dim strBetreff As String = mADRESSE.ADsube

                Dim telaufber As GBO.Telefon_aufbereitet
                Dim telfestnetzt As String
                If VELLENIA.syKonstanten.gTelInTermin = True Then
                    telaufber = New GBO.Telefon_aufbereitet(mADRESSE.ADadnr)
                    telfestnetzt = "Firma: " & telaufber.aaTelefonFirma & vbNewLine & "Privat: " & telaufber.aaTelefon & vbNewLine & "E-Mail: " & telaufber.aaEmail
                End If

                ' The argument object starts with no record, so the dialog begins with a new
                ' follow-up rather than an existing one.
                Dim lAgrumentArgs As New WIEDERVORLAGE_Args(Nothing)
                Dim wnd As New FormWindow
                Dim ctl As New WIEDERVORLAGE_DTL
                ctl.WIEDERVORLAGE_DTL_show("", lAgrumentArgs, "A", VELLENIA.syKonstanten.gWinUser, Today, strBetreff, telfestnetzt, 0, 0, 0, "", mADRESSE.ADadnr, 0, Nothing)
                wnd.Controls.Add(ctl)
                wnd.Text = "   Wiedervorlage"

                wnd.ShowDialog()

                wnd.Dispose()

            Case "Bemerkungen"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If
                ' The address is taken straight from the list at the active row's position and
                ' wrapped in ADRESSE_Args for the notes dialog.
                Dim lCmdargValue As New ADRESSE_Args(mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1))
                Dim wnd As New FormWindow
                Dim ctl As New Adresse_Bemerkungen
                ctl.Adresse_Bemerkungen_show(Nothing, lCmdargValue)
                wnd.Controls.Add(ctl)
                wnd.Text = "Bemerkungen zu Kontakt"
                wnd.BringToFront()
                wnd.ShowDialog()
                wnd.Dispose()

            Case "Synchronisieren"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If


                ' Links the current Windows user to the selected address in BENUTZER_AD, so that
                ' address is included in the Outlook synchronisation.
                Dim mBENUTZER_AD As New GBO.BENUTZER_AD
                mBENUTZER_AD.USAbenutzer = VELLENIA.syKonstanten.gWinUser
                mBENUTZER_AD.USAadnr = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1).ADadnr
                ' "M" marks the link as set by hand.
                mBENUTZER_AD.USAmanuell = "M" ' manuell verknüpft
                ' The shared connection gCnn is passed explicitly to the insert.
                mBENUTZER_AD.Insert_BENUTZER_AD(mBENUTZER_AD, VELLENIA.syKonstanten.gCnn)

                ' The confirmation looks up the list entry a second time, using the same row
                ' position as the insert.
                MsgBox(mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1).ADsube & vbNewLine & "wurde für die Synchronisation mit Outlook übernommen", MsgBoxStyle.Information, "Kontakt für Synchronisation übernehmen")

        End Select

        ' Phone buttons are created with "T:" keys in Toolbar_BeforeToolDropdown, and their Tag
        ' holds the number to dial.
        If (e.Tool.Key.StartsWith("T:")) Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            Dim mADRESSE As New GBO.ADRESSE
            mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)
            ' The call is started by constructing TAPI_Call with the display name and the number.
            ' The object itself is not kept.
            Dim TapiCall As New TAPI_Call(mADRESSE.ADsube, e.Tool.SharedProps.Tag)
        End If

        Exit Sub
Err_:   MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    '
    ' -- Toolbar_BeforeToolDropdown ---------------------------------------------
    '
    Private Sub Toolbar_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles Toolbar.BeforeToolDropdown
        ' Without an active row the method returns before clearing, so the "Anrufen" menu keeps
        ' the buttons built last time.
        If UltraGrid1.ActiveRow Is Nothing Then
            Return
        End If
        Dim mADRESSE As New GBO.ADRESSE
        mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

        Try

            Dim n As Integer
            Dim mPopupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
            Dim mBT As Infragistics.Win.UltraWinToolbars.ButtonTool
            ' Expects a PopupMenuTool with the key "Anrufen" in the toolbar. Any other tool type
            ' throws and is reported by the Catch.
            mPopupMenuTool = Me.Toolbar.Tools("Anrufen")

            'hier wird die Tooliste gebaut (Variable Tool (Buttons))
            'Anrufen
            For n = Toolbar.Tools.Count To 1 Step -1 'die Buttons immer löschen, dort gibt es ab und zu mehrere Telefonnumme, die wie Buttons geführt werden
                ' Runs backwards so that RemoveAt never shifts an index still to be visited. With
                ' 10 tools, removing index 7 leaves indexes 0 to 6 where they were.
                If Toolbar.Tools((n - 1)).Key.StartsWith("T:") Then
                    Toolbar.Tools.RemoveAt((n - 1))
                End If
            Next n

            ' The popup's references are cleared as well, because the tools they pointed to were
            ' removed above.
            mPopupMenuTool.Tools.Clear()

            ' Each non-empty number becomes a button with a fixed key, so the menu holds at most
            ' four buttons, in the order Firma, Mobil1, Mobil2, Privat.
            If mADRESSE.ADtelf <> "" Then
                mBT = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Firma")
                mBT.SharedProps.Caption = mADRESSE.ADtelf
                ' The Tag holds the dialled number, which Toolbar_ToolClick passes to TAPI_Call.
                mBT.SharedProps.Tag = mADRESSE.ADtelf
                mBT.SharedProps.ToolTipText = "Firma"
                Toolbar.Tools.Add(mBT)
                mPopupMenuTool.Tools.AddTool("T:Firma")
            End If

            If mADRESSE.ADmobil1 <> "" Then
                mBT = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil1")
                mBT.SharedProps.Caption = mADRESSE.ADmobil1
                mBT.SharedProps.Tag = mADRESSE.ADmobil1
                mBT.SharedProps.ToolTipText = "Mobil privat"
                Toolbar.Tools.Add(mBT)
                mPopupMenuTool.Tools.AddTool("T:Mobil1")
            End If

            If mADRESSE.ADmobil2 <> "" Then
                mBT = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Mobil2")
                mBT.SharedProps.Caption = mADRESSE.ADmobil2
                mBT.SharedProps.Tag = mADRESSE.ADmobil2
                mBT.SharedProps.ToolTipText = "Mobil Firma"
                Toolbar.Tools.Add(mBT)
                mPopupMenuTool.Tools.AddTool("T:Mobil2")

            End If
            If mADRESSE.ADtelp <> "" Then
                mBT = New Infragistics.Win.UltraWinToolbars.ButtonTool("T:Privat")
                mBT.SharedProps.Caption = mADRESSE.ADtelp
                mBT.SharedProps.Tag = mADRESSE.ADtelp
                mBT.SharedProps.ToolTipText = "Privat"
                Toolbar.Tools.Add(mBT)
                mPopupMenuTool.Tools.AddTool("T:Privat")
            End If
        Catch os As Exception
            ' The full exception text is shown, including the stack trace.
            MsgBox("Fehler beim Erstellen der Telefonliste" & vbNewLine & vbNewLine & os.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try

    End Sub
#End Region
    '
    ' -- UltraGrid1_Click -------------------------------------------------------
    '
    Private Sub UltraGrid1_Click(sender As Object, e As EventArgs) Handles UltraGrid1.Click
        ' A Trace line on every click, including clicks with no active row.
        Trace.WriteLine("Adresse_LST_ADfadnr_Click")
        Dim nRow As Long
        Dim mADRESSE As New GBO.ADRESSE

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        nRow = UltraGrid1.ActiveRow.ListIndex + 1
        mADRESSE = mADRESSEListe.Get_ADRESSE(nRow)
        ' The global gAdressnr is updated before the event is raised, so event handlers can
        ' already read it.
        VELLENIA.syKonstanten.gAdressnr = mADRESSE.ADadnr
        Dim mADRESSE_Args As New ADRESSE_Args(mADRESSE)
        RaiseEvent Adresse_LST_ADfadnr_Click(Me, mADRESSE_Args)
    End Sub
    '
    ' -- UltraGrid1_DoubleClickRow ----------------------------------------------
    '
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' A double-click always opens in change mode. Update_Record itself shows "Anzeige" in the
        ' title when gSec is "1".
        Update_Record("UPD")
    End Sub
    '
    ' -- UltraGrid1_InitializeLayout --------------------------------------------
    '
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' ******************************************************************************
        ' *** Layout Datei wird im Benutzer-Anwendungsverzeichnis gespeichert
        ' *** Im Programmverzeichnis unter /config/Form.layout wird eine einheitliche
        ' *** Layoutdatei abgelegt, die als default-Layout eingelesen wird. 
        ' ******************************************************************************
        Dim layout_DeFName As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        ' A per-user file in gUserApplPath takes priority over the shared default under
        ' gPath\config. If neither exists, the grid keeps its own layout.
        Dim layout_UserFName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        If VELLENIA.syFunktionen.FileExists(layout_UserFName) Then
            UltraGrid1.DisplayLayout.LoadFromXml(layout_UserFName)
        Else
            If VELLENIA.syFunktionen.FileExists(layout_DeFName) Then
                UltraGrid1.DisplayLayout.LoadFromXml(layout_DeFName)
            End If
        End If

        ' --- Toolbarposition setzen
        Dim lTbarName As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        ' Toolbar positions use the same order: the user file first, then the default file.
        Dim lTbarName_user As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"

        If VELLENIA.syFunktionen.FileExists(lTbarName_user) Then
            Toolbar.LoadFromXml(lTbarName_user)
        Else
            If VELLENIA.syFunktionen.FileExists(lTbarName) Then
                Toolbar.LoadFromXml(lTbarName)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Clears any filters loaded from a layout file. The gelöscht filter is added again after
        ' binding in Adresse_LST_ADfadnr_show.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Erste Spalte als Status ----------------------------------------------------   
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ' The header caption is empty, so the column chooser needs this caption to name the
            ' column.
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").ColumnChooserCaption = "Anlagen"
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Header.Caption = ""
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Width = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MinWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MaxWidth = 25
            ' Hidden by default. The user can show it through the column chooser, opened with the
            ' "Spalten" tool.
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Hidden = True
        End If

        ' die Spalte zuständig darf nicht angezeigt werden --------------
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Zuständig").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Zuständig").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Zuständig").Hidden = True
        End If

        ' die Spalte Gruppen darf nicht angezeigt werden --------------
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Gruppen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Gruppen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Gruppen").Hidden = True
        End If

    End Sub
    '
    ' -- UltraGrid1_InitializeRow -----------------------------------------------
    '
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Rows marked "*" get a plain wheat background. They are visible only once the user
        ' removes the gelöscht filter.
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If


    End Sub
    '
    ' -- UltraGrid1_AfterColPosChanged ------------------------------------------
    '
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim layout_UserFName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Each column move saves the layout to the user file, which UltraGrid1_InitializeLayout
        ' prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(layout_UserFName, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    '
    ' -- Toolbar_ToolbarModified ------------------------------------------------
    '
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim lTbarName As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Any toolbar change is saved to the user file, which UltraGrid1_InitializeLayout reads in
        ' place of the default.
        Toolbar.SaveAsXml(lTbarName, True)
    End Sub
    '
    ' -- UltraGrid1_KeyDown -----------------------------------------------------
    '
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        ' Delete goes through Delete_record, which checks the permission and asks for confirmation
        ' before doing anything.
        If e.KeyCode = Keys.Delete Then
            Call Delete_record()
        End If

        ' Enter opens the selected address in change mode, the same as a double-click.
        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If
    End Sub
    '
    ' -- ADRESSE_Update_Record --------------------------------------------------
    '
    Private Sub Update_Record(ByVal nModus As String)
        ' Opens ADRESSE_DTL, either for the selected address ("UPD") or for a new one ("NEW"), and
        ' reloads the list only when the dialog reports "ok".
        Dim mADRESSE As New GBO.ADRESSE
        Dim laadnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Ändern Adresse")
                Exit Sub
            End If
            ' laadnr first holds the 1-based list position and is then replaced by that entry's
            ' address number.
            laadnr = UltraGrid1.ActiveRow.ListIndex + 1
            mADRESSE = mADRESSEListe.Get_ADRESSE(laadnr)
            laadnr = mADRESSE.ADadnr
        Else
            ' A new entry needs a list loaded for a non-zero number, so with lADfadnr = 0 the
            ' dialog is not opened.
            If lADfadnr = 0 Then
                MsgBox("Zuerst muß eine Adresse ausgewählt werden", MsgBoxStyle.Critical, "Ansprechpartner erstellen")
                Exit Sub
            End If
            ' For a new entry, Read_ADRESSE is called with number 0, and its result is handed to
            ' the dialog as the starting record.
            laadnr = 0
        End If

        ' The address is read again from storage, so the dialog starts from the stored data rather
        ' than the list copy.
        mADRESSE = mADRESSE.Read_ADRESSE(laadnr, False)

        Dim lCmdargValue As New ADRESSE_Args(mADRESSE)
        Dim wnd As New FormWindow
        Dim ctl As New ADRESSE_DTL
        ' lADfadnr is passed to the dialog in both modes.
        ctl.ADRESSE_DTL_show("", lCmdargValue, lADfadnr, False)
        wnd.Controls.Add(ctl)
        If nModus = "NEW" Then wnd.Text = "   Neuanlage"
        If nModus = "UPD" Then wnd.Text = "   Ändern"
        ' Checked last, so for level "1" the title "Anzeige" replaces "Neuanlage" or "Ändern".
        If gSec = "1" Then wnd.Text = "   Anzeige"

        wnd.ShowDialog()

        wnd.Dispose()
        ' Only "ok" reloads the list. Any other value of gCmdRC leaves the grid as it was.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then Adresse_LST_ADfadnr_show(lADfadnr)
    End Sub
    '
    ' -- ADRESSE_Delete_Record --------------------------------------------------
    '
    Private Sub Delete_record()
        ' Berechtigungsprüfung
        If gSec <> "2" Then
            ' Only level "2" may delete or detach an address.
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ADRESSE")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim mADRESSE As New GBO.ADRESSE
        mADRESSE = mADRESSEListe.Get_ADRESSE(UltraGrid1.ActiveRow.ListIndex + 1)

        ' Yes deletes the address completely, No only removes the link to its parent, and Cancel
        ' does nothing. The answer is kept in the shared global rC.
        VELLENIA.syKonstanten.rC = MsgBox("Adresse » " & mADRESSE.ADsube & " « vollständig löschen?" & vbNewLine & vbNewLine & "JA = Adresse wird gelöscht" & vbNewLine & "NEIN = nur Zuordnung zu Firma wird entfernt", MsgBoxStyle.YesNoCancel, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbCancel Then Exit Sub

        If VELLENIA.syKonstanten.rC = vbYes Then
            ' Deletes the address and then reloads the list.
            GBO.A_BO.Adresse_löschen(mADRESSE.ADadnr, True)
            Adresse_LST_ADfadnr_show(lADfadnr)
        End If

        If VELLENIA.syKonstanten.rC = vbNo Then
            ' Detaching sets ADfadnr to 0, ADzuskennz to "P" and ADfunktion to "0". After the
            ' reload the address no longer matches the WHERE clause, so it disappears from the
            ' list.
            mADRESSE.ADfadnr = 0
            mADRESSE.ADzuskennz = "P"
            mADRESSE.ADfunktion = "0"
            Call mADRESSE.Update_ADRESSE(mADRESSE)
            Adresse_LST_ADfadnr_show(lADfadnr)
        End If

    End Sub
    '
    ' -- Adresse_zuordnen -------------------------------------------------------
    '
    Private Sub Adresse_zuordnen()
        ' Links an address chosen in a selection window to lADfadnr by setting that address's
        ' ADfadnr.
        Dim mADRESSE As New GBO.ADRESSE

        ' The shared mouse position is reset to 0 before the selection window is created.
        VELLENIA.syKonstanten.gMousePosX = 0
        VELLENIA.syKonstanten.gMousePosY = 0

        ' The selection happens while this object is being constructed. ErgADadnr holds the chosen
        ' address number afterwards.
        Dim lobj As New Adresse_SEL_ADsube_show

        ' When ErgADadnr is 0 nothing is updated, but the list is still reloaded.
        If lobj.ErgADadnr <> 0 Then
            mADRESSE = mADRESSE.Read_ADRESSE(lobj.ErgADadnr, False)

            ' Makes the chosen address a child of the current list's number, so it matches the
            ' reload's WHERE clause.
            mADRESSE.ADfadnr = lADfadnr
            ' If the update fails, the method returns without reloading.
            If mADRESSE.Update_ADRESSE(mADRESSE) = False Then Exit Sub
        End If


        Adresse_LST_ADfadnr_show(lADfadnr)
    End Sub
    '
    Private Sub Ultragrid1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragEnter

        ' Accepts a drop of files, or of "FileGroupDescriptor" data with or without
        ' "FileContents". Anything else is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub Ultragrid1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragDrop
        Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim ele As Infragistics.Win.UIElement
        Dim nListIndex As Long

        Try
            ' e.X and e.Y are screen coordinates, so they are converted to client coordinates
            ' before the hit test.
            ele = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(Me.UltraGrid1.PointToClient(New Point(e.X, e.Y)))
            ' The row is taken from the UI element under the drop point. If this fails, the empty
            ' Catch leaves row as Nothing.
            row = ele.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow))
        Catch ex As Exception

        End Try

        Try
            ' A drop that lands outside any row, for example on the header, shows a message and
            ' stops.
            If Not (row Is Nothing) Then
                nListIndex = row.ListIndex + 1
            Else
                MsgBox("Keine Adresse ausgewählt", MsgBoxStyle.Critical, "Geschäftsfall erstellen")
                Exit Sub
            End If

            ' nListIndex is reused here: the list position is replaced by that entry's address
            ' number.
            nListIndex = mADRESSEListe.Get_ADRESSE(nListIndex).ADadnr

            ' All handling of the drop is left to the GFALL_DragDrop constructor, which receives
            ' the drag data and the address number. The object itself is not kept.
            Dim mDragDrop As New GFALL_DragDrop(e, nListIndex, 0, 0, 0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Geschäftsfall erstellen")
        End Try
    End Sub

End Class   ' Adresse_LST_ADfadnr
