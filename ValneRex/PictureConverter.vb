' Converts between .NET colors, fonts, images, icons and cursors and their OLE counterparts
' (OLE_COLOR values and COM font and picture objects). It does this by inheriting AxHost, which
' gives it access to AxHost's protected shared conversion helpers. Every conversion function is
' shared, so callers never create an instance; the constructor exists only to satisfy AxHost. Each
' converter runs under On Error Resume Next, so a failed conversion gives the result type's
' default instead of raising, and a Nothing input returns Nothing straight away.
Option Explicit On
Option Compare Text


Public Class PictureConverter
	Inherits System.Windows.Forms.AxHost
	''**********************************************************************************************************************
	''* Project:			Pelvetor Add-In
	''* Class:			PictureConverter
	''* Description:		Provides conversion routines that are wrapped from the 
	''*					AxHost class.
	''* Date:				10.17.2008
	''***********************************************************************************************************************

	''-----------------------------------------------------------------------------''
	''- Public Enumerations -------------------------------------------------------''
	''-----------------------------------------------------------------------------''
	Public Enum ReturnTypes
		''' <summary>
		''' ReturnTypes chooses which .NET type ConvertFrom_StdPicture produces, and each value
		''' accepts only certain picture types.
		''' </summary>
		rt_Image
		rt_Bitmap
		rt_Icon
		rt_Cursor
		rt_Metafile
	End Enum
	Public Enum PictureTypeConstants 'Added 2.2.2021
		''' <summary>
		''' Values 0 through 4 follow the OLE picture type numbering (none, bitmap, metafile, icon,
		''' enhanced metafile) reported by a picture object's Type property, so their order must not
		''' change.
		''' </summary>
		vbPicTypeNone
		vbPicTypeBitmap
		vbPicTypeMetafile
		vbPicTypeIcon
		vbPicTypeEMetafile
	End Enum

	Private Declare Function DeleteObject Lib "gdi32" (ByVal hObject As System.IntPtr) As Boolean

	''''' When subclassing AxHost, a default constructor that calls the base constructor with the AxHost control's Class ID must be implemented.
	Sub New()
		MyBase.New("59EE46BA-677D-4D20-BF10-8D8067CB8B33")

	End Sub ''New
#Region "Framework code"
	Public Shared Function ConvertFrom_OleColor(ByVal intColor As UInteger) As System.Drawing.Color
		On Error Resume Next

		' If the conversion throws, Resume Next skips past the Return and the function ends
		' returning Color's default value.
		Return GetColorFromOleColor(intColor)

		Err.Clear()

	End Function ''ConvertFrom_OleColor


	''This runs
	Public Shared Function ConvertTo_OleColor(ByVal objColor As System.Drawing.Color) As UInteger
		On Error Resume Next

		Return GetOleColorFromColor(objColor)

		Err.Clear()

	End Function ''ConvertTo_OleColor

	''''These Run
	Public Shared Function ConvertTo_StdFont(ByRef objFont As System.Drawing.Font) As Object
		On Error Resume Next

		If objFont Is Nothing Then Return Nothing

		Return GetIFontFromFont(objFont)

		Err.Clear()

	End Function ''ConvertTo_StdFont


	''''This runs
	Public Shared Function ConvertFrom_StdFont(ByRef objIFont As Object) As System.Drawing.Font
		On Error Resume Next

		If objIFont Is Nothing Then Return Nothing

		Return GetFontFromIFont(objIFont)

		Err.Clear()

	End Function ''ConvertFrom_StdFont


	''''This runs
	Public Shared Function ConvertTo_StdPicture(ByRef objIcon As System.Drawing.Icon) As Object
		On Error Resume Next

		If objIcon Is Nothing Then Return Nothing

		' The icon's handle is wrapped in a Cursor so the cursor conversion path can build the
		' picture object.
		Dim objCursor As New System.Windows.Forms.Cursor(objIcon.Handle)

		Return GetIPictureFromCursor(objCursor)

		Err.Clear()

	End Function ''ConvertTo_StdPicture


	'''''This runs
	Public Shared Function ConvertTo_StdPicture(ByRef objCursor As System.Windows.Forms.Cursor) As Object
		On Error Resume Next

		If objCursor Is Nothing Then Return Nothing

		Return GetIPictureFromCursor(objCursor)

		Err.Clear()

	End Function ''ConvertTo_StdPicture


	'''''This Runs
	Public Shared Function ConvertTo_StdPicture(ByRef objBitmap As System.Drawing.Bitmap) As Object
		On Error Resume Next

		If objBitmap Is Nothing Then Return Nothing

		' GetHbitmap creates a new GDI bitmap and FromHbitmap copies it into a managed Image,
		' after which DeleteObject frees the GDI handle so it does not leak.
		Dim hBitmap As System.IntPtr = objBitmap.GetHbitmap
		Dim objImage As System.Drawing.Image = System.Drawing.Image.FromHbitmap(hBitmap)
		DeleteObject(hBitmap)

		Return GetIPictureFromPicture(objImage)

		Err.Clear()

	End Function ''ConvertTo_StdPicture


	'''''This runs
	Public Shared Function ConvertTo_StdPicture(ByRef objImage As System.Drawing.Image) As Object
		On Error Resume Next

		If objImage Is Nothing Then Return Nothing

		Return GetIPictureFromPicture(objImage)

		Err.Clear()

	End Function ''ConvertTo_StdPicture




	''' <summary>
	''' Returns Nothing when the input is Nothing, when ReturnType does not fit the picture's Type,
	''' or when a step fails. Example: an icon picture (Type 3) requested as rt_Bitmap matches no
	''' Case and returns Nothing, while rt_Icon or rt_Cursor wraps its handle.
	''' </summary>
	Public Shared Function ConvertFrom_StdPicture(ByRef objIPicture As Object, Optional ByVal ReturnType As ReturnTypes = ReturnTypes.rt_Image) As Object
		On Error Resume Next

		Dim objPicture As Object = Nothing

		If objIPicture Is Nothing Then Return objPicture

		Select Case ReturnType
			Case ReturnTypes.rt_Image
				' Type is read late-bound from the COM object.
				Select Case objIPicture.Type
					' An empty picture has nothing to convert, so objPicture stays Nothing.
					Case PictureTypeConstants.vbPicTypeNone
					Case Else
						objPicture = GetPictureFromIPicture(objIPicture)
				End Select
			Case ReturnTypes.rt_Bitmap
				Select Case objIPicture.Type
					Case PictureTypeConstants.vbPicTypeBitmap
						objPicture = GetPictureFromIPicture(objIPicture)
				End Select
			Case ReturnTypes.rt_Icon
				Select Case objIPicture.Type
					Case PictureTypeConstants.vbPicTypeIcon
						objPicture = System.Drawing.Icon.FromHandle(New System.IntPtr(CInt(objIPicture.Handle)))
				End Select
			Case ReturnTypes.rt_Cursor
				Select Case objIPicture.Type
					Case PictureTypeConstants.vbPicTypeIcon
						' Cursors are built from icon-type pictures, since the picture type
						' numbering has no separate cursor value.
						objPicture = New System.Windows.Forms.Cursor(New System.IntPtr(CInt(objIPicture.Handle)))
				End Select
			Case ReturnTypes.rt_Metafile
				Select Case objIPicture.Type
					Case PictureTypeConstants.vbPicTypeMetafile, PictureTypeConstants.vbPicTypeEMetafile
						' Both plain and enhanced metafiles become a Metafile; True tells the
						' Metafile to delete the handle when it is disposed.
						objPicture = New System.Drawing.Imaging.Metafile(New System.IntPtr(CInt(objIPicture.Handle)), True)
				End Select
		End Select

		' Resets the Err object left by a failed branch before the result is returned.
		Err.Clear()

		Return objPicture

	End Function ''ConvertFrom_StdPicture
#End Region

End Class ''PictureConverter
