Partial Public Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Die Suchbedingung für AD_INT aus dem eingegebenen Interessentenprofil: je Profil (Wohnung
    ''' "W", Geschäft "G") alle angehakten Merkmale und die ausgefüllten Felder; ein Profil ohne
    ''' Angaben fällt weg. Ohne Angaben findet die Bedingung nichts ("WHERE 1 = 0").
    ''' </summary>
    Public Function Suchen() As String
        ' Each profile contributes at most one bracketed condition, and the parts are joined with
        ' OR.
        Dim teile As New List(Of String)
        ' The lower-case prefix selects the controls (for example "wADI23"), and the upper-case
        ' letter goes into ADIart.
        Dim w As String = Profil("W", "w")
        Dim g As String = Profil("G", "g")
        If w <> "" Then teile.Add(w)
        If g <> "" Then teile.Add(g)
        If teile.Count = 0 Then Return "WHERE 1 = 0"
        Return "WHERE " & String.Join(" OR ", teile)
    End Function

    Private Function Profil(ByVal nArt As String, ByVal nVorsilbe As String) As String
        Dim bed As New List(Of String)
        ' Controls.Find with True also searches nested containers. A missing control or one that
        ' is not a check editor is skipped.
        For Each nr As String In New String() {"11", "12", "13", "14", "15", "21", "22", "23", "24", "25", "31", "32", "33", "34", "35", "41", "42", "43", "44", "45", "51", "52", "53", "54", "55"}
            Dim c As Control() = Me.Controls.Find(nVorsilbe & "ADI" & nr, True)
            If c.Length > 0 AndAlso TypeOf c(0) Is Infragistics.Win.UltraWinEditors.UltraCheckEditor AndAlso CType(c(0), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked Then
                bed.Add("ADI" & nr & " <> 0")
            End If
        Next
        ' f03 is not in this list because it is a multi-select combo handled below.
        For Each nr As String In New String() {"f01", "f02", "f04", "f05", "f06", "f07", "f08", "f09"}
            Dim c As Control() = Me.Controls.Find(nVorsilbe & "ADI" & nr, True)
            If c.Length > 0 AndAlso Trim(c(0).Text) <> "" Then
                ' Single quotes are doubled so the text stays inside the SQL literal: a'b becomes
                ' LIKE '%a''b%'.
                bed.Add("ADI" & nr & " LIKE '%" & Replace(Trim(c(0).Text), "'", "''") & "%'")
            End If
        Next
        Dim reg As Control() = Me.Controls.Find(nVorsilbe & "ADIf03", True)
        If reg.Length > 0 AndAlso TypeOf reg(0) Is Infragistics.Win.UltraWinEditors.UltraComboEditor Then
            Dim r As New List(Of String)
            ' Checked items with value "0" are ignored. The rest are ORed inside parentheses so
            ' they act as one term in the AND list.
            For Each li As Infragistics.Win.ValueListItem In CType(reg(0), Infragistics.Win.UltraWinEditors.UltraComboEditor).CheckedItems
                If CStr(li.DataValue) <> "0" Then r.Add("ADIf03 LIKE '%" & Replace(CStr(li.DataValue), "'", "''") & "%'")
            Next
            If r.Count > 0 Then bed.Add("(" & String.Join(" OR ", r) & ")")
        End If
        If bed.Count = 0 Then Return ""
        ' For example, profile W with ADI12 checked and f01 "Wien" gives (ADIart = 'W' AND ADI12
        ' <> 0 AND ADIf01 LIKE '%Wien%').
        Return "(ADIart = '" & nArt & "' AND " & String.Join(" AND ", bed) & ")"
    End Function
End Class
