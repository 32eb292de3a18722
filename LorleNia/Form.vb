' Lists the users whose login data is not empty for a chosen company and lets the operator clear
' that data, either for selected users or for every loaded user. On load it reads the main
' database type from a config file, then either opens the main connection or checks that the XML
' file exists, and fills the company combo. Changing the company opens that company's database
' through shared globals (gDB, gSQLserver, gCnn) and reloads mBENUTZERListe and the ListView. Both
' logoff buttons work on what that load produced.
Imports System.Xml
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten


Public Class Form
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the users from the latest company load; cmdLogoffAll walks it, and a failed company
    ''' connection replaces it with an empty list.
    ''' </summary>
    Public mBENUTZERListe As New BENUTZERListe

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.Form)
    End Sub

    ''' <summary>
    ''' Form-level loop counter shared by both loops; Get_BENUTZER is indexed from 1 to
    ''' Count_BENUTZER.
    ''' </summary>
    Dim xI As Long

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetMainDB falls back to "ACC" when the config cannot be read, so any value other than
        ' exactly "XML" takes the database branch.
        gMainDbType = GetMainDB()
        If gMainDbType <> "XML" Then
            Dim dbc As VELLENIA.dbConnectionM = New VELLENIA.dbConnectionM
            dbc.Connect(VELLENIA.syKonstanten.gDBM, 1)

            ' Retry connects again; Cancel returns here and skips loading the companies, so the
            ' combo and list stay empty.
            Do While gCnnM.State <> ConnectionState.Open
                If MessageBox.Show("Datenbank »PelvetorMain.mdb« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnnM.ConnectionString, "Datenbankfehler", MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning) <> DialogResult.Retry Then
                    Exit Sub
                End If
                dbc.Connect(VELLENIA.syKonstanten.gDBM, 1)
            Loop
        Else
            If Not VELLENIA.syFunktionen.FileExists(gPath & "\PelvetorMain.xml") Then
                MessageBox.Show("XML-Datei »PelvetorMain.xml« konnte nicht geöffnet werden", "Datenbankfehler", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                ' Leaving here skips LadeFirmen, so the combo stays empty; the OK/Cancel answer is
                ' not used.
                Exit Sub
            End If
        End If

        txtXXXfirma.DataSource = LadeFirmen()
        ' Preselects the company whose value is 1, the same id that the change handler uses when
        ' nothing is selected.
        txtXXXfirma.Value = 1
    End Sub

    Private Sub cmdLogoffAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogoffAll.Click
        With mBENUTZERListe
            Dim y As Long = .Count_BENUTZER()
            Dim mBENUTZER As New BENUTZER

            For xI = 1 To y
                mBENUTZER = .Get_BENUTZER(xI)

                ' An empty USRlogindata is what the load filter treats as logged off, so these
                ' users drop out of the next load.
                mBENUTZER.USRlogindata = ""
                mBENUTZER.Update_BENUTZER_login(mBENUTZER)

                mBENUTZER = New BENUTZER
            Next xI

            ' The count is read again after the loop, but the list is not reloaded, so it reports
            ' the same users just processed.
            MsgBox("Programmende wurde für " & CStr(.Count_BENUTZER) & " Benutzer" & vbCrLf & "angefordert. Bitte 2 Minuten warten")
            ListView.Items.Clear()
        End With
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Environment.Exit(0)
    End Sub

    Private Sub txtXXXfirma_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtXXXfirma.ValueChanged
        Dim mFIRMA As New FIRMA

        If txtXXXfirma.SelectedItem Is Nothing Then
            mFIRMA = mFIRMA.Read_FIRMA(1)
        Else
            mFIRMA = mFIRMA.Read_FIRMA(txtXXXfirma.SelectedItem.DataValue)
        End If

        Dim dbc As New VELLENIA.dbConnection

        ' "A" means an Access file Pelvetor.mdb inside FIRdir_db; any other value treats FIRdir_db
        ' as a database on server FIRsqlsvr.
        If mFIRMA.FIRsql = "A" Then
            gDB = mFIRMA.FIRdir_db & "\Pelvetor.mdb"
            dbc.Connect(gDB, "A")
        Else
            gDB = mFIRMA.FIRdir_db
            gSQLserver = mFIRMA.FIRsqlsvr 'SQL
            dbc.Connect(gDB, "S")
        End If

        If gCnn.State <> ConnectionState.Open Then
            MessageBox.Show("Datenbank »Pelvetor« konnte nicht geöffnet werden" & vbCrLf & vbCrLf & "ConnectionString:" & gCnn.ConnectionString, "Datenbankfehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ListView.Items.Clear()
            mBENUTZERListe = New BENUTZERListe
            Exit Sub
        End If

        ListView.Items.Clear()

        ' Three slots, but only the user name and login data columns are filled.
        Dim x(2) As String

        gSQLwhere = "WHERE USRlogindata <> '' ORDER BY USRbenutzer"
        mBENUTZERListe.Load_BENUTZER_Liste(gSQLlimit, gSQLwhere)

        With mBENUTZERListe
            Dim y As Long = .Count_BENUTZER()
            Dim lvItem As ListViewItem
            Dim mBENUTZER As New BENUTZER

            For xI = 1 To y
                mBENUTZER = .Get_BENUTZER(xI)
                x(0) = mBENUTZER.USRbenutzer
                x(1) = mBENUTZER.USRlogindata

                lvItem = New ListViewItem(x)
                ' The Tag keeps the user name so cmd_FREE can read the user again.
                lvItem.Tag = mBENUTZER.USRbenutzer
                ListView.Items.Add(lvItem)
                mBENUTZER = New BENUTZER
            Next xI
        End With
    End Sub

    Private Sub cmd_FREE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_FREE.Click
        For Each lvItem As ListViewItem In ListView.SelectedItems
            rC = CStr(MsgBox("Benutzer » " & lvItem.Tag.ToString & " « abmelden?", MsgBoxStyle.YesNo, "Abmelden bestätigen"))

            If rC = vbYes Then
                Dim mBENUTZER As New BENUTZER
                ' If no user is found, nothing is updated, but the row is still removed below.
                mBENUTZER = mBENUTZER.Read_BENUTZER(lvItem.Tag.ToString, False)

                If mBENUTZER IsNot Nothing Then
                    mBENUTZER.USRlogindata = ""
                    mBENUTZER.Update_BENUTZER_login(mBENUTZER)
                End If

                lvItem.Remove()
            End If
        Next
    End Sub

    Private Function GetMainDB() As String
        Try
            Dim objXML As New XmlDocument

            Try
                objXML.Load(Application.StartupPath & "\pelvetor.conf")
                ' Expects a CONFIG root with a MainDB child; a missing element throws inside the
                ' inner Try and also yields "ACC".
                Return objXML.Item("CONFIG").Item("MainDB").InnerText
            Catch ex As Exception
                Return "ACC"
            End Try
        Catch ex As Exception
            Return "ACC"
        End Try
    End Function
End Class
