' Saves, clears and sets up two internet sections of an address editor: a residence section
' (prefix w, record type "W") and a business section (prefix g, type "G"). Write copies checkbox
' states and free fields from the controls into the records rADIw and rADIg. It then inserts,
' updates or deletes each record, depending on whether the section holds any input and whether the
' record already has an address number. Reset blanks the controls of both sections without
' touching the records. Suchen_init binds the region lists, moves labels and applies tab styling.
' Write reads rADIw and rADIg directly, so both must be non-null before it is called.
Partial Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' xADNR is used only when a section's record is inserted for the first time. The residence
    ''' section counts as filled when any checkbox is ticked, any region in wADIf03 is checked or
    ''' any text field is non-empty; otherwise its stored record, if any, is removed.
    ''' </summary>
    Public Sub Write(ByVal xADNR As Long)

        'Internet Wohnung
        If wADI11.Checked Or wADI12.Checked Or wADI13.Checked Or wADI14.Checked Or wADI15.Checked Or
            wADI21.Checked Or wADI22.Checked Or wADI23.Checked Or wADI24.Checked Or wADI25.Checked Or
            wADI31.Checked Or wADI32.Checked Or wADI33.Checked Or wADI35.Checked Or
            wADI41.Checked Or wADI42.Checked Or wADI43.Checked Or wADI44.Checked Or wADI45.Checked Or
            wADI51.Checked Or wADI52.Checked Or wADI53.Checked Or wADI54.Checked Or wADI55.Checked Or
            wADIf01.Text <> "" Or wADIf02.Text <> "" Or wADIf03.CheckedItems.Count > 0 Or wADIf04.Text <> "" Or wADIf05.Text <> "" Or
            wADIf06.Text <> "" Or wADIf07.Text <> "" Or wADIf08.Text <> "" Or wADIbem.Text <> "" Then

            ' Fields are set through dt, while Insert_AD_INT and Update_AD_INT are handed rADIw.
            Dim dt As GBO.AD_INT = rADIw

            'Checkbox
            dt.ADI11 = CInt(wADI11.CheckState)
            ' Each box is stored as its CheckState number (Unchecked 0, Checked 1, Indeterminate
            ' 2), so a tri-state box left indeterminate writes 2.
            dt.ADI12 = CInt(wADI12.CheckState)
            dt.ADI13 = CInt(wADI13.CheckState)
            dt.ADI14 = CInt(wADI14.CheckState)
            dt.ADI15 = CInt(wADI15.CheckState)
            dt.ADI21 = CInt(wADI21.CheckState)
            dt.ADI22 = CInt(wADI22.CheckState)
            dt.ADI23 = CInt(wADI23.CheckState)
            dt.ADI24 = CInt(wADI24.CheckState)
            dt.ADI25 = CInt(wADI25.CheckState)
            dt.ADI31 = CInt(wADI31.CheckState)
            dt.ADI32 = CInt(wADI32.CheckState)
            dt.ADI33 = CInt(wADI33.CheckState)
            ' The residence form has no ADI34 checkbox, so that column is written as 0; row 6 has
            ' no controls either and is zeroed below.
            dt.ADI34 = 0
            dt.ADI35 = CInt(wADI35.CheckState)
            dt.ADI41 = CInt(wADI41.CheckState)
            dt.ADI42 = CInt(wADI42.CheckState)
            dt.ADI43 = CInt(wADI43.CheckState)
            dt.ADI44 = CInt(wADI44.CheckState)
            dt.ADI45 = CInt(wADI45.CheckState)
            dt.ADI51 = CInt(wADI51.CheckState)
            dt.ADI52 = CInt(wADI52.CheckState)
            dt.ADI53 = CInt(wADI53.CheckState)
            dt.ADI54 = CInt(wADI54.CheckState)
            dt.ADI55 = CInt(wADI55.CheckState)
            dt.ADI61 = 0
            dt.ADI62 = 0
            dt.ADI63 = 0
            dt.ADI64 = 0
            dt.ADI65 = 0

            'Freifelder
            dt.ADIf01 = wADIf01.Text
            dt.ADIf02 = wADIf02.Text

            ' ss starts as Nothing, which VB compares equal to "", so the first value gets no
            ' leading separator. Checked regions with DataValue 3 and 7 give "3|7", and no checked
            ' region gives "0".
            Dim ss As String
            If wADIf03.CheckedItems.Count = 0 Then ss = "0"
            For Each li As Infragistics.Win.ValueListItem In wADIf03.CheckedItems
                If ss <> "" Then ss = ss & "|"
                ss = ss & li.DataValue
            Next
            dt.ADIf03 = ss
            dt.ADIf04 = wADIf04.Text
            dt.ADIf05 = wADIf05.Text
            dt.ADIf06 = wADIf06.Text
            dt.ADIf07 = wADIf07.Text
            dt.ADIf08 = wADIf08.Text
            ' The residence form has no ninth free field, so ADIf09 is stored blank.
            dt.ADIf09 = ""
            dt.ADIbem = wADIbem.Text

            ' An address number of 0 marks a record not yet stored: it takes the caller's xADNR
            ' and type "W" and is inserted; any other number means the existing row is updated.
            If dt.ADIadnr = 0 Then
                dt.ADIadnr = xADNR
                dt.ADIart = "W"
                dt.Insert_AD_INT(rADIw)
                Trace.WriteLine("AD_INT_show: W Insert")
            Else
                dt.Update_AD_INT(rADIw)
                Trace.WriteLine("AD_INT_show: W Update")
            End If

            dt = Nothing

        Else
            'Internet gelöscht

            If rADIw.ADIadnr <> 0 Then
                ' The non-zero check skips records that were never inserted, so an empty section
                ' without a stored row causes no database call.
                rADIw.Delete_AD_INT(rADIw)
                Trace.WriteLine("AD_INT_show: G Delete")
            End If

        End If


        'Internet Geschäft
        If gADI11.Checked Or gADI12.Checked Or gADI13.Checked Or gADI14.Checked Or gADI15.Checked Or
            gADI21.Checked Or gADI22.Checked Or gADI23.Checked Or gADI24.Checked Or gADI25.Checked Or
            gADI31.Checked Or gADI32.Checked Or gADI33.Checked Or gADI34.Checked Or gADI35.Checked Or
            gADI41.Checked Or gADI42.Checked Or gADI43.Checked Or gADI44.Checked Or gADI45.Checked Or
            gADIf01.Text <> "" Or gADIf02.Text <> "" Or gADIf03.CheckedItems.Count > 0 Or gADIf04.Text <> "" Or
            gADIf07.Text <> "" Or gADIf08.Text <> "" Or gADIf09.Text <> "" Or gADIbem.Text <> "" Then

            ' Same scheme as the residence block, except that the business form has checkboxes for
            ' rows 1 to 4 including ADI34. Rows 5 and 6 are therefore zeroed, ADIf05 and ADIf06
            ' are blank and ADIf09 comes from gADIf09.
            Dim dt As GBO.AD_INT = rADIg

            'Checkbox
            dt.ADI11 = CInt(gADI11.CheckState)
            dt.ADI12 = CInt(gADI12.CheckState)
            dt.ADI13 = CInt(gADI13.CheckState)
            dt.ADI14 = CInt(gADI14.CheckState)
            dt.ADI15 = CInt(gADI15.CheckState)
            dt.ADI21 = CInt(gADI21.CheckState)
            dt.ADI22 = CInt(gADI22.CheckState)
            dt.ADI23 = CInt(gADI23.CheckState)
            dt.ADI24 = CInt(gADI24.CheckState)
            dt.ADI25 = CInt(gADI25.CheckState)
            dt.ADI31 = CInt(gADI31.CheckState)
            dt.ADI32 = CInt(gADI32.CheckState)
            dt.ADI33 = CInt(gADI33.CheckState)
            dt.ADI34 = CInt(gADI34.CheckState)
            dt.ADI35 = CInt(gADI35.CheckState)
            dt.ADI41 = CInt(gADI41.CheckState)
            dt.ADI42 = CInt(gADI42.CheckState)
            dt.ADI43 = CInt(gADI43.CheckState)
            dt.ADI44 = CInt(gADI44.CheckState)
            dt.ADI45 = CInt(gADI45.CheckState)
            dt.ADI51 = 0
            dt.ADI52 = 0
            dt.ADI53 = 0
            dt.ADI54 = 0
            dt.ADI55 = 0
            dt.ADI61 = 0
            dt.ADI62 = 0
            dt.ADI63 = 0
            dt.ADI64 = 0
            dt.ADI65 = 0

            'Freifelder
            dt.ADIf01 = gADIf01.Text
            dt.ADIf02 = gADIf02.Text

            Dim ss As String
            ' Built as in the residence block: checked regions 2 and 5 give "2|5", none gives "0".
            If gADIf03.CheckedItems.Count = 0 Then ss = "0"
            For Each li As Infragistics.Win.ValueListItem In gADIf03.CheckedItems
                If ss <> "" Then ss = ss & "|"
                ss = ss & li.DataValue
            Next
            dt.ADIf03 = ss
            dt.ADIf04 = gADIf04.Text
            dt.ADIf05 = ""
            dt.ADIf06 = ""
            dt.ADIf07 = gADIf07.Text
            dt.ADIf08 = gADIf08.Text
            dt.ADIf09 = gADIf09.Text
            dt.ADIbem = gADIbem.Text

            ' Same insert-or-update rule as above, but new records are marked with type "G".
            If dt.ADIadnr = 0 Then
                dt.ADIadnr = xADNR
                dt.ADIart = "G"
                dt.Insert_AD_INT(rADIg)
                Trace.WriteLine("AD_INT_show: G Insert")
            Else
                dt.Update_AD_INT(rADIg)
                Trace.WriteLine("AD_INT_show: G Update")
            End If

            dt = Nothing

        Else
            'Internet gelöscht
            If rADIg.ADIadnr <> 0 Then
                ' Only a stored business record (ADIadnr non-zero) is deleted when every business
                ' control is empty.
                rADIg.Delete_AD_INT(rADIg)
                Trace.WriteLine("AD_INT_show: G Delete")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears only the controls of both sections; rADIw and rADIg keep their contents, so a later
    ''' Write that finds every field empty deletes any stored records.
    ''' </summary>
    Public Sub Reset()

        'Internet Wohnung
        wADI11.Checked = False
        wADI12.Checked = False
        wADI13.Checked = False
        wADI14.Checked = False
        wADI15.Checked = False
        wADI21.Checked = False
        wADI22.Checked = False
        wADI23.Checked = False
        wADI24.Checked = False
        wADI25.Checked = False
        wADI31.Checked = False
        wADI32.Checked = False
        wADI33.Checked = False
        wADI35.Checked = False
        wADI41.Checked = False
        wADI42.Checked = False
        wADI43.Checked = False
        wADI44.Checked = False
        wADI45.Checked = False
        wADI51.Checked = False
        wADI52.Checked = False
        wADI53.Checked = False
        wADI54.Checked = False
        wADI55.Checked = False

        'FF
        wADIf01.Text = ""
        wADIf02.Text = ""
        wADIf03.Text = ""
        wADIf04.Text = ""
        wADIf05.Text = ""
        wADIf06.Text = ""
        wADIf07.Text = ""
        wADIf08.Text = ""
        wADIbem.Text = ""

        'Internet Geschäft
        gADI11.Checked = False
        gADI12.Checked = False
        gADI13.Checked = False
        gADI14.Checked = False
        gADI15.Checked = False
        gADI21.Checked = False
        gADI22.Checked = False
        gADI23.Checked = False
        gADI24.Checked = False
        gADI25.Checked = False
        gADI31.Checked = False
        gADI32.Checked = False
        gADI33.Checked = False
        gADI34.Checked = False
        gADI35.Checked = False
        gADI41.Checked = False
        gADI42.Checked = False
        gADI43.Checked = False
        gADI44.Checked = False
        gADI45.Checked = False

        'FF
        gADIf01.Text = ""
        gADIf02.Text = ""
        gADIf03.Text = ""
        gADIf04.Text = ""
        gADIf07.Text = ""
        gADIf08.Text = ""
        gADIf09.Text = ""
        gADIbem.Text = ""

    End Sub

    ''' <summary>
    ''' Sets up both sections for search use: tab styling from shared constants, region lists, label
    ''' positions and option-driven captions.
    ''' </summary>
    Public Sub Suchen_init()
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient


        ' Both region lists load the full code table ("ALL") and preselect "0", the same value
        ' Write stores when no region is checked.
        wADIf03.DataSource = GBO.A_BO.LadeCodetabelle_REGION("ALL")
        wADIf03.Value = "0"

        gADIf03.DataSource = GBO.A_BO.LadeCodetabelle_REGION("ALL")
        gADIf03.Value = "0"

        'Wohnung Internet
        lblwADIf03.Location = New System.Drawing.Point(1, 137)
        lblwADIf03.BringToFront()
        wADIf03.Location = New System.Drawing.Point(115, 137)
        lblwADIf10x.Visible = True
        wADIf10x.Visible = True

        'Geschäft Internet
        lblgADIf03.Location = New System.Drawing.Point(1, 137)
        lblgADIf03.BringToFront()
        gADIf03.Location = New System.Drawing.Point(115, 137)
        lblgADIf10x.Visible = True
        gADIf10x.Visible = True

        ' The captions of the third and fourth type labels come from program options x5 and x6,
        ' shared by both sections.
        lblwART3.Text = GBO.Programmoptionen.PARVK2.x5
        lblwART4.Text = GBO.Programmoptionen.PARVK2.x6

        lblgART3.Text = GBO.Programmoptionen.PARVK2.x5
        lblgART4.Text = GBO.Programmoptionen.PARVK2.x6

    End Sub


End Class
