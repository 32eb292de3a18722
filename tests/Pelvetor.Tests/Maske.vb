Imports System.IO
Imports OleDb
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Was Main_Load nach der Lizenzprüfung einrichtet (Verbindungen, Anmeldung als pelvetor, Codetabellen,
''' Optionen, Benutzer; Vorlagen- und Ablageordner der Firma mit den Vorlagen aus db/Vorlagen, wie
''' db/start sie anlegt), und eine Maske so bedienen, wie ein Benutzer es tut: Felder füllen, Knopf
''' drücken, Meldungen mitschreiben und schließen (Rückfragen mit Ja).
''' </summary>
Friend Module Maske

    Friend ReadOnly Ordner As String = Path.Combine(Path.GetTempPath(), "pelvetor-stammdaten")

    Friend Sub Anmelden()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        Call New dbConnectionT().Connect("Test\PelvetorTemp.mdb", "A")
        gWinUser = "pelvetor"
        syFunktionen.InitApp()
        GBO.A_BO.InitCodetabelle("")
        GBO.A_BO.InitWährungsKurse()
        GBO.Parameter.Standardwerte_initialisieren()
        GBO.A_BO.InitAppUser("")
        gDokPath = Path.Combine(Ordner, "Vorlagen")
        gFilePath = Path.Combine(Ordner, "Ablage")
        gTempPath = Path.Combine(Ordner, "temp")
        gUserApplPath = Ordner
        For Each d As String In {gDokPath, gFilePath, gTempPath}
            Directory.CreateDirectory(d)
        Next
        ' die Vorlagen, wie db/start sie in den Vorlagenordner der Firma kopiert
        Dim vorlagen As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "db", "Vorlagen"))
        For Each f As String In Directory.GetFiles(vorlagen)
            File.Copy(f, gDokPath & "\" & Path.GetFileName(f), True)
        Next
    End Sub

    ''' <summary>
    ''' Führt nAktion aus; ein modales Fenster (das zuletzt geöffnete zuerst), das nAntwort nicht bedient,
    ''' wird als "Titel: Text" notiert und mit Ja/OK geschlossen, nach dem Tick, damit eine Meldung, die
    ''' die Antwort öffnet, wieder beantwortet wird. Kommt ein Fenster wieder, schlägt der Test fehl.
    ''' </summary>
    Friend Function Meldungen(ByVal nAktion As Action, Optional ByVal nAntwort As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim l As New List(Of String)
        Dim gesehen As New HashSet(Of String)
        Dim t As New Timer With {.Interval = 100}
        Dim läuft As Boolean
        AddHandler t.Tick, Sub()
                               If läuft Then Exit Sub
                               läuft = True
                               Try
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
                                       If Not f.Modal Then Continue For
                                       If Wieder(f, gesehen, l) Then Exit For
                                       If nAntwort IsNot Nothing AndAlso nAntwort(f) Then Exit For
                                       l.Add(f.Text & ": " & Meldungstext(f))
                                       Dim ja = Alle(f).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse b.DialogResult = DialogResult.OK OrElse b.Text = "Yes" OrElse b.Text = "OK")
                                       If ja IsNot Nothing Then f.BeginInvoke(New MethodInvoker(AddressOf ja.PerformClick)) Else f.Close()
                                       Exit For
                                   Next
                               Finally
                                   läuft = False
                               End Try
                           End Sub
        t.Start()
        Try
            nAktion()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Xunit.Assert.DoesNotContain(l, Function(m) m.StartsWith("wieder: "))
        Return l
    End Function

    ''' <summary>
    ''' Für die Helfer, die Fenster beantworten: ein Fenster, dessen Titel und Text schon kamen, kam wieder.
    ''' Es wird nicht mehr beantwortet, sondern mit den modalen Fenstern darunter geschlossen und als
    ''' "wieder: Titel: Text" notiert, woran der Test scheitert.
    ''' </summary>
    Friend Function Wieder(ByVal f As Form, ByVal nGesehen As HashSet(Of String), ByVal nListe As List(Of String)) As Boolean
        Dim m As String = f.Text & ": " & Meldungstext(f)
        If nGesehen.Add(m) Then Return False
        nListe.Add("wieder: " & m)
        For Each g As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).Reverse.ToList
            g.Close()
        Next
        Return True
    End Function

    ''' <summary>Antwort für eine Auswahlliste: nSuche suchen (Eingabe) und die erste Zeile auswählen.</summary>
    Friend Function Auswählen(ByVal nSuche As String) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If Not f.Controls.Find("cmdSelect", True).Any() Then Return False
                   Dim suche As Control = Feld(f, "txtSuche")
                   suche.Text = nSuche
                   GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(suche, {New KeyEventArgs(Keys.Enter)})
                   Application.DoEvents()
                   f.BeginInvoke(New MethodInvoker(AddressOf CType(Feld(f, "cmdSelect"), Button).PerformClick))
                   Return True
               End Function
    End Function

    ''' <summary>Keine Meldung erschienen (sonst stehen sie im Fehlertext).</summary>
    Friend Sub Keine(ByVal nMeldungen As List(Of String))
        Xunit.Assert.True(nMeldungen.Count = 0, String.Join(vbLf, nMeldungen))
    End Sub

    ' Monos Meldungsfenster zeichnet seinen Text selbst (Feld msgbox_text)
    Private Function Meldungstext(ByVal f As Form) As String
        Dim fi = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If fi IsNot Nothing Then Return CStr(fi.GetValue(f))
        Return String.Join(" ", Alle(f).Where(Function(c) TypeOf c Is Label).Select(Function(c) c.Text))
    End Function

    Friend Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    Friend Function Feld(ByVal nMaske As Control, ByVal nName As String) As Control
        Dim c As Control = nMaske.Controls.Find(nName, True).FirstOrDefault()
        If c Is Nothing Then Throw New ArgumentException("Feld " & nName & " fehlt in " & nMaske.Name)
        Return c
    End Function

    ''' <summary>Geht ins Feld und tippt nWert (Text, bei Zahlen- und Auswahlfeldern Value).</summary>
    Friend Sub Tippen(ByVal nMaske As Control, ByVal nName As String, ByVal nWert As Object)
        Dim c As Control = Feld(nMaske, nName)
        c.Focus()
        Dim p = c.GetType.GetProperty("Value")
        If p IsNot Nothing AndAlso p.CanWrite AndAlso Not TypeOf nWert Is String Then p.SetValue(c, nWert) Else c.Text = CStr(nWert)
        Application.DoEvents()
    End Sub

    Friend Sub Klicken(ByVal nMaske As Control, ByVal nName As String)
        Dim b As Button = CType(Feld(nMaske, nName), Button)
        b.Focus()
        b.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Klickt das Werkzeug nKey einer Symbolleiste oder eines Menüs der Maske.</summary>
    Friend Sub Werkzeug(ByVal nMaske As Control, ByVal nKey As String)
        Dim items = Alle(nMaske).OfType(Of ToolStrip).SelectMany(Function(ts) Einträge(ts.Items))
        items.First(Function(i) i.AccessibleName = nKey).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Öffnet das Menü nKey einer Symbolleiste der Maske; erst dann hat es seine Einträge.</summary>
    Friend Sub Aufklappen(ByVal nMaske As Control, ByVal nKey As String)
        Dim items = Alle(nMaske).OfType(Of ToolStrip).SelectMany(Function(ts) Einträge(ts.Items))
        CType(items.First(Function(i) i.AccessibleName = nKey), ToolStripDropDownItem).ShowDropDown()
    End Sub

    Private Function Einträge(ByVal nItems As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return nItems.Cast(Of ToolStripItem).SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, Einträge(CType(i, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    ''' <summary>Die Maske auf einem Fenster, wie die Programme sie zeigen.</summary>
    Friend Function Fenster(ByVal nMaske As Control, Optional ByVal nTitel As String = "") As Form
        Dim f As New Form With {.Size = New Drawing.Size(1100, 800), .Text = nTitel}
        f.Controls.Add(nMaske)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Friend Function Wert(ByVal nSql As String, ByVal ParamArray nWerte() As Object) As Object
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        Return cmd.ExecuteScalar()
    End Function

    Friend Sub Ausführen(ByVal nSql As String, ByVal ParamArray nWerte() As Object)
        Dim cmd As New OleDbCommand(nSql, gCnn)
        For Each w In nWerte
            cmd.Parameters.AddWithValue("?", w)
        Next
        cmd.ExecuteNonQuery()
    End Sub
End Module
