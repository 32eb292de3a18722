' Generates or refreshes the Word document for a contract (WV) or for its supplements (NT), or
' shows the document that is already linked to the record. One click handler picks the document
' kind and mode from the caption of the clicked control. For an existing PDF, or a linked document
' that is not being refreshed, it only shows the file. Otherwise it links a new document built
' from a template, or reopens the stored one, in the shared Word instance. It then computes the
' discount, deduction, Skonto and VAT levels, writes them and the project, party and contract data
' into bookmarks and tables, saves and closes the file, and opens it for viewing at the
' DokumentAnzeigen label. WordApp, WordDoc and the form's input controls are the state that every
' step shares.
Imports GBO
Imports VELLENIA

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Local Functions"
    ''' <summary>
    ''' Several buttons share this handler, so the Text of the sender is the only thing that says
    ''' whether the work is on the contract document or the supplement document, and whether to
    ''' create, refresh or just show it. The method can end in four ways. It can open a file for
    ''' viewing, end early after a dialog, end when the document link can't be made, or show an
    ''' exception. Every path that reaches Word closes the document before it leaves, except the
    ''' early exits that happen before a document is opened.
    ''' </summary>
    Private Sub cmdVertragEdit_Click(sender As Object, e As EventArgs) Handles cmdVertragEdit.Click
        Dim x As New GBO.CODE_POS
        Dim rGFALL As New GBO.GFALL
        Dim WVERTRAG_EAListe As New GBO.WVERTRAG_EAListe
        Dim rWVERTRAG_EA As New GBO.WVERTRAG_EA
        Dim WVERTRAG_NACHTRAGListe As New GBO.WVERTRAG_NACHTRAGListe
        Dim rWVERTRAG_NACHTRAG As New GBO.WVERTRAG_NACHTRAG
        Dim rSTORE As New GBO.MIVILOR
        ' Full path of the Word file to open, save and finally show. For an already linked
        ' document it comes from the stored file record. For a new document it comes from
        ' GFALL_verlinken.
        Dim mGFDocument As String
        Dim mDoppeln As Double
        Dim mGFNummer As Long
        Dim mProtection As Integer
        Dim mWVArt As String
        Dim mUpdate As Boolean
        Dim mAufgehZR As Double
        Dim mAufgezahlt As Double

        ' The caption comparison is exact and late bound, because sender is typed as Object.
        ' Renaming one of these six captions changes which branch runs.
        If (sender.text = "Werkvertrag") Or (sender.text = "Vertrag neu erstellen") Or (sender.text = "Vertrag aktualisieren") Then mWVArt = "WV"
        If (sender.text = "Nachträge") Or (sender.text = "Nachtrag neu erstellen") Or (sender.text = "Nachtrag aktualisieren") Then mWVArt = "NT"

        ' Only the two "aktualisieren" captions set refresh mode. All other captions leave mUpdate
        ' False, which the code below treats as create-or-show.
        If sender.text = "Vertrag aktualisieren" Then mUpdate = True
        If sender.text = "Nachtrag aktualisieren" Then mUpdate = True

        Try
            If mWVArt = "WV" Then
                ' A positive txtWVgfnummer means a contract document is already linked. Its stored
                ' file name is found through the GFALL record's GFAstoreid in MIVILOR and is
                ' prefixed with gFilePath. A PDF can't be filled through Word bookmarks, so it
                ' goes straight to viewing.
                If txtWVgfnummer.Value > 0 Then
                    rGFALL = rGFALL.Read_GFALL(txtWVgfnummer.Value)
                    rSTORE = rSTORE.Read_MIVILOR(rGFALL.GFAstoreid)
                    mGFDocument = gFilePath & rSTORE.STfilename
                    If mGFDocument.ToLower.EndsWith("pdf") Then GoTo DokumentAnzeigen
                Else
                    ' No document is linked yet and the contract template list is empty. The user
                    ' may load an existing file instead, and either answer ends the method here,
                    ' so nothing is created.
                    If dlWV.Count_DOKVL = 0 Then
                        rC = MessageBox.Show("Es wurde keine Vorlage in den Projektstammdaten definiert." & vbCrLf & "Soll ein vorhandenes Dokument geladen werden?", "Werkvertrag bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If rC = DialogResult.Yes Then
                            cmdVertragLoad_Click(sender, e, "")
                        End If
                        Exit Sub
                    End If
                End If
            End If
            If mWVArt = "NT" Then
                ' The same lookup for supplements. It uses the second set of fields
                ' (txtWVgfnummer2, txtWVgfnrpos2) and the supplement template list dlNT, so both
                ' document kinds can be linked to one contract at once.
                If txtWVgfnummer2.Value > 0 Then
                    rGFALL = rGFALL.Read_GFALL(txtWVgfnummer2.Value)
                    rSTORE = rSTORE.Read_MIVILOR(rGFALL.GFAstoreid)
                    mGFDocument = xFilePath(gFilePath & rSTORE.STfilename)
                    If mGFDocument.ToLower.EndsWith("pdf") Then GoTo DokumentAnzeigen
                Else
                    If dlNT.Count_DOKVL = 0 Then
                        rC = MessageBox.Show("Es wurde keine Vorlage in den Projektstammdaten definiert." & vbCrLf & "Soll ein vorhandenes Dokument geladen werden?", "Nachträge bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        If rC = DialogResult.Yes Then
                            cmdNachtragLoad_Click(sender, e, "")
                        End If
                        Exit Sub
                    End If
                End If
            End If
            ' Generation runs when the chosen kind has no linked document yet, or when a refresh
            ' was requested. A linked non-PDF document without refresh skips this whole block and
            ' is only opened for viewing at DokumentAnzeigen.
            If ((mWVArt = "WV" And txtWVgfnummer.Value = 0) Or (mWVArt = "NT" And txtWVgfnummer2.Value = 0)) Or mUpdate Then
                ' The current enabled state of the exit button and the form's control box is
                ' saved, so that the early exits below can put back exactly what was there.
                Dim mExitAn As Boolean = cmdExit.Enabled
                Dim mControlBoxAn As Boolean = Me.ParentForm.ControlBox
                If mUpdate = False Then
                    ' For a new document, the exit button and the parent form's control box are
                    ' disabled before Word is touched. This method restores their earlier state
                    ' only when it ends before a document is opened.
                    cmdExit.Enabled = False
                    Me.ParentForm.ControlBox = False
                End If

                ' Loads the discount, Skonto, retention and deduction entries, plus the
                ' supplements of this contract. Supplements are sorted by offer date, so the
                ' numbered Nachtrag bookmarks and the supplement table rows follow that order.
                WVERTRAG_EAListe.Load_WVERTRAG_EA_Liste("", "WHERE WVEwvnr = " & txtWVwvnr.Value)
                WVERTRAG_NACHTRAGListe.Load_WVERTRAG_NACHTRAG_Liste("", "WHERE WVNwvnr = " & txtWVwvnr.Value & " ORDER BY WVNangebotdat", False)

                ' Each party's address is prepared once here and read by the bookmark calls
                ' further down. The contractor and the site-management firm come from form fields.
                ' The other parties come from the project record rPJ, and only the client uses "*"
                ' instead of "H" as the second argument.
                Dim rAnschriftAN As New GBO.Adresse_aufbereitet(txtWVadnr.Value, "H", False, True)
                Dim rAnschriftPL As New GBO.Adresse_aufbereitet(rPJ.PJadbauleiter, "H", False, True)
                Dim rAnschriftBL As New GBO.Adresse_aufbereitet(txtWVbauleiter.Value, "H", False, True)
                Dim rAnschriftAG As New GBO.Adresse_aufbereitet(rPJ.PJadbauherr, "*", False, True)
                Dim rAnschriftFinBank As New GBO.Adresse_aufbereitet(rPJ.PJadfinbank, "H", False, True)
                Dim rAnschriftOther As New GBO.Adresse_aufbereitet(rPJ.PJadenergie, "H", False, True)
                Dim rAnschriftTreu As New GBO.Adresse_aufbereitet(rPJ.PJadtreuhaender, "H", False, True)

                Try

                Catch ex As Exception

                End Try

                Try
                    ' WordApp is kept outside this method, so a running instance is reused between
                    ' clicks. IstGeladen records whether it already existed. If Word can't be
                    ' created, the saved UI state is restored and the method ends before any
                    ' document is touched.
                    If WordApp Is Nothing Then
                        WordApp = CreateObject("Word.Application")
                        IstGeladen = False
                    Else
                        IstGeladen = True
                    End If
                Catch EX2 As Exception
                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Zahlungsfreigabe drucken")
                    If mUpdate = False Then
                        cmdExit.Enabled = mExitAn
                        Me.ParentForm.ControlBox = mControlBoxAn
                    End If
                    Exit Sub
                End Try

                If mUpdate = False Then
                    ' A new document gets a fresh link record. GFALL_verlinken receives the kind
                    ' "WV", the project, the contractor address, the contract number and the file
                    ' of the template selected at dxWV or dxNT. It returns the new number, the
                    ' position and the path of the document to fill.
                    Dim rGFALL_verlinken As GBO.GFALL_verlinken
                    If mWVArt = "WV" Then rGFALL_verlinken = New GBO.GFALL_verlinken("WV", txtWVprojektnr.Value, txtWVadnr.Value, 0, txtWVwvnr.Value, dlWV.Get_DOKVL(dxWV).DVLfile)
                    If mWVArt = "NT" Then rGFALL_verlinken = New GBO.GFALL_verlinken("WV", txtWVprojektnr.Value, txtWVadnr.Value, 0, txtWVwvnr.Value, dlNT.Get_DOKVL(dxNT).DVLfile)

                    ' A number of 0 means that no document record was made. Nothing has been
                    ' opened in Word yet, so only the UI state needs restoring before the method
                    ' leaves.
                    If rGFALL_verlinken.aaGfnummer = 0 Then
                        cmdExit.Enabled = mExitAn
                        Me.ParentForm.ControlBox = mControlBoxAn
                        Exit Sub
                    End If

                    mGFNummer = rGFALL_verlinken.aaGfnummer
                    ' Writing the new number back into the form means the next click finds the
                    ' linked document through the lookup at the top of the method, instead of
                    ' creating another one.
                    If mWVArt = "WV" Then
                        txtWVgfnummer.Value = rGFALL_verlinken.aaGfnummer
                        txtWVgfnrpos.Value = rGFALL_verlinken.aaGfnrpos
                    End If
                    If mWVArt = "NT" Then
                        txtWVgfnummer2.Value = rGFALL_verlinken.aaGfnummer
                        txtWVgfnrpos2.Value = rGFALL_verlinken.aaGfnrpos
                    End If
                    mGFDocument = rGFALL_verlinken.aaDocument
                End If

                ' Waits 300 ms before Word is asked to open the file.
                Threading.Thread.Sleep(300)

                ' Word is made visible only for two specific Windows user names. For everyone else
                ' a newly created instance stays hidden while the document is filled.
                If gWinUser = "benutzer1" Or gWinUser = "benutzer2" Then WordApp.Visible = True

                ' From here on WordDoc is the document that every Word_Textmarke, Word_Baustein
                ' and Selection call below acts on. No other document may be opened in this
                ' instance until it is closed at the end of the block.
                WordDoc = WordApp.Documents.Open(mGFDocument)

                Try
                    ' Switching the view type is best effort, and a failure here is ignored.
                    WordDoc.ActiveWindow.View.Type = 3
                Catch

                End Try
                Try
                    ' The protection type is remembered, so that bookmarks can be written into a
                    ' protected template and the same protection can be set again just before
                    ' saving. Values of 0 or below are left as they are.
                    mProtection = WordDoc.Protectiontype
                    If mProtection > 0 Then WordDoc.UnProtect()
                Catch EX2 As Exception

                End Try

                Try
                    ' Fields are refreshed before filling, and again after all bookmarks are
                    ' written. Errors from either refresh are ignored.
                    WordDoc.Fields.Update()
                Catch

                End Try

                ' Only a new document does this. After the new number has been put into the form
                ' fields, the OK handler runs with a throwaway button captioned "Werkvertrag", so
                ' that handler sees that caption as the sender's Text. Supplements pass the same
                ' caption.
                If mUpdate = False Then
                    Dim rBT As New Infragistics.Win.Misc.UltraButton With {.Text = "Werkvertrag"}
                    cmdOK_Click(rBT, e)
                End If
                Dim mVSnetto1, mVSust1, mVSbrutto1, mVSnetto2, mVSust2, mVSbrutto2, mVSnetto2NT, mVSust2NT, mVSbrutto2NT As Double
                Dim mVSnetto3, mVSust3, mVSbrutto3, mVSnetto4, mVSust4, mVSbrutto4 As Double
                Dim mRabatt1, mRabatt1Betrag, mRabatt2, mRabatt2Betrag, mHaftrücklass, mDeckungsrücklass As Double
                Dim mRabatt1NT, mRabatt1BetragNT, mRabatt2NT, mRabatt2BetragNT As Double
                Dim mSkonto, mSkontobetrag, mSkontobetragBrutto As Double
                Dim mSkontoTage, mSkontoTageTR As Long
                Dim mReStrategie As String

                ' mVSnetto1 is the contract net plus the supplements net. mVSnetto2 starts there
                ' and is lowered by discounts. mVSnetto2NT is the supplement part alone. Example:
                ' 100,000 + 20,000 gives 120,000 for both mVSnetto1 and mVSnetto2, and 20,000 for
                ' mVSnetto2NT.
                mVSnetto1 = txtWVvs_netto.Value + txtWVnt_netto.Value
                mVSnetto2 = mVSnetto1
                mVSnetto2NT = txtWVnt_netto.Value
                mVSnetto3 = 0
                ' The first pass reads Skonto (S), discounts (R), Haftrücklass (H) and the
                ' Deckungsrücklass entry (E). For S, H and E a later entry of the same kind
                ' overwrites the earlier values, so the last one in list order wins.
                If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                    For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                        rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                        Select Case rWVERTRAG_EA.WVEabzugsart
                            Case "S"
                                mSkonto = CDbl(rWVERTRAG_EA.WVEprozent)
                                mSkontoTage = rWVERTRAG_EA.WVEtage
                                mSkontoTageTR = rWVERTRAG_EA.WVEtageTR
                                mReStrategie = rWVERTRAG_EA.WVEberbassr
                            Case "R"
                                ' The first discount slot goes to the first R entry that has a
                                ' rate or an amount. An R with neither leaves mRabatt1 at 0, so
                                ' the next R also lands here. With a rate, the amount is
                                ' recomputed on mVSnetto1: 3% of 120,000 gives 3,600, so
                                ' mRabatt1Betrag is -3,600 and mVSnetto2 becomes 116,400.
                                If mRabatt1 = 0 Then
                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        mRabatt1 = rWVERTRAG_EA.WVEprozent
                                        rWVERTRAG_EA.WVEbetrag = mVSnetto1 * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                    End If
                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        mRabatt1Betrag = rWVERTRAG_EA.WVEbetrag * -1
                                        ' With an amount and no rate, the rate is derived: 1,200
                                        ' of 120,000 gives 1%. The supplement share below is taken
                                        ' from WVEprozent, which stays 0 in that case, so
                                        ' mRabatt1BetragNT stays 0. With 3% it is 20,000 × 3 / 100
                                        ' × -1 = -600, and mVSnetto2NT becomes 19,400.
                                        If mRabatt1 = 0 Then mRabatt1 = CDbl(rWVERTRAG_EA.WVEbetrag) / mVSnetto1 * 100
                                        mVSnetto2 = mVSnetto2 + mRabatt1Betrag
                                        mRabatt1BetragNT = CDbl(txtWVnt_netto.Value * rWVERTRAG_EA.WVEprozent / 100 * -1)
                                        mVSnetto2NT = mVSnetto2NT + mRabatt1BetragNT
                                    End If
                                Else
                                    ' Every later R goes to the second slot and is also based on
                                    ' mVSnetto1, not on mVSnetto2, so discounts don't compound: 2%
                                    ' gives 2,400 and mVSnetto2 becomes 114,000. With more than
                                    ' two R entries each one lowers mVSnetto2, but the Rabatt2
                                    ' amount bookmarks show the last one, and its rate is derived
                                    ' only while mRabatt2 is still 0.
                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        mRabatt2 = rWVERTRAG_EA.WVEprozent
                                        rWVERTRAG_EA.WVEbetrag = mVSnetto1 * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                    End If
                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        mRabatt2Betrag = rWVERTRAG_EA.WVEbetrag * -1
                                        If mRabatt2 = 0 Then mRabatt2 = CDbl(rWVERTRAG_EA.WVEbetrag) / mVSnetto1 * 100
                                        mVSnetto2 = mVSnetto2 + mRabatt2Betrag
                                    End If
                                End If
                            Case "H"
                                mHaftrücklass = rWVERTRAG_EA.WVEprozent
                            Case "E"
                                ' An E entry sets mDeckungsrücklass only when its label is exactly
                                ' "Deckungsrücklass". Other E entries don't change the totals and
                                ' appear only in the E tables further down.
                                If rWVERTRAG_EA.WVEbezeichnung = "Deckungsrücklass" Then mDeckungsrücklass = rWVERTRAG_EA.WVEprozent
                        End Select
                    Next
                End If
                ' This second pass must follow the first, because deductions (A) not based on "1"
                ' use the final mVSnetto2. For now mVSnetto3 holds the sum of their amounts: 5% of
                ' 114,000 gives 5,700. The recomputed WVEbetrag stays in the in-memory entry and
                ' is printed later by the Abzug bookmarks and tables.
                If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                    For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                        rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                        Select Case rWVERTRAG_EA.WVEabzugsart
                            Case "A"
                                ' Basis "1" takes the rate from mVSnetto1, before discounts. Any
                                ' other basis takes it from mVSnetto2. An entry without a rate
                                ' keeps its stored amount, and an amount of 0 adds nothing.
                                If rWVERTRAG_EA.WVEberbassr = "1" Then
                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        rWVERTRAG_EA.WVEbetrag = mVSnetto1 * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                    End If
                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        mVSnetto3 = mVSnetto3 + CDbl(rWVERTRAG_EA.WVEbetrag)
                                    End If
                                Else
                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        rWVERTRAG_EA.WVEbetrag = mVSnetto2 * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                    End If
                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        mVSnetto3 = mVSnetto3 + CDbl(rWVERTRAG_EA.WVEbetrag)
                                    End If
                                End If
                        End Select
                    Next
                End If
                ' VAT at txtWVustproz is computed for each level. At 20%, 120,000 gives 24,000 VAT
                ' and 144,000 gross.
                mVSust1 = mVSnetto1 * txtWVustproz.Value / 100
                mVSbrutto1 = mVSnetto1 + mVSust1

                mVSust2 = mVSnetto2 * txtWVustproz.Value / 100
                mVSbrutto2 = mVSnetto2 + mVSust2

                mVSust2NT = mVSnetto2NT * txtWVustproz.Value / 100
                mVSbrutto2NT = mVSnetto2NT + mVSust2NT

                ' mReStrategie comes from the last S entry. Without one it holds no string, which
                ' compares unequal to "3", so this branch runs, and with mSkonto at 0 mVSnetto4 is
                ' simply mVSnetto2 minus the deductions. Example: 114,000 - 5,700 = 108,300, 2%
                ' Skonto is 2,166, and mVSnetto4 = 106,134.
                If mReStrategie <> "3" Then
                    mVSnetto4 = mVSnetto2 - mVSnetto3
                    mSkontobetrag = mVSnetto4 * mSkonto / 100
                    mVSnetto4 = mVSnetto4 - mVSnetto4 * mSkonto / 100
                Else
                    ' Strategy "3" takes Skonto on mVSnetto2 before the deductions: 2% of 114,000
                    ' is 2,280, giving 111,720, and then 5,700 is subtracted, giving 106,020.
                    mVSnetto4 = mVSnetto2
                    mSkontobetrag = mVSnetto4 * mSkonto / 100
                    mVSnetto4 = mVSnetto4 - mVSnetto4 * mSkonto / 100
                    mVSnetto4 = mVSnetto4 - mVSnetto3
                End If
                ' mVSnetto3 changes meaning here. Up to now it held the sum of the deductions.
                ' From here on it holds the net after them: 114,000 - 5,700 = 108,300. Code that
                ' needs the sum must run before this line.
                mVSnetto3 = mVSnetto2 - mVSnetto3

                mVSust3 = mVSnetto3 * txtWVustproz.Value / 100
                mVSbrutto3 = mVSnetto3 + mVSust3

                ' Gross Skonto is the net Skonto plus VAT: 2,166 × 120 / 100 = 2,599.20.
                mSkontobetragBrutto = CDbl((mSkontobetrag * (100 + txtWVustproz.Value)) / 100)

                mVSnetto4 = mVSnetto4
                mVSust4 = mVSnetto4 * txtWVustproz.Value / 100
                mVSbrutto4 = mVSnetto4 + mVSust4


                ' Header and footer building blocks are inserted only into new documents, so a
                ' refresh keeps the ones already there. The header file comes from the project's
                ' area "998" entry. If there is no entry, or its file is empty, the PARSY5.x1
                ' option is used. If that is empty too, no header is inserted.
                If mUpdate = False Then

                    'Dokopfzeile

                    Dim rDOKVL As New GBO.DOKVL
                    rDOKVL = rDOKVL.Read_DOKVL_Bereich(rPJ.PJprojektnr, "998")
                    If rDOKVL IsNot Nothing Then
                        If Len(rDOKVL.DVLfile) > 0 Then
                            Word_Baustein("Kopfzeilen", gDokPath & "\" & rDOKVL.DVLfile)
                        Else
                            If Len(Programmoptionen.PARSY5.x1) > 0 Then Word_Baustein("Kopfzeilen", gDokPath & "\" & Programmoptionen.PARSY5.x1)
                        End If
                    Else
                        If Len(Programmoptionen.PARSY5.x1) > 0 Then Word_Baustein("Kopfzeilen", gDokPath & "\" & Programmoptionen.PARSY5.x1)
                    End If

                    ' Footers follow the same fallback chain, using area "999" and the PARSY5.x2
                    ' option.
                    rDOKVL = New GBO.DOKVL
                    rDOKVL = rDOKVL.Read_DOKVL_Bereich(rPJ.PJprojektnr, "999")
                    If rDOKVL IsNot Nothing Then
                        If Len(rDOKVL.DVLfile) > 0 Then
                            Word_Baustein("Fusszeilen", gDokPath & "\" & rDOKVL.DVLfile)
                        Else
                            If Len(Programmoptionen.PARSY5.x2) > 0 Then Word_Baustein("Fusszeilen", gDokPath & "\" & Programmoptionen.PARSY5.x2)
                        End If
                    Else
                        If Len(Programmoptionen.PARSY5.x2) > 0 Then Word_Baustein("Fusszeilen", gDokPath & "\" & Programmoptionen.PARSY5.x2)
                    End If
                End If

                ' A Word bookmark name can occur only once per document. The numbered copies (2,
                ' 3, 4) let a template show the same value in several places, and the template
                ' decides which of these names it contains.
                Word_Textmarke("Projektnummer", txtWVprojektnr.Value)
                Word_Textmarke("Projektnummer2", txtWVprojektnr.Value)
                Word_Textmarke("Projektnummer3", txtWVprojektnr.Value)
                Word_Textmarke("Projektnummer4", txtWVprojektnr.Value)
                Word_Textmarke("Projektcode", rPJ.PJkurzzeichen)
                Word_Textmarke("Projektcode2", rPJ.PJkurzzeichen)
                Word_Textmarke("Projektcode3", rPJ.PJkurzzeichen)
                Word_Textmarke("Projektcode4", rPJ.PJkurzzeichen)
                Word_Textmarke("Projekt", rPJ.PJname)
                Word_Textmarke("Projekt2", rPJ.PJname)
                Word_Textmarke("Projekt3", rPJ.PJname)
                Word_Textmarke("Projekt4", rPJ.PJname)
                ' Dates are written only when they are later than 1/1/1901, which is used here to
                ' mean "set". An unset date leaves its bookmark untouched.
                If rPJ.PJendedat > #1/1/1901# Then
                    Word_Textmarke("DatumBaubescheid", Format(rPJ.PJendedat, gDatfmt))
                    Word_Textmarke("DatumBaubescheid2", Format(rPJ.PJendedat, gDatfmt))
                    Word_Textmarke("DatumBaubescheid3", Format(rPJ.PJendedat, gDatfmt))
                    Word_Textmarke("DatumBaubescheid4", Format(rPJ.PJendedat, gDatfmt))
                End If
                If rPJ.PJfertigplan > #1/1/1901# Then
                    Word_Textmarke("FertigstellungGeplant", Format(rPJ.PJfertigplan, gDatfmt))
                    Word_Textmarke("FertigstellungGeplant2", Format(rPJ.PJfertigplan, gDatfmt))
                End If
                Word_Textmarke("Katastralgemeinde", rPJ.PJkggemeinde)
                Word_Textmarke("Grundstücksnummer", rPJ.PJgstnummer)
                Word_Textmarke("Einlagezahl", rPJ.PJeinlagezahl)
                Word_Textmarke("Projektbemerkungen", rPJ.PJbemerkung)
                Word_Textmarke("ProjektStrasse", rPJ.PJstrasse)
                ' PLZ and Ort are joined with a space and trimmed, so a missing PLZ leaves no
                ' leading space. ProjektAnschrift puts the street and ", " in front only when a
                ' street exists.
                Word_Textmarke("ProjektOrt", Trim(Trim(rPJ.PJplz) + " " + rPJ.PJort))
                If rPJ.PJstrasse <> "" Then
                    Word_Textmarke("ProjektAnschrift", rPJ.PJstrasse & ", " & Trim(Trim(rPJ.PJplz) + " " + rPJ.PJort))
                Else
                    Word_Textmarke("ProjektAnschrift", Trim(Trim(rPJ.PJplz) + " " + rPJ.PJort))
                End If
                ' mGFNummer is set only on the create path, so a refresh never rewrites this
                ' bookmark.
                If mUpdate = False Then
                    Word_Textmarke("GFnummer", mGFNummer)
                End If
                Word_Textmarke("Werkvertrag", txtWVvertragsnr.Value)
                ' The contract date is used only when it is later than 1/1/1902. Otherwise today's
                ' date is printed.
                Word_Textmarke("Werkvertragsdatum", Format(IIf(txtWVvertragsdat.Value > #1/1/1902#, txtWVvertragsdat.Value, Now.Date), gDatfmt))
                ' NachtragAnzahl is the number of supplements loaded above.
                Word_Textmarke("NachtragAnzahl", WVERTRAG_NACHTRAGListe.Count_WVERTRAG_NACHTRAG)

                Word_Textmarke("AnschriftWV", rAnschriftAN.aaAnschrift)
                Word_Textmarke("BriefanredeWV", rAnschriftAN.aaAnredeP)

                ' The client bookmarks come in several shapes: a multi-line address, a one-line
                ' address (1z), a short name, separate street and place parts, and contact data.
                ' Each shape is filled from the matching field of rAnschriftAG.
                Word_Textmarke("Bauherr", rAnschriftAG.aaAnschriftWVadr)
                Word_Textmarke("Bauherr2", rAnschriftAG.aaAnschriftWVadr)
                Word_Textmarke("Bauherr3", rAnschriftAG.aaAnschriftWVadr)
                Word_Textmarke("Bauherr4", rAnschriftAG.aaAnschriftWVadr)
                Word_Textmarke("Bauherr1z", rAnschriftAG.aaAnschriftWVadr1z)
                Word_Textmarke("Bauherr1z2", rAnschriftAG.aaAnschriftWVadr1z)
                Word_Textmarke("Bauherr1z3", rAnschriftAG.aaAnschriftWVadr1z)
                Word_Textmarke("Bauherr1z4", rAnschriftAG.aaAnschriftWVadr1z)
                Word_Textmarke("BauherrKurz", rAnschriftAG.aaNameFirma)
                Word_Textmarke("BauherrKurz2", rAnschriftAG.aaNameFirma)
                Word_Textmarke("BauherrKurz3", rAnschriftAG.aaNameFirma)
                Word_Textmarke("BauherrKurz4", rAnschriftAG.aaNameFirma)
                Word_Textmarke("BauherrStrOrt", rAnschriftAG.aaStrasseOrt1z)
                Word_Textmarke("BauherrStrasse", rAnschriftAG.aaStrasse)
                Word_Textmarke("BauherrOrt", rAnschriftAG.aaOrt1z)
                Word_Textmarke("BauherrNurOrt", rAnschriftAG.aaOrtsolo)
                Word_Textmarke("BauherrUID", rAnschriftAG.aaUID)
                Word_Textmarke("BauherrMobil", rAnschriftAG.aaMobil2)
                Word_Textmarke("BauherrEmail", rAnschriftAG.aaEmail)
                Word_Textmarke("BauherrKomplett", rAnschriftAG.aaAnschriftWV)

                ' The contractor bookmarks use the same shapes, taken from the address of
                ' txtWVadnr, plus registration numbers and contact data.
                Word_Textmarke("Unternehmer", rAnschriftAN.aaAnschriftWVadr)
                Word_Textmarke("Unternehmer2", rAnschriftAN.aaAnschriftWVadr)
                Word_Textmarke("Unternehmer1z", rAnschriftAN.aaAnschriftWVadr1z)
                Word_Textmarke("UnternehmerKurz", rAnschriftAN.aaNameFirma)
                Word_Textmarke("UnternehmerLand", rAnschriftAN.aaLand)
                Word_Textmarke("UnternehmerStrasse", rAnschriftAN.aaStrasse)
                Word_Textmarke("UnternehmerStrOrt", rAnschriftAN.aaStrasseOrt1z)
                Word_Textmarke("UnternehmerUID", rAnschriftAN.aaUID)
                Word_Textmarke("UnternehmerDGNR", rAnschriftAN.aaDGNR)
                Word_Textmarke("UnternehmerFNR", rAnschriftAN.aaFNR)
                Word_Textmarke("UnternehmerOrt", rAnschriftAN.aaOrt1z)
                Word_Textmarke("UnternehmerNurOrt", rAnschriftAN.aaOrtsolo)
                Word_Textmarke("UnternehmerTel", rAnschriftAN.aaTelefonFirma)
                Word_Textmarke("UnternehmerFax", rAnschriftAN.aaFax)
                Word_Textmarke("UnternehmerEmail", rAnschriftAN.aaEmail)
                Word_Textmarke("UnternehmerKomplett", rAnschriftAN.aaAnschriftWV)

                ' The reverse-charge text is written only when the box is checked. Otherwise the
                ' bookmark keeps its template content.
                If chkWVrevCharge.Checked = True Then
                    Word_Textmarke("ReverseCharge", "Reverse Charge")
                End If
                Word_Textmarke("Arbeiten", txtWVarbeiten.Text)
                Word_Textmarke("Arbeiten2", txtWVarbeiten.Text)
                ' The short description of the works is looked up in the ARBEITEN code table with
                ' the project's PJland. The Gewerkgruppe lookup further down uses PJland3 instead.
                Word_Textmarke("ArbeitenKurz", A_BO.LadeCodebezeichnung_2("ARBEITEN", txtWVarbeitenCode.Text, rPJ.PJland))
                Word_Textmarke("ArbeitenKurz2", A_BO.LadeCodebezeichnung_2("ARBEITEN", txtWVarbeitenCode.Text, rPJ.PJland))

                ' rAnschriftPL, taken from the project's PJadbauleiter, fills the "Bauleitung"
                ' names. rAnschriftBL, taken from the form's txtWVbauleiter, fills the
                ' "BauleitungFirma" names, including the birth date, birthplace and nationality
                ' from its _AD record.
                If rAnschriftPL IsNot Nothing Then
                    Word_Textmarke("BauleitungAdresse", rAnschriftPL.aaAnschrift)
                    Word_Textmarke("Bauleitung", rAnschriftPL.aaNameoA)
                    Word_Textmarke("Bauleitung2", rAnschriftPL.aaNameoA)
                    Word_Textmarke("Bauleitung3", rAnschriftPL.aaNameoA)
                    Word_Textmarke("Bauleitung4", rAnschriftPL.aaNameoA)
                    Word_Textmarke("BauleitungAnschrift", rAnschriftPL.aaStrasseOrt)
                    Word_Textmarke("BauleitungStrasse", rAnschriftPL.aaStrasse)
                    Word_Textmarke("BauleitungOrt", rAnschriftPL.aaOrt1z)
                    Word_Textmarke("BauleitungStrOrt", rAnschriftPL.aaStrasseOrt1z)
                    Word_Textmarke("BauleitungTel", rAnschriftPL.aaTelefonFirma)
                    Word_Textmarke("BauleitungMobil", rAnschriftPL.aaMobil2)
                    Word_Textmarke("BauleitungEmail", rAnschriftPL.aaEmail)
                    Word_Textmarke("BauleitungKomplett", rAnschriftPL.aaAnschriftWV)
                End If
                If rAnschriftBL IsNot Nothing Then
                    Word_Textmarke("BauleitungFirmaAdresse", rAnschriftBL.aaAnschrift)
                    Word_Textmarke("BauleitungFirma", rAnschriftBL.aaNameoA)
                    Word_Textmarke("BauleitungFirmaAnschrift", rAnschriftBL.aaStrasseOrt)
                    Word_Textmarke("BauleitungFirmaLand", rAnschriftBL.aaLand)
                    Word_Textmarke("BauleitungFirmaStrasse", rAnschriftBL.aaStrasse)
                    Word_Textmarke("BauleitungFirmaOrt", rAnschriftBL.aaOrt1z)
                    Word_Textmarke("BauleitungFirmaStrOrt", rAnschriftBL.aaStrasseOrt1z)
                    Word_Textmarke("BauleitungFirmaTel", rAnschriftBL.aaTelefonFirma)
                    Word_Textmarke("BauleitungFirmaMobil", rAnschriftBL.aaMobil2)
                    Word_Textmarke("BauleitungFirmaEmail", rAnschriftBL.aaEmail)
                    Word_Textmarke("BauleitungFirmaKomplett", rAnschriftBL.aaAnschriftWV)
                    Word_Textmarke("BauleitungFirmaSVNR", rAnschriftBL.aaSVNR)
                    Word_Textmarke("BauleitungFirmaGebdat", Format(rAnschriftBL._AD.ADgebdatum, gDatfmt))
                    Word_Textmarke("BauleitungFirmaGebort", rAnschriftBL._AD.ADgebort)
                    Word_Textmarke("BauleitungFirmaStaatsb", A_BO.LadeCodebezeichnung("STAATSBÜRGERSCH", rAnschriftBL._AD.ADstaatsb, "A"))
                End If
                ' The template names don't match the project fields that feed them. PJadfinbank
                ' fills the "Architekt" bookmarks, PJadtreuhaender fills both the "Treuhänder" and
                ' the "Sicherheitskoordinator" bookmarks, and PJadenergie fills the "Statik"
                ' bookmarks. Changing a mapping means editing these blocks.
                If rAnschriftFinBank IsNot Nothing Then
                    Word_Textmarke("Architekt", rAnschriftFinBank.aaNameoA)
                    Word_Textmarke("ArchitektAnschrift", rAnschriftFinBank.aaStrasseOrt)
                    Word_Textmarke("ArchitektStrasse", rAnschriftFinBank.aaStrasse)
                    Word_Textmarke("ArchitektOrt", rAnschriftFinBank.aaOrt1z)
                    Word_Textmarke("ArchitektStrOrt", rAnschriftFinBank.aaStrasseOrt1z)
                    Word_Textmarke("ArchitektTel", rAnschriftFinBank.aaTelefonFirma)
                End If
                If rAnschriftTreu IsNot Nothing Then
                    Word_Textmarke("Treuhänder", rAnschriftTreu.aaNameoA)
                    Word_Textmarke("TreuhänderAnschrift", rAnschriftTreu.aaStrasseOrt)
                    Word_Textmarke("TreuhänderStrasse", rAnschriftTreu.aaStrasse)
                    Word_Textmarke("TreuhänderOrt", rAnschriftTreu.aaOrt1z)
                    Word_Textmarke("TreuhänderStrOrt", rAnschriftTreu.aaStrasseOrt1z)
                    Word_Textmarke("TreuhänderTel", rAnschriftTreu.aaTelefonFirma)
                    Word_Textmarke("Sicherheitskoordinator", rAnschriftTreu.aaNameoA)
                    Word_Textmarke("SicherheitskoordinatorAnschrift", rAnschriftTreu.aaStrasseOrt)
                    Word_Textmarke("SicherheitskoordinatorStrasse", rAnschriftTreu.aaStrasse)
                    Word_Textmarke("SicherheitskoordinatorOrt", rAnschriftTreu.aaOrt1z)
                    Word_Textmarke("SicherheitskoordinatorStrOrt", rAnschriftTreu.aaStrasseOrt1z)
                    Word_Textmarke("SicherheitskoordinatorTel", rAnschriftTreu.aaTelefonFirma)
                End If
                If rAnschriftOther IsNot Nothing Then
                    Word_Textmarke("Statik", rAnschriftOther.aaNameoA)
                    Word_Textmarke("StatikAnschrift", rAnschriftOther.aaStrasseOrt)
                    Word_Textmarke("StatikStrasse", rAnschriftOther.aaStrasse)
                    Word_Textmarke("StatikOrt", rAnschriftOther.aaOrt1z)
                    Word_Textmarke("StatikStrOrt", rAnschriftOther.aaStrasseOrt1z)
                    Word_Textmarke("StatikTel", rAnschriftOther.aaTelefonFirma)
                End If
                ' The trade group and trade number are joined with a dot: group 3 and number 12
                ' give "3.12".
                Word_Textmarke("Gewerknummer", txtWVgewgruppe.Value & "." & txtWVgewerknr.Value)
                Word_Textmarke("Gewerknummer2", txtWVgewgruppe.Value & "." & txtWVgewerknr.Value)

                Word_Textmarke("Gewerkgruppe", A_BO.LadeCodebezeichnung("GEWGRUPPE", txtWVgewgruppe.Value, rPJ.PJland3))
                Word_Textmarke("Gewerkgruppe2", A_BO.LadeCodebezeichnung("GEWGRUPPE", txtWVgewgruppe.Value, rPJ.PJland3))
                ' The trade description is looked up by project, Baulos, group and number. The
                ' same lookup runs once for each of the two bookmarks.
                Word_Textmarke("Gewerk", GEWERKE.GetF_GEWbezeichnung(txtWVprojektnr.Value, txtWVbaulos.Value, txtWVgewgruppe.Value, txtWVgewerknr.Value))
                Word_Textmarke("Gewerk2", GEWERKE.GetF_GEWbezeichnung(txtWVprojektnr.Value, txtWVbaulos.Value, txtWVgewgruppe.Value, txtWVgewerknr.Value))

                Word_Textmarke("Angebot", txtWVangebotnr.Value)
                Word_Textmarke("Angebot2", txtWVangebotnr.Value)

                ' The offer, award and acceptance dates use 1/1/1900 as their "not set" limit. An
                ' unset date leaves all four of its bookmarks untouched.
                If txtWVangebotdat.Value > #1/1/1900# Then
                    Word_Textmarke("Angebotsdatum", Format(txtWVangebotdat.Value, gDatfmt))
                    Word_Textmarke("Angebotsdatum2", Format(txtWVangebotdat.Value, gDatfmt))
                    Word_Textmarke("Angebotsdatum3", Format(txtWVangebotdat.Value, gDatfmt))
                    Word_Textmarke("Angebotsdatum4", Format(txtWVangebotdat.Value, gDatfmt))
                End If

                If txtWVvergabe.Value > #1/1/1900# Then
                    Word_Textmarke("Vergabeprotokoll", Format(txtWVvergabe.Value, gDatfmt))
                    Word_Textmarke("Vergabeprotokoll2", Format(txtWVvergabe.Value, gDatfmt))
                    Word_Textmarke("Vergabeprotokoll3", Format(txtWVvergabe.Value, gDatfmt))
                    Word_Textmarke("Vergabeprotokoll4", Format(txtWVvergabe.Value, gDatfmt))
                End If

                If txtWVabnahmedatum.Value > #1/1/1900# Then
                    Word_Textmarke("Abnahmedatum", Format(txtWVabnahmedatum.Value, gDatfmt))
                    Word_Textmarke("Abnahmedatum2", Format(txtWVabnahmedatum.Value, gDatfmt))
                    Word_Textmarke("Abnahmedatum3", Format(txtWVabnahmedatum.Value, gDatfmt))
                    Word_Textmarke("Abnahmedatum4", Format(txtWVabnahmedatum.Value, gDatfmt))
                End If

                Word_Textmarke("Arbeitsbeginn", txtWVarbbeginn.Text)
                Word_Textmarke("Arbeitsbeginn2", txtWVarbbeginn.Text)
                Word_Textmarke("Fertigstellung", txtWVfertigstellung.Text)
                Word_Textmarke("Fertigstellung2", txtWVfertigstellung.Text)
                Word_Textmarke("Versicherung", txtWVmemo1.Text)
                Word_Textmarke("Versicherung2", txtWVmemo1.Text)
                Word_Textmarke("PlanBeilagen", txtWVmemo2.Text)
                Word_Textmarke("PlanBeilagen2", txtWVmemo2.Text)
                ' Periods are printed as whole numbers with "##0". ZahlungszielSR reads the same
                ' txtWVzahlziel as Zahlungsziel, and only the TR variants have a field of their
                ' own.
                Word_Textmarke("PrüffristTR", Format(txtWVtrfrist.Value, "##0"))
                Word_Textmarke("PrüffristTR2", Format(txtWVtrfrist.Value, "##0"))
                Word_Textmarke("PrüffristSR", Format(txtWVsrfrist.Value, "##0"))
                Word_Textmarke("PrüffristSR2", Format(txtWVsrfrist.Value, "##0"))
                Word_Textmarke("Zahlungsziel", Format(txtWVzahlziel.Value, "##0"))
                Word_Textmarke("ZahlungszielTR", Format(txtWVzahlzielTR.Value, "##0"))
                Word_Textmarke("ZahlungszielSR", Format(txtWVzahlziel.Value, "##0"))
                Word_Textmarke("ZahlungszielTR2", Format(txtWVzahlzielTR.Value, "##0"))
                Word_Textmarke("ZahlungszielSR2", Format(txtWVzahlziel.Value, "##0"))

                If txtWVgarantie.Value > #1/1/1901# Then
                    Word_Textmarke("Gewährleistung", Format(txtWVgarantie.Value, gDatfmt))
                    Word_Textmarke("Gewährleistung2", Format(txtWVgarantie.Value, gDatfmt))
                End If

                ' HaftbriefBis prefers the contract's own date and falls back to the project's
                ' PJlaufzeitHb. If neither is set, the bookmark is not written.
                If txtWVhaftrldat.Value > #1/1/1901# Then
                    Word_Textmarke("HaftbriefBis", Format(txtWVhaftrldat.Value, gDatfmt))
                    Word_Textmarke("HaftbriefBis2", Format(txtWVhaftrldat.Value, gDatfmt))
                Else
                    If rPJ.PJlaufzeitHb > #1/1/1901# Then
                        Word_Textmarke("HaftbriefBis", Format(rPJ.PJlaufzeitHb, gDatfmt))
                        Word_Textmarke("HaftbriefBis2", Format(rPJ.PJlaufzeitHb, gDatfmt))
                    End If
                End If

                ' Eleven bookmark names carry the same currency code, so the template can place it
                ' next to every amount.
                Word_Textmarke("Währung", txtWVwcode.Text)
                Word_Textmarke("Währung1", txtWVwcode.Text)
                Word_Textmarke("Währung2", txtWVwcode.Text)
                Word_Textmarke("Währung3", txtWVwcode.Text)
                Word_Textmarke("Währung4", txtWVwcode.Text)
                Word_Textmarke("Währung5", txtWVwcode.Text)
                Word_Textmarke("Währung6", txtWVwcode.Text)
                Word_Textmarke("Währung7", txtWVwcode.Text)
                Word_Textmarke("Währung8", txtWVwcode.Text)
                Word_Textmarke("Währung9", txtWVwcode.Text)
                Word_Textmarke("Währung10", txtWVwcode.Text)

                ' These four take the values straight from the form. VAT is brutto minus netto,
                ' not recomputed from the rate. The format gives two decimals with thousands
                ' grouping by the current culture: 1234567.5 prints as 1,234,567.50.
                Word_Textmarke("VSnetto", Format(txtWVvs_netto.Value, "##,###,##0.00"))
                Word_Textmarke("UStProzent", Format(txtWVustproz.Value, "#0.0") + " %")
                Word_Textmarke("VSust", Format(txtWVvs_brutto.Value - txtWVvs_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSbrutto", Format(txtWVvs_brutto.Value, "##,###,##0.00"))

                ' Levels 1 to 4 are the values computed above: the total, after discounts, after
                ' deductions, and after deductions and Skonto.
                Word_Textmarke("VSnetto1", Format(mVSnetto1, "##,###,##0.00"))
                Word_Textmarke("VSust1", Format(mVSust1, "##,###,##0.00"))
                Word_Textmarke("VSbrutto1", Format(mVSbrutto1, "##,###,##0.00"))
                Word_Textmarke("VSnetto2", Format(mVSnetto2, "##,###,##0.00"))
                Word_Textmarke("VSust2", Format(mVSust2, "##,###,##0.00"))
                Word_Textmarke("VSbrutto2", Format(mVSbrutto2, "##,###,##0.00"))
                Word_Textmarke("VSnetto3", Format(mVSnetto3, "##,###,##0.00"))
                Word_Textmarke("VSust3", Format(mVSust3, "##,###,##0.00"))
                Word_Textmarke("VSbrutto3", Format(mVSbrutto3, "##,###,##0.00"))
                Word_Textmarke("VSnetto4", Format(mVSnetto4, "##,###,##0.00"))
                Word_Textmarke("VSust4", Format(mVSust4, "##,###,##0.00"))
                Word_Textmarke("VSbrutto4", Format(mVSbrutto4, "##,###,##0.00"))

                Word_Textmarke("VSnettoNT", Format(txtWVnt_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSustNT", Format(txtWVnt_brutto.Value - txtWVnt_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSbruttoNT", Format(txtWVnt_brutto.Value, "##,###,##0.00"))

                Word_Textmarke("VSnetto2NT", Format(mVSnetto2NT, "##,###,##0.00"))
                Word_Textmarke("VSust2NT", Format(mVSust2NT, "##,###,##0.00"))
                Word_Textmarke("VSbrutto2NT", Format(mVSbrutto2NT, "##,###,##0.00"))


                ' The "a" variants repeat the same values for a second spot in the template.
                ' Unlike UStProzent, UStProzenta has no " %" appended.
                Word_Textmarke("VSnettoa", Format(txtWVvs_netto.Value, "##,###,##0.00"))
                Word_Textmarke("UStProzenta", Format(txtWVustproz.Value, "#0.0"))
                Word_Textmarke("VSusta", Format(txtWVvs_brutto.Value - txtWVvs_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSbruttoa", Format(txtWVvs_brutto.Value, "##,###,##0.00"))

                Word_Textmarke("VSnetto1a", Format(mVSnetto1, "##,###,##0.00"))
                Word_Textmarke("VSust1a", Format(mVSust1, "##,###,##0.00"))
                Word_Textmarke("VSbrutto1a", Format(mVSbrutto1, "##,###,##0.00"))
                Word_Textmarke("VSnetto2a", Format(mVSnetto2, "##,###,##0.00"))
                Word_Textmarke("VSust2a", Format(mVSust2, "##,###,##0.00"))
                Word_Textmarke("VSbrutto2a", Format(mVSbrutto2, "##,###,##0.00"))
                Word_Textmarke("VSnetto3a", Format(mVSnetto3, "##,###,##0.00"))
                Word_Textmarke("VSust3a", Format(mVSust3, "##,###,##0.00"))
                Word_Textmarke("VSbrutto3a", Format(mVSbrutto3, "##,###,##0.00"))
                Word_Textmarke("VSnetto4a", Format(mVSnetto4, "##,###,##0.00"))
                Word_Textmarke("VSust4a", Format(mVSust4, "##,###,##0.00"))
                Word_Textmarke("VSbrutto4a", Format(mVSbrutto4, "##,###,##0.00"))

                Word_Textmarke("VSnettoNTa", Format(txtWVnt_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSustNTa", Format(txtWVnt_brutto.Value - txtWVnt_netto.Value, "##,###,##0.00"))
                Word_Textmarke("VSbruttoNTa", Format(txtWVnt_brutto.Value, "##,###,##0.00"))

                Word_Textmarke("VSnetto2NTa", Format(mVSnetto2NT, "##,###,##0.00"))
                Word_Textmarke("VSust2NTa", Format(mVSust2NT, "##,###,##0.00"))
                Word_Textmarke("VSbrutto2NTa", Format(mVSbrutto2NT, "##,###,##0.00"))

                ' Amounts in words come from Betrag2Wort with "DE". The contract and supplement
                ' values come from the form, and the numbered ones from the computed levels.
                Word_Textmarke("VSnettoinWorten", Betrag2Wort(txtWVvs_netto.Value, "DE"))
                Word_Textmarke("VSnetto1inWorten", Betrag2Wort(mVSnetto1, "DE"))
                Word_Textmarke("VSnetto2inWorten", Betrag2Wort(mVSnetto2, "DE"))
                Word_Textmarke("VSnetto3inWorten", Betrag2Wort(mVSnetto3, "DE"))
                Word_Textmarke("VSnetto4inWorten", Betrag2Wort(mVSnetto4, "DE"))
                Word_Textmarke("VSnettoNTinWorten", Betrag2Wort(txtWVnt_netto.Value, "DE"))

                Word_Textmarke("VSbruttoinWorten", Betrag2Wort(txtWVvs_brutto.Value, "DE"))
                Word_Textmarke("VSbrutto1inWorten", Betrag2Wort(mVSbrutto1, "DE"))
                Word_Textmarke("VSbrutto2inWorten", Betrag2Wort(mVSbrutto2, "DE"))
                Word_Textmarke("VSbrutto3inWorten", Betrag2Wort(mVSbrutto3, "DE"))
                Word_Textmarke("VSbrutto4inWorten", Betrag2Wort(mVSbrutto4, "DE"))
                Word_Textmarke("VSbruttoNTinWorten", Betrag2Wort(txtWVnt_brutto.Value, "DE"))
                ' Skonto amounts are negated before printing, so 2,166 appears as -2,166.00. The
                ' three numbered groups carry identical values.
                Word_Textmarke("Skonto", Format(mSkonto, "#0.00") + " %")
                Word_Textmarke("Skontotage", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageSR", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageTR", Format(mSkontoTageTR, "###"))
                Word_Textmarke("Skontobetrag", Format(mSkontobetrag * -1, "##,###,##0.00"))
                Word_Textmarke("SkontobetragBrutto", Format(mSkontobetragBrutto * -1, "##,###,##0.00"))
                Word_Textmarke("Skonto2", Format(mSkonto, "#0.00") + " %")
                Word_Textmarke("Skontotage2", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageSR2", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageTR2", Format(mSkontoTageTR, "###"))
                Word_Textmarke("Skontobetrag2", Format(mSkontobetrag * -1, "##,###,##0.00"))
                Word_Textmarke("SkontobetragBrutto2", Format(mSkontobetragBrutto * -1, "##,###,##0.00"))
                Word_Textmarke("Skonto3", Format(mSkonto, "#0.00") + " %")
                Word_Textmarke("Skontotage3", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageSR3", Format(mSkontoTage, "###"))
                Word_Textmarke("SkontotageTR3", Format(mSkontoTageTR, "###"))
                Word_Textmarke("Skontobetrag3", Format(mSkontobetrag * -1, "##,###,##0.00"))
                Word_Textmarke("SkontobetragBrutto3", Format(mSkontobetragBrutto * -1, "##,###,##0.00"))

                ' With customer option 30 set to "J", discount rates print with four decimals, for
                ' example 3.1250 %. Haftrücklass and Deckungsrücklass always keep two.
                Dim mFormat As String = "#0.00"
                If gCustOpt30 = "J" Then
                    mFormat = "#0.0000"
                End If

                Word_Textmarke("Rabatt1", Format(mRabatt1, mFormat) + " %")
                Word_Textmarke("Rabatt1Betrag", Format(mRabatt1Betrag, "##,###,##0.00"))
                Word_Textmarke("Rabatt1BetragNT", Format(mRabatt1BetragNT, "##,###,##0.00"))
                ' Betrag2Wort is given the discount rate here, not the discount amount.
                Word_Textmarke("Rabatt1inWorten", Betrag2Wort(mRabatt1, "DE"))

                Word_Textmarke("Rabatt2", Format(mRabatt2, mFormat) + " %")
                Word_Textmarke("Rabatt2Betrag", Format(mRabatt2Betrag, "##,###,##0.00"))
                Word_Textmarke("Rabatt2inWorten", Betrag2Wort(mRabatt2, "DE"))

                Word_Textmarke("Haftrücklass", Format(mHaftrücklass, "#0.00") + " %")
                Word_Textmarke("Deckungsrücklass", Format(mDeckungsrücklass, "#0.00") + " %")

                Word_Textmarke("Rabatt1a", Format(mRabatt1, mFormat) + " %")
                Word_Textmarke("Rabatt1Betrag2", Format(mRabatt1Betrag, "##,###,##0.00"))
                Word_Textmarke("Rabatt2a", Format(mRabatt2, mFormat) + " %")
                Word_Textmarke("Rabatt2Betrag2", Format(mRabatt2Betrag, "##,###,##0.00"))
                Word_Textmarke("Haftrücklass2", Format(mHaftrücklass, "#0.00") + " %")
                Word_Textmarke("Deckungsrücklass2", Format(mDeckungsrücklass, "#0.00") + " %")

                Word_Textmarke("Rabatt1b", Format(mRabatt1, mFormat) + " %")
                Word_Textmarke("Rabatt1Betrag3", Format(mRabatt1Betrag, "##,###,##0.00"))
                Word_Textmarke("Rabatt2b", Format(mRabatt2, mFormat) + " %")
                Word_Textmarke("Rabatt2Betrag3", Format(mRabatt2Betrag, "##,###,##0.00"))
                Word_Textmarke("Haftrücklass3", Format(mHaftrücklass, "#0.00") + " %")
                Word_Textmarke("Deckungsrücklass3", Format(mDeckungsrücklass, "#0.00") + " %")

                Word_Textmarke("Rabatt1c", Format(mRabatt1, mFormat) + " %")
                Word_Textmarke("Rabatt1Betrag4", Format(mRabatt1Betrag, "##,###,##0.00"))
                Word_Textmarke("Rabatt2c", Format(mRabatt2, mFormat) + " %")
                Word_Textmarke("Rabatt2Betrag4", Format(mRabatt2Betrag, "##,###,##0.00"))
                Word_Textmarke("Haftrücklass4", Format(mHaftrücklass, "#0.00") + " %")
                Word_Textmarke("Deckungsrücklass4", Format(mDeckungsrücklass, "#0.00") + " %")

                Word_Textmarke("Benutzer", A_BO.gUSR.USRname)
                Word_Textmarke("BenutzerKurz", A_BO.gUSR.USRkurzz)
                Word_Textmarke("BenutzerEmail", A_BO.gUSR.USRemail)

                ' The current user's signature from A_BO.gUSR goes into the BenutzerUnterschrift
                ' bookmark as a graphic.
                Word_Graphik("BenutzerUnterschrift", A_BO.gUSR.USRunterschrift)

                ' For a contract document the letter date follows the contract date, with the same
                ' 1/1/1902 fallback as above. A supplement document always shows today's date.
                If mWVArt = "WV" Then
                    Word_Textmarke("Datum", Format(IIf(txtWVvertragsdat.Value > #1/1/1902#, txtWVvertragsdat.Value, Now.Date), gDatfmt))
                    Word_Textmarke("Datum2", Format(IIf(txtWVvertragsdat.Value > #1/1/1902#, txtWVvertragsdat.Value, Now.Date), gDatfmt))
                Else
                    Word_Textmarke("Datum", Format(Now.Date, gDatfmt))
                    Word_Textmarke("Datum2", Format(Now.Date, gDatfmt))
                End If

                ' The counter rises with mZeile, so Nachtrag1, Nachtrag2 and so on follow the
                ' offer-date order of the loaded list. A supplement's date is written only when it
                ' is later than 1/1/1900.
                Dim rNACHTRAG_zähler As Long = 0
                For mZeile = 1 To WVERTRAG_NACHTRAGListe.Count_WVERTRAG_NACHTRAG
                    rWVERTRAG_NACHTRAG = WVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(mZeile)

                    rNACHTRAG_zähler = rNACHTRAG_zähler + 1

                    Word_Textmarke("Nachtrag" & rNACHTRAG_zähler & "nr", rWVERTRAG_NACHTRAG.WVNposnr)
                    Word_Textmarke("Nachtrag" & rNACHTRAG_zähler, rWVERTRAG_NACHTRAG.WVNtext)
                    Word_Textmarke("Nachtrag" & rNACHTRAG_zähler & "angebot", rWVERTRAG_NACHTRAG.WVNangebotnr)
                    If rWVERTRAG_NACHTRAG.WVNangebotdat > #1/1/1900# Then
                        Word_Textmarke("Nachtrag" & rNACHTRAG_zähler & "datum", Format(rWVERTRAG_NACHTRAG.WVNangebotdat, gDatfmt))
                    End If
                    Word_Textmarke("Nachtrag" & rNACHTRAG_zähler & "netto", Format(rWVERTRAG_NACHTRAG.WVNnetto, "##,###,##0.00"))
                    Word_Textmarke("Nachtrag" & rNACHTRAG_zähler & "brutto", Format(rWVERTRAG_NACHTRAG.WVNbrutto, "##,###,##0.00"))
                Next

                ' The counter is reused and counts only deduction (A) entries, so Abzug1 is the
                ' first A entry wherever it sits in the list. Amounts are negated and come from
                ' the WVEbetrag set in the second pass.
                rNACHTRAG_zähler = 0
                For mZeile = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                    rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZeile)
                    If rWVERTRAG_EA.WVEabzugsart = "A" Then
                        rNACHTRAG_zähler = rNACHTRAG_zähler + 1

                        Word_Textmarke("Abzug" & rNACHTRAG_zähler & "bezeichnung", rWVERTRAG_EA.WVEbezeichnung)
                        Word_Textmarke("Abzug" & rNACHTRAG_zähler & "prozent", Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " %")
                        Word_Textmarke("Abzug" & rNACHTRAG_zähler & "betrag", Format(rWVERTRAG_EA.WVEbetrag * -1, "##,###,##0.00"))
                    End If
                Next
                ' Each of the following blocks fills a template table marked by a bookmark.
                ' TypeText writes wherever the Word selection stands, so the Word_Textmarke call,
                ' and Word_DeleteTable on a refresh, must leave the selection in the first cell.
                ' An error in one block is only reported, and the later blocks still run.
                If WordDoc.Bookmarks.Exists("Abzüge") = True Then
                    Try
                        Word_Textmarke("Abzüge", "")

                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If

                        If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                            For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                                rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                                ' Each entry uses two cells, a label and a value. For every entry
                                ' after the first, one move with MoveRight(12) steps from the
                                ' previous value cell into the next label cell.
                                If mZ1 > 1 Then
                                    With WordApp.Selection
                                        WordApp.Selection.MoveRight(12)
                                    End With
                                End If
                                ' A label that is a single space is not typed, but the cell move
                                ' after it still happens, so the columns stay aligned. An S entry
                                ' with 14 days is printed as its label followed by "innerhalb von
                                ' 14 Tagen".
                                If rWVERTRAG_EA.WVEbezeichnung <> " " Then
                                    Select Case rWVERTRAG_EA.WVEabzugsart
                                        Case "S"
                                            WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung + " innerhalb von " + Format(rWVERTRAG_EA.WVEtage, "##0") + " Tagen")

                                        Case Else
                                            WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung)
                                    End Select
                                End If
                                WordApp.Selection.MoveRight(12)

                                ' The value cell shows the rate if there is one, with four
                                ' decimals only for R entries under option 30. Otherwise it shows
                                ' the amount, otherwise a single space, so a value is typed for
                                ' every entry.
                                If rWVERTRAG_EA.WVEprozent <> 0 Then
                                    If gCustOpt30 = "J" And rWVERTRAG_EA.WVEabzugsart = "R" Then
                                        WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.0000") + " %")
                                    Else
                                        WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " %")
                                    End If
                                Else
                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEbetrag, "##,###,##0.00"))
                                    Else
                                        WordApp.Selection.TypeText(" ")
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »Abzüge«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If


                ' Same two-cell layout, limited to deduction (A) entries. The separate counter
                ' decides when to move between cells, so skipped entries of other kinds cause no
                ' moves.
                If WordDoc.Bookmarks.Exists("AbzügeA") = True Then
                    Try
                        Word_Textmarke("AbzügeA", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        rNACHTRAG_zähler = 0

                        If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                            For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                                rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                                If rWVERTRAG_EA.WVEabzugsart = "A" Then
                                    rNACHTRAG_zähler = rNACHTRAG_zähler + 1
                                    If rNACHTRAG_zähler > 1 Then
                                        With WordApp.Selection
                                            WordApp.Selection.MoveRight(12)
                                        End With
                                    End If
                                    If rWVERTRAG_EA.WVEbezeichnung <> " " Then
                                        WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung)
                                    End If
                                    WordApp.Selection.MoveRight(12)

                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " %")
                                    Else
                                        If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                            WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEbetrag, "##,###,##0.00"))
                                        Else
                                            WordApp.Selection.TypeText(" ")
                                        End If
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »AbzügeA«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If
                ' Same layout for E entries, such as Deckungsrücklass.
                If WordDoc.Bookmarks.Exists("AbzügeE") = True Then
                    Try
                        Word_Textmarke("AbzügeE", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        rNACHTRAG_zähler = 0

                        If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                            For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                                rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                                If rWVERTRAG_EA.WVEabzugsart = "E" Then
                                    rNACHTRAG_zähler = rNACHTRAG_zähler + 1
                                    If rNACHTRAG_zähler > 1 Then
                                        With WordApp.Selection
                                            WordApp.Selection.MoveRight(12)
                                        End With
                                    End If
                                    If rWVERTRAG_EA.WVEbezeichnung <> " " Then
                                        WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung)
                                    End If
                                    WordApp.Selection.MoveRight(12)

                                    If rWVERTRAG_EA.WVEprozent <> 0 Then
                                        WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " %")
                                    Else
                                        If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                            WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEbetrag, "##,###,##0.00"))
                                        Else
                                            WordApp.Selection.TypeText(" ")
                                        End If
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »AbzügeE«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If

                ' For A entries this variant puts the rate in front of the label, as "5.00 %
                ' label", and prints the amount with a leading minus, for example -5,700.00. An
                ' entry with no amount gets a single space.
                If WordDoc.Bookmarks.Exists("AbzügeAbetrag") = True Then
                    Try
                        Word_Textmarke("AbzügeAbetrag", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        rNACHTRAG_zähler = 0

                        If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                            For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                                rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                                If rWVERTRAG_EA.WVEabzugsart = "A" Then
                                    rNACHTRAG_zähler = rNACHTRAG_zähler + 1
                                    If rNACHTRAG_zähler > 1 Then
                                        With WordApp.Selection
                                            WordApp.Selection.MoveRight(12)
                                        End With
                                    End If
                                    If rWVERTRAG_EA.WVEbezeichnung <> " " Then
                                        If rWVERTRAG_EA.WVEprozent <> 0 Then
                                            WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " % " + rWVERTRAG_EA.WVEbezeichnung)
                                            ' For entries with a rate, the amount is recomputed
                                            ' from mVSnetto1 (basis "1") or mVSnetto2 before it is
                                            ' printed with a leading minus sign.
                                            rWVERTRAG_EA.WVEbetrag = If(rWVERTRAG_EA.WVEberbassr = "1", mVSnetto1, mVSnetto2) * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                        Else
                                            WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung)
                                        End If
                                    End If
                                    WordApp.Selection.MoveRight(12)

                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        WordApp.Selection.TypeText("-" + Format(rWVERTRAG_EA.WVEbetrag, "##,###,##0.00"))
                                    Else
                                        WordApp.Selection.TypeText(" ")
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »AbzügeAbetrag«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If
                ' Like the A variant, but the rate is always applied to mVSnetto2; there is no
                ' basis switch. An entry without a rate prints its stored amount.
                If WordDoc.Bookmarks.Exists("AbzügeEBetrag") = True Then
                    Try
                        Word_Textmarke("AbzügeEbetrag", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        rNACHTRAG_zähler = 0

                        If WVERTRAG_EAListe.Count_WVERTRAG_EA > 0 Then
                            For mZ1 = 1 To WVERTRAG_EAListe.Count_WVERTRAG_EA
                                rWVERTRAG_EA = WVERTRAG_EAListe.Get_WVERTRAG_EA(mZ1)
                                If rWVERTRAG_EA.WVEabzugsart = "E" Then
                                    rNACHTRAG_zähler = rNACHTRAG_zähler + 1
                                    If rNACHTRAG_zähler > 1 Then
                                        With WordApp.Selection
                                            WordApp.Selection.MoveRight(12)
                                        End With
                                    End If
                                    If rWVERTRAG_EA.WVEbezeichnung <> " " Then
                                        If rWVERTRAG_EA.WVEprozent <> 0 Then
                                            WordApp.Selection.TypeText(Format(rWVERTRAG_EA.WVEprozent, "#0.00") + " % " + rWVERTRAG_EA.WVEbezeichnung)
                                            rWVERTRAG_EA.WVEbetrag = mVSnetto2 * CDbl(rWVERTRAG_EA.WVEprozent) / 100
                                        Else
                                            WordApp.Selection.TypeText(rWVERTRAG_EA.WVEbezeichnung)
                                        End If
                                    End If
                                    WordApp.Selection.MoveRight(12)

                                    If rWVERTRAG_EA.WVEbetrag <> 0 Then
                                        WordApp.Selection.TypeText("-" + Format(rWVERTRAG_EA.WVEbetrag, "##,###,##0.00"))
                                    Else
                                        WordApp.Selection.TypeText(" ")
                                    End If
                                End If
                            Next
                        End If

                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »AbzügeEbetrag«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If

                ' One row per supplement with four columns: text, net, VAT and gross. VAT uses the
                ' supplement's own rate, so 10,000 at 20% prints 2,000. Gross is the stored
                ' WVNbrutto. The first supplement uses the template row, and each later one
                ' inserts a row below before typing.
                If WordDoc.Bookmarks.Exists("Nachträge") = True Then
                    Try
                        Word_Textmarke("Nachträge", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        For mZeile = 1 To WVERTRAG_NACHTRAGListe.Count_WVERTRAG_NACHTRAG
                            rWVERTRAG_NACHTRAG = WVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(mZeile)
                            If mZeile > 1 Then
                                With WordApp.Selection
                                    .InsertRowsBelow(1)
                                    .MoveStart(10)
                                End With
                            End If
                            WordApp.Selection.TypeText(rWVERTRAG_NACHTRAG.WVNtext)
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(rWVERTRAG_NACHTRAG.WVNnetto, "##,###,##0.00"))
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(rWVERTRAG_NACHTRAG.WVNnetto * rWVERTRAG_NACHTRAG.WVNustproz / 100, "##,###,##0.00"))
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(rWVERTRAG_NACHTRAG.WVNbrutto, "##,###,##0.00"))
                        Next
                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »Nachträge«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If

                ' Short form of the supplement table, with only the text and the net amount, built
                ' row by row in the same way.
                If WordDoc.Bookmarks.Exists("NachträgeBetrag") = True Then
                    Try
                        Word_Textmarke("NachträgeBetrag", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If
                        For mZeile = 1 To WVERTRAG_NACHTRAGListe.Count_WVERTRAG_NACHTRAG
                            rWVERTRAG_NACHTRAG = WVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(mZeile)
                            If mZeile > 1 Then
                                With WordApp.Selection
                                    .InsertRowsBelow(1)
                                    .MoveStart(10)
                                End With
                            End If
                            WordApp.Selection.TypeText(rWVERTRAG_NACHTRAG.WVNtext)
                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(rWVERTRAG_NACHTRAG.WVNnetto, "##,###,##0.00"))
                        Next
                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »NachträgeBetrag«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If

                ' Lists the contract's invoices by position, one row each, with the template row
                ' used for the first one.
                If WordDoc.Bookmarks.Exists("Teilrechnungen") = True Then
                    Try
                        Word_Textmarke("Teilrechnungen", "")
                        If mUpdate = True Then
                            Word_DeleteTable("")
                        End If

                        Dim rER As New GBO.ER
                        Dim rERListe As New GBO.ERListe
                        rERListe.Load_ER_Liste("", "WHERE ERwvnr = " & txtWVwvnr.Value & " ORDER BY ERposnr", False)

                        Word_Textmarke("Teilrechnungen", "")
                        For Index = 1 To rERListe.Count_ER
                            rER = rERListe.Get_ER(Index)
                            If Index > 1 Then
                                With WordApp.Selection
                                    .InsertRowsBelow(1)
                                    .MoveStart(10)
                                End With
                            End If
                            ' Partial invoices (TR) are numbered by their place in the whole list,
                            ' so a non-TR invoice first in the list makes the first TR read "2.
                            ' Teilrechnung". Other kinds print their code description. Dates use
                            ' ToShortDateString, not gDatfmt.
                            If rER.ERrechnungsart = "TR" Then
                                WordApp.Selection.TypeText(Index & ". Teilrechnung " & rER.ERerechnungsnr & " vom " & rER.ERdatum.ToShortDateString)
                            Else
                                WordApp.Selection.TypeText(A_BO.LadeCodebezeichnung("RECHNUNGSART", rER.ERrechnungsart, "A") & " " & rER.ERerechnungsnr & " vom " & rER.ERdatum.ToShortDateString)
                            End If

                            WordApp.Selection.MoveRight(12)
                            WordApp.Selection.TypeText(Format(rER.ERbrutto, "##,###,##0.00"))
                            ' Gross amounts are summed for TeilrechnungenSumme: 50,000 + 30,000
                            ' prints 80,000.00. The sum is written only when the Teilrechnungen
                            ' bookmark exists.
                            mAufgezahlt = mAufgezahlt + CDbl(rER.ERbrutto)
                        Next
                        Word_Textmarke("TeilrechnungenSumme", Format(mAufgezahlt, "##,###,##0.00"))
                    Catch ex As Exception
                        MsgBox("Fehler bei Verarbeitung der Textmarke »Teilrechnungen«" + vbCrLf + vbCrLf + ex.ToString, MsgBoxStyle.Information, "Microsoft Word")
                    End Try
                End If

                Word_Textmarke("Bemerkungen", txtWVbemerkung.Text)

                Try
                    WordDoc.Fields.Update()
                Catch

                End Try

                ' The protection removed after opening is set again with the same type before
                ' saving, so the saved file is protected as the template was.
                If mProtection > 0 Then
                    WordDoc.Protect(mProtection)
                End If

                ' The document is saved and then closed without a further save. Clearing WordDoc
                ' and calling Word_Cleanup means the Catch below finds no open document to close.
                WordDoc.Save()
                WordDoc.Close(False)
                WordDoc = Nothing
                Word_Cleanup()

            End If

' Reached from three paths: the PDF jump, a linked document opened without refresh, and the end of
' generation. Each path opens mGFDocument in "VIEW" mode.
DokumentAnzeigen:
            P_OpenFile(mGFDocument, "VIEW")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragEdit_Click")
            If WordDoc IsNot Nothing Then
                Try
                    WordDoc.Close(False)
                Catch

                End Try
                WordDoc = Nothing
                Word_Cleanup()
            End If
        End Try
    End Sub
#End Region
End Class
