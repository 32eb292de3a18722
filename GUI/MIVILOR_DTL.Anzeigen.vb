' Fills the document detail control for a document record, either new or already stored, depending
' on whether a record exists for the given store id. The show method copies its parameters into
' class fields, reads the project record and applies the shared colors. It then runs label L0,
' which locks every field and hides the actions, only for level "0". After that it hides controls
' by area code and loads the folder and class lookup lists. Field values come from the parameters,
' from a record being replaced, or from the stored record. The release button is disabled for
' users outside the project's release rights, and runtime errors after the handler is set end in a
' message box.
Imports Infragistics.Win.UltraWinEditors
Imports System.IO
Imports GBO.Enumerations
Imports Infragistics.Win.Misc
Imports Vintasoft.Imaging
Imports VELLENIA.syKonstanten
Imports GBO

Partial Public Class MIVILOR_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nReplace above 0 names a stored record whose file and metadata prefill a new document.
    ''' nStoreId is both the lookup key and the id shown for a new record. nFolder below 0 leaves
    ''' folder 0 selected.
    ''' </summary>
    Public Sub MIVILOR_DTL_show(nBereich As String, nProjektnr As Long, nKeyLong As Long, nKeyString As String, nTitel As String, nStoreId As Long, nFilename As String, nReplace As Long, nFileOrig As String, nFolder As Long)

        lBereich = nBereich
        lProjektnr = nProjektnr
        lKeylong = nKeyLong
        lKeystring = nKeyString
        lTitel = nTitel
        lStoreId = nStoreId
        lFileOrig = nFileOrig
        lFilename = nFilename
        lReplace = nReplace

        ' The project record supplies the two release users checked later. It is read before the
        ' error handler is installed, so an error here reaches the caller instead of L2.
        rPJ = rPJ.Read_PROJEKT(lProjektnr)

        ' From here on, any runtime error jumps to L2. The sub then ends without resetting
        ' cmdDocFreigabeClicked.
        On Error GoTo L2
        MIVILOR_DTL_colors()

        gSec = "2"
        ' "0" runs L0 and then falls through into L1; "1" and "2" go straight to L1; any other
        ' value leaves with nothing filled.
        Select Case gSec
            Case "0"
                'Doc: NO EDIT NO SAVE
                GoTo L0
            Case "1"
                GoTo L1
            Case "2"
                GoTo L1
        End Select
        Exit Sub
' Read-only path: there is no Exit Sub before L1, so the values are still loaded after everything
' is locked and the save, plot print and edit buttons are hidden.
L0:
        TxtSTstoreid.Enabled = False
        TxtSTstoreid.Appearance = gAppDisabled

        TxtSThnr.Enabled = False
        TxtSThnr.Appearance = gAppDisabled

        txtSTklasse.Enabled = False
        txtSTklasse.Appearance = gAppDisabled

        txtSTflr.Enabled = False
        txtSTflr.Appearance = gAppDisabled

        TxtSTtitel.Enabled = False
        TxtSTtitel.Appearance = gAppDisabled

        TxtSTdescription.Enabled = False
        TxtSTdescription.Appearance = gAppDisabled

        TxtSTdatum.Enabled = False
        TxtSTdatum.Appearance = gAppDisabled

        TxtSTfileorig.Enabled = False
        TxtSTfileorig.Appearance = gAppDisabled

        TxtSTfilename.Enabled = False
        TxtSTfilename.Appearance = gAppDisabled

        TxtSTfilesize.Enabled = False
        TxtSTfilesize.Appearance = gAppDisabled

        TxtSTfiletype.Enabled = False
        TxtSTfiletype.Appearance = gAppDisabled

        TxtSThash.Enabled = False
        TxtSThash.Appearance = gAppDisabled


        TxtSTrevision.Enabled = False
        TxtSTrevision.Appearance = gAppDisabled

        ChkSTcheckout.Enabled = False
        ChkSTcheckout.Appearance = gAppDisabled

        TxtSTstoremode.Enabled = False
        TxtSTstoremode.Appearance = gAppDisabled

        TxtSTloek.Enabled = False
        TxtSTloek.Appearance = gAppDisabled

        cmdOK.Visible = False
        cmdPLTprint.Visible = False
        cmdDocEdit.Visible = False

L1:

        ' A result of Nothing means no stored record exists for this id, which selects the
        ' new-document branch below.
        mRec = mRec.Read_MIVILOR(nStoreId)

        ' File name, size and type are locked in every mode because they describe the stored file.
        TxtSTfilename.Enabled = False
        TxtSTfilename.Appearance = gAppDisabled

        TxtSTfilesize.Enabled = False
        TxtSTfilesize.Appearance = gAppDisabled

        TxtSTfiletype.Enabled = False
        TxtSTfiletype.Appearance = gAppDisabled

        ' Area rules: outside "PJ", folder, class, inactive, cloud and release are hidden. "TO"
        ' then shows the class field again as a document group. Only "PJ" and "TO" keep the web
        ' flag and the hash.
        If lBereich <> "PJ" Then
            lblSTflr.Visible = False
            txtSTflr.Visible = False
            lblSTklasse.Visible = False
            txtSTklasse.Visible = False
            lblChkSTinaktiv.Visible = False
            ChkSTinaktiv.Visible = False
            lblChkSTcloud.Visible = False
            ChkSTcloud.Visible = False
            cmdDocFreigabe.Visible = False
        End If

        If lBereich = "TO" Then
            lblSTklasse.Text = "Dokumentgruppe"
            lblSTklasse.Visible = True
            txtSTklasse.Visible = True
        End If

        If lBereich <> "TO" And lBereich <> "PJ" Then
            lblChkSTweb.Visible = False
            ChkSTweb.Visible = False
            lblSThash.Visible = False
            TxtSThash.Visible = False
        End If

        ' This is a string comparison, so an empty value or "0" hides the cloud option, while "1"
        ' or higher keeps it.
        If Programmoptionen.PARPC1.x1 < "1" Then
            lblChkSTcloud.Visible = False
            ChkSTcloud.Visible = False
        End If

        If mRec Is Nothing Then         'NEUER SATZ

            Me.Tag = "NEU"
            lblHeader.Text = "Neues Dokument"

            TxtSTstoreid.Enabled = False
            TxtSTstoreid.Appearance = gAppDisabled
            TxtSTstoreid.Text = lStoreId

            ' New documents start at hnr 1 and revision 0 with empty file metadata; both audit
            ' user fields get the current Windows user.
            TxtSThnr.Text = 1

            txtSTflr.DataSource = GBO.A_BO.LadeOrdner(0, lProjektnr, 0, True)
            txtSTflr.Value = 0
            ' For example, nFolder = 5 selects folder 5, while nFolder = -1 keeps 0.
            If nFolder >= 0 Then '-1 = hierarchie, 0 = hauptmenü > weil 0 ist Projekt Hauptmenü
                txtSTflr.Value = nFolder
            End If

            If lBereich = "PJ" Then
                txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTKLASSE", "A")
            End If

            If lBereich = "TO" Then
                txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTGRUPPE", "A")
            End If
            ' "0" is set in every area, including areas that never loaded a class list.
            txtSTklasse.Value = "0"

            ' FormC joins decomposed characters, so "u" followed by a combining diaeresis is shown
            ' as a single "ü".
            TxtSTtitel.Text = nTitel.Normalize(System.Text.NormalizationForm.FormC)
            TxtSTdescription.Text = Nothing

            TxtSTdatum.Text = Now

            TxtSTfileorig.Text = lFileOrig
            TxtSTfilename.Text = lFilename
            TxtSTfilesize.Text = 0
            TxtSTfiletype.Text = Nothing
            TxtSThash.Text = Nothing

            TxtSTrevision.Text = 0
            TxtSTstoremode.Text = Nothing
            TxtSTloek.Text = Nothing

            txtSTaeda.Text = Nothing
            TxtSTaeuser.Text = gWinUser
            TxtSTerda.Text = Nothing
            TxtSTeruser.Text = gWinUser

            txtSTfreiusr.Text = Nothing
            txtSTfreidat.Value = Nothing
            cmdNext.Visible = False
            cmdPrev.Visible = False
            lblXXXVersion.Visible = False
            cmdPLTprint.Visible = False


            ' In the replacement case, the old record's stored file is copied from gFilePath into
            ' gTempPath, and that copy becomes the source path. The old record's title,
            ' description and class override the values set above. lFileOrig is not changed, so
            ' the next block still uses the passed path.
            If lReplace > 0 Then

                Dim rOri As New MIVILOR
                rOri = rOri.Read_MIVILOR(lReplace)

                Dim mySTfilename As String = rOri.STfilename
                ' This keeps the text after the last backslash, so "sub\abc.pdf" becomes
                ' "abc.pdf". When there is no backslash, InStrRev returns 0 and the whole name is
                ' kept.
                mySTfilename = Mid(mySTfilename, InStrRev(mySTfilename, "\") + 1, Len(mySTfilename))
                FileCopy(gFilePath & "\" & rOri.STfilename, gTempPath & "\" & mySTfilename)

                TxtSTtitel.Text = rOri.STtitel
                TxtSTdescription.Text = rOri.STdescription

                TxtSTfileorig.Text = gTempPath & "\" & mySTfilename

                txtSTklasse.Value = rOri.STklasse

            End If

            ' When a source file is passed, its path is locked and the date becomes the file's
            ' last write time, replacing Now.
            If Len(lFileOrig) > 0 Then

                TxtSTfileorig.Enabled = False
                TxtSTfileorig.Appearance = gAppDisabled

                Dim info As New FileInfo(lFileOrig)
                TxtSTdatum.Value = info.LastWriteTime

            End If

            lBenutzerFreigabe = GBO.A_BO.Liste_Freigabebenutzer(lProjektnr)
            ' The button is disabled only when all four checks fail. Either project release user,
            ' system administration level "2", or membership in the project's release list keeps
            ' it enabled.
            If gWinUser <> rPJ.PJuserPF1 And gWinUser <> rPJ.PJuserPF2 And GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung") <> "2" And lBenutzerFreigabe.Contains(gWinUser) = False Then
                cmdDocFreigabe.Enabled = False
            End If

        Else

            Me.Tag = "UPD"
            lblHeader.Text = "Dokument bearbeiten"

            TxtSTstoreid.Enabled = False
            TxtSTstoreid.Appearance = gAppDisabled
            TxtSTstoreid.Text = mRec.STstoreid

            TxtSThnr.Text = mRec.SThnr

            txtSTflr.DataSource = GBO.A_BO.LadeOrdner(0, lProjektnr, 0, True)
            txtSTflr.Value = mRec.STflrid

            If lBereich = "PJ" Then
                txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTKLASSE", "A")
            End If

            If lBereich = "TO" Then
                txtSTklasse.DataSource = GBO.A_BO.LadeCodetabelle("DOKUMENTGRUPPE", "A")
            End If
            txtSTklasse.Value = mRec.STklasse

            TxtSTtitel.Text = mRec.STtitel
            TxtSTdescription.Text = mRec.STdescription

            ' Dates not later than the literal count as empty and leave the field blank. The same
            ' rule applies to the release, change and creation dates below.
            If mRec.STdatum > #1/1/1900# Then
                TxtSTdatum.Text = mRec.STdatum
            End If
            TxtSTdatum.Enabled = False
            TxtSTdatum.Appearance = gAppDisabled

            TxtSTfileorig.Enabled = False
            TxtSTfileorig.Appearance = gAppDisabled
            TxtSTfileorig.Text = mRec.STfileorig

            TxtSTfilename.Text = mRec.STfilename

            TxtSTfilesize.Text = mRec.STfilesize
            TxtSTfiletype.Text = mRec.STfiletype
            TxtSThash.Text = Trim(mRec.SThash)

            TxtSTrevision.Text = mRec.STrevision
            ' Numeric flags map to the checkboxes, with any nonzero value shown as checked.
            ChkSTcheckout.Checked = mRec.STcheckout <> 0
            TxtSTstoremode.Text = mRec.STstoremode

            ChkSTinaktiv.Checked = mRec.STinaktiv <> 0

            ChkSTweb.Checked = mRec.STweb <> 0

            ChkSTcloud.Checked = mRec.STcloud <> 0

            txtSTfreiusr.Text = mRec.STfreiusr
            If mRec.STfreidat > #1/1/1900# Then
                txtSTfreidat.Value = mRec.STfreidat
            End If


            TxtSTloek.Text = mRec.STloek

            If mRec.STaeda > #1/1/1900# Then
                txtSTaeda.Text = mRec.STaeda
            End If
            TxtSTaeuser.Text = mRec.STaeuser

            If mRec.STerda > #1/1/1900# Then
                TxtSTerda.Text = mRec.STerda
            End If
            TxtSTeruser.Text = mRec.STeruser

            ' STnext and STprev point to neighbouring versions, and 0 means there is none, which
            ' disables that button. Yellow marks available navigation. The version label is
            ' highlighted when either neighbour exists.
            If mRec.STnext = 0 Then
                cmdNext.Enabled = False
            Else
                cmdNext.Appearance.BackColor = System.Drawing.Color.Yellow
            End If
            If mRec.STprev = 0 Then
                cmdPrev.Enabled = False
            Else
                cmdPrev.Appearance.BackColor = System.Drawing.Color.Yellow
            End If
            If mRec.STprev <> 0 Or mRec.STnext <> 0 Then
                lblXXXVersion.Appearance.BackColor = System.Drawing.Color.Yellow
            Else
                lblXXXVersion.Enabled = False
            End If

            ' Plot printing needs a configured plot option and a file type of PLT, compared
            ' without regard to case.
            If Programmoptionen.PARPLT.x1 <> "" And mRec.STfiletype.ToUpper = "PLT" Then
                cmdPLTprint.Visible = True
            End If

            lBenutzerFreigabe = GBO.A_BO.Liste_Freigabebenutzer(lProjektnr)
            If gWinUser <> rPJ.PJuserPF1 And gWinUser <> rPJ.PJuserPF2 And GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung") <> "2" And lBenutzerFreigabe.Contains(gWinUser) = False Then
                cmdDocFreigabe.Enabled = False
            End If
            If mRec.STfreiusr <> "" Then
                ' Once a release is recorded, the button shows the user, date and time on three
                ' lines.
                cmdDocFreigabe.Text = "Freigabe erfolgt:" & vbNewLine & mRec.STfreiusr & vbNewLine & mRec.STfreidat.ToShortDateString & " " & mRec.STfreidat.ToShortTimeString
            End If

        End If

        ' The flag is reset on every display that completes, so a release click is tracked per
        ' opening.
        cmdDocFreigabeClicked = False

        Exit Sub
L2:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in MIVILOR_DTL_show")

    End Sub

    ''' <summary>
    ''' Assigns the shared appearance objects to the header, tabs and bottom group. It runs before
    ''' any field is filled.
    ''' </summary>
    Private Sub MIVILOR_DTL_colors()

        grpHeader.Appearance = gAppHeader

        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient

        grpBottom.Appearance = gAppBottom

    End Sub

End Class
