Imports System.Diagnostics
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Text

Public Class Form2
    #Region "Way too many API's"
    <DllImport("user32.dll")>
    Private Shared Function GetDesktopWindow() As IntPtr

    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetForegroundWindow() As IntPtr
    End Function


    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindowText(ByVal hWnd As IntPtr, ByVal text As StringBuilder, ByVal count As Integer) As Integer
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function GetWindowTextLength(ByVal hWnd As IntPtr) As Integer
    End Function


    Public Class ThreadCPUusageWatcher

        Private threadID As Integer
        Private WatcherRunning As Boolean = False
        Private th1 As Threading.Thread
        Private Percentage As Long

        Public Sub New()
            threadID = GetCurrentNativeThreadID()
        End Sub

        Public Sub New(ByVal NativeThreadID As Integer)
            threadID = NativeThreadID
        End Sub

        Private Function GetCurrentNativeThreadID() As Integer
            Return AppDomain.GetCurrentThreadId()
        End Function

        Public Property NativeThreadID() As Integer
            Get
                Return threadID
            End Get
            Set(ByVal value As Integer)
                threadID = value
            End Set
        End Property

        Public ReadOnly Property IsRunning() As Boolean
            Get
                Return WatcherRunning
            End Get
        End Property


        Public ReadOnly Property CPUusage() As Long
            Get
                Return Percentage
            End Get
        End Property

        Public Sub StopWatcher()
            WatcherRunning = False
        End Sub

        Public Sub Start()
            th1 = New System.Threading.Thread(AddressOf StartWatcher)
            th1.Start()
        End Sub

        Private Sub StartWatcher()
            Dim threadIndex As Integer = -1
            Dim prevTime As Double
            Dim curTime As Double
            Dim threadcoll As Diagnostics.ProcessThreadCollection = _
                Process.GetCurrentProcess.Threads

            For i As Integer = 0 To threadcoll.Count - 1

                If threadcoll.Item(i).Id = threadID Then
                    threadIndex = i
                End If

            Next

            If threadIndex = -1 Then
                MsgBox("Thread could not be found.")
            Else

                WatcherRunning = True

                Try

                    While WatcherRunning = True
                        prevTime = threadcoll.Item(threadIndex).TotalProcessorTime.TotalMilliseconds
                        Thread.Sleep(500)
                        curTime = threadcoll.Item(threadIndex).TotalProcessorTime.TotalMilliseconds

                        If curTime > prevTime Or curTime = prevTime Then
                            Percentage = CType(curTime - prevTime, Long)
                            Percentage = CType(Percentage / 5, Long)

                            If Percentage > 100 Then
                                Percentage = 100
                            End If
                        End If
                    End While
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                WatcherRunning = False
            End If
        End Sub

    End Class
