<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form2Tests

    ' Pumps the message loop, so that the form's own timers tick, until done or the time is up.
    Private Shared Sub PumpUntil(done As Func(Of Boolean), milliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The test's own window, below Form2, in one colour but for the three given pixels.
    Private Shared Function ShowWindow(title As String, back As Color, pixels As Dictionary(Of Point, Color)) As Form
        Dim picture As New Bitmap(300, 250)
        Using g = Graphics.FromImage(picture)
            g.Clear(back)
        End Using
        For Each pixel In pixels
            picture.SetPixel(pixel.Key.X, pixel.Key.Y, pixel.Value)
        Next
        Dim window As New Form With {.Text = title, .FormBorderStyle = FormBorderStyle.None,
            .StartPosition = FormStartPosition.Manual, .Bounds = New Rectangle(100, 600, 300, 250),
            .BackgroundImage = picture}
        window.Show()
        Cursor.Position = New Point(250, 725)
        PumpUntil(Function() False, 300)
        Return window
    End Function

    <Fact>
    Public Sub StartOpensForm2WithItsParts()
        Using form As New Form2()
            form.Show()
            Application.DoEvents()
            Assert.Equal("TTeessTT", form.Text)
            Assert.Equal(Global.TelveZo.My.Resources._192.Size, form.PictureBox3.Image.Size)
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WatchLogsThePixelsOfTheOverwatchWindowInFront()
        Dim colours = New Color() {Color.FromArgb(200, 20, 20), Color.FromArgb(20, 20, 220), Color.FromArgb(250, 250, 0)}
        Using form As New Form2()
            form.Show()
            Using game = ShowWindow("Overwatch", Color.FromArgb(10, 200, 30), New Dictionary(Of Point, Color) From {
                    {New Point(60, 60), colours(0)}, {New Point(131, 155), colours(1)}, {New Point(80, 40), colours(2)}})
                PumpUntil(Function() form.ListBox1.Items.Count >= 3, 5000)
                Dim first = form.PictureBox1.Image
                PumpUntil(Function() form.ListBox1.Items.Count >= 6, 5000)
                Assert.Throws(Of ArgumentException)(Function() first.Width)
            End Using
            Dim labels = {form.Label1, form.Label2, form.Label9}
            For i = 0 To 2
                Assert.Equal("Pixel " & (i + 1) & " : " & colours(i).ToString, labels(i).Text)
                Assert.StartsWith("Pixel " & (i + 1) & " = " & colours(i).ToString & " at ", CStr(form.ListBox1.Items(i)))
            Next
            Assert.False(form.Label3.Visible)
            Assert.Equal(New Size(300, 250), form.PictureBox1.Image.Size)
            Assert.Same(form.PictureBox1.Image, form.PictureBox2.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub CaptureWithNoWindowInFrontTakesTheWholeScreen()
        Cursor.Position = New Point(1500, 950)
        Dim capturer As New ScreenCapturer()
        Using picture = capturer.Capture(True)
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, picture.Size)
        End Using
        Assert.Equal(Cursor.Position, capturer.CursorPosition)
    End Sub

    <Fact>
    Public Sub WatchWaitsWhileAnotherWindowIsInFront()
        Using form As New Form2()
            form.Show()
            form.Label3.Hide()
            Cursor.Position = form.PointToScreen(New Point(300, 200))
            PumpUntil(Function() form.Label3.Visible, 3000)
            Assert.True(form.Label3.Visible)
            Assert.Empty(form.ListBox1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub ClickOnTheMirrorLogsTheColourUnderThePointerAndTheCell()
        Using form As New Form2()
            form.Show()
            Using window = ShowWindow("Colour", Color.FromArgb(30, 140, 210), New Dictionary(Of Point, Color))
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                    .Invoke(form.PictureBox2, {New MouseEventArgs(MouseButtons.Left, 1, 70, 100, 0)})
            End Using
            Assert.Equal({"Clicked " & Color.FromArgb(30, 140, 210).GetHashCode, "Clicked X: 9, Y: 13"},
                         form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub StatsShowMemoryAndTheCpuCounterEachSecond()
        Using form As New Form2()
            form.Show()
            PumpUntil(Function() form.Label5.Text.StartsWith("🖥️ CPU Usage "), 3000)
            Assert.Matches("^⚙️ Mem Usage \d+([.,]\d+)? K$", form.Label6.Text)
            Assert.Matches("^🔋  Paged Memory \d+([.,]\d+)? K$", form.Label7.Text)
            Assert.Matches("^🖥️ CPU Usage [\d.,]{1,3}%$", form.Label5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TruncateCutsOnlyValuesLongerThanTheLength()
        Using form As New Form2()
            Assert.Equal("12.", form.Truncate("12.345", 3))
            Assert.Equal("7", form.Truncate("7", 3))
        End Using
    End Sub
End Class
