' Shows the real Form1 on the display and reads what its buttons draw back from the screen.
Public Class Form1Tests
    Implements IDisposable
    Private ReadOnly form As New Form1

    Public Sub New()
        form.Depth.Text = "10"
        form.Wheight1.Text = "2"
        form.Wheight2.Text = "1.5"
        form.Show()
        Pump(300)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Shared Sub Pump(milliseconds As Integer)
        Dim watch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' One flag a pixel of PictureBox1 as it stands on the screen: True where it is blue.
    Private Function BluePixels() As Boolean()
        Dim box = form.PictureBox1
        Using shot As New Bitmap(box.Width, box.Height), screen = Graphics.FromImage(shot)
            screen.CopyFromScreen(box.PointToScreen(Point.Empty), Point.Empty, shot.Size)
            Dim blue(box.Width * box.Height - 1) As Boolean
            For px = 0 To box.Width - 1
                For py = 0 To box.Height - 1
                    Dim c = shot.GetPixel(px, py)
                    blue(py * box.Width + px) = c.B > 200 AndAlso c.R < 100 AndAlso c.G < 100
                Next
            Next
            Return blue
        End Using
    End Function

    ' Clicks the button and closes the message box that it shows; False when none is shown.
    Private Function ClickClosingMessage(button As Button) As Boolean
        Dim shown = False
        Using closer As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            shown = True
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    Private Function BlueCount() As Integer
        Return BluePixels().Count(Function(p) p)
    End Function

    <Fact>
    Public Sub WaveCharacteristicsShowsLengthsPeriodsAndSurface()
        form.Button1.PerformClick()
        Assert.Equal({"49.058", "4.953", "56.647", "5.719"},
                     {form.length1.Text, form.Period1.Text, form.length2.Text, form.Period2.Text})
        Assert.True(BlueCount() > 1000)
        ' From this side part of the surface projects left of the picture, to a negative screen x.
        form.Thetaa.Text = "135"
        form.PictureBox1.Refresh()
        form.Button1.PerformClick()
        Assert.True(BlueCount() > 1000)
    End Sub

    <Fact>
    Public Sub WaveDisplayClearsAndDrawsTheNextFrameAfterHalfASecond()
        ' The program's message loop gives Await this context; Button2's loop runs on it.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' As in Button1's test, part of the surface projects to a negative screen x.
        form.Thetaa.Text = "135"
        form.Button2.PerformClick()
        Dim first = BluePixels()
        Pump(800)
        Dim second = BluePixels()
        Assert.True(first.Count(Function(p) p) > 1000)
        Assert.True(second.Count(Function(p) p) > 1000)
        Assert.True(Enumerable.Range(0, first.Length).Any(Function(k) first(k) AndAlso Not second(k)))
        ' A second click starts over in place of the first loop, so the same next frame follows.
        form.Button2.PerformClick()
        Pump(800)
        Assert.Equal(second, BluePixels())
    End Sub

    <Fact>
    Public Sub ResetRestoresDefaultsAndBlanksDepthAndHeights()
        form.Xdis.Text = "8"
        form.Thetaa.Text = "40"
        form.Lee.Text = "1500"
        form.Incident2.Text = "10"
        form.Wtype.Text = "3"
        form.Button1.PerformClick()
        form.Button6.PerformClick()
        Assert.Equal(0, BlueCount())
        Assert.Equal({"5", "5", "25", "20", "1200", "900", "30", "-30", "1"},
                     {form.Xdis.Text, form.Ydis.Text, form.Thetaa.Text, form.Phii.Text, form.Lee.Text,
                      form.Lss.Text, form.Incident1.Text, form.Incident2.Text, form.Wtype.Text})
        Assert.Equal({"", "", ""}, {form.Depth.Text.Trim(), form.Wheight1.Text.Trim(), form.Wheight2.Text.Trim()})
        ' Drawing again from the blanked depth shows a message and draws nothing.
        For Each button In {form.Button1, form.Button2}
            Assert.True(ClickClosingMessage(button))
            Assert.Equal(0, BlueCount())
        Next
    End Sub

    <Fact>
    Public Sub EachWaveLineTypeDrawsMoreThanTheOutlineAndGridTheMost()
        Dim counts As New Dictionary(Of String, Integer)
        For Each type In {"0", "1", "2", "3"}
            form.Wtype.Text = type
            form.PictureBox1.Refresh()
            Pump(100)
            form.Button1.PerformClick()
            counts(type) = BlueCount()
        Next
        Assert.True(counts("0") > 0)
        Assert.True(counts("1") > counts("0"))
        Assert.True(counts("2") > counts("0"))
        Assert.True(counts("3") > counts("1") AndAlso counts("3") > counts("2"))
    End Sub
End Class