#End Region

    Dim Bmp1 As Bitmap
    Dim Bmp2 As Bitmap
    Private ResourceBitmaps As New Dictionary(Of String, Bitmap)
    Dim _startSample As System.Diagnostics.CounterSample
    Dim _cnt As System.Diagnostics.PerformanceCounter

    Public Sub ResetCounter()
        _startSample = _cnt.NextSample()
    End Sub

    Private WindowTitle As String

    Private Shared Function GetCurrentProcessInstanceName() As String
        Return GetProcessInstanceName(Process.GetCurrentProcess().Id)
    End Function
    Private Function GetCaptionOfActiveWindow() As String
        Dim strTitle As String = String.Empty
        Dim handle As IntPtr = GetForegroundWindow()
        ' Obtain the length of the text   
        Dim intLength As Integer = GetWindowTextLength(handle) + 1
        Dim stringBuilder As New StringBuilder(intLength)
        If GetWindowText(handle, stringBuilder, intLength) > 0 Then
            strTitle = stringBuilder.ToString()

        End If
        Return strTitle
    End Function


    'Timers
    Private Sub Form2_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        Dim myProcess As String = GetCurrentProcessInstanceName()
        _cnt = New PerformanceCounter("Process", "% Processor Time", myProcess, True)
        ResetCounter()
    End Sub


    'RAM USAGE

    Private Sub GetRammy()
        Dim pc As Process =
      System.Diagnostics.Process.GetCurrentProcess()
        Dim working As String = "⚙️ Mem Usage " & pc.WorkingSet / 1024 & " K"
        Dim paged As String = "🔋  Paged Memory " & pc.PagedMemorySize / 1024 & " K"
        Label7.Text = paged
        Label6.Text = working

    End Sub

    Private Shared Function GetProcessInstanceName(ByVal pid As Integer) As String
        Dim cat As New PerformanceCounterCategory("Process")

        Dim instances() As String = cat.GetInstanceNames()
        For Each instance As String In instances
            Try

                Using cntr As New PerformanceCounter("Process", _
                                                     "ID Process", _
                                                     instance, _
                                                     True)
                    If CInt(cntr.RawValue) = pid OrElse instance.StartsWith(pid & "/") Then
                        Return instance
                    End If
                End Using
            Catch
            End Try

        Next

        Throw New Exception()
    End Function

    Public Sub ScreenCopy()
        Dim capturer As New ScreenCapturer

        ' The capture shown until now is disposed once replaced.
        Using shown = PictureBox1.Image
            PictureBox1.Image = capturer.Capture(True)
        End Using
    End Sub
    Public Sub ScreenCopy2()
        PictureBox2.BackgroundImage = PictureBox1.Image
    End Sub


    Private Sub Dabottom()
        'Set the index of the last item in the list as the selected item.
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1
        'Set the index of the selected item to -1 to leave no item selected. 
        ListBox1.SelectedIndex = -1

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        WindowTitle = GetCaptionOfActiveWindow()
        If WindowTitle = "Overwatch" Then
            Label3.Hide()
            ScreenCopy()

            Label1.Text = "Pixel 1 : " & GetColor(PictureBox1, 60, 60).ToString
            Label2.Text = "Pixel 2 : " & GetColor2(PictureBox1, 131, 155).ToString
            Label9.Text = "Pixel 3 : " & GetColor3(PictureBox1, 80, 40).ToString

            ListBox1.Items.Add(("Pixel 1 = " & GetColor(PictureBox1, 60, 60).ToString & " at " & Now.ToString("HH:mm:ss.ff")))
            ListBox1.Items.Add(("Pixel 2 = " & GetColor2(PictureBox1, 131, 155).ToString & " at " & Now.ToString("HH:mm:ss.ff")))
            ListBox1.Items.Add(("Pixel 3 = " & GetColor3(PictureBox1, 80, 40).ToString & " at " & Now.ToString("HH:mm:ss.ff")))
            Dabottom()
            ScreenCopy2()

        Else
            Label3.Show()

        End If

    End Sub

    Public Function ColorIntensity() As String
        Dim bounds As New Rectangle(0, 0, 1, 1)

        Using bmp As New Bitmap(bounds.Width, bounds.Height, _
                              System.Drawing.Imaging.PixelFormat.Format32bppArgb)

            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(Cursor.Position, Point.Empty, bounds.Size)
            End Using

            Return bmp.GetPixel(0, 0).GetHashCode.ToString
        End Using

    End Function


    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove

    End Sub

    Private Sub PictureBox2_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove

    End Sub

    Private Function GetColor(pic As PictureBox, X As Integer, Y As Integer) As Color
        If pic Is Nothing Then
            Return Nothing
        End If

        Using bm As New Bitmap(pic.ClientSize.Width, pic.ClientSize.Height)

            Dim bounds As New Rectangle(0, 0, bm.Width, bm.Height)

            Using g As Graphics = Graphics.FromImage(bm)
                g.DrawImage(pic.Image, bounds, bounds, GraphicsUnit.Pixel)
            End Using

            Return bm.GetPixel(X, Y)
        End Using
    End Function

    Private Sub PictureBox2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        Using pen As New Pen(Color.Red)
            e.Graphics.DrawRectangle(pen, 58, 59, 3, 3)
        End Using

        Using pen As New Pen(Color.Blue)
            e.Graphics.DrawRectangle(pen, 129, 154, 3, 3)
        End Using

        Using pen As New Pen(Color.Cyan)
            e.Graphics.DrawRectangle(pen, 470, 29, 3, 3)
        End Using
    End Sub


    Private Sub Timer2_Tick(sender As System.Object, e As EventArgs) Handles Timer2.Tick
        GetRammy()
        Try
            Label5.Text = "🖥️ CPU Usage " & Truncate(_cnt.NextValue.ToString, 3) & "%"
        Catch
        End Try
    End Sub

    Public Function Truncate(value As String, length As Integer) As String
        If length > value.Length Then
            Return value
        Else
            Return value.Substring(0, length)
        End If
    End Function


    Private Function GetColor3(pic As PictureBox, X As Integer, Y As Integer) As Color
        If pic Is Nothing Then
            Return Nothing
        End If

        Using bm As New Bitmap(pic.ClientSize.Width, pic.ClientSize.Height)

            Dim bounds As New Rectangle(0, 0, bm.Width, bm.Height)

            Using g As Graphics = Graphics.FromImage(bm)
                g.DrawImage(pic.Image, bounds, bounds, GraphicsUnit.Pixel)
            End Using

            Return bm.GetPixel(X, Y)
        End Using
    End Function

    Private Function GetColor2(pic As PictureBox, X As Integer, Y As Integer) As Color
        If pic Is Nothing Then
            Return Nothing
        End If

        Using bm As New Bitmap(pic.ClientSize.Width, pic.ClientSize.Height)

            Dim bounds As New Rectangle(0, 0, bm.Width, bm.Height)

            Using g As Graphics = Graphics.FromImage(bm)
                g.DrawImage(pic.Image, bounds, bounds, GraphicsUnit.Pixel)
            End Using

            Return bm.GetPixel(X, Y)
        End Using
    End Function

