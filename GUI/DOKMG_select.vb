' Lets the user pick a defect-handling action for a project. DOKMG_select_show fills vDT with
' template rows and fixed manual-entry rows and binds it to the action combo.
' txtAktion_ValueChanged shows or hides the date, deadline, email, status and attachment controls
' for the chosen row. cmdOK_Click validates the choice and copies it into the public x fields. The
' caller calls DOKMG_select_show first, then reads gCmdRC ("ok" or "exit") and the x fields once
' the hosting parent is disposed.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports System.ComponentModel

Imports GBO.Programmoptionen
Imports GBO.A_BO
Imports GBO

Public Class DOKMG_select

    ''' <summary>
    ''' Result fields read by the caller; only cmdOK_Click sets them, and cmdExit_Click leaves them
    ''' unchanged.
    ''' </summary>
    Public xAktion As String
    Public xEmail As Boolean
    Public xCTP As CODE_POS
    Public xDatum As Date
    Public xFrist As Date
    Public xStatus As String
    ''' <summary>
    ''' Attachment record ID, allocated from GetNewRecordID("GF") the first time a row whose code
    ''' starts with "*" is selected; 0 means not yet allocated.
    ''' </summary>
    Public xGFnummer As Long

    Dim gSec As String

    ''' <summary>
    ''' Rows behind the action combo, so a row index equals the combo's SelectedIndex; the rCTP
    ''' column holds the template record and stays DBNull on most fixed rows.
    ''' </summary>
    Dim vDT As New DataTable
    Dim rPJ As New PROJEKT


    ''' <summary>
    ''' Copies of the DOKMG_select_show arguments, kept so cmdOK_Click can repeat the customer and
    ''' firm checks.
    ''' </summary>
    Dim lProjektnr As Long
    Dim lFirma As Boolean
    Dim lKunde As Boolean
    Dim lADfirma As Long
    Dim lADkunde As Long

    Public Sub DOKMG_select_show(ByVal sender As System.Object, ByVal e As System.EventArgs, _
                                      ByVal nProjektnr As Long, _
                                      ByVal nFirma As Boolean, _
                                      ByVal nKunde As Boolean, _
                                      ByVal nADfirma As Long, _
                                      ByVal nADkunde As Long)

        ' Any runtime error jumps to L0, which only shows the error number and text and leaves the
        ' form partly filled.
        On Error GoTo L0

        lProjektnr = nProjektnr
        rPJ = rPJ.Read_PROJEKT(lProjektnr)
        lFirma = nFirma
        lKunde = nKunde
        lADfirma = nADfirma
        lADkunde = nADkunde

        DOKMG_select_colors()
        Me.Tag = "NEU"
        lblHeader.Text = "Mängel bearbeiten"

        Dim rNewRow As DataRow
        Dim xRecords As New CODE_POSListe

        ' Clear removes rows but keeps columns, so the columns are added only on the first call.
        vDT.Clear()
        If vDT.Columns.Count = 0 Then
            vDT.Columns.Add("Code", GetType(System.String))
            vDT.Columns.Add("CodeText", GetType(System.String))
            vDT.Columns.Add("CodeText2", GetType(System.String))
            vDT.Columns.Add("CodeText3", GetType(System.String))
            vDT.Columns.Add("CodeText4", GetType(System.String))
            vDT.Columns.Add("CodeText5", GetType(System.String))
            vDT.Columns.Add("CodeText6", GetType(System.String))
            vDT.Columns.Add("rCTP", GetType(CODE_POS))
        End If

        ' Country-specific templates (VORLAGEN_ plus the project's PJland2) are used when any
        ' exist; otherwise the generic VORLAGEN set is loaded. Sorting by CTPtxt6 groups templates
        ' by their category value.
        xRecords.Load_CODE_POS_Liste("", " WHERE CTPcodename = 'VORLAGEN_" & rPJ.PJland2 & "' AND CTPindex like 'MG%' AND CTPloek <> '*' ORDER BY CTPtxt6, CTPsort")
        If xRecords.Count_CODE_POS = 0 Then
            xRecords.Load_CODE_POS_Liste("", " WHERE CTPcodename = 'VORLAGEN' AND CTPindex like 'MG%' AND CTPloek <> '*' ORDER BY CTPtxt6, CTPsort")
        End If

        For i As Long = 1 To xRecords.Count_CODE_POS
            Dim lrecord As New CODE_POS
            lrecord = xRecords.Get_CODE_POS(i)

            ' CTPtxt6 is compared as a string: "1" templates are dropped without a single
            ' customer, and values above "3" (for example "4" or "5") are dropped without a single
            ' firm.
            If lrecord.CTPtxt6 = "1" And nKunde = False Then Continue For
            If lrecord.CTPtxt6 > "3" And nFirma = False Then Continue For

            rNewRow = vDT.NewRow
            rNewRow.Item("Code") = lrecord.CTPindex
            rNewRow.Item("CodeText") = lrecord.CTPtxt1
            rNewRow.Item("CodeText2") = "Dokument: " & lrecord.CTPtxt2
            rNewRow.Item("CodeText3") = lrecord.CTPtxt3
            rNewRow.Item("CodeText4") = lrecord.CTPtxt4
            rNewRow.Item("CodeText5") = lrecord.CTPtxt5
            rNewRow.Item("CodeText6") = lrecord.CTPtxt6
            rNewRow.Item("rCTP") = lrecord
            vDT.Rows.Add(rNewRow)
        Next i

        ' Fixed rows follow the templates, and their codes start with "*", which both event
        ' handlers test. *00 is a separator that cannot be confirmed and has no CodeText6.
        rNewRow = vDT.NewRow
        rNewRow.Item("Code") = "*00"
        rNewRow.Item("CodeText") = "*"
        rNewRow.Item("CodeText2") = "------------------------------------------------------------------"
        vDT.Rows.Add(rNewRow)


        rNewRow = vDT.NewRow
        rNewRow.Item("Code") = "*F1"
        rNewRow.Item("CodeText") = "*"
        rNewRow.Item("CodeText2") = "Eingabe: Freimeldung AN"
        rNewRow.Item("CodeText6") = "0"
        ' Only *F1 gets an empty CODE_POS; the other fixed rows leave rCTP as DBNull, which
        ' cmdOK_Click catches.
        rNewRow.Item("rCTP") = New CODE_POS
        vDT.Rows.Add(rNewRow)

        rNewRow = vDT.NewRow
        rNewRow.Item("Code") = "*F2"
        rNewRow.Item("CodeText") = "*"
        rNewRow.Item("CodeText2") = "Eingabe: Freigabe Kunde"
        rNewRow.Item("CodeText6") = "0"
        vDT.Rows.Add(rNewRow)

        rNewRow = vDT.NewRow
        rNewRow.Item("Code") = "*F3"
        rNewRow.Item("CodeText") = "*"
        rNewRow.Item("CodeText2") = "Eingabe: Freimeldung AG (= erledigt)"
        rNewRow.Item("CodeText6") = "0"
        vDT.Rows.Add(rNewRow)

        rNewRow = vDT.NewRow
        rNewRow.Item("Code") = "*GW"
        rNewRow.Item("CodeText") = "*"
        rNewRow.Item("CodeText2") = "Eingabe: Gewährleistung"
        rNewRow.Item("CodeText6") = "0"
        vDT.Rows.Add(rNewRow)

        ' The status row exists only when option PARMNG.x5 is not "N", matching the status
        ' dropdown's visibility below.
        If Programmoptionen.PARMNG.x5 <> "N" Then
            rNewRow = vDT.NewRow
            rNewRow.Item("Code") = "*ST"
            rNewRow.Item("CodeText") = "*"
            rNewRow.Item("CodeText2") = "Eingabe: Status"
            rNewRow.Item("CodeText6") = "0"
            vDT.Rows.Add(rNewRow)

        End If

        txtAktion.DataSource = vDT
        ' Selects the first row, which is a template or, when no template passed the filter, the
        ' *00 separator.
        txtAktion.SelectedIndex = 0
        txtDatum.Value = Now
        ' The deadline defaults to 14 days after the date, so a date on the 1st gives a deadline
        ' on the 15th.
        txtFrist.Value = DateAdd(DateInterval.Day, 14, CDate(txtDatum.Value))

        txtMNGarchiviertNEU.DataSource = LadeCodetabelle("MÄNGELSTATUS", "A")
        If Programmoptionen.PARMNG.x5 = "N" Then
            lblMNGarchiviertNEU.Visible = False
            txtMNGarchiviertNEU.Visible = False
        End If

        Exit Sub
