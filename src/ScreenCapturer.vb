Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Friend Class ScreenCapturer

	''' <summary>
	''' Field order must match the Win32 RECT for marshalling.
	''' </summary>
	<StructLayout(LayoutKind.Sequential)>
	Private Structure Rect
		Public Left As Integer
		Public Top As Integer
		Public Right As Integer
		Public Bottom As Integer
	End Structure

	<DllImport("user32.dll")>
	Private Shared Function GetForegroundWindow() As IntPtr
	End Function

	<DllImport("user32.dll")>
	Private Shared Function GetWindowRect(ByVal hWnd As IntPtr, ByRef lpRect As Rect) As IntPtr
	End Function

	Public Property CursorPosition As Point

	Public Function Capture(Optional ByVal activeWindowOnly As Boolean = True) As Bitmap
		'get the rectangle to capture
		Dim screenRect As Rectangle

		If Not activeWindowOnly Then
			' Point (0,0) lies on the primary screen.
			screenRect = Screen.GetBounds(Point.Empty)
			CursorPosition = Cursor.Position
		Else
			Dim handle As IntPtr = GetForegroundWindow()
			Dim lpr As Rect = New Rect()
			GetWindowRect(handle, lpr)
			screenRect = New Rectangle(lpr.Left, lpr.Top, lpr.Right - lpr.Left, lpr.Bottom - lpr.Top)
			' No window in front (GetWindowRect leaves lpr at zero): the whole primary screen, as above.
			If screenRect.IsEmpty Then screenRect = Screen.GetBounds(Point.Empty)
			' Pointer offset from the window's top-left corner. It is negative when the pointer
			' lies left of or above the window. Example: window at (100,50), pointer at (130,70)
			' gives (30,20).
			CursorPosition = New Point(Cursor.Position.X - lpr.Left, Cursor.Position.Y - lpr.Top)
		End If

		'create a bitmap
		Dim bmp As New Bitmap(screenRect.Width, screenRect.Height)

		'create a graphics (so that we can copy the rectangle to the bitmap)
		Try
			Using g As Graphics = Graphics.FromImage(bmp)

				'copy the rectangle
				g.CopyFromScreen(New Point(screenRect.Left, screenRect.Top), Point.Empty, screenRect.Size)
			End Using
		Catch
			bmp.Dispose()
			Throw
		End Try

		'return the bitmap
		Return bmp
	End Function
End Class
