' Field-change handlers and helpers for the project detail control keep dependent inputs, labels
' and derived figures in step with the fields the user edits. Most handlers run their lookups,
' messages and overwrites only once LoadData is True, so values filled in while loading do not
' trigger them. Setting the base-data lock to "J" disables the planned-unit and planning inputs
' and, for project types whose code description 3 is not "GU", replaces them with totals from
' Einheiten_Summen; Werte_berechnen fills the same fields from the same source. The country fields
' switch the progress dates, the payment plan list and the gross or net label, and choosing a
' payment plan adds up its shares into eight planning percentages. Word_Textmarke and Word_Cleanup
' write text at Word bookmarks and then release Word, and DOKVL_einlesen fills the document list
' grid.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType

Imports System.IO
Imports System.IO.Directory

Imports vb = Microsoft.VisualBasic

Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GBO
Imports GBO.Rechtssystem

Imports GUI.Formulare

Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel


Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

#Region "ValueChanged"

    ''' <summary>
    ''' "J" disables and greys out the planned units, areas, parking counts, RE costs and revenue,
    ''' the share and the five Uegabe amount and percent pairs. Any other value re-enables them only
    ''' when gSec is "2".
    ''' </summary>
    Private Sub txtPJvksperre_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJvksperre.ValueChanged
        If (txtPJvksperre.Value = "J") Then
            txtPJeinheiten.Enabled = False
            txtPJeinheiten.Appearance = syKonstanten.gAppDisabled
            txtPJeinheitenM2.Enabled = False
            txtPJeinheitenM2.Appearance = syKonstanten.gAppDisabled
            txtPJgewerbe.Enabled = False
            txtPJgewerbe.Appearance = syKonstanten.gAppDisabled
            txtPJgewerbeM2.Enabled = False
            txtPJgewerbeM2.Appearance = syKonstanten.gAppDisabled
            txtPJtiefgarage.Enabled = False
            txtPJtiefgarage.Appearance = syKonstanten.gAppDisabled
            txtPJabstellplaetze.Enabled = False
            txtPJabstellplaetze.Appearance = syKonstanten.gAppDisabled
            txtPJparkplaetze.Enabled = False
            txtPJparkplaetze.Appearance = syKonstanten.gAppDisabled
            '
            txtPJkostenRE.Enabled = False
            txtPJkostenRE.Appearance = syKonstanten.gAppDisabled
            txtPJkostenREvvk.Enabled = False
            txtPJkostenREvvk.Appearance = syKonstanten.gAppDisabled
            txtPJerloesRE.Enabled = False
            txtPJerloesRE.Appearance = syKonstanten.gAppDisabled
            '
            txtPJanteil.Enabled = False
            txtPJanteil.Appearance = syKonstanten.gAppDisabled
            txtPJuegabe.Enabled = False
            txtPJuegabe.Appearance = syKonstanten.gAppDisabled
            txtPJuegabeP.Enabled = False
            txtPJuegabeP.Appearance = syKonstanten.gAppDisabled
            txtPJuegabe2.Enabled = False
            txtPJuegabe2.Appearance = syKonstanten.gAppDisabled
            txtPJuegabeP2.Enabled = False
            txtPJuegabeP2.Appearance = syKonstanten.gAppDisabled
            txtPJuegabe3.Enabled = False
            txtPJuegabe3.Appearance = syKonstanten.gAppDisabled
            txtPJuegabeP3.Enabled = False
            txtPJuegabeP3.Appearance = syKonstanten.gAppDisabled
            txtPJuegabe4.Enabled = False
            txtPJuegabe4.Appearance = syKonstanten.gAppDisabled
            txtPJuegabeP4.Enabled = False
            txtPJuegabeP4.Appearance = syKonstanten.gAppDisabled
            txtPJuegabe5.Enabled = False
            txtPJuegabe5.Appearance = syKonstanten.gAppDisabled
            txtPJuegabeP5.Enabled = False
            txtPJuegabeP5.Appearance = syKonstanten.gAppDisabled
        Else
            ' For any other gSec value, clearing the lock leaves these fields in whatever state
            ' they had before, so unlocking alone does not make them editable.
            If (gSec = "2") Then
                txtPJeinheiten.Enabled = True
                txtPJeinheiten.Appearance = Nothing
                txtPJeinheitenM2.Enabled = True
                txtPJeinheitenM2.Appearance = Nothing
                txtPJgewerbe.Enabled = True
                txtPJgewerbe.Appearance = Nothing
                txtPJgewerbeM2.Enabled = True
                txtPJgewerbeM2.Appearance = Nothing
                txtPJtiefgarage.Enabled = True
                txtPJtiefgarage.Appearance = Nothing
                txtPJabstellplaetze.Enabled = True
                txtPJabstellplaetze.Appearance = Nothing
                txtPJparkplaetze.Enabled = True
                txtPJparkplaetze.Appearance = Nothing

                txtPJkostenRE.Enabled = True
                txtPJkostenRE.Appearance = Nothing
                txtPJkostenREvvk.Enabled = True
                txtPJkostenREvvk.Appearance = Nothing
                txtPJerloesRE.Enabled = True
                txtPJerloesRE.Appearance = Nothing

                txtPJanteil.Enabled = True
                txtPJanteil.Appearance = Nothing
                txtPJuegabe.Enabled = True
                txtPJuegabe.Appearance = Nothing
                txtPJuegabeP.Enabled = True
                txtPJuegabeP.Appearance = Nothing
                txtPJuegabe2.Enabled = True
                txtPJuegabe2.Appearance = Nothing
                txtPJuegabeP2.Enabled = True
                txtPJuegabeP2.Appearance = Nothing
                txtPJuegabe3.Enabled = True
                txtPJuegabe3.Appearance = Nothing
                txtPJuegabeP3.Enabled = True
                txtPJuegabeP3.Appearance = Nothing
                txtPJuegabe4.Enabled = True
                txtPJuegabe4.Appearance = Nothing
                txtPJuegabeP4.Enabled = True
                txtPJuegabeP4.Appearance = Nothing
                txtPJuegabe5.Enabled = True
                txtPJuegabe5.Appearance = Nothing
                txtPJuegabeP5.Enabled = True
                txtPJuegabeP5.Appearance = Nothing
            End If
        End If

        ' While LoadData is False, a locked project that is being loaded shows no message and
        ' keeps its stored planned values.
        If Not LoadData Then
            Exit Sub
        End If

        ' GU project types keep their planned units even when locked. Only other types get the
        ' recorded totals.
        If A_BO.LadeCodebezeichnung_3("PROJEKTART", txtPJprojektart.SelectedItem.DataValue, "A") <> "GU" Then
            ' Einheiten Summen laden
            If (txtPJvksperre.Value = "J") Then
                MsgBox("HINWEIS: Geplante Einheiten werden durch " & vbNewLine & "Anzahl der eingebenen Einheiten ersetzt.",
                        MsgBoxStyle.Information, "Projekt: Basisdaten sperren")

                ' Passes the project number, the third country, the selected project type, "1",
                ' "", "Brutto" and True. Werte_berechnen builds the same sums with "0" as the
                ' project type.
                Dim xx As New Einheiten_Summen(txtPJprojektnr.Value, txtPJland3.SelectedItem.DataValue, txtPJprojektart.SelectedItem.DataValue, "1", "", "Brutto", True)

                txtPJeinheiten.Value = xx.xxAnzahlWE
                txtPJeinheitenM2.Value = xx.vxWohn
                txtPJgewerbe.Value = xx.xxAnzahlGS
                ' Commercial area is office plus shop area. For example, vxBüro 120 and vxGesch 80
                ' give 200.
                txtPJgewerbeM2.Value = xx.vxBüro + xx.vxGesch
                txtPJtiefgarage.Value = xx.yyAnzahlTG
                txtPJabstellplaetze.Value = xx.yyAnzahlAP
                txtPJparkplaetze.Value = xx.yyAnzahlCP
            End If

        End If

    End Sub


    ''' <summary>
    ''' Only shows a hint: a value of "J" stays set even when the project status is not active, that
    ''' is, when its code description 2 is not "J".
    ''' </summary>
    Private Sub txtPJrohliste_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJrohliste.ValueChanged

        ' Without a selected status there is nothing to check against, so the handler returns
        ' before the LoadData test.
        If txtPJprojektstatus.SelectedItem Is Nothing Then Exit Sub

        If Not LoadData Then
            Exit Sub
        End If

        If (txtPJrohliste.SelectedItem.DataValue = "J") Then
            If A_BO.LadeCodebezeichnung_2("PROJEKTSTATUS", txtPJprojektstatus.SelectedItem.DataValue, "A") <> "J" Then
                MsgBox("Rohertrag=Ja nur für aktiven Projektstatus wirksam.", MsgBoxStyle.Information, "Hinweis")
                Exit Sub
            End If
        End If

    End Sub


    Private Sub pBilder_Leave(sender As Object, e As System.EventArgs) Handles pBilder.Leave
        ' Re-sorts the picture list only after it has changed, once the user leaves the panel.
        If Me.pBilder.DokListeUpdated Then
            Me.pBilder.Dokumente_Immoportale_Sort()
        End If
    End Sub

    Private Sub pDokumente_Leave(sender As Object, e As System.EventArgs) Handles pDokumente.Leave
        ' Same as for pictures: the document list is re-sorted only after it has changed.
        If Me.pDokumente.DokListeUpdated Then
            Me.pDokumente.Dokumente_Immoportale_Sort()
        End If
    End Sub

    ''' <summary>
    ''' In Österreich (A, AT) gilt die Fertigstellung Rohbau auch für das Dach, wie beim Speichern.
    ''' </summary>
    Private Sub txtPJrohbau_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJrohbau.ValueChanged
        ' Setting the roof date raises txtPJdach_ValueChanged. For "A" or "AT" that handler copies
        ' nothing further, so a change to the shell date never reaches the installation date.
        If txtPJland.Value = "A" Or txtPJland.Value = "AT" Then txtPJdach.Value = txtPJrohbau.Value
    End Sub

    ''' <summary>
    ''' In Deutschland (D, DE) gilt das Dachdatum auch für die Rohinstallation, wie beim Speichern und
    ''' bei den Baulosen.
    ''' </summary>
    Private Sub txtPJdach_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJdach.ValueChanged
        ' In Germany, a roof date changed by hand or copied from elsewhere always moves the
        ' installation date with it.
        If txtPJland.Value = "D" Or txtPJland.Value = "DE" Then txtPJinstall.Value = txtPJdach.Value
    End Sub

    ''' <summary>
    ''' Das Land bestimmt die Termine im Projektfortschritt (in Österreich gehört das Dach zum Rohbau,
    ''' Estrich und Fliesen entfallen, wie bei den Baulosen) und, nach dem Laden, die Zahlpläne zur
    ''' Auswahl; der gewählte Zahlplan bleibt, wenn es ihn auch für das neue Land gibt.
    ''' </summary>
    Private Sub txtPJland_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJland.ValueChanged
        Dim bAT As Boolean = (txtPJland.Value = "A" Or txtPJland.Value = "AT")
        ' The doubled ampersand shows as a single "&" in the label instead of marking an access
        ' key.
        lblPJrohbau.Text = IIf(bAT, "Fertigstellung Rohbau && Dach", "Fertigstellung Rohbau")
        lblPJdach.Visible = Not bAT
        txtPJdach.Visible = Not bAT
        txtPJdachVS.Visible = Not bAT
        lblPJfliesen.Visible = Not bAT
        txtPJfliesen.Visible = Not bAT
        txtPJfliesenVS.Visible = Not bAT
        ' The visibility switches also run while loading. The payment plan list is only reloaded
        ' once LoadData is True.
        If Not LoadData Then Exit Sub
        ' The current value is saved before the DataSource is replaced and set again afterwards.
        ' Setting it again can raise txtPJzahlplan_ValueChanged and recompute the percentages.
        Dim sZahlplan As Object = txtPJzahlplan.Value
        txtPJzahlplan.DataSource = A_BO.LadeZahlpläne("**", txtPJland.Value, True)
        txtPJzahlplan.Value = sZahlplan
    End Sub

    ''' <summary>
    ''' Die 4. Stelle der Verkaufssteuerung ("x") rechnet die Rechtsgebühr in Prozent vom Brutto des
    ''' Kaufvertrags, sonst vom Netto (KVERTRAG_NEW); das Feld neben der Rechtsgebühr zeigt es an.
    ''' </summary>
    Private Sub txtPJland2_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJland2.ValueChanged
        Dim sLayout As String = ""
        ' sLayout stays empty when no item is selected, so the label falls back to "netto".
        If txtPJland2.SelectedItem IsNot Nothing Then sLayout = A_BO.LadeCodebezeichnung_2("VERKAUFSSTEUERUNG", txtPJland2.SelectedItem.DataValue, "A")
        ' The length check guards Substring. For example, "abcx" gives "brutto", while "abc" gives
        ' "netto" without an exception.
        If Len(sLayout) >= 4 AndAlso sLayout.Substring(3, 1) = "x" Then
            lblRGnetto.Text = "brutto"
        Else
            lblRGnetto.Text = "netto"
        End If
    End Sub

    ''' <summary>
    ''' Nach dem Laden: bei gesperrten Basisdaten übernimmt ein Projekt, das kein GU-Projekt ist, die
    ''' erfassten Einheiten als geplante, wie beim Sperren.
    ''' </summary>
    Private Sub txtPJprojektart_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJprojektart.ValueChanged
        ' Or evaluates both sides, but both are plain reads, so neither fails when the other is
        ' already true.
        If Not LoadData Or txtPJprojektart.SelectedItem Is Nothing Then Exit Sub
        ' Reruns the lock handler so the new type's GU check decides whether the planned units are
        ' overwritten.
        If txtPJvksperre.Value = "J" Then txtPJvksperre_ValueChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Nach dem Laden übernimmt ein gewählter Zahlplan seine Anteile je Zahlungstermin in die Prozente
    ''' der Planung; die Termine gehören zu den Daten wie in GetQuartal.
    ''' </summary>
    Private Sub txtPJzahlplan_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJzahlplan.ValueChanged
        If Not LoadData Or txtPJzahlplan.SelectedItem Is Nothing Then Exit Sub
        ' A blank plan name leaves the existing percentages untouched.
        If Trim(txtPJzahlplan.SelectedItem.DataValue) = "" Then Exit Sub
        Try
            Dim dZP As New DataTable
            ' Uses the shared connection gCnn with a positional "?" parameter bound to the plan
            ' name.
            Using cmd As New OleDb.OleDbCommand("SELECT ZPPzahlungstermin, ZPPanteil, ZPPloek FROM ZAHLPLAN_POS WHERE ZPPzpname = ?", gCnn)
                cmd.Parameters.AddWithValue("?", txtPJzahlplan.SelectedItem.DataValue)
                Using da As New OleDb.OleDbDataAdapter(cmd)
                    da.Fill(dZP)
                End Using
            End Using
            ' The eight slots follow the order of the code array below: start of building, shell,
            ' roof, installation, windows, tiles, occupancy and completion.
            Dim nProz() As Decimal = {0, 0, 0, 0, 0, 0, 0, 0}
            For Each r As DataRow In dZP.Rows
                ' Rows whose ZPPloek is "*" do not count towards any percentage.
                If CheckDBNull(r("ZPPloek"), enumObjectType.StrType) = "*" Then Continue For
                Dim sTermin As String = CheckDBNull(r("ZPPzahlungstermin"), enumObjectType.StrType)
                ' Codes shorter than two characters are translated through code description 2 of
                ' ZAHLUNGSTERMIN for the project country.
                If Len(sTermin) < 2 Then sTermin = A_BO.LadeCodebezeichnung_2("ZAHLUNGSTERMIN", sTermin, txtPJland.Value)
                ' "BB" counts as "BE" and "HR" as "GF". Any other unknown code gives -1 and is
                ' skipped. Rows for the same slot add up, so RD 15 and RD 10 give a shell
                ' percentage of 25.
                Dim i As Integer = Array.IndexOf({"BE", "RD", "DA", "RI", "FF", "EF", "BF", "GF"}, IIf(sTermin = "BB", "BE", IIf(sTermin = "HR", "GF", sTermin)))
                If i >= 0 Then nProz(i) += CheckDBNull(r("ZPPanteil"), enumObjectType.ObjDbl)
            Next
            przPQbaubeginn.Value = nProz(0)
            przPQrohbau.Value = nProz(1)
            przPQdach.Value = nProz(2)
            przPQinstall.Value = nProz(3)
            przPQfenster.Value = nProz(4)
            przPQfliesen.Value = nProz(5)
            przPQbezug.Value = nProz(6)
            przPQfertigdat.Value = nProz(7)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in txtPJzahlplan_ValueChanged")
        End Try
    End Sub

    ''' <summary>
    ''' Die Kennzahlen aus der Grundstücksfläche netto (wie in Werte_berechnen) folgen ihr nach dem Laden.
    ''' </summary>
    Private Sub txtPJgrundflaechenetto_ValueChanged(sender As Object, e As System.EventArgs) Handles txtPJgrundflaechenetto.ValueChanged
        If Not LoadData Then Exit Sub
        ' When the x6 option is "J", only the site coverage figure is updated. For example, a
        ' gross floor area of 1500 on a net plot of 1000 gives 150.
        If Programmoptionen.PARSY1.x6 <> "J" Then
            ' A net plot area of zero or less sets the figure to 0 instead of dividing by it.
            If txtPJgrundflaechenetto.Value > 0 Then txtPJbaunutzungsziffer.Value = (100 * txtPJbrugeschfl.Value) / txtPJgrundflaechenetto.Value Else txtPJbaunutzungsziffer.Value = 0
            If txtPJgrundflaechenetto.Value > 0 Then txtPJbaumassezahl.Value = (100 * txtPJkubatur.Value) / txtPJgrundflaechenetto.Value Else txtPJbaumassezahl.Value = 0
        End If
        If txtPJgrundflaechenetto.Value > 0 Then txtXXXbauflächenzahl.Value = (100 * txtPJbebauteflaeche.Value) / txtPJgrundflaechenetto.Value Else txtXXXbauflächenzahl.Value = 0
    End Sub

#End Region

#Region "Worker Threads"

    ''' <summary>
    ''' Recomputes the unit totals and derived figures from one Einheiten_Summen built with project
    ''' type "0". The share is first forced into range, so 0 or more than 100 becomes 100.
    ''' </summary>
    Private Sub Werte_berechnen()
        If txtPJanteil.Value = 0 Or txtPJanteil.Value > 100 Then txtPJanteil.Value = 100
        Dim xx As New Einheiten_Summen(txtPJprojektnr.Value, txtPJland3.SelectedItem.DataValue, "0", "1", "", "Brutto", True)
        xxxEinheiten.Value = xx.xxAnzahlWE + xx.xxAnzahlGS
        xxxEinheitenVerkauft.Value = xx.xxAnzahlWEverkauft + xx.xxAnzahlGSverkauft
        ' Open units are total minus sold. For example, 40 units with 25 sold leave 15.
        xxxEinheitenOffen.Value = xxxEinheiten.Value - xxxEinheitenVerkauft.Value
        ProjektFertiggestellt = xx.xxProjektFertiggestellt
        NFL1.Value = xx.vxWohn
        NFL2.Value = xx.xxAuto
        NFL4.Value = xx.vxBüro + xx.vxGesch
        NFL5.Value = xx.vxSonst
        NFLges.Value = xx.vxFLges
        txtPJnutzwerte.Value = xx.xxNWges
        '
        If A_BO.LadeCodebezeichnung_3("PROJEKTART", txtPJprojektart.SelectedItem.DataValue, "A") <> "GU" Then
            ' Einheiten Summen laden
            If (txtPJvksperre.Value = "J") Then
                txtPJeinheiten.Value = xx.xxAnzahlWE
                txtPJeinheitenM2.Value = xx.vxWohn
                txtPJgewerbe.Value = xx.xxAnzahlGS
                txtPJgewerbeM2.Value = xx.vxBüro + xx.vxGesch
                txtPJtiefgarage.Value = xx.yyAnzahlTG
                txtPJabstellplaetze.Value = xx.yyAnzahlAP
                txtPJparkplaetze.Value = xx.yyAnzahlCP
            End If
        End If

        '
        If GKsperre Then
            txtPJgrundkosten.Value = xx.xxGrundkosten
        End If
        '

        ' Baunutzungsziffern
        If Programmoptionen.PARSY1.x6 <> "J" Then
            If txtPJgrundflaechenetto.Value > 0 Then txtPJbaunutzungsziffer.Value = (100 * txtPJbrugeschfl.Value) / txtPJgrundflaechenetto.Value Else txtPJbaunutzungsziffer.Value = 0
            If txtPJgrundflaechenetto.Value > 0 Then txtPJbaumassezahl.Value = (100 * txtPJkubatur.Value) / txtPJgrundflaechenetto.Value Else txtPJbaumassezahl.Value = 0
        End If
        If txtPJgrundflaechenetto.Value > 0 Then txtXXXbauflächenzahl.Value = (100 * txtPJbebauteflaeche.Value) / txtPJgrundflaechenetto.Value Else txtXXXbauflächenzahl.Value = 0
        ' Wall areas are only computed when the gross floor area exceeds a positive total usable
        ' area. For example, 1200 against 1000 gives 200 and a factor of 200 / 1200 * 100 = 16.67.
        If txtPJbrugeschfl.Value > NFLges.Value And NFLges.Value > 0 Then
            txtXXXwandflächen.Value = txtPJbrugeschfl.Value - NFLges.Value
            txtPJwandfaktor.Value = txtXXXwandflächen.Value / txtPJbrugeschfl.Value * 100
        Else
            txtXXXwandflächen.Value = 0
            txtPJwandfaktor.Value = 0
        End If
        ' Volume per square metre of usable area, or 0 when no usable area is recorded.
        If NFLges.Value > 0 Then txtXXXurzunnf.Value = txtPJkubatur.Value / NFLges.Value Else txtXXXurzunnf.Value = 0
        ' A nonzero forecast VAT rate is shown with two decimals. Zero clears the text.
        If xx.xxUstProz <> 0 Then
            txtUstProzIST.Text = "lt. Prognose: " & Strings.Format(xx.xxUstProz, "##0.00") & "%"
        Else
            txtUstProzIST.Text = ""
        End If

        ' Verkaufskennzahl
        If txtPJnabzvst.Value = 0 Then
            txtVKstandanl.Text = Strings.Format(xx.yyAnteilAnleger, "##0.00")
        Else
            txtVKstandanl.Text = Strings.Format(txtPJnabzvst.Value, "##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Quits Word only when IstGeladen is False. Otherwise Word is left visible for the user.
    ''' WordApp is Nothing afterwards, so it must not be used again without being recreated.
    ''' </summary>
    Private Sub Word_Cleanup()
        If Not IstGeladen Then
            WordApp.Quit()
        Else
            WordApp.Visible = True
        End If
        WordApp = Nothing
        Me.Cursor = Cursors.Default

    End Sub


    ' Hier kommt die generische Sub, die
    ' Text an einer Textmarke in das
    ' Word-Dokument einfügt:
    Private Sub Word_Textmarke(ByVal nBookmark As String, ByVal nText As String)
        ' The bookmark is looked up in WordDoc but written through WordApp.ActiveDocument, so both
        ' must refer to the same document. A missing bookmark is skipped silently, and errors are
        ' shown instead of being passed to the caller.
        Try
            'Now we need to retrieve the range (location) we need to add the text.
            'Retrieve a range of the bookmark name.

            ' Vorhandene Textmarke überschreiben:
            If WordDoc.Bookmarks.Exists(nBookmark) Then
                ' Das Ziehen des Ranges ist nur über die Bookmark 
                ' möglich, daher diesen Umweg gehen:
                Dim Range = WordApp.ActiveDocument.Bookmarks(nBookmark).Range

                ' Hier wird der Text eingesetzt und der alte Text 
                ' überschrieben:
                Range.Text = nText

                ' Jetzt das neue Bookmark wieder setzen, wird ja
                ' mit dem Range deletet:
                WordApp.ActiveDocument.Bookmarks.Add(nBookmark, Range)

            End If

        Catch ex As Exception
            MsgBox("Fehler bei Verarbeitung der Textmarke »" & nBookmark & "«" & vbNewLine & vbNewLine &
                    ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
        End Try
    End Sub

    Private Sub DOKVL_einlesen()

        ' dT is reused between calls, so its rows are cleared each time and its columns are added
        ' only on the first call.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Lfdnr", GetType(System.Int64))
            dT.Columns.Add("Bereich", GetType(System.String))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("Datei", GetType(System.String))
        End If

        ' The filter is built as text from the project number and sorts by area, then by sequence
        ' number. Entries are then read with indexes 1 to Count_DOKVL.
        lDVL.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & txtPJprojektnr.Value & " ORDER BY DVLbereich, DVLlfdnr")
        Dim i As Int64
        For i = 1 To lDVL.Count_DOKVL

            Dim DVL As New GBO.DOKVL
            DVL = lDVL.Get_DOKVL(i)

            Dim row As DataRow
            row = dT.NewRow
            row("Projekt") = DVL.DVLprojektnr
            row("Lfdnr") = DVL.DVLlfdnr
            row("Bereich") = DVL.DVLbereich
            row("Bezeichnung") = DVL.DVLbezeichnung
            row("Datei") = DVL.DVLfile
            dT.Rows.Add(row)
        Next
        ' Binding the table again shows the new rows in the grid.
        DOKVL.DataSource = dT
        DOKVL.Refresh()
    End Sub

    Private Sub DOKVL_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles DOKVL.InitializeLayout
        Dim path, PObj As String
        ' A user-specific layout under gUserApplPath takes precedence over the default in the
        ' config folder under gPath. If neither file exists, the grid keeps its built-in layout.
        PObj = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        path = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If syFunktionen.FileExists(path) Then
            Me.DOKVL.DisplayLayout.LoadFromXml(path)
        Else
            If syFunktionen.FileExists(PObj) Then Me.DOKVL.DisplayLayout.LoadFromXml(PObj)
        End If
        ' Appearances are applied after loading the layout, so they override whatever the saved
        ' layout contains.
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        Me.DOKVL.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        Me.DOKVL.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow
        DOKVL.DisplayLayout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left
    End Sub

#End Region
End Class
