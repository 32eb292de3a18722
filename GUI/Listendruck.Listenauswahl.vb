Imports Microsoft.VisualBasic.FileIO
Imports GBO
Imports GBO.UnaufAnfr
Imports GCON.Print
Imports GCON.Printprog
Imports GBO.InfoToolTips
Imports System.Data.SqlClient
Imports GBO.DBaSEHelper
Imports WinSCP
Imports System.Security.Cryptography
Imports TelsaLio

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    '------------------------------------------------- SELEKTION(EN) AUS DB LADEN UND EINSTELLEN -----------------------------------------------------------

    Private Sub txtListe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtListe.ValueChanged
        If txtListe.SelectedItem Is Nothing Then Exit Sub 'falls kein "listitem" selektiert ist nichts ausführen
        Dim NextYPos, NextTabIndx As Long
        Dim LabelLocation, TextfeldLocation, TextfeldLocationVL As Point
        ' Layout starts at y 156 and tab index 10. Each shown row moves y down by 28 (38 for the
        ' contract rows) and tab index up by 1 (2 for a from/to date row), so rows appear in the
        ' order of the blocks below without gaps.
        NextYPos = 156
        NextTabIndx = 10
        ' The row is taken by SelectedIndex, so lDl's rows must be in the same order as the list's
        ' items.
        Selektionen = lDl.Rows(txtListe.SelectedIndex)("Codetext3")
        ' Pads to 12 characters because Substring(11, 1) below needs a 12th digit. Empty becomes
        ' 11 zeros, then the length-11 rule adds one more; a 10-digit string gets "00". Strings of
        ' other lengths are left as they are.
        If Selektionen = "" Then Selektionen = "00000000000"
        If Len(Selektionen) = 10 Then Selektionen = Selektionen & "00"
        If Len(Selektionen) = 11 Then Selektionen = Selektionen & "0"
        Eingabe = lDl.Rows(txtListe.SelectedIndex)("Codetext4")
        If Len(Eingabe) = 10 Then Eingabe = Eingabe & "00"
        If Len(Eingabe) = 11 Then Eingabe = Eingabe & "0"
        ' When the row has no memo, Tag keeps whatever it held from an earlier selection.
        If lDl.Rows(txtListe.SelectedIndex)("Codememo") <> Nothing Then txtListe.Tag = lDl.Rows(txtListe.SelectedIndex)("Codememo")
        SelectSubreports = "J"
        ' One digit per filter. Positions 0, 2 and 4 are read as numbers to choose a variant, the
        ' rest through CBool, where "0" gives False and any other digit True. Example:
        ' "210100000000" gives SelProjektnr 2, SelAdressnr True, SelKVertragsnr 0 and SelMonat
        ' True, with everything else off.
        SelProjektnr = CLng(Selektionen.Substring(0, 1))
        SelAdressnr = CBool(Selektionen.Substring(1, 1))
        SelKVertragsnr = CLng(Selektionen.Substring(2, 1))
        SelMonat = CBool(Selektionen.Substring(3, 1))
        SelDatum = CLng(Selektionen.Substring(4, 1))
        SelBrutto = CBool(Selektionen.Substring(5, 1))
        SelEinheitennr = CBool(Selektionen.Substring(6, 1))
        SelJahr = CBool(Selektionen.Substring(7, 1))
        SelBaulos = CBool(Selektionen.Substring(8, 1))
        SelZuständig = CBool(Selektionen.Substring(9, 1))
        SelNurOffen = CBool(Selektionen.Substring(10, 1))
        SelArbeiten = CBool(Selektionen.Substring(11, 1))

        ' Decoded like Selektionen, except that position 4 is a Boolean here while SelDatum is
        ' numeric. The Inp* values are not read anywhere in this file.
        InpProjektnr = CLng(Eingabe.Substring(0, 1))
        InpAdressnr = CBool(Eingabe.Substring(1, 1))
        InpKVertragsnr = CLng(Eingabe.Substring(2, 1))
        InpMonat = CBool(Eingabe.Substring(3, 1))
        InpDatum = CBool(Eingabe.Substring(4, 1))
        InpBrutto = CBool(Eingabe.Substring(5, 1))
        InpEinheitennr = CBool(Eingabe.Substring(6, 1))
        InpJahr = CBool(Eingabe.Substring(7, 1))
        InpBaulos = CBool(Eingabe.Substring(8, 1))
        InpZuständig = CBool(Eingabe.Substring(9, 1))
        InpNurOffen = CBool(Eingabe.Substring(10, 1))
        InpArbeiten = CBool(Eingabe.Substring(11, 1))

        ' Values 2 to 4 show the Bereich row and 4 also adds Mandant. Together with the next
        ' block, 1 shows only the project row, 2 shows Bereich and project, 3 only Bereich, and 4
        ' Bereich and Mandant.
        If SelProjektnr = 2 Or SelProjektnr = 3 Or SelProjektnr = 4 Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelBereich.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelBereich.Location = TextfeldLocation
            lblSelBereich.Visible = True : txtSelBereich.Visible = True : txtSelBereich.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            If SelProjektnr = 4 Then
                LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelMandant.Location = LabelLocation
                TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelMandant.Location = TextfeldLocation
                lblSelMandant.Visible = True : txtSelMandant.Visible = True : txtSelMandant.TabIndex = NextTabIndx
                NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            Else
                lblSelMandant.Visible = False : txtSelMandant.Visible = False
            End If
        Else
            lblSelBereich.Visible = False : txtSelBereich.Visible = False
            lblSelMandant.Visible = False : txtSelMandant.Visible = False
        End If

        ' The name box at x 284 sits beside the project number on the same row.
        If SelProjektnr > 0 And SelProjektnr < 3 Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelProjektnr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelProjektnr.Location = TextfeldLocation
            TextfeldLocationVL.X = 284 : TextfeldLocationVL.Y = NextYPos : txtPJNAME.Location = TextfeldLocationVL
            lblSelProjektnr.Visible = True : txtSelProjektnr.Visible = True : txtSelProjektnr.TabIndex = NextTabIndx
            txtPJNAME.Visible = True
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelProjektnr.Visible = False : txtSelProjektnr.Visible = False
            ' The hidden project number is reset to 0, so the lot list loaded below and later
            ' reads of the field see 0, not a stale project.
            txtPJNAME.Visible = False : txtSelProjektnr.Value = 0
        End If

        ' Chosen by the list item's own text, not by a code digit; it adds two rows.
        If txtListe.SelectedItem.DataValue.startswith("Projektadressen") Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelPJAselect.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelPJAselect.Location = TextfeldLocation
            lblSelPJAselect.Visible = True : txtSelPJAselect.Visible = True : txtSelPJAselect.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelPJAselect2.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelPJAselect2.Location = TextfeldLocation
            lblSelPJAselect2.Visible = True : txtSelPJAselect2.Visible = True : txtSelPJAselect2.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelPJAselect.Visible = False : txtSelPJAselect.Visible = False
            lblSelPJAselect2.Visible = False : txtSelPJAselect2.Visible = False
        End If

        If SelBaulos Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelBaulos.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelBaulos.Location = TextfeldLocation
            lblSelBaulos.Visible = True : txtSelBaulos.Visible = True : txtSelBaulos.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            ' Loaded with the project number as it stands now, which is 0 if the project row was
            ' just hidden. txtSelBaulos_GotFocus reloads it later.
            txtSelBaulos.DataSource = A_BO.LadeBaulose_alle(CLng(txtSelProjektnr.Value), False)
        Else
            lblSelBaulos.Visible = False : txtSelBaulos.Visible = False
        End If

        If SelEinheitennr Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelEinheitennr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelEinheitennr.Location = TextfeldLocation
            lblSelEinheitennr.Visible = True : txtSelEinheitennr.Visible = True : txtSelEinheitennr.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelEinheitennr.Visible = False : txtSelEinheitennr.Visible = False
        End If

        If SelAdressnr Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelAdressnr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelAdressnr.Location = TextfeldLocation
            TextfeldLocationVL.X = 284 : TextfeldLocationVL.Y = NextYPos : txtSUBE.Location = TextfeldLocationVL
            lblSelAdressnr.Visible = True : txtSelAdressnr.Visible = True : txtSelAdressnr.TabIndex = NextTabIndx
            txtSUBE.Visible = True
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            ' The same address field is labelled as landlord when contract mode 2 is active.
            If SelKVertragsnr = 2 Then lblSelAdressnr.Text = "Vermieter" Else lblSelAdressnr.Text = "Adressnummer"
        Else
            lblSelAdressnr.Visible = False : txtSelAdressnr.Visible = False
            txtSUBE.Visible = False
        End If

        ' Modes 1 and 2 use different number fields but share txtSUBEkv for the looked-up name.
        ' These rows advance by 38 instead of 28.
        If SelKVertragsnr = 1 Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelKvertragsnr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelKvertragsnr.Location = TextfeldLocation
            TextfeldLocationVL.X = 284 : TextfeldLocationVL.Y = NextYPos : txtSUBEkv.Location = TextfeldLocationVL
            lblSelKvertragsnr.Visible = True : txtSelKvertragsnr.Visible = True : txtSelKvertragsnr.TabIndex = NextTabIndx
            txtSUBEkv.Visible = True
            NextYPos = NextYPos + 38 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelKvertragsnr.Visible = False : txtSelKvertragsnr.Visible = False
            txtSUBEkv.Visible = False
        End If

        If SelKVertragsnr = 2 Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelMvertragsnr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelMvertragsnr.Location = TextfeldLocation
            TextfeldLocationVL.X = 284 : TextfeldLocationVL.Y = NextYPos : txtSUBEkv.Location = TextfeldLocationVL
            lblSelMvertragsnr.Visible = True : txtSelMvertragsnr.Visible = True : txtSelMvertragsnr.TabIndex = NextTabIndx
            txtSUBEkv.Visible = True
            NextYPos = NextYPos + 38 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelMvertragsnr.Visible = False : txtSelMvertragsnr.Visible = False
            ' The guard keeps txtSUBEkv visible when mode 1 has just shown it.
            If SelKVertragsnr <> 1 Then txtSUBEkv.Visible = False
        End If

        If SelMonat Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelMonat.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelMonat.Location = TextfeldLocation
            lblSelMonat.Visible = True : txtSelMonat.Visible = True : txtSelMonat.TabIndex = NextTabIndx
            txtSelMonat.Value = Now.Date
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelMonat.Visible = False : txtSelMonat.Visible = False
        End If

        If SelBrutto Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelBrutto.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelBrutto.Location = TextfeldLocation
            lblSelBrutto.Visible = True : txtSelBrutto.Visible = True : txtSelBrutto.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelBrutto.Visible = False : txtSelBrutto.Visible = False
        End If

        ' Both date rows are hidden first because the Select Case has no Case Else. A SelDatum of
        ' 0 or above 4 therefore leaves them hidden.
        lblSelDatVon.Visible = False : txtSelDatVon.Visible = False
        lblSelDatBis.Visible = False : txtSelDatBis.Visible = False

        Select Case SelDatum
            Case 2
                LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelDatVon.Location = LabelLocation
                TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelDatVon.Location = TextfeldLocation
                ' Only cases 2 and 4 set this label's text. Cases 1 and 3 leave the text from
                ' whichever list was chosen before.
                lblSelDatVon.Text = "letzter Kontakt vor"
                If txtListe.SelectedItem.DataValue = "Bilanzierungsliste" Then lblSelDatVon.Text = "Datum"
                lblSelDatVon.Visible = True : txtSelDatVon.Visible = True : txtSelDatVon.TabIndex = NextTabIndx
                lblSelDatBis.Visible = False : txtSelDatBis.Visible = False
                txtSelDatVon.Value = Now.Date
                txtSelDatBis.Value = Now.Date
                NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
            Case 1, 3
                LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelDatVon.Location = LabelLocation
                TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelDatVon.Location = TextfeldLocation
                LabelLocation.X = 284 : LabelLocation.Y = NextYPos : lblSelDatBis.Location = LabelLocation
                TextfeldLocation.X = 317 : TextfeldLocation.Y = NextYPos : txtSelDatBis.Location = TextfeldLocation
                lblSelDatVon.Visible = True : txtSelDatVon.Visible = True : txtSelDatVon.TabIndex = NextTabIndx
                lblSelDatBis.Visible = True : txtSelDatBis.Visible = True : txtSelDatBis.TabIndex = NextTabIndx + 1
                ' Case 1 runs from the first of the current month to today. The start is built as
                ' text such as "01.3." plus the year for month 3, and the field's Value setter has
                ' to parse it. Case 3 spans the whole current year.
                If SelDatum = "1" Then
                    txtSelDatVon.Value = "01." & Now.Month & "." & Now.Year
                    txtSelDatBis.Value = Now.Date
                Else
                    txtSelDatVon.Value = "01.01." & Now.Date.Year
                    txtSelDatBis.Value = "31.12." & Now.Date.Year
                End If
                ' Two date fields were given consecutive tab indexes, so the counter moves by 2.
                NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 2
            Case 4
                LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelDatVon.Location = LabelLocation
                TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelDatVon.Location = TextfeldLocation
                ' Case 4 asks for a single reference date. txtSelDatBis is still set to today even
                ' though it stays hidden.
                lblSelDatVon.Text = "per " : lblSelDatVon.Visible = True : txtSelDatVon.Visible = True : txtSelDatVon.TabIndex = NextTabIndx
                lblSelDatBis.Visible = False : txtSelDatBis.Visible = False
                txtSelDatVon.Value = Now.Date
                txtSelDatBis.Value = Now.Date
                NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        End Select

        If SelJahr Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelJahr.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelJahr.Location = TextfeldLocation
            lblSelJahr.Visible = True : txtSelJahr.Visible = True : txtSelJahr.TabIndex = NextTabIndx
            ' The year field gets the current year as text each time a list is chosen, overwriting
            ' any earlier entry.
            txtSelJahr.Text = Now.Date.Year.ToString
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelJahr.Visible = False : txtSelJahr.Visible = False
        End If

        If SelZuständig Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : LblSELzustaendig.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSELzustaendig.Location = TextfeldLocation
            LblSELzustaendig.Visible = True : txtSELzustaendig.Visible = True : txtSELzustaendig.TabIndex = NextTabIndx
            ' Cleared on every list change so a previous responsible-person filter does not carry
            ' over.
            txtSELzustaendig.Text = ""
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            LblSELzustaendig.Visible = False : txtSELzustaendig.Visible = False
        End If

        If SelNurOffen Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSELnuroffen.Location = LabelLocation
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSELnuroffen.Location = TextfeldLocation
            lblSELnuroffen.Visible = True : txtSELnuroffen.Visible = True : txtSELnuroffen.TabIndex = NextTabIndx
            ' Set to the first entry, so the combo must already contain items when a list with
            ' this flag is chosen.
            txtSELnuroffen.SelectedIndex = 0
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSELnuroffen.Visible = False : txtSELnuroffen.Visible = False
        End If

        If SelArbeiten Then
            LabelLocation.X = 9 : LabelLocation.Y = NextYPos : lblSelArbeiten.Location = LabelLocation
            ' The trade combo's items are filled by the project number handlers, not here.
            TextfeldLocation.X = 176 : TextfeldLocation.Y = NextYPos : txtSelGewerk.Location = TextfeldLocation
            lblSelArbeiten.Visible = True : txtSelGewerk.Visible = True : txtSelGewerk.TabIndex = NextTabIndx
            NextYPos = NextYPos + 28 : NextTabIndx = NextTabIndx + 1
        Else
            lblSelArbeiten.Visible = False : txtSelGewerk.Visible = False
        End If

    End Sub


    Private Sub txtAusgabe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAusgabe.ValueChanged
        ' Copies and printer are only relevant for printer output, which is pre-filled with the
        ' user's default printer. Values other than the three cases leave visibility as it was.
        Select Case txtAusgabe.SelectedItem.DataValue
            Case "Bildschirm"
                LblCopies.Visible = False : txtCopies.Visible = False
                LblDrucker.Visible = False : txtDrucker.Visible = False
            Case "Drucker"
                txtDrucker.Text = A_BO.gUSR.USRdrucker
                LblCopies.Visible = True : txtCopies.Visible = True
                LblDrucker.Visible = True : txtDrucker.Visible = True
            Case "eMail"
                LblCopies.Visible = False : txtCopies.Visible = False
                LblDrucker.Visible = False : txtDrucker.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets the user overwrite the value by typing; the other GotFocus
    ''' handlers below do the same.
    ''' </summary>
    Private Sub txtSelProjektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelProjektnr.GotFocus
        txtSelProjektnr.SelectAll()
    End Sub

    Private Sub txtSelProjektnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSelProjektnr.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Enter reloads the project immediately. An unknown number yields a fresh PROJEKT, so
            ' reading PJprojektnr below does not hit Nothing.
            rPJ = rPJ.Read_PROJEKT(CLng(txtSelProjektnr.Value))
            If rPJ Is Nothing Then rPJ = New PROJEKT
            If SelArbeiten Then
                ' The trade list is only refreshed when the last chosen list asked for it through
                ' SelArbeiten. Index 0 is then selected as the default.
                txtSelGewerk.DataSource = A_BO.LadeMängelGewerke(rPJ.PJprojektnr)
                txtSelGewerk.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub txtSelProjektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelProjektnr.Leave
        ' Leave repeats the Enter work and also fills the name box. Pressing Enter and then
        ' leaving therefore reads the project twice.
        txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(txtSelProjektnr.Value))
        rPJ = rPJ.Read_PROJEKT(CLng(txtSelProjektnr.Value))
        If rPJ Is Nothing Then rPJ = New PROJEKT
        If SelArbeiten Then
            txtSelGewerk.DataSource = A_BO.LadeMängelGewerke(rPJ.PJprojektnr)
            txtSelGewerk.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtSelKvertragsnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelKvertragsnr.GotFocus
        txtSelKvertragsnr.SelectAll()
    End Sub

    Private Sub txtSelKvertragsnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelKvertragsnr.Leave
        ' Writes the buyer into txtSUBEkv, the box shared with the rental contract row.
        txtSUBEkv.Text = KVERTRAG.GetF_Käufer(CLng(txtSelKvertragsnr.Value))
    End Sub

    Private Sub txtSelEinheitennr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelEinheitennr.GotFocus
        txtSelEinheitennr.SelectAll()
    End Sub

    Private Sub txtSelAdressnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelAdressnr.GotFocus
        txtSelAdressnr.SelectAll()
    End Sub

    Private Sub txtSelMonat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelMonat.GotFocus
        txtSelMonat.SelectAll()
    End Sub

    Private Sub txtSelDatVon_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelDatVon.GotFocus
        txtSelDatVon.SelectAll()
    End Sub

    Private Sub txtSelDatBis_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelDatBis.GotFocus
        txtSelDatBis.SelectAll()
    End Sub

    Private Sub txtSelBaulos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSelBaulos.GotFocus
        ' Reloaded on every focus so the lot list follows a project number entered after the list
        ' was chosen.
        txtSelBaulos.DataSource = A_BO.LadeBaulose_alle(CLng(txtSelProjektnr.Value), False)
    End Sub

End Class
