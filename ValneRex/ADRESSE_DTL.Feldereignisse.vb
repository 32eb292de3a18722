' Event handlers for the address detail control. Leaving or changing a field pre-fills dependent
' fields (town, salutation line, letter salutation) and enables or locks the contact-person fields
' depending on the chosen salutation. Edits in the Kontaktinfos grid are checked in
' BeforeRowUpdate and written through GBO.AD_CI in BeforeRowUpdate and AfterRowUpdate, after which
' the grid is reloaded from the stored records. BriefAnrede builds the letter salutation from
' code-table entries. Adresse_DTL_show and ADRESSE_DTL_new host the control in a modal FormWindow,
' passing it an ADRESSE wrapped in ADRESSE_Args.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GBO.Programmoptionen

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both resets fire only when the number is exactly 0; any other value leaves txtSUBE and the
    ''' send flag as they are.
    ''' </summary>
    Private Sub TxtADfadnr_Leave(sender As Object, e As System.EventArgs) Handles TxtADfadnr.Leave
        If (TxtADfadnr.Value = 0) Then txtSUBE.Text = ""
        ' wenn eigener Dbs als Ansprechpartner eingegeben werden soll, ohne Firmeninfo, 
        ' dann wird die Personalnummer/Adressnummer = 0 eingegeben und der 
        ' ungefähre Vergleich C_TMP_SetOwner kann bei eigenen DBS nicht ermittelt werden
        If (TxtADfadnr.Value = 0) Then TxtADzuskennz.Value = "P"
    End Sub

    ''' <summary>
    ''' The code list is reloaded each time the list opens, based on the address in TxtADfadnr: if
    ''' no address is read, or its type is "F", the "F" list is loaded, and any other type loads the
    ''' "P" list.
    ''' </summary>
    Private Sub TxtADzuskennz_BeforeDropDown(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TxtADzuskennz.BeforeDropDown
        ' The current value is saved before the DataSource is replaced and written back at the
        ' end, so the user's entry survives the list swap.
        Dim xKZ As String = CStr(TxtADzuskennz.Value)
        Dim mADRESSE As New GBO.ADRESSE
        mADRESSE = mADRESSE.Read_ADRESSE(TxtADfadnr.Value, False)
        If (mADRESSE Is Nothing) Then
            TxtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("F")
        Else
            If (mADRESSE.ADadtype <> "F") Then
                TxtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("P")
            Else
                TxtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle_ZUSENDEKENNZEICHEN("F")
            End If
        End If
        TxtADzuskennz.Text = xKZ
    End Sub

    ''' <summary>
    ''' The town is filled only when it is still empty, so a town the user typed is never
    ''' overwritten.
    ''' </summary>
    Private Sub TxtADplz_Leave(sender As Object, e As System.EventArgs) Handles TxtADplz.Leave
        If (TxtADort.Value = "") Then
            TxtADort.Value = GBO.ORT.GetF_ORTort(CStr(TxtADland.Value), CStr(TxtADplz.Value))
        End If
    End Sub

    Private Sub TxtADanrede_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtADanrede.ValueChanged

        ' kzFirma is read from the ANREDE code table for the chosen code; "F", or the code "100",
        ' counts as a company and takes the first branch.
        kzFirma = GBO.A_BO.LadeCodebezeichnung_4("ANREDE", CStr(TxtADanrede.Value), "A")

        If (kzFirma = "F" Or TxtADanrede.Value = "100") Then
            ' Firma (ohne Ansprechpartner) 
            ' = F / Frau (Firma) = 100
            TxtADfadnr.Enabled = False
            TxtADzuskennz.Enabled = False
            txtADfunktion.Enabled = False
            ' Only "F" also locks phone, fax and mobile; for "100" they stay open.
            If (kzFirma = "F") Then
                TxtADtelp.Enabled = False
                TxtADfaxp.Enabled = False
                TxtADmobil1.Enabled = False
            Else
                ' Firma mit Ansprechpartner (TxtADanrede.Value = "100")
                ' evtl. eine eigene Firmen-Faxnummer angeben 
                TxtADtelp.Enabled = True
                TxtADfaxp.Enabled = True
                TxtADmobil1.Enabled = True
            End If
            ' Locked fields are reset to fixed values (0, "P", "0"), so a company entry keeps no
            ' link to another address.
            TxtADfadnr.Value = 0
            TxtADzuskennz.Text = "P"
            txtADfunktion.Value = "0"
        Else
            ' Kontakt -> Kontaktperson
            LblADfadnr.Text = "gehört zu ..."
            TxtADfadnr.Enabled = True
            TxtADzuskennz.Enabled = True
            txtADfunktion.Enabled = True
            TxtADtelp.Enabled = True
            TxtADfaxp.Enabled = True
            TxtADmobil1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opening the "Gruppen" tab loads the group list for the current address number and the data
    ''' value of the selected send flag, so TxtADzuskennz needs a selected item at that point.
    ''' </summary>
    Private Sub TabControl_ActiveTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TabControl.ActiveTabChanged
        If (e.Tab.Text = "Gruppen") Then
            Gruppe_mbr_LST_GRMadnr1.Gruppe_mbr_LST_GRMadnr_show(TxtADadnr.Value, CStr(TxtADzuskennz.SelectedItem.DataValue))
        End If
    End Sub

    ''' <summary>
    ''' Enter and Leave share the same default, built only when the field is empty. Example: znf1
    ''' "Meier", vnf2 "Anna" gives "Meier Anna". A title text longer than one character appends ", "
    ''' plus its display text, and the result is cut to 50 characters.
    ''' </summary>
    Private Sub TxtADsube_Enter(sender As Object, e As System.EventArgs) Handles TxtADsube.Enter
        If (TxtADsube.Text = "") Then
            ' Vorbelegung der Anrede
            TxtADsube.Text = Trim(TxtADznf1.Text & " " & TxtADvnf2.Text)
            If (Len(TxtADtitel.Text) > 1) Then
                TxtADsube.Text = Trim(TxtADsube.Text & ", " & TxtADtitel.SelectedItem.DisplayText)
            End If
            If (Len(TxtADsube.Text) > 50) Then
                TxtADsube.Text = TxtADsube.Text.Substring(0, 50)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the same default again on Leave, so the field is also filled when the user leaves it
    ''' empty.
    ''' </summary>
    Private Sub TxtADsube_Leave(sender As Object, e As System.EventArgs) Handles TxtADsube.Leave
        If (TxtADsube.Text = "") Then
            ' Vorbelegung der Anrede
            TxtADsube.Text = Trim(TxtADznf1.Text & " " & TxtADvnf2.Text)
            If (Len(TxtADtitel.Text) > 1) Then
                TxtADsube.Text = Trim(TxtADsube.Text & ", " & TxtADtitel.SelectedItem.DisplayText)
            End If
            If (Len(TxtADsube.Text) > 50) Then
                TxtADsube.Text = TxtADsube.Text.Substring(0, 50)
            End If
        End If
    End Sub

    Private Sub TxtADbriefa_Enter(sender As Object, e As System.EventArgs) Handles TxtADbriefa.Enter

        ' The letter salutation is pre-filled only while the field is empty and PARVK4.x2 is "J";
        ' the language value is passed as xLand.
        If (TxtADbriefa.Text = "" And PARVK4.x2 = "J") Then
            ' Vorbelegung der Anrede
            TxtADbriefa.Text = BriefAnrede(CStr(TxtADanrede.Value), CStr(TxtADtitelB.Value), CStr(TxtADtitel.Value), TxtADznf1.Text, CStr(txtADsprache.Value))
        End If
    End Sub

    Private Sub TxtADbriefa_Leave(sender As Object, e As System.EventArgs) Handles TxtADbriefa.Leave
        If (TxtADbriefa.Text = "" And PARVK4.x2 = "J") Then
            ' Vorbelegung der Anrede
            TxtADbriefa.Text = BriefAnrede(CStr(TxtADanrede.Value), CStr(TxtADtitelB.Value), CStr(TxtADtitel.Value), TxtADznf1.Text, CStr(txtADsprache.Value))
        End If
    End Sub

    ''' <summary>
    ''' Three code entries are read, and any that is not found is replaced by an empty CODE_POS, so
    ''' the later property reads never meet Nothing. The salutation's CTPtxt3 is a template in which
    ''' "&amp;" is replaced by the name part, and the result is trimmed.
    ''' </summary>
    Private Function BriefAnrede(xAnrede As String, xTitelB As String, xTitel As String, xName As String, xLand As String) As String
        Dim mAnrede As New GBO.CODE_POS
        Dim mTitelB As New GBO.CODE_POS
        Dim mTitel As New GBO.CODE_POS
        ' The language-specific table comes first. Example: language "DE" reads "ANREDE_DE", and
        ' if no entry is found there, the plain "ANREDE" table is used.
        mAnrede = mAnrede.Read_CODE_POS("ANREDE_" & xLand, xAnrede)
        If (mAnrede Is Nothing) Then
            mAnrede = New GBO.CODE_POS
            mAnrede = mAnrede.Read_CODE_POS("ANREDE", xAnrede)
        End If
        If (mAnrede Is Nothing) Then
            mAnrede = New GBO.CODE_POS
        End If
        mTitelB = mTitelB.Read_CODE_POS("TITELB", xTitelB)
        If (mTitelB Is Nothing) Then
            mTitelB = New GBO.CODE_POS
        End If
        mTitel = mTitel.Read_CODE_POS("TITEL", xTitel)
        If (mTitel Is Nothing) Then
            mTitel = New GBO.CODE_POS
        End If
        ' Outside "NL": if the title text is longer than one character and its CTPtxt2 is not "J",
        ' the title goes before the name; if CTPtxt2 is "J", only the name is inserted.
        If (xLand <> "NL") Then
            ' normaler Fall (ausgenommen NL) -> Bsp.: 1: Guten Tag Herr...
            If (Len(mTitel.CTPtxt1) > 1) Then
                ' mit Titel
                If (mTitel.CTPtxt2 <> "J") Then
                    ' Semisignifikante Anrede 
                    BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitel.CTPtxt1 & " " & xName))
                    ' A TITELB text longer than one character overrides the result by its CTPtxt3:
                    ' "J" puts TITELB before title and name, "E" inserts the TITELB text alone,
                    ' and any other value keeps the title result. Example: template "Guten Tag
                    ' Herr &", TITELB "Prof." with "J", title "Dr.", name "Meier" gives "Guten Tag
                    ' Herr Prof. Dr. Meier".
                    If (Len(mTitelB.CTPtxt1) > 1) Then
                        Select Case mTitelB.CTPtxt3
                            Case "J"
                                BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitelB.CTPtxt1 & " " & mTitel.CTPtxt1 & " " & xName))
                            Case "E"
                                ' eingeschränkte Position auch bei Semi-Signifikanten Titeln
                                ' = nur das Wort akadem. Titel / akadem. Grad
                                BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitelB.CTPtxt1))
                            Case Else

                        End Select
                    End If
                Else
                    ' mit Titel und "signifikanter" Anrede
                    ' signifikant -> der Titel wird vor dem Namen eingesetzt
                    ' 2: Guten Tag Frau Dr. ....
                    BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", xName))
                End If
            End If
            ' This check is the exact opposite of the title branch above, so exactly one of the
            ' two runs; the TITELB override works the same way, without a title.
            If (Len(mTitel.CTPtxt1) <= 1) Then
                ' ohne Titel
                ' Bsp.: 3: Guten Tag Herr ...
                BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", xName))
                If (Len(mTitelB.CTPtxt1) > 1) Then
                    Select Case mTitelB.CTPtxt3
                        Case "J"
                            BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitelB.CTPtxt1 & " " & xName))
                        Case "E"
                            ' eingeschränkte Position auch bei Semi-Signifikanten Titeln
                            ' = nur das Wort akadem. Titel / akadem. Grad
                            BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitelB.CTPtxt1))
                        Case Else

                    End Select
                End If
            End If
        Else
            ' (hier machen wir eine Ausnahme, für NL haben wir es soweit entschärft, dass wir es mit den standartisierten Anredescripten drehen :-))
            ' Bsp.: 4: Dear Sir Dr. ...     (NL)
            If (Len(mTitel.CTPtxt1) > 1) Then
                ' mit Titel
                ' Beispiel:
                ' 0 - Dear
                ' ! - Sir
                ' 4 - Dr.
                ' 1 - 
                ' 2 - nur
                If (mTitel.CTPtxt2 <> "J") Then
                    ' The "NL" branch never uses TITELB; only the title's CTPtxt2 decides whether
                    ' the title goes before the name.
                    BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", mTitel.CTPtxt1 & " " & xName))
                Else
                    BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", xName))
                End If
            Else
                ' ohne Titel
                ' Bsp.: 5: Dear Sir ...     (NL)
                BriefAnrede = Trim(Replace(mAnrede.CTPtxt3, "&", xName))
            End If
        End If
        BriefAnrede = BriefAnrede
    End Function

    ''' <summary>
    ''' A row counts as new when the original Art value is empty. A new Art that is already stored
    ''' for this address, or a new row with empty Info, cancels the update. An existing row may not
    ''' change Art, because records are read, updated and deleted by address number plus Art.
    ''' </summary>
    Private Sub Kontaktinfos_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles Kontaktinfos.BeforeRowUpdate
        If (CheckDBNull(Kontaktinfos.ActiveRow.Cells("Art").OriginalValue, enumObjectType.objString) = "") Then
            ' neuer Eintrag
            Dim mAD_CI As New GBO.AD_CI
            mAD_CI = mAD_CI.Read_AD_CI(TxtADadnr.Value, Kontaktinfos.ActiveRow.Cells("Art").Value)
            If (mAD_CI IsNot Nothing) Then
                ' Kontaktart wird bereits verwendet -> Update 
                MsgBox("Kontaktart wird bereits verwendet", , "Kontaktinformationen")
                e.Cancel = True
            Else
                ' Kontaktart neu
                If (CheckDBNull(Kontaktinfos.ActiveRow.Cells("Info").Value, enumObjectType.objString) = "") Then
                    ' kein Inhalt eingegeben
                    e.Cancel = True
                Else
                    mAD_CI = New GBO.AD_CI
                    mAD_CI.ACIadnr = TxtADadnr.Value
                    mAD_CI.ACIart = Kontaktinfos.ActiveRow.Cells("Art").Value
                    ' Contact text is stored in lower case, e.g. "ABC" becomes "abc"; the update
                    ' in AfterRowUpdate does the same.
                    mAD_CI.ACIkontakt = Kontaktinfos.ActiveRow.Cells("Info").Text.ToLower
                    mAD_CI.Insert_AD_CI(mAD_CI)
                End If
            End If
        ElseIf (Kontaktinfos.ActiveRow.Cells("Art").Value <> Kontaktinfos.ActiveRow.Cells("Art").OriginalValue) Then
            ' Kontaktart Key geändert -> nicht ändern
            MsgBox("Kontaktart kann nicht geändert werden.", , "Kontaktinformationen")
            e.Cancel = True
        Else
            ' normal update
        End If
    End Sub

    ''' <summary>
    ''' Runs for every committed row, including one just inserted in BeforeRowUpdate, which then
    ''' gets an update with the same key and text. Empty Info deletes the record by address number
    ''' plus Art. In every case the grid is then rebuilt from the stored records.
    ''' </summary>
    Private Sub Kontaktinfos_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Kontaktinfos.AfterRowUpdate
        Dim mAD_CI As New GBO.AD_CI
        If (CheckDBNull(Kontaktinfos.ActiveRow.Cells("Info").Value, enumObjectType.objString) = "") Then
            ' Kontaktart löschen
            mAD_CI.ACIadnr = TxtADadnr.Value
            mAD_CI.ACIart = Kontaktinfos.ActiveRow.Cells("Art").Value
            mAD_CI.Delete_AD_CI(mAD_CI)
            ' The row is removed from dt by the active row's list index, before the reload clears
            ' dt anyway.
            dt.Rows.RemoveAt(Kontaktinfos.ActiveRow.ListIndex)
        Else
            ' Kontaktart update
            mAD_CI.ACIadnr = TxtADadnr.Value
            mAD_CI.ACIart = Kontaktinfos.ActiveRow.Cells("Art").Value
            mAD_CI.ACIkontakt = Kontaktinfos.ActiveRow.Cells("Info").Text.ToLower
            mAD_CI.Update_AD_CI(mAD_CI)
        End If
        Call Kontaktinfos_einlesen()
    End Sub


    ''' <summary>
    ''' dt.Clear removes only the rows, so the two columns are added on the first call alone. Only
    ''' records whose Art compares greater than '000' as a string are loaded, sorted by Art, and the
    ''' list is read by 1-based index up to Count_AD_CI.
    ''' </summary>
    Private Sub Kontaktinfos_einlesen()
        dt.Clear()
        If (dt.Columns.Count = 0) Then
            dt.Columns.Add("Art", GetType(System.String))
            dt.Columns.Add("Info", GetType(System.String))
        End If
        Dim mAD_CIListe As New GBO.AD_CIListe
        mAD_CIListe.Load_AD_CI_Liste("", "WHERE ACIadnr = " & TxtADadnr.Value & " AND ACIart > '000' ORDER BY ACIart")
        Dim i As Long
        For i = 1 To mAD_CIListe.Count_AD_CI
            Dim mAD_CI As New GBO.AD_CI
            mAD_CI = mAD_CIListe.Get_AD_CI(i)
            Dim nr As DataRow = dt.NewRow
            nr("Art") = mAD_CI.ACIart
            nr("Info") = mAD_CI.ACIkontakt
            dt.Rows.Add(nr)
        Next
        Kontaktinfos.DataSource = dt
        Kontaktinfos.Refresh()
    End Sub


