' Turns the selections made on this control into report data. Anteil_Eigennutzer builds an SQL
' list of the checked mandants and empties the user's ZREPORT18 rows. It then loads the matching
' projects and writes one ZREPORT18 row per project that passes the status and project-type
' checks, filling each row's investor share from GBO.Einheiten_Summen. Verwertungsstand gathers a
' similar selection plus the current year and hands it to Verwertungsstand_Ausgabe.
Imports Infragistics.Win
Imports GBO
Imports GBO.A_BO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region "Anteil Eigennutzer"


    ''' <summary>
    ''' Also reports projects whose status code attribute is not "J".
    ''' </summary>
    Public Sub Anteil_Eigennutzer_alle()
        Anteil_Eigennutzer(True)
    End Sub
    Public Sub Anteil_Eigennutzer(Optional nAlle As Boolean = False)

        Dim x As Long
        Dim xr As ZREPORT18
        Dim xPrjektart As String
        Dim xArt As Boolean

        Dim xgruppe As String
        ' Bereich is read only when SelProjektnr is 2 or more, otherwise xgruppe stays unset.
        If SelProjektnr >= 2 Then xgruppe = txtSelBereich.SelectedItem.DataValue

        Dim xMAND As String
        Dim li As Infragistics.Win.ValueListItem
        For Each li In txtSelMandant.Items
            If li.CheckState = CheckState.Checked Then
                ' Each checked value is wrapped in single quotes with inner quotes doubled, so
                ' checked values A and O'K give 'A','O''K' for the SQL IN list.
                xMAND = xMAND & IIf(xMAND = "", "'" & Replace(CStr(li.DataValue), "'", "''") & "'", "," & "'" & Replace(CStr(li.DataValue), "'", "''") & "'")

            End If
        Next
        ' When every mandant is checked the list is emptied, so no mandant filter is applied.
        If txtSelMandant.Items.Count = txtSelMandant.CheckedItems.Count Then xMAND = ""

        ' Existing ZREPORT18 rows are removed first so the report holds only the rows from this
        ' run.
        A_BO.Delete_ALL_user("ZREPORT18", "1=1")
        Dim xPJListe As PROJEKTListe = New PROJEKTListe


        ' Group value "0" selects every project not marked deleted, regardless of Bereich.
        If xgruppe = "0" Then
            xPJListe.Load_PROJEKT_Liste("", "WHERE PJloek <> '*' ORDER BY PJbereich", False, True) 'Nur diese Art
        Else
            If xMAND = "" Then xPJListe.Load_PROJEKT_Liste("", "WHERE PJbereich = '" & Replace(xgruppe, "'", "''") & "' and PJloek <> '*' ORDER BY PJbereich", False, True) 'Nur diese Art
            If xMAND <> "" Then xPJListe.Load_PROJEKT_Liste("", "WHERE PJbereich = '" & Replace(xgruppe, "'", "''") & "' and PJloek <> '*'   and PJmandant in (" & xMAND & ") ORDER BY PJbereich", False, True) 'Nur diese Art
        End If

        Try
            For x = 1 To xPJListe.Count_PROJEKT
                'Projekt laden
                rPJ = xPJListe.Get_PROJEKT(x)

                If nAlle = False Then
                    ' Unless all projects are requested, only projects whose status code has
                    ' attribute "J" are reported.
                    If A_BO.LadeCodebezeichnung_3("PROJEKTSTATUS", rPJ.PJprojektstatus, "A") <> "J" Then Continue For
                End If

                xArt = False
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or rPJ.PJland = "IT" Then xArt = True
                'GU-Projekt überspringen
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then Continue For

                'Anteilige Eigennutzer berechnen
                Dim GESS As New GBO.Einheiten_Summen(rPJ.PJprojektnr, rPJ.PJland3, rPJ.PJprojektart, "1", "", "Brutto", True)


                xr = New ZREPORT18

                xr.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                ' With a mandant filter the heading shows the list without quotes, e.g. "Nord  |
                ' A,B".
                If xMAND <> "" Then xr.PJbereich = xr.PJbereich & "  |  " & xMAND.Replace("'", "")

                xr.PJprojektnr = rPJ.PJprojektnr
                xr.PJname = rPJ.PJname
                xr.PJkurzzeichen = rPJ.PJkurzzeichen
                xr.PJort = rPJ.PJort

                Dim rADD As ADRESSE = New ADRESSE
                If rPJ.PJadbauherr > 0 Then
                    xr.PJbauherr = rADD.Read_ADRESSE(rPJ.PJadbauherr, False).ADsube
                End If

                ' SORT takes the sort key of the Bereich code, so rows can be ordered by area.
                xr.SORT = A_BO.LadeCodeSort("BEREICH", rPJ.PJbereich, "A")

                xr.PJstatus = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPJ.PJprojektstatus, "A")
                xr.PJfinanzierung = rPJ.PJmandant
                xr.VKstandAnl = GESS.xxAnteilAnleger

                xr.Insert_ZREPORT18(xr, "1")

            Next
            ' These shared fields are reset only after the loop finishes, and an exception leaves
            ' them unchanged.
            xWhere = ""
            xTitel = ""
            xBauherr = ""
Letze_Laufnummer:

        Catch ex As Exception
            ' An error ends the run with the cursor restored and the full exception text shown,
            ' and rows inserted before it stay in ZREPORT18.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Erlösanteil Anleger")
        End Try
    End Sub

#End Region
#Region "Verwertungsstand"
    Public Sub Verwertungsstand2()
        Verwertungsstand()
    End Sub

    Public Sub Verwertungsstand()


        Dim xjahr As Long

        Dim xgruppe As String
        Dim xprojektnr As Long

        Dim xMAND As String = ""

        If SelProjektnr >= 2 Then xgruppe = txtSelBereich.SelectedItem.DataValue
        ' The project number is taken only when SelProjektnr is 1.
        If SelProjektnr = 1 Then xprojektnr = txtSelProjektnr.Value

        xSelect = ""
        xjahr = Now.Year

        Dim li As Infragistics.Win.ValueListItem
        For Each li In txtSelMandant.Items
            If li.CheckState = CheckState.Checked Then
                ' Builds the same comma-separated quoted list as in Anteil_Eigennutzer, e.g.
                ' 'A','B'.
                xMAND = xMAND & IIf(xMAND = "", "'" & li.DataValue & "'", "," & "'" & li.DataValue & "'")
            End If
        Next
        If txtSelMandant.Items.Count = txtSelMandant.CheckedItems.Count Then xMAND = ""

        ' The mandant list reaches the output step empty when all or none of the mandants are
        ' checked.
        Verwertungsstand_Ausgabe(xjahr, xgruppe, xprojektnr, True, xMAND)
    End Sub
#End Region

End Class
