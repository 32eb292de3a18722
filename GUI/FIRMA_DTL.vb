Imports VELLENIA.syKonstanten

''' <summary>
''' Stammdaten eines Mandanten (Tabelle FIRMA in PelvetorMain): Name, Anschrift, UID, Datenbank
''' ("A" Access-Ordner FIRdir_db, "S" SQL-Server FIRsqlsvr) und die Ordner der Vorlagen und der
''' Ablage. Ohne Satz (FIRMA_Args mit Nothing) wird ein neuer Mandant mit der nächsten Nummer angelegt.
''' </summary>
Public Class FIRMA_DTL
    Inherits System.Windows.Forms.UserControl

    ' Feld, Beschriftung
    Private Shared ReadOnly Felder(,) As String = {{"FIRname1", "Name"}, {"FIRname2", "Name 2"}, {"FIRland", "Land"}, {"FIRplz", "PLZ"},
        {"FIRort", "Ort"}, {"FIRuidnr", "UID-Nummer"}, {"FIRsql", "Datenbank (A/S)"}, {"FIRsqlsvr", "SQL-Server"},
        {"FIRdir_db", "Datenbankordner"}, {"FIRdir_dokvl", "Vorlagenordner"}, {"FIRdir_dokabl", "Ablageordner"}}

    ''' <summary>
    ''' This is the record being edited. It stays Nothing while a new Mandant is being created.
    ''' </summary>
    Private mRec As GBO.FIRMA
    Private gSec As String
    ''' <summary>
    ''' Maps each column name from Felder to its editor. The keys drive both loading by reflection
    ''' and the SQL column lists, so every Felder name must match a GBO.FIRMA property and a FIRMA
    ''' column.
    ''' </summary>
    Private ReadOnly mText As New Dictionary(Of String, Infragistics.Win.UltraWinEditors.UltraTextEditor)
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel With {.Location = New Point(8, 8), .Size = New Size(440, 20), .Name = "lblHeader"}
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox With {.Dock = DockStyle.Bottom, .Size = New Size(460, 44), .Name = "grpBottom"}
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton With {.Location = New Point(248, 10), .Size = New Size(96, 26), .Text = "OK", .Name = "cmdOK"}
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton With {.Location = New Point(352, 10), .Size = New Size(96, 26), .Text = "Abbrechen", .Name = "cmdExit"}
        Me.SuspendLayout()
        Me.Controls.Add(Me.lblHeader)
        For i As Integer = 0 To Felder.GetLength(0) - 1
            Dim lbl As New Infragistics.Win.Misc.UltraLabel With {.Location = New Point(8, 40 + i * 26), .Size = New Size(130, 20), .Text = Felder(i, 1)}
            Dim txt As New Infragistics.Win.UltraWinEditors.UltraTextEditor With {.Location = New Point(142, 38 + i * 26), .Size = New Size(306, 21), .Name = "txt" & Felder(i, 0)}
            mText(Felder(i, 0)) = txt
            Me.Controls.Add(lbl)
            Me.Controls.Add(txt)
        Next
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.grpBottom)
        Me.BackColor = Color.White
        Me.Font = New Font("Verdana", 8.25!)
        Me.Name = "FIRMA_DTL"
        Me.Size = New Size(460, 40 + Felder.GetLength(0) * 26 + 56)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The host calls this with a FIRMA_Args before the user can click OK, because it sets Tag and
    ''' mRec.
    ''' </summary>
    Public Sub FIRMA_DTL_show(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Only security level "2" keeps OK visible. Any other level can view the data but not
            ' save it.
            gSec = GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung")
            mRec = CType(e, FIRMA_Args).FIRMA_Get()
            If mRec Is Nothing Then
                Me.Tag = "NEU"
                lblHeader.Text = "Neuer Mandant"
                ' A new Mandant defaults to Access.
                mText("FIRsql").Text = "A"
            Else
                Me.Tag = "UPD"
                lblHeader.Text = "Mandant » " & mRec.FIRRid & " «"
                For Each f In mText
                    ' Each editor is filled from the property with the same name as its key. A key
                    ' without a matching property throws, and the method ends in the error box.
                    f.Value.Text = Convert.ToString(GetType(GBO.FIRMA).GetProperty(f.Key).GetValue(mRec, Nothing))
                Next
            End If
            If gSec <> "2" Then cmdOK.Visible = False
            grpBottom.Appearance = gAppBottom
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Fehler in FIRMA_DTL_show", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' Validation stops at the first failure, so only one message is shown at a time.
        If Trim(mText("FIRname1").Text) = "" Then
            MsgBox("- Name fehlt", MsgBoxStyle.OkOnly, "Mandant")
            Exit Sub
        End If
        ' Case and blanks are ignored, so " s " passes here and is stored as "S".
        If UCase(Trim(mText("FIRsql").Text)) <> "A" And UCase(Trim(mText("FIRsql").Text)) <> "S" Then
            MsgBox("- Datenbank muss A (Access) oder S (SQL-Server) sein", MsgBoxStyle.OkOnly, "Mandant")
            Exit Sub
        End If
        Try
            Dim id As Long
            Dim sql As String
            If Me.Tag = "NEU" Then
                ' The new number is MAX+1. For example, existing 1, 2 and 5 give 6, and an empty
                ' table gives 1.
                Using c As New OleDb.OleDbCommand("SELECT MAX(FIRRid) FROM FIRMA", gCnnM)
                    Dim o As Object = c.ExecuteScalar()
                    id = If(o Is Nothing OrElse IsDBNull(o), 0, CLng(o)) + 1
                End Using
                ' OleDb parameters are positional. The ? markers must therefore follow the order
                ' of the Add calls below: the fields, then user, time and id.
                sql = "INSERT INTO FIRMA (" & String.Join(", ", mText.Keys) & ", FIRaeuser, FIRaeda, FIRRid) VALUES (" & String.Join(", ", mText.Keys.Select(Function(k) "?")) & ", ?, ?, ?)"
            Else
                id = mRec.FIRRid
                ' FIRRid comes last as the WHERE parameter, so the same Add order serves both the
                ' insert and the update.
                sql = "UPDATE FIRMA SET " & String.Join(", ", mText.Keys.Select(Function(k) k & " = ?")) & ", FIRaeuser = ?, FIRaeda = ? WHERE FIRRid = ?"
            End If
            Using cmd As New OleDb.OleDbCommand(sql, gCnnM)
                For Each f In mText
                    cmd.Parameters.AddWithValue("?", If(f.Key = "FIRsql", UCase(Trim(f.Value.Text)), f.Value.Text))
                Next
                cmd.Parameters.AddWithValue("?", gWinUser)
                cmd.Parameters.AddWithValue("?", Now)
                cmd.Parameters.AddWithValue("?", id)
                cmd.ExecuteNonQuery()
            End Using
            ' gCmdRC reports the outcome to the host. Disposing the parent closes the host, so
            ' nothing after this may touch the controls.
            gCmdRC = "ok"
            Me.Parent.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Fehler beim Speichern des Mandanten", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the host without saving anything.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub
End Class