End Class

''' <summary>
''' The constructor does all the work: it wraps the given ADRESSE, shows a new detail control in a
''' modal FormWindow titled as a new entry, and disposes the form after it closes, so it returns
''' only then.
''' </summary>
Public Class ADRESSE_DTL_new

    Public Sub New(rAD As GBO.ADRESSE)
        Dim pMsg = New ADRESSE_Args(rAD)
        Dim fForm As New FormWindow
        Dim ufADRESSE_DTL1 As New ValneRex.ADRESSE_DTL
        fForm.Controls.Add(ufADRESSE_DTL1)
        fForm.Text = "   Neuanlage aus Outlook"
        ufADRESSE_DTL1.ADRESSE_DTL_show("", pMsg, 0, "")
        fForm.ShowDialog()
        fForm.Dispose()
    End Sub
End Class

''' <summary>
''' Carries one ADRESSE. The parameterless constructor holds a new empty GBO.ADRESSE, while the
''' other keeps the passed object itself, because the instance created first is replaced at once.
''' ADRESSE_Get returns whichever one is held.
''' </summary>
Public Class ADRESSE_Args
    Inherits EventArgs

    Protected mADRESSE As GBO.ADRESSE

    Public Sub New()
        mADRESSE = New GBO.ADRESSE
    End Sub

    Public Sub New(ADRESSE As GBO.ADRESSE)
        mADRESSE = New GBO.ADRESSE
        mADRESSE = ADRESSE
    End Sub

    Function ADRESSE_Get() As GBO.ADRESSE
        ADRESSE_Get = mADRESSE
    End Function