#Region "Lol"

    Public Function FindImage(ImageString As String) As Boolean
        Using MyBitmap As New Bitmap(620, 334), MyGraphics As Graphics = Graphics.FromImage(MyBitmap)
            Dim dc As IntPtr = MyGraphics.GetHdc
            MyGraphics.ReleaseHdc()
            MyGraphics.CopyFromScreen(Point.Empty, Point.Empty, MyBitmap.Size)
            Dim Background As Bitmap = PictureBox1.Image
            MyBitmap.Save("Print.bmp")

            Dim X As Integer = 0
            Dim Y As Integer

            For X = 0 To (MyBitmap.Width - 1)
                For Y = 0 To (MyBitmap.Height - 1) Step 1

                    'locates probable matching pixels
                    If ((MyBitmap.GetPixel(X, Y)) = (Background.GetPixel(0, 0))) Then
                        'checks if area matches image

                        If Compare(X, Y, MyBitmap, Background) Then Return True
                    End If
                Next
            Next
        End Using
    End Function

    Public Function Compare(X As Long, Y As Long, screenshot As Bitmap, background As Bitmap) As Boolean
        Dim bX As Long
        Dim bY As Long
        Dim iX As Long = X
        Dim iY As Long = Y
        Dim bPixelMismatch As Boolean
        Dim bTotalMatch As Boolean
        Dim bPix As Boolean

        For iY = Y To (Y + background.Height - 1)
            For iX = X To (X + background.Width - 2)

                If (bX >= (background.Width - 1)) Then
                    bX = 0
                    bY = bY + 1

                ElseIf bY >= (background.Height - 1) Then
                    bTotalMatch = True
                    bPixelMismatch = True

                    Exit For
                End If
                '\\compares each pixel
                On Error Resume Next
                Dim OverPixel As Color
                Dim BackPixel As Color

                OverPixel = screenshot.GetPixel(iX, iY)
                BackPixel = background.GetPixel(bX, bY)
                bX = bX + 1
                bPix = Err.Number = 0 And OverPixel.R = BackPixel.R And OverPixel.G = BackPixel.G And OverPixel.B = BackPixel.B

                If bPix = False Then
                    bPixelMismatch = True

                    Exit For
                End If
            Next
            If bPixelMismatch Then Exit For
        Next
        bPix = False

        If bTotalMatch Then ListBox1.Items.Add("LMFAPOOO")
        Return bTotalMatch
    End Function
#End Region

    Private Sub PictureBox2_Click(sender As System.Object, e As EventArgs) Handles PictureBox2.Click
        ListBox1.Items.Add("Clicked " & ColorIntensity())
        Dabottom()

    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.Click
        Me.ListBox1.Items.Add(String.Format("Clicked X: {0}, Y: {1}", e.X \ 8 + 1, e.Y \ 8 + 1))
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As EventArgs) Handles Button1.Click
        Using g = Graphics.FromHwnd(GetDesktopWindow)
            g.DrawImage(ResourceBitmaps.Values(47), 100, 100)
        End Using
        CountIt = 0
        Timerlol.Start()
    End Sub


    Private CountIt As Integer = 0

End Class
