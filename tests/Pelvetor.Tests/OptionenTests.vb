Imports Xunit
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Masken der Einstellungen auf der ausgelieferten Datenbank: Programmoptionen (PGMOPT) öffnen und
''' speichern, was die Optionen "*PAR" halten; "Persönliche Einstellungen" (OPTION) speichern den
''' Benutzer pelvetor mit seinen Einstellungen (BENUTZER_OPT) und verknüpfen einen Outlook-Ordner als
''' Projektordner (BENUTZER_FLR); REPP druckt die Liste aus REPORT2.
''' </summary>
<Collection("Datenbank")>
Public Class OptionenTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so Maske.Anmelden runs before every
    ''' test here and not once per class.
    ''' </summary>
    Public Sub New()
        Maske.Anmelden()
    End Sub

    <Fact>
    Public Sub Programmoptionen_ÖffnenUndSpeichernOhneÄnderung()
        ' The '*PAR' row SY3 is read before the form opens, so the later assertion can show that
        ' OK without any edits writes back the same CTPtxt4.
        Dim vorher As Object = Maske.Wert("SELECT CTPtxt4 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'SY3'")
        ' KM5 x3 "J", KM6 x3 "N" (wie ausgeliefert); danach wieder wie vorher
        Const sKM As String = " CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = ?"
        ' The current CTPtxt3 of KM5 and KM6 is kept in km, so the two UPDATEs after the
        ' assertions can write back exactly what was there before.
        Dim km As Object() = {Maske.Wert("SELECT CTPtxt3 FROM" & sKM, "KM5"), Maske.Wert("SELECT CTPtxt3 FROM" & sKM, "KM6")}
        Maske.Ausführen("UPDATE CODE_POS SET CTPtxt3 = ? WHERE CTPcodename = '*PAR' AND CTPindex = ?", "J", "KM5")
        Maske.Ausführen("UPDATE CODE_POS SET CTPtxt3 = ? WHERE CTPcodename = '*PAR' AND CTPindex = ?", "N", "KM6")
        ' gCmdRC is cleared first, so the later check for "ok" passes only if the form's OK path
        ' set it during this test.
        gCmdRC = ""
        Dim po As New GUI.Programmoptionen
        ' Maske.Meldungen runs the action and returns the list of messages collected meanwhile;
        ' the window from Maske.Fenster is disposed by Using once cmdOK has been clicked.
        Dim m = Maske.Meldungen(Sub()
                                    po.Programmoptionen_show(Nothing, Nothing)
                                    Using frm = Maske.Fenster(po)
                                        Maske.Klicken(po, "cmdOK")
                                    End Using
                                End Sub)
        Maske.Keine(m)
        Assert.Equal("ok", gCmdRC)
        ' The value is compared with the one read before the form opened.
        Assert.Equal(vorher, Maske.Wert("SELECT CTPtxt4 FROM CODE_POS WHERE CTPcodename = '*PAR' AND CTPindex = 'SY3'"))
        ' KM6 x3 behält seinen Wert
        Assert.Equal("N", Maske.Wert("SELECT CTPtxt3 FROM" & sKM, "KM6"))
        Maske.Ausführen("UPDATE CODE_POS SET CTPtxt3 = ? WHERE CTPcodename = '*PAR' AND CTPindex = ?", km(0), "KM5")
        Maske.Ausführen("UPDATE CODE_POS SET CTPtxt3 = ? WHERE CTPcodename = '*PAR' AND CTPindex = ?", km(1), "KM6")
        ' The in-memory option PARSY2.x3 is expected to read "DejaVu Sans" after the form has been
        ' shown and saved.
        Assert.Equal("DejaVu Sans", GBO.Programmoptionen.PARSY2.x3)
    End Sub

    <Fact>
    Public Sub PersönlicheEinstellungen_SpeichernBenutzerUndEinstellungen()
        ' The user record is read before the form runs, so USRchdr1 from this copy can be compared
        ' with the stored row and shows that saving left that column as it was.
        Dim b As GBO.BENUTZER = New GBO.BENUTZER().Read_BENUTZER("pelvetor", False)
        Dim dtl As New GUI.BENUTZER_DTL
        Dim m = Maske.Meldungen(Sub()
                                    dtl.BENUTZER_DTL_show("MAIN", New GUI.BENUTZER_Args(b), False)
                                    Using frm = Maske.Fenster(dtl)
                                        ' Only txtUSOcrm6 is changed; the assertion reads the "1"
                                        ' back from BENUTZER_OPT, not from the form.
                                        Maske.Tippen(dtl, "txtUSOcrm6", "1")
                                        Maske.Klicken(dtl, "cmdOK")
                                    End Using
                                End Sub)
        ' The Finally sets USOcrm6 to '3' whether or not the assertions pass, so the next test
        ' starts from that value.
        Try
            Maske.Keine(m)
            Assert.Equal("1", Maske.Wert("SELECT USOcrm6 FROM BENUTZER_OPT WHERE USObenutzer = 'pelvetor'"))
            Assert.Equal(b.USRchdr1, Maske.Wert("SELECT USRchdr1 FROM BENUTZER WHERE USRbenutzer = 'pelvetor'"))
        Finally
            Maske.Ausführen("UPDATE BENUTZER_OPT SET USOcrm6 = '3' WHERE USObenutzer = 'pelvetor'")
        End Try
    End Sub

    <Fact>
    Public Sub PersönlicheEinstellungen_OutlookOrdnerAlsProjektordner()
        ' This builds a folder tree Posteingang\Projekt 97001 under Maske.Ordner and puts its path
        ' in PELVETOR_OUTLOOK_DIR; the picker is then expected to offer the node
        ' "\\Outlook\Posteingang\Projekt 97001".
        Dim outlook As String = IO.Path.Combine(Maske.Ordner, "outlook-projektordner")
        IO.Directory.CreateDirectory(IO.Path.Combine(outlook, "Posteingang", "Projekt 97001"))
        Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", outlook)
        ' gDBsql is kept here so the Finally can restore it after the test sets "S".
        Dim sql As String = gDBsql
        gDBsql = "S"   ' die Projektordner zeigt die Maske nur mit SQL Server
        Dim dtl As New GUI.BENUTZER_DTL
        ' This handler is the second argument of Maske.Meldungen: it returns False for every
        ' window not titled "Ordner auswählen". Nodes.Find with True searches all levels, and
        ' First throws if the node is missing.
        Dim ordner = Function(f As Form)
                         If f.Text <> "Ordner auswählen" Then Return False
                         Dim tree As TreeView = Maske.Feld(f, "Ordner")
                         tree.SelectedNode = tree.Nodes.Find("\\Outlook\Posteingang\Projekt 97001", True).First()
                         ' BeginInvoke queues the OK click instead of clicking inline, so the
                         ' dialog closes from its own message loop after this function has
                         ' returned True.
                         f.BeginInvoke(New MethodInvoker(AddressOf CType(Maske.Feld(f, "OK"), Button).PerformClick))
                         Return True
                     End Function
        Try
            Dim m = Maske.Meldungen(Sub()
                                        dtl.BENUTZER_DTL_show("MAIN", New GUI.BENUTZER_Args(New GBO.BENUTZER().Read_BENUTZER("pelvetor", False)), False)
                                        Using frm = Maske.Fenster(dtl)
                                            ' Declaring the tab controls As Object makes the
                                            ' SelectedTab and Tabs("...") calls late bound; the
                                            ' tabs are picked by key.
                                            Dim t1 As Object = Maske.Feld(dtl, "TabControl"), t2 As Object = Maske.Feld(dtl, "TabControl2")
                                            t1.SelectedTab = t1.Tabs("Einstellungen")
                                            t2.SelectedTab = t2.Tabs("AddIn2")
                                            ' DoEvents lets the tab switch finish before the
                                            ' ProjektFolder grid is measured for clicks.
                                            Application.DoEvents()
                                            ' in der Zeile zum Anlegen das Projekt tippen, dann "..", Ordner wählen, und die Zeile verlassen
                                            Dim v As DataGridView = Maske.Feld(dtl, "ProjektFolder").Controls.OfType(Of DataGridView).First()
                                            ' Clicking 20 px into column 1 of row 0 opens the cell
                                            ' of the new row for typing. Clicking column 0 at
                                            ' width − 5 hits the ".." button, and the ordner
                                            ' handler answers the picker. The last click on column
                                            ' 1 leaves the cell so the row is committed.
                                            Klick(v, 1, 0, 20)
                                            v.EditingControl.Text = "97001"
                                            Klick(v, 0, 0, v.Columns(0).Width - 5)
                                            Klick(v, 1, 0, 20)
                                            ' The grid cell is read late bound through CObj,
                                            ' before the window is disposed.
                                            Assert.Equal("\\Outlook\Posteingang\Projekt 97001", CObj(Maske.Feld(dtl, "ProjektFolder")).Rows(0).Cells("Ordner").Value)
                                        End Using
                                    End Sub, ordner)
            Maske.Keine(m)
            ' A count of exactly 1 shows the folder link was stored once for pelvetor and project
            ' 97001.
            Assert.Equal(1, CInt(Maske.Wert("SELECT COUNT(*) FROM BENUTZER_FLR WHERE USFbenutzer = 'pelvetor' AND USFprojektnr = 97001")))
        Finally
            ' The Finally deletes rows for project 97001 of any user, restores gDBsql and removes
            ' the variable by setting it to Nothing.
            Maske.Ausführen("DELETE FROM BENUTZER_FLR WHERE USFprojektnr = 97001")
            gDBsql = sql
            Environment.SetEnvironmentVariable("PELVETOR_OUTLOOK_DIR", Nothing)
        End Try
    End Sub

    ' ein Mausklick nX Punkte rechts vom linken Rand der Zelle, wie Mono ihn an die Tabelle gibt
    Private Sub Klick(ByVal v As DataGridView, ByVal nSpalte As Integer, ByVal nZeile As Integer, ByVal nX As Integer)
        ' With False the full cell rectangle comes back even when it is clipped. The click point
        ' is at r.X + nX and the vertical middle: a cell at Y = 22 with Height 20 is clicked at y
        ' = 32.
        Dim r As Drawing.Rectangle = v.GetCellDisplayRectangle(nSpalte, nZeile, False)
        Dim a As New MouseEventArgs(MouseButtons.Left, 1, r.X + nX, r.Y + r.Height \ 2, 0)
        ' OnMouseDown, OnMouseUp and OnMouseClick are protected, so they are invoked by reflection
        ' in the order a real click raises them.
        For Each n In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v, {a})
        Next
        ' DoEvents processes what the handlers posted, such as showing an editing control.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Projektlisten_DruckenDieListeAufDenBildschirm()
        ' die Berichte liegen unter Report beim Programm (hier beim Testhost)
        Dim report As String = IO.Path.Combine(Application.StartupPath, "Report")
        ' This records whether Report already existed, so the Finally removes only a folder the
        ' test created; Directory.Delete without recursion removes only an empty folder.
        Dim neu As Boolean = Not IO.Directory.Exists(report)
        IO.Directory.CreateDirectory(report)
        ' The report is copied from the test output's Report folder to
        ' Application.StartupPath\Report; True overwrites an existing copy.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Report", "Projektliste.rpt"), IO.Path.Combine(report, "Projektliste.rpt"), True)
        Dim rep As New GUI.Listendruck
        Dim m = Maske.Meldungen(Sub()
                                    rep.Listendruck_show(Nothing, Nothing, "REPORT2", 0, 0, 0)
                                    Using frm = Maske.Fenster(rep)
                                        Maske.Klicken(rep, "cmdOK")
                                    End Using
                                End Sub)
        ' SingleOrDefault gives Nothing when no ReportViewer is open, which the NotNull assertion
        ' reports, and it throws if more than one is open.
        Dim viewer = Application.OpenForms.OfType(Of GUI.ReportViewer).SingleOrDefault()
        Try
            Maske.Keine(m)
            Assert.NotNull(viewer)
            Assert.Equal("Projektliste", viewer.Text)
        Finally
            ' The Finally disposes the viewer and removes the copied report even when an assertion
            ' fails.
            If viewer IsNot Nothing Then viewer.Dispose()
            IO.File.Delete(IO.Path.Combine(report, "Projektliste.rpt"))
            If neu Then IO.Directory.Delete(report)
        End Try
    End Sub

    <Fact>
    Public Sub SpalteBezahltNeuBerechnen_SummiertDieZahlungenJeGewerk()
        ' ein Gewerk mit einer bezahlten Eingangsrechnung (119 brutto bei 19 %)
        Maske.Ausführen("INSERT INTO GEWERKE (GEWprojektnr, GEWbaulos, GEWgewgruppe, GEWgewerknr) VALUES (995801, '1', '01', '001')")
        ' The ER row uses the same project, Baulos, group and Gewerk key as the GEWERKE row. With
        ' 119 paid at 19 %, the expected split is 119 / 1.19 = 100 net, 19 tax and 119 gross.
        Maske.Ausführen("INSERT INTO ER (ERwvnr, ERposnr, ERprojektnr, ERbaulos, ERgewgruppe, ERgewerknr, ERrechnungsart, ERrevCharge, ERzahlbetrag, ERustproz) VALUES (995801, 1, 995801, '1', '01', '001', 'TR', 'N', 119, 19)")
        Dim po As New GUI.Programmoptionen
        Try
            Dim m = Maske.Meldungen(Sub()
                                        po.Programmoptionen_show(Nothing, Nothing)
                                        Using frm = Maske.Fenster(po)
                                            ' The "Kosten-2" tab is selected before the button is
                                            ' clicked; First throws if no tab has that text.
                                            CType(Maske.Feld(po, "TabControl"), Infragistics.Win.UltraWinTabControl.UltraTabControl).Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(t) t.Text = "Kosten-2").Selected = True
                                            Maske.Klicken(po, "cmdERbezahltBerechnen")
                                        End Using
                                    End Sub)
            ' Only the last message is checked, so earlier messages from the same run do not
            ' affect this assertion.
            Assert.Equal("Neueberechnung Spalte bezahlt: Neuberechnung der Spalte bezahlt" & vbCrLf & "für alle Projekt durchgeführt.", m.Last())
            ' Each column is read by its own query, and the resulting sequence is compared in the
            ' order net, tax, gross.
            Assert.Equal({100D, 19D, 119D}, {"GEWza_netto", "GEWza_ust", "GEWza_brutto"}.Select(Function(c) CDec(Maske.Wert("SELECT " & c & " FROM GEWERKE WHERE GEWprojektnr = 995801"))))
        Finally
            ' Both inserted rows are deleted in the Finally, so a failed assertion leaves no test
            ' data behind.
            Maske.Ausführen("DELETE FROM GEWERKE WHERE GEWprojektnr = 995801")
            Maske.Ausführen("DELETE FROM ER WHERE ERwvnr = 995801")
        End Try
    End Sub
End Class