End Class

''' <summary>
''' Address number 0 only produces an error message and no form. Otherwise the address is read and
''' shown in a modal FormWindow placed near the given mouse position.
''' </summary>
Public Class Adresse_DTL_show

    Public Sub New(nAdrnr As Long, gSec As String, MouseX As Long, MouseY As Long)
        Dim strMessage As String

        ' Errors are collected one per line, then shown in a single message box with a heading in
        ' front.
        If (nAdrnr = 0) Then
            strMessage = strMessage & "- Adressnummer nicht eingegeben" & vbCrLf
        End If

        Dim mADRESSE As GBO.ADRESSE
        If (Len(strMessage) > 0) Then
            ' es liegt mindestens ein Fehler vor
            strMessage = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & strMessage
            MsgBox(strMessage, , "")
        Else
            mADRESSE = New GBO.ADRESSE
            mADRESSE = mADRESSE.Read_ADRESSE(nAdrnr, False)
            Dim pMsg = New ADRESSE_Args(mADRESSE)
            Dim fForm As New FormWindow
            Dim ufADRESSE_DTL1 As New ValneRex.ADRESSE_DTL
            fForm.Controls.Add(ufADRESSE_DTL1)
            ufADRESSE_DTL1.ADRESSE_DTL_show("", pMsg, 0, "")
            gMousePosX = MouseX
            gMousePosY = MouseY
            ' CalcWindowPos gets the form size and runs between storing the mouse position in
            ' gMousePosX/Y and reading it back, so any change it makes to those values decides
            ' where the form appears.
            CalcWindowPos(fForm.Height, fForm.Width)
            fForm.Top = gMousePosY
            fForm.Left = gMousePosX
            ' With a Manual start position, WinForms keeps the Top and Left set above instead of
            ' choosing its own place.
            fForm.StartPosition = FormStartPosition.Manual
            fForm.Text = "   Ändern"
            ' gSec "1" changes only the window title here; the same control and data are shown
            ' either way.
            If (gSec = "1") Then
                ' nur Anzeige
                fForm.Text = "   Anzeige"
            End If
            fForm.Activate()
            fForm.ShowDialog()
            fForm.Dispose()
        End If
    End Sub
End Class
