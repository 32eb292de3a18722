' Loads a business-case record from the event arguments into this detail control and decides
' whether it is shown for creation or for editing. A security level for the current Windows user
' is checked first; it may end the call or lock fields. The record is then kept in mRec, the mode
' is written to Me.Tag as "NEU" or "UPD", and the fields and lookup lists are filled for that
' mode. Visibility rules for the linked contract, unit and defect numbers run in a fixed order,
' and later rules override earlier ones. Finally the distribution list and attachment list for the
' case number are loaded.
Imports GBO.GFALL_DTLBO
Imports GBO.GFALL_DTLxBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports GBO
Imports GBO.CHECKBO
Imports Infragistics.Win.UltraWinDataSource

Partial Public Class GFALL_DTL
  Inherits System.Windows.Forms.UserControl

  '*****************************************************************************************
  Public Sub GFALL_DTL_show(ByVal sender As Object, ByVal e As System.EventArgs, Optional nGFAaktualisieren As Boolean = True)
    Dim mArgs As GFALL_Args
    ' Kept in a class field; in this method it only decides whether a new "PGM" record copies its
    ' GFA values into the form.
    xGFAaktualisieren = nGFAaktualisieren
    ' Any runtime error below jumps to the handler, which only shows a message box, so controls
    ' filled before the error keep their new values.
    On Error GoTo Err_Renamed
    GFALL_DTL_colors()
    TabControl.Tabs("unsichtbar").Visible = False
    gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "GFALL")
    ' "0" leaves before the record is read, so the control keeps its previous content; "1" shows
    ' read-only fields and hides the action buttons; "2" and any other value change nothing here.
    Select Case (gSec)
      Case "0"
        Exit Sub
      Case "1" ' Sichtbar ohne editierbar
        TxtGFgfnummer.Enabled = False : TxtGFgfnummer.Appearance = syKonstanten.gAppDisabled
        TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled
        TxtGFgfvorlagenr.Enabled = False : TxtGFgfvorlagenr.Appearance = syKonstanten.gAppDisabled
        TxtGFkvertragsnr.Enabled = False : TxtGFkvertragsnr.Appearance = syKonstanten.gAppDisabled
        TxtGFwvertragsnr.Enabled = False : TxtGFwvertragsnr.Appearance = syKonstanten.gAppDisabled
        TxtGFbezeichnung.Enabled = False : TxtGFbezeichnung.Appearance = syKonstanten.gAppDisabled
        TxtGFbemerkung.Enabled = False : TxtGFbemerkung.Appearance = syKonstanten.gAppDisabled
        TxtGFdatum.Enabled = False : TxtGFdatum.Appearance = syKonstanten.gAppDisabled
        TxtGFloek.Enabled = False : TxtGFloek.Appearance = syKonstanten.gAppDisabled
        TxtGFwvdatum.Enabled = False : TxtGFwvdatum.Appearance = syKonstanten.gAppDisabled
        TxtGFsortierung.Enabled = False : TxtGFsortierung.Appearance = syKonstanten.gAppDisabled
        txtGFkategorie.Enabled = False : txtGFkategorie.Appearance = syKonstanten.gAppDisabled
        txtGFklasse.Enabled = False : txtGFklasse.Appearance = syKonstanten.gAppDisabled
        txtGFvertraulich.Enabled = False : txtGFvertraulich.Appearance = syKonstanten.gAppDisabled
        cmdPDFsend.Visible = False
        cmdExecute.Visible = False
        cmdOK.Visible = False
        Gfall_vtl_LST_GFVgfnummer2.Enabled = False

      Case "2"
    End Select
    '******************************************************************************************
    mArgs = CType(e, GFALL_Args)
    mRec = mArgs.GFALL_Get()
    ' These four boxes only get the disabled look here; whether they are actually disabled depends
    ' on the branches below.
    TxtGFkvertragsnr.Appearance = syKonstanten.gAppDisabled
    TxtGFwvertragsnr.Appearance = syKonstanten.gAppDisabled
    txtGFerposnr.Appearance = syKonstanten.gAppDisabled
    TxtGFeinheitennr.Appearance = syKonstanten.gAppDisabled
    ' New mode when there is no template number or the status is "PGM"; a "PGM" record with
    ' template 12 still takes this path.
    If mRec.GFgfvorlagenr = 0 Or mRec.GFstatus = "PGM" Then
      Me.Tag = "NEU"
      lblHeader.Text = "Neuer Geschäftsfall » " & mRec.GFgfnummer & " «"
      cmdOK.Text = "Weiter"

      ' Only a "PGM" record opened with nGFAaktualisieren = False receives the stored GFA values;
      ' otherwise they stay as they are.
      If xGFAaktualisieren = False And mRec.GFstatus = "PGM" Then
        txtGFAart.Text = mRec.GFAart
        txtGFAvorlage.Text = mRec.GFAvorlage
        txtGFApgm.Text = mRec.GFApgm
        txtGFAstoreid.Value = mRec.GFAstoreid
        txtGFAjournal.Value = mRec.GFAjournal

      End If
      txtGFstatus.Text = mRec.GFstatus
      cmdExecute.Visible = False
      cmdPDFsend.Visible = False
      xxxFUERbenutzer.Text = syKonstanten.gWinUser
      TxtGFgfnummer.Enabled = False : TxtGFgfnummer.Appearance = syKonstanten.gAppDisabled
      TxtGFgfnummer.Text = mRec.GFgfnummer
      ' Project number: "J" or "PGM" takes the record value, and "N" gives 0. Any other setting
      ' reads the distribution entries for this case; with exactly one entry it takes that entry's
      ' last project number. For example, setting "X" with two entries falls back to
      ' mRec.GFprojektnr.
      If syKonstanten.gProjektnrDefault = "J" Or mRec.GFstatus = "PGM" Then
        TxtGFprojektnr.Value = mRec.GFprojektnr
      Else
        If syKonstanten.gProjektnrDefault <> "N" Then

          Dim xVTLGf As New GBO.GFALL_VTLListe
          xVTLGf.Load_GFALL_VTL_Liste_kurz("", "WHERE GFVgfnummer = " & mRec.GFgfnummer, False)
          If xVTLGf.Count_GFALL_VTL = 1 Then
            TxtGFprojektnr.Value = A_BO.GetLastProjektnr(xVTLGf.Get_GFALL_VTL(1).GFVadnr)
            ' The lookup returns 0 when nothing is found, so the record value is used instead.
            If TxtGFprojektnr.Value = 0 Then TxtGFprojektnr.Value = mRec.GFprojektnr
          Else
            TxtGFprojektnr.Value = mRec.GFprojektnr
          End If

        Else
          TxtGFprojektnr.Value = 0
        End If
      End If
      ' A linked defect always overrides the project number chosen above.
      If mRec.GFmangelId <> 0 Then
        TxtGFprojektnr.Value = mRec.GFprojektnr
      End If

      ' The date starts at Date.MinValue; only a record date past the 1900 cutoff used throughout
      ' this method replaces it.
      TxtGFdatum.Text = Date.MinValue
      If mRec.GFdatum > #1/1/1900# Then
        TxtGFdatum.Text = mRec.GFdatum
      End If
      TxtGFwvdatum.Text = Nothing
      txtGFkategorie.DataSource = A_BO.LadeCodetabelle("KATEGORIE", "A")
      ' An empty category falls back to the user's default category. The category must be set
      ' before the template list below, which is filtered by it.
      If mRec.GFkategorie = "" Then
        txtGFkategorie.Text = A_BO.gUSR.USRkategorie
      Else
        txtGFkategorie.Text = mRec.GFkategorie
      End If

      ' New non-"PGM" cases get the "PROG" template list, while "PGM" cases get "ALLE"; both are
      ' filtered by the category now in the box.
      If mRec.GFstatus <> "PGM" Then
        TxtGFgfvorlagenr.DataSource = A_BO.LadeGeschäftsfälle("PROG", txtGFkategorie.Text)
      Else
        TxtGFgfvorlagenr.DataSource = A_BO.LadeGeschäftsfälle("ALLE", txtGFkategorie.Text)
      End If

      If mRec.GFgfvorlagenr = 0 Then
        ' Without a template number the first list entry is preselected, if the list has any
        ' entries.
        If TxtGFgfvorlagenr.Items.Count > 0 Then TxtGFgfvorlagenr.SelectedIndex = 0
      Else
        TxtGFgfvorlagenr.Text = mRec.GFgfvorlagenr
      End If
      txtGFklasse.DataSource = A_BO.LadeCodetabelle("GFALLKLASSE", "A")
      ' New cases start class, confidentiality and sorting at code "0".
      txtGFklasse.Text = "0"

      txtGFvertraulich.DataSource = A_BO.LadeCodetabelle("VERTRAULICH", "A")
      txtGFvertraulich.Text = "0"
      TxtGFkvertragsnr.Value = mRec.GFkvertragsnr
      TxtGFwvertragsnr.Value = mRec.GFwvertragsnr
      txtGFmvertragsnr.Value = mRec.GFmvertragsnr
      txtGFerposnr.Value = mRec.GFerposnr
      TxtGFeinheitennr.Value = mRec.GFeinheitennr
      txtGFmangelId.Value = mRec.GFmangelId
      TxtGFbezeichnung.Text = mRec.GFbezeichnung
      TxtGFbemerkung.Text = mRec.GFbemerkung

      TxtXXXbenutzer.Text = syKonstanten.gWinUser
      TxtGFsortierung.DataSource = A_BO.LadeCodetabelle("SORTIERUNG", "A")
      TxtGFsortierung.Text = "0"
      TxtGFloek.Text = Nothing
      If mRec.GFaeda > #1/1/1900# Then
        TxtGFaeda.Text = mRec.GFaeda
      End If
      TxtGFaeuser.Text = mRec.GFaeuser
      If mRec.GFerda > #1/1/1900# Then
        TxtGFerda.Text = mRec.GFerda
      End If
      txtGFeruser.Text = mRec.GFeruser
      txtGFlink.Text = mRec.GFlink

    Else
      ' Edit mode shows stored values and locks the fields that identify the case.
      Me.Tag = "UPD"
      lblHeader.Text = "Geschäftsfall » " & mRec.GFgfnummer & " «"
      cmdOK.Text = "Speichern"
      txtGFAart.Text = mRec.GFAart
      txtGFAvorlage.Text = mRec.GFAvorlage
      txtGFApgm.Text = mRec.GFApgm
      txtGFAstoreid.Value = mRec.GFAstoreid
      txtGFAjournal.Value = mRec.GFAjournal

      txtGFstatus.Text = mRec.GFstatus
      txtGFlink.Text = mRec.GFlink
      ' The record's "for user" value is also kept in a field separate from the editable box.
      BenutzerFürOriginal = mRec.GFbenutzerFuer
      xxxFUERbenutzer.Text = mRec.GFbenutzerFuer
      TxtGFgfnummer.Enabled = False : TxtGFgfnummer.Appearance = syKonstanten.gAppDisabled
      TxtGFgfnummer.Text = mRec.GFgfnummer
      TxtGFprojektnr.Text = mRec.GFprojektnr
      txtGFkategorie.Enabled = False : txtGFkategorie.Appearance = syKonstanten.gAppDisabled
      txtGFkategorie.DataSource = A_BO.LadeCodetabelle("KATEGORIE", "A")
      txtGFkategorie.Text = mRec.GFkategorie
      ' A missing category shows as code "0"; the template list below still filters by the
      ' record's own category.
      If mRec.GFkategorie = Nothing Then
        txtGFkategorie.Text = "0"
      End If
      TxtGFgfvorlagenr.Enabled = False : TxtGFgfvorlagenr.Appearance = syKonstanten.gAppDisabled
      TxtGFgfvorlagenr.DataSource = A_BO.LadeGeschäftsfälle("ALLE", mRec.GFkategorie)
      TxtGFgfvorlagenr.Text = mRec.GFgfvorlagenr
      TxtGFkvertragsnr.Text = mRec.GFkvertragsnr
      TxtGFwvertragsnr.Text = mRec.GFwvertragsnr
      txtGFmvertragsnr.Value = mRec.GFmvertragsnr
      txtGFmangelId.Value = mRec.GFmangelId
      txtGFerposnr.Value = mRec.GFerposnr
      TxtGFeinheitennr.Value = mRec.GFeinheitennr
      txtGFklasse.DataSource = A_BO.LadeCodetabelle("GFALLKLASSE", "A")
      txtGFklasse.Text = mRec.GFklasse
      txtGFvertraulich.DataSource = A_BO.LadeCodetabelle("VERTRAULICH", "A")
      txtGFvertraulich.Text = mRec.GFvertraulich
      TxtGFbezeichnung.Text = mRec.GFbezeichnung
      TxtGFbemerkung.Text = mRec.GFbemerkung
      TxtGFdatum.Text = mRec.GFdatum
      If mRec.GFwvdatum > #1/1/1900# Then
        TxtGFwvdatum.Text = mRec.GFwvdatum
      End If
      TxtGFsortierung.DataSource = A_BO.LadeCodetabelle("SORTIERUNG", "A")
      TxtGFsortierung.Text = mRec.GFsortierung
      TxtGFloek.Text = mRec.GFloek
      If mRec.GFaeda > #1/1/1900# Then
        TxtGFaeda.Text = mRec.GFaeda
      End If
      TxtGFaeuser.Text = mRec.GFaeuser
      If mRec.GFerda > #1/1/1900# Then
        TxtGFerda.Text = mRec.GFerda
      End If
      txtGFeruser.Text = mRec.GFeruser
      TxtGFkvertragsnr.Enabled = False : TxtGFkvertragsnr.Appearance = syKonstanten.gAppDisabled
      txtGFmvertragsnr.Enabled = False : txtGFmvertragsnr.Appearance = syKonstanten.gAppDisabled
      ' Negative template numbers mark special cases: -1 locks the description, and with link "MG"
      ' also the date and remark; -4 locks the date; any negative value hides the execute and PDF
      ' buttons.
      If TxtGFgfvorlagenr.Value = -1 Then
        TxtGFbezeichnung.Enabled = False : TxtGFbezeichnung.Appearance = syKonstanten.gAppDisabled
        If mRec.GFlink = "MG" Then
          TxtGFdatum.Enabled = False : TxtGFdatum.Appearance = syKonstanten.gAppDisabled
          TxtGFbemerkung.Enabled = False : TxtGFbemerkung.Appearance = syKonstanten.gAppDisabled
        End If
      End If
      If TxtGFgfvorlagenr.Value = -4 Then
        TxtGFdatum.Enabled = False : TxtGFdatum.Appearance = syKonstanten.gAppDisabled
      End If
      If TxtGFgfvorlagenr.Value < 0 Then
        cmdPDFsend.Visible = False
        cmdExecute.Visible = False
      End If
    End If
    ' The project name is looked up from whatever project number either branch left in the box.
    txtPJNAME.Text = PROJEKT.GetF_PJname(TxtGFprojektnr.Text)

    ' PDFsend HIER!!!!
    cmdPDFsend.Visible = False

    ' The link blocks run in this order, and each nonzero link locks the project number and
    ' removes its buttons. Later blocks override earlier visibility: with both a contract number
    ' here and a number at the third block, the third block hides this contract box again.
    If TxtGFkvertragsnr.Value <> 0 Then
      LblGFkvertragsnr.Visible = True : TxtGFkvertragsnr.Visible = True
      TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled : TxtGFprojektnr.ButtonsRight.Clear()
      txtGFmangelId.Visible = False : lblGFmangelId.Visible = False
      TxtGFeinheitennr.Visible = False : LblGFeinheitennr.Visible = False
      lblGFmvertragsnr.Visible = False : txtGFmvertragsnr.Visible = False
    End If
    If txtGFmvertragsnr.Value <> 0 Then
      lblGFmvertragsnr.Visible = True : txtGFmvertragsnr.Visible = True
      TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled : TxtGFprojektnr.ButtonsRight.Clear()
      txtGFmangelId.Visible = False : lblGFmangelId.Visible = False
      TxtGFeinheitennr.Visible = False : LblGFeinheitennr.Visible = False
      LblGFkvertragsnr.Visible = False : TxtGFkvertragsnr.Visible = False
    End If
    If TxtGFwvertragsnr.Value <> 0 Then
      LblGFwvertragsnr.Visible = True : TxtGFwvertragsnr.Visible = True
      TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled : TxtGFprojektnr.ButtonsRight.Clear()
      txtGFmangelId.Visible = False : lblGFmangelId.Visible = False
      TxtGFeinheitennr.Visible = False : LblGFeinheitennr.Visible = False
      LblGFkvertragsnr.Visible = False : TxtGFkvertragsnr.Visible = False
      lblGFmvertragsnr.Visible = False : txtGFmvertragsnr.Visible = False
    End If
    ' A nonzero number here also shows the box from the third block, but not its label.
    If txtGFerposnr.Value <> 0 Then
      TxtGFwvertragsnr.Visible = True : lblGFerposnr.Visible = True : txtGFerposnr.Visible = True
      TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled : TxtGFprojektnr.ButtonsRight.Clear()
      txtGFmangelId.Visible = False : lblGFmangelId.Visible = False
      TxtGFeinheitennr.Visible = False : LblGFeinheitennr.Visible = False
      LblGFkvertragsnr.Visible = False : TxtGFkvertragsnr.Visible = False
      lblGFmvertragsnr.Visible = False : txtGFmvertragsnr.Visible = False
    End If
    ' The unit number is compared with an empty string, not with 0 like the other links.
    If TxtGFeinheitennr.Value <> "" Then
      LblGFeinheitennr.Visible = True : TxtGFeinheitennr.Visible = True
    End If
    ' A linked defect locks project and unit number and shows the defect description. When the
    ' case has more than one defect link row, the text becomes "... mehrere" instead.
    If txtGFmangelId.Value <> 0 Then
      TxtGFprojektnr.Enabled = False : TxtGFprojektnr.Appearance = syKonstanten.gAppDisabled : TxtGFprojektnr.ButtonsRight.Clear()
      TxtGFeinheitennr.Enabled = False : TxtGFeinheitennr.Appearance = syKonstanten.gAppDisabled : TxtGFeinheitennr.ButtonsRight.Clear()
      LblGFkvertragsnr.Visible = False : TxtGFkvertragsnr.Visible = False
      lblGFmvertragsnr.Visible = False : txtGFmvertragsnr.Visible = False
      txtGFmangelId.Visible = True : lblGFmangelId.Visible = True
      Dim xMG As New MAENGEL
      xMG = xMG.Read_MAENGEL(txtGFmangelId.Value)
      If xMG IsNot Nothing Then
        txtSUBEkv.Text = xMG.MNGbeschreibung
      End If
      Dim xGFmgL As New GFALL_MGListe
      xGFmgL.Load_GFALL_MG_Liste("", "WHERE GFMgfnummer = " & TxtGFgfnummer.Value)
      If xGFmgL.Count_GFALL_MG > 1 Then
        txtSUBEkv.Text = "... mehrere"
      End If
      ' And binds tighter than Or, so the defect box is locked for "PGM" cases with an empty link
      ' and several defects, or for template -1 with link "MG".
      If txtGFstatus.Text = "PGM" And txtGFlink.Text = "" And xGFmgL.Count_GFALL_MG > 1 Or
         TxtGFgfvorlagenr.Value = -1 And txtGFlink.Text = "MG" Then
        txtGFmangelId.Enabled = False : txtGFmangelId.Appearance = syKonstanten.gAppDisabled : txtGFmangelId.ButtonsRight.Clear()
      End If
    End If
    ' "PGM" cases keep category and template locked in both modes.
    If mRec.GFstatus = "PGM" Then
      txtGFkategorie.Enabled = False : txtGFkategorie.Appearance = syKonstanten.gAppDisabled
      TxtGFgfvorlagenr.Enabled = False : TxtGFgfvorlagenr.Appearance = syKonstanten.gAppDisabled
    End If
    Gfall_vtl_LST_GFVgfnummer2.Gfall_vtl_LST_GFVgfnummer_show(TxtGFgfnummer.Text, 0)
    Dim anzahlAnhänge As Long
    ' The returned attachment count goes into the tab title; for example, 3 attachments gives
    ' "Anlagen (3)".
    anzahlAnhänge = Dokument_Anhänge.Dokument_Anhänge_show("GF", 0, TxtGFgfnummer.Value, "")
    TabControl.Tabs("Anlagen").Text = "Anlagen (" & anzahlAnhänge & ")"
    TxtGFgfvorlagenr.Focus()

    ' With option x6 set to "N", the class box is hidden and the label shows only the category.
    If Programmoptionen.PARSY3.x6 = "N" Then
      lblKategorie.Text = "Kategorie"
      txtGFklasse.Visible = False
    End If
    ' Leaves before the handler so a successful run shows no message.
    Exit Sub
Err_Renamed:
    MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_DTL_show")
  End Sub


End Class
