Imports GBO
Imports System.Reflection

Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Erstellt das Vertragsdokument eines Kaufvertrags und gibt seinen Pfad zurück ("" wenn keines
    ''' entstand). Ohne nDokument wird aus der Vorlage des Vertrags (KVKvorlagenr, sonst der des
    ''' Projekts) ein neuer Geschäftsfall "KV" mit Dokument angelegt und am Vertrag vermerkt; mit
    ''' nDokument wird dieses Dokument neu befüllt. Befüllt werden die Textmarken, die wie die Werte
    ''' des aufbereiteten Vertrags heißen (ka…, Käufer 1 aa…, Käufer 2 ab…).
    ''' </summary>
    Public Shared Function Kaufvertrag_erstellen(ByVal nVertragsnr As Long, ByVal nDokument As String) As String
        Dim xDokument As String = If(nDokument, "")
        Try
            Dim rKV As KVERTRAG = New KVERTRAG().Read_KVERTRAG(nVertragsnr)
            If rKV Is Nothing Then
                MsgBox("Kaufvertrag " & nVertragsnr & " nicht gefunden", MsgBoxStyle.Critical, "Kaufvertrag erstellen")
                Return ""
            End If
            If xDokument = "" Then
                Dim xVorlage As Object = Nothing
                If rKV.KVKvorlagenr > 0 Then xVorlage = rKV.KVKvorlagenr
                Dim rGFv As New GFALL_verlinken("KV", rKV.KVKprojektnr, rKV.KVKadnr, rKV.KVKadnr2, nVertragsnr, xVorlage)
                If rGFv.aaGfnummer = 0 Then Return ""
                rKV.KVKkvgfnummer = rGFv.aaGfnummer
                rKV.KVKkvgfnrpos = rGFv.aaGfnrpos
                rKV.Update_KVERTRAG(rKV)
                xDokument = rGFv.aaDocument
            End If
            If Not syFunktionen.FileExists(xDokument) Then Return ""

            ' Textmarken und ihre Werte
            Dim ka As New Kaufvertrag_aufbereitet(nVertragsnr, "TH")
            Dim werte As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Werte_sammeln(ka, "", werte)
            Werte_sammeln(ka.aa, "", werte)
            Werte_sammeln(ka.ab, "ab", werte)

            Dim lWord As Object = CreateObject("Word.Application")
            Dim lDoc As Object = lWord.Documents.Open(xDokument)
            For Each w In werte
                If lDoc.Bookmarks.Exists(w.Key) Then
                    Dim rng As Object = lDoc.Bookmarks(w.Key).Range
                    rng.Text = w.Value
                    lDoc.Bookmarks.Add(w.Key, rng)
                End If
            Next
            Try
                lDoc.Fields.Update()
            Catch
            End Try
            lDoc.Save()
            lDoc.Close()
            lWord.Quit()
            Return xDokument
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Kaufvertrag_erstellen")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Nimmt die Texte, Zahlen und Datumswerte eines Objekts unter ihrem Namen auf; nPrefix ersetzt
    ''' die ersten beiden Buchstaben (Käufer 2: "ab" statt "aa").
    ''' </summary>
    Private Shared Sub Werte_sammeln(ByVal nObj As Object, ByVal nPrefix As String, ByVal nWerte As Dictionary(Of String, String))
        If nObj Is Nothing Then Exit Sub
        For Each p As PropertyInfo In nObj.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If p.GetIndexParameters.Length > 0 Then Continue For
            Dim t As Type = p.PropertyType
            If Not (t Is GetType(String) Or t Is GetType(Decimal) Or t Is GetType(Double) Or t Is GetType(Long) Or t Is GetType(Integer) Or t Is GetType(Date)) Then Continue For
            Dim name As String = If(nPrefix <> "" AndAlso p.Name.Length > 2, nPrefix & p.Name.Substring(2), p.Name)
            If nWerte.ContainsKey(name) Then Continue For
            Dim v As Object = p.GetValue(nObj, Nothing)
            Dim text As String
            If TypeOf v Is Date Then
                text = If(CDate(v) > #1/1/1900#, Format(CDate(v), gDatfmt), "")
            ElseIf TypeOf v Is Decimal Or TypeOf v Is Double Then
                text = Format(v, "#,##0.00")
            Else
                text = If(v Is Nothing, "", CStr(v))
            End If
            nWerte(name) = text
        Next
    End Sub
End Class
