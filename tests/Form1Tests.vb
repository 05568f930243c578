''' <summary>
''' Drives Form1 through its buttons: ShowWith opens a form with depth, height and period filled in,
''' the tests click buttons and read the result boxes, and one test starts the whole program from
''' its entry point on a second thread. Screen captures and a WinForms timer let the tests observe
''' animation frames and message boxes.
''' </summary>
Public Class Form1Tests
    Private Function ShowWith(d As String, h As String, t As String) As Form1
        Dim form As New Form1
        form.Show()
        form.Depth.Text = d
        form.Hheight.Text = h
        form.Period.Text = t
        Return form
    End Function

    <Fact>
    Public Sub StartOpensForm1WithPhaseZero()
        ' The entry point runs its own message loop on this thread, so Form1 lives there and can
        ' be reached only through Invoke.
        Dim main As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing))
        main.Start()
        Dim started As Form1 = Nothing
        Dim eps As String = Nothing
        ' Polls up to 100 times at 100 ms, about 10 s, until the form exists and has a handle,
        ' since Invoke needs one.
        For n = 1 To 100
            started = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
            If started IsNot Nothing AndAlso started.IsHandleCreated Then Exit For
            Thread.Sleep(100)
        Next
        started.Invoke(Sub()
                           eps = started.Eps.Text
                           started.Close()
                       End Sub)
        ' Closing the main form ends the entry point's loop, which lets the thread finish within
        ' the 10 s join.
        Assert.True(main.Join(10000))
        Assert.Equal("0.0", eps)
    End Sub

    <Fact>
    Public Sub Button1FillsTheResults()
        Using form = ShowWith("10", "1", "10")
            form.Button1.PerformClick()
            ' Depth 10 and period 10 give L ≈ 92.32, so Freq is 2π/L, Velocity is L/T = 9.232,
            ' Group 8.06 lies between half of that and all of it, and dL is d/L ≈ 0.108.
            Assert.Equal(92.3, Double.Parse(form.Length.Text), 1)
            Assert.Equal(2 * Math.PI / 92.32, Double.Parse(form.Freq.Text), 3)
            Assert.Equal(9.232, Double.Parse(form.Velocity.Text), 2)
            Assert.Equal(8.06, Double.Parse(form.Group.Text), 2)
            Assert.Equal(10 / 92.32, Double.Parse(form.dL.Text), 3)
        End Using
    End Sub

    <Fact>
    Public Sub Button6ClearsTheFields()
        Using form = ShowWith("10", "1", "10")
            form.Button1.PerformClick()
            form.Button6.PerformClick()
            For Each box In {form.Depth, form.Hheight, form.Period, form.Length, form.Freq, form.Velocity, form.Group, form.dL}
                Assert.Equal("", box.Text.Trim())
            Next
        End Using
    End Sub

    ' Mono drops an exception thrown after the Await, so the test counts the frames on the screen:
    ' a loop that stops leaves at most three states of PictureBox1 (blank, part of frame 0, frame 0).
    <Fact>
    Public Sub Button2FillsTheResultsAndAnimates()
        Dim form = ShowWith("10", "3", "10")
        form.Button2.PerformClick()
        Assert.Equal(92.3, Double.Parse(form.Length.Text), 1)
        Dim area = form.PictureBox1.RectangleToScreen(form.PictureBox1.ClientRectangle)
        Dim last As String = Nothing
        Dim changes = 0
        Dim clock = Stopwatch.StartNew()
        ' The first capture counts as a change because last starts as Nothing, so five changes
        ' need four further distinct frames, which is more than a stopped loop could leave.
        Do While changes < 5 AndAlso clock.ElapsedMilliseconds < 6000
            Application.DoEvents()
            Using shot As New Bitmap(area.Width, area.Height), bytes As New IO.MemoryStream
                Graphics.FromImage(shot).CopyFromScreen(area.Location, Point.Empty, area.Size)
                shot.Save(bytes, Imaging.ImageFormat.Bmp)
                ' The bitmap bytes are compared as Base64 strings, so any pixel difference counts
                ' as a new frame.
                Dim now = Convert.ToBase64String(bytes.ToArray())
                If now <> last Then changes += 1
                last = now
            End Using
            Thread.Sleep(50)
        Loop
        ' The loop runs until Button6 or another click ends it, so the form stays open for it.
        form.Hide()
        Assert.Equal(5, changes)
    End Sub

    ' After Button6 each field holds a space: Button1 and Button2 each show a message, which the
    ' timer closes, and leave the results blank.
    <Fact>
    Public Sub ButtonsAskForNumbersAfterClear()
        Using form = ShowWith("10", "1", "10"), closer As New Windows.Forms.Timer With {.Interval = 200}
            Dim messages = 0
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a snapshot of the forms because Close
                                        ' removes them from OpenForms during the loop.
                                        For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) TypeOf f IsNot Form1 AndAlso f.Visible).ToList()
                                            box.Close()
                                            messages += 1
                                        Next
                                    End Sub
            closer.Start()
            form.Button6.PerformClick()
            ' Each click blocks in its message box until the timer, ticking inside that modal
            ' loop, closes it.
            form.Button1.PerformClick()
            form.Button2.PerformClick()
            Application.DoEvents()
            Assert.Equal(2, messages)
            Assert.Equal("", form.Length.Text.Trim())
        End Using
    End Sub
End Class