L0:
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in DOKMG_select_show")

    End Sub


    ''' <summary>
    ''' Applies the shared appearance objects to the header, tabs and bottom group.
    ''' </summary>
    Private Sub DOKMG_select_colors()


        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom


    End Sub



    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click


        ' Checks run in this order, and each one shows a message and keeps the form open on
        ' failure.
        If txtAktion.SelectedItem.DataValue = "*00" Then
            MsgBox("Auswahl ist ungültig", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        ' The status action needs no date; for other actions a date before 1900 counts as no date
        ' chosen.
        If txtAktion.SelectedItem.DataValue <> "*ST" And CDate(txtDatum.DateTime) < #1900-01-01# Then
            MsgBox("Kein Datum ausgewählt", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        If chkEmail.Checked Then
            ' With email ticked, CHeckOutlook(False) must succeed or the OK is aborted.
            If CHeckOutlook(False) = False Then Exit Sub
        End If

        ' Repeats the filter rule from DOKMG_select_show against the stored flags. This runs after
        ' the *00 check, so the separator's empty CodeText6 is never compared here.
        If vDT.Rows(txtAktion.SelectedIndex).Item("CodeText6") = "1" And lKunde = False Then
            MsgBox("Ausgewählte Mängel sind nicht alle dem selben Kunden zugeordnet.", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        If vDT.Rows(txtAktion.SelectedIndex).Item("CodeText6") > "3" And lFirma = False Then
            MsgBox("Ausgewählte Mängel sind können nicht gemeinsam verarbeitet" & vbCrLf & _
                   "werden. (Unterschiedliche Unternehmer bzw. Arbeiten)", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If

        If txtAktion.SelectedItem.DataValue = "*ST" And txtMNGarchiviertNEU.SelectedItem Is Nothing Then
            MsgBox("Kein neuer Status ausgewählt", MsgBoxStyle.OkOnly, Me.ParentForm.Text)
            Exit Sub
        End If


        xAktion = txtAktion.SelectedItem.DataValue
        xEmail = chkEmail.Checked
        ' Casting DBNull to CODE_POS fails for fixed rows without rCTP, and the Catch substitutes
        ' an empty CODE_POS.
        Try
            xCTP = vDT.Rows(txtAktion.SelectedIndex).Item("rCTP")
        Catch
            xCTP = New CODE_POS
        End Try


        xDatum = CDate(txtDatum.Value)
        xFrist = CDate(txtFrist.Value)
        ' Without a selected status, xStatus keeps its earlier value.
        If txtMNGarchiviertNEU.SelectedItem IsNot Nothing Then
            xStatus = txtMNGarchiviertNEU.SelectedItem.DataValue
        End If

        ' The caller tells OK from cancel by gCmdRC; disposing the parent tears down the hosting
        ' container.
        gCmdRC = "ok"
        Me.Parent.Dispose()
    End Sub


    ''' <summary>
    ''' Cancels by setting gCmdRC to "exit" without touching the result fields.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        gCmdRC = "exit"
        Me.Parent.Dispose()

    End Sub

    Private Sub txtAktion_ValueChanged(sender As Object, e As EventArgs) Handles txtAktion.ValueChanged

        ' Manual-entry rows and the separator hide email and deadline and show attachments, while
        ' template rows do the opposite. The status controls move up to y 86 into the freed space,
        ' or back down to 135.
        If txtAktion.SelectedItem.DataValue.ToString.StartsWith("*") Then
            Me.lblEmail.Visible = False
            Me.chkEmail.Visible = False
            Me.lblFrist.Visible = False
            Me.txtFrist.Visible = False
            Me.lblAnlagen.Visible = True
            Me.Dokument_Anhänge.Visible = True
            ' The GF number is allocated and the attachment control loaded only once per form, so
            ' switching between manual rows keeps the same attachments.
            If xGFnummer = 0 Then
                xGFnummer = GBO.A_BO.GetNewRecordID("GF")
                Me.Dokument_Anhänge.Dokument_Anhänge_show("GF", lProjektnr, xGFnummer, "")
            End If

            Me.lblMNGarchiviertNEU.Location = New Point(9, 86)
            Me.txtMNGarchiviertNEU.Location = New Point(176, 86)
        Else
            Me.lblEmail.Visible = True
            Me.chkEmail.Visible = True
            Me.lblFrist.Visible = True
            Me.txtFrist.Visible = True
            Me.lblAnlagen.Visible = False
            Me.Dokument_Anhänge.Visible = False
            Me.lblMNGarchiviertNEU.Location = New Point(9, 135)
            Me.txtMNGarchiviertNEU.Location = New Point(176, 135)
        End If
        ' The separator hides date, attachments and status; any other row shows the date, and
        ' shows status only when PARMNG.x5 is not "N".
        If txtAktion.SelectedItem.DataValue = "*00" Then
            Me.lblDatum.Visible = False
            Me.txtDatum.Visible = False
            Me.lblAnlagen.Visible = False
            Me.Dokument_Anhänge.Visible = False

            Me.lblMNGarchiviertNEU.Visible = False
            Me.txtMNGarchiviertNEU.Visible = False
        Else
            Me.lblDatum.Visible = True
            Me.txtDatum.Visible = True
            Me.lblMNGarchiviertNEU.Visible = (Programmoptionen.PARMNG.x5 <> "N")
            Me.txtMNGarchiviertNEU.Visible = (Programmoptionen.PARMNG.x5 <> "N")

        End If
        ' The deadline stays visible only when CodeText6 lies from "4" to "5" as strings. Fixed
        ' rows hold "0" and the separator's DBNull becomes "", so both hide it; a template with
        ' "4" shows it and one with "3" hides it.
        If vDT.Rows(txtAktion.SelectedIndex).Item("CodeText6").ToString < "4" Or
            vDT.Rows(txtAktion.SelectedIndex).Item("CodeText6").ToString > "5" Then
            Me.lblFrist.Visible = False
            Me.txtFrist.Visible = False
        End If
    End Sub
End Class
