Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes

''' <summary>
''' Liest, was aus Outlook gezogen wird (Mails, Anhänge): "FileGroupDescriptor(W)" liefert die
''' Dateinamen, "FileContents" je Datei einen MemoryStream (in derselben Reihenfolge); andere
''' Formate reicht es an das gezogene Datenobjekt weiter.
''' </summary>
Public Class OutlookDataObject

    ''' <summary>
    ''' The dragged data object; every format is read through it.
    ''' </summary>
    Private ReadOnly mData As System.Windows.Forms.IDataObject

    Public Sub New(ByVal nData As System.Windows.Forms.IDataObject)
        mData = nData
    End Sub

    Public Function GetData(ByVal nFormat As String) As Object
        Select Case nFormat
            Case "FileGroupDescriptor", "FileGroupDescriptorW"
                Return Dateinamen(nFormat)
            Case "FileContents"
                ' The count of names from the Unicode descriptor, or from the ANSI one if absent,
                ' decides how many contents are fetched.
                Dim n As Integer = Dateinamen(If(mData.GetDataPresent("FileGroupDescriptorW"), "FileGroupDescriptorW", "FileGroupDescriptor")).Length
                ' The array has at least one slot, so with no names one content is still read: n =
                ' 0 gives index 0 only, n = 3 gives 0 to 2.
                Dim inhalte(Math.Max(n, 1) - 1) As MemoryStream
                For i As Integer = 0 To inhalte.Length - 1
                    inhalte(i) = Inhalt(i)
                Next
                Return inhalte
        End Select
        Return mData.GetData(nFormat)
    End Function

    ''' <summary>
    ''' FILEGROUPDESCRIPTOR: Anzahl (4 Bytes), dann je Datei 72 Bytes Angaben und der Name
    ''' (260 Zeichen, ANSI oder bei "W" Unicode).
    ''' </summary>
    Private Function Dateinamen(ByVal nFormat As String) As String()
        ' A missing format or one not delivered as a MemoryStream yields no names.
        Dim ms As MemoryStream = TryCast(mData.GetData(nFormat), MemoryStream)
        If ms Is Nothing Then Return New String() {}
        Dim b() As Byte = ms.ToArray()
        If b.Length < 4 Then Return New String() {}
        Dim unicode As Boolean = nFormat.EndsWith("W")
        ' Each record is 72 bytes plus 260 characters, so a Unicode record is 592 bytes and its
        ' second name starts at 4 + 592 + 72 = 668.
        Dim größe As Integer = If(unicode, 72 + 520, 72 + 260)
        Dim anzahl As Integer = BitConverter.ToInt32(b, 0)
        Dim namen As New List(Of String)
        ' The count comes from the first four bytes; a count of zero or less runs no pass.
        For i As Integer = 0 To anzahl - 1
            Dim start As Integer = 4 + i * größe + 72
            ' A record whose name would run past the data ends the loop, so short data gives fewer
            ' names than the count.
            If start + größe - 72 > b.Length Then Exit For
            Dim name As String = If(unicode, System.Text.Encoding.Unicode.GetString(b, start, 520), System.Text.Encoding.Default.GetString(b, start, 260))
            ' The name ends at its first NUL character.
            namen.Add(name.Split(ChrW(0))(0))
        Next
        Return namen.ToArray()
    End Function

    ''' <summary>
    ''' Der Inhalt der Datei nIndex; nur über die COM-Schnittstelle des Datenobjekts lässt sich eine
    ''' andere als die erste Datei erfragen.
    ''' </summary>
    Private Function Inhalt(ByVal nIndex As Integer) As MemoryStream
        Dim com As ComTypes.IDataObject = TryCast(mData, ComTypes.IDataObject)
        If com IsNot Nothing Then
            Try
                ' The request asks for the FileContents item at nIndex and accepts a stream or a
                ' global memory block.
                Dim fmt As New FORMATETC With {.cfFormat = CShort(System.Windows.Forms.DataFormats.GetFormat("FileContents").Id), .dwAspect = DVASPECT.DVASPECT_CONTENT,
                                               .lindex = nIndex, .ptd = IntPtr.Zero, .tymed = TYMED.TYMED_ISTREAM Or TYMED.TYMED_HGLOBAL}
                Dim medium As STGMEDIUM
                ' A failing call throws and lands in the Catch, which falls back to the plain
                ' read.
                com.GetData(fmt, medium)
                Try
                    If medium.tymed = TYMED.TYMED_HGLOBAL Then
                        Dim größe As Integer = CInt(GlobalSize(medium.unionmember))
                        Dim b(größe - 1) As Byte
                        ' The whole block is copied while it is locked, then unlocked.
                        Marshal.Copy(GlobalLock(medium.unionmember), b, 0, größe)
                        GlobalUnlock(medium.unionmember)
                        Return New MemoryStream(b)
                    ElseIf medium.tymed = TYMED.TYMED_ISTREAM Then
                        Dim strm As IStream = CType(Marshal.GetObjectForIUnknown(medium.unionmember), IStream)
                        Dim stat As ComTypes.STATSTG
                        strm.Stat(stat, 0)
                        ' The buffer size comes from the stream's reported size.
                        Dim b(CInt(stat.cbSize) - 1) As Byte
                        strm.Read(b, b.Length, IntPtr.Zero)
                        Return New MemoryStream(b)
                    End If
                Finally
                    ' The medium is released on every path out of the inner Try, after its bytes
                    ' have been copied.
                    ReleaseStgMedium(medium)
                End Try
            Catch ex As Exception
                ' Kein COM-Datenobjekt mit mehreren Inhalten: der erste Inhalt unten gilt.
            End Try
        End If
        ' This read returns the first file only; with nothing there an empty stream is returned.
        Dim ms As MemoryStream = TryCast(mData.GetData("FileContents"), MemoryStream)
        Return If(ms, New MemoryStream())
    End Function

    <DllImport("kernel32.dll")> Private Shared Function GlobalLock(ByVal hMem As IntPtr) As IntPtr
    End Function
    <DllImport("kernel32.dll")> Private Shared Function GlobalUnlock(ByVal hMem As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll")> Private Shared Function GlobalSize(ByVal hMem As IntPtr) As UIntPtr
    End Function
    <DllImport("ole32.dll")> Private Shared Sub ReleaseStgMedium(ByRef pmedium As STGMEDIUM)
    End Sub
End Class
