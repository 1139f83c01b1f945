''' <summary>
''' Checks the main window's chart, data logging, play/stop lock, title-bar pictures, window
''' dragging and shutdown. Chart and logging tests feed scripted sample replies and pump until the
''' labels or series show the decoded values. Trimming and logging reach private fields
''' (_channelOneValues, _channelTwoValues, _logIndex, _dataFilePath) by reflection to preload state
''' or read it back. Mouse and click events are raised through the protected On… methods so the
''' window's own handlers run. Shutdown checks that the exit click writes the stop report, closes
''' the other windows and releases the bitmap, device handle and mutex.
''' </summary>
Public Class MainWindowTests
    Const Plug = "plug 1234 5678"

    <Fact>
    Public Sub ChartPlotsBothChannelsUnderTheLargerPeak()
        Dim board As New Board(Plug, "reply 00 AA 02 05 01 E8 06 09 09", "reply 00 AA 02 05 01 00 B8 00 0B")
        Try
            Dim form = board.Plugged()
            Dim series = form.Chart1.Series
            ' Waits until the second sample, whose object value exceeds 25, has been plotted.
            Assert.True(Board.Pump(Function() series(0).Points.Count > 1 AndAlso series(0).Points.Last().YValues(0) > 25))
            Assert.Equal(series(0).Points.Count, series(1).Points.Count)
            Assert.Equal(23.1, series(1).Points.Last().YValues(0), 4)
            ' The Y axis maximum is the larger peak plus one: the object peak 25.36 gives 26.36.
            Assert.Equal(26.36, form.Chart1.ChartAreas(0).AxisY.Maximum, 4)
            form.BT_READ.PerformClick()
            Assert.True(Board.Pump(Function() series(1).Points.Last().YValues(0) = 30))
            ' After the next sample the sensor peak 30 is larger, so the maximum becomes 31.
            Assert.Equal(31.0, form.Chart1.ChartAreas(0).AxisY.Maximum, 4)
        Finally
            board.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(-1.0)>
    <InlineData(-20.0)>
    Public Sub OldPointsAreTrimmedFromBothSeriesAndValueLists(lastAge As Double)
        ' No plug line, so the test controls every point and nothing arrives from the board.
        Dim board As New Board()
        Try
            Dim form = board.Form
            Dim series = form.Chart1.Series
            Dim one = CType(Board.Field(form, "_channelOneValues").GetValue(form), List(Of Single))
            Dim two = CType(Board.Field(form, "_channelTwoValues").GetValue(form), List(Of Single))
            ' Preloads 101 points aged 20 s plus one more, into both series and both value lists;
            ' lastAge −1 makes that last point fresh, −20 makes it as old as the rest.
            For Each age In Enumerable.Repeat(-20.0, 101).Concat({lastAge})
                series(0).Points.AddXY(Date.Now.AddSeconds(age).ToOADate(), 1)
                series(1).Points.AddXY(Date.Now.AddSeconds(age).ToOADate(), 2)
                one.Add(1)
                two.Add(2)
            Next
            form.Show()
            Assert.True(Board.Pump(Function() series(0).Points.Count < 10))
            ' All four collections must stay the same length after trimming.
            Assert.Equal({series(0).Points.Count, series(1).Points.Count, one.Count}, {two.Count, two.Count, two.Count})
            Assert.True(series(0).Points(1).XValue > Date.Now.AddSeconds(-10).ToOADate())
            ' The X axis minimum follows the first remaining point.
            Assert.Equal(series(0).Points(0).XValue, form.Chart1.ChartAreas(0).AxisX.Minimum)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TickedLoggingAppendsOneRecordPerSampleAndWrapsTheIndex()
        Dim board As New Board(Plug, "reply 00 AA 02 05 01 E8 06 09 09", "reply 00 AA 02 05 01 00 B8 00 0B", "reply 00 AA 02 05 01 00 01 00 00")
        Try
            Dim form = board.Form
            ' Starting one below Log_Max_Count shows the index printed as 9999 for the first
            ' record and wrapped to 0000 for the next.
            Board.Field(form, "_logIndex").SetValue(form, Log_Max_Count - 1)
            form.CheckBox_FILE_SAVE.Checked = True
            Dim path = CStr(Board.Field(form, "_dataFilePath").GetValue(form))
            ' The data file sits in the program's base directory; the path is fixed when the
            ' option is ticked.
            Assert.Equal(AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar), IO.Path.GetDirectoryName(path))
            board.Plugged()
            Assert.True(Board.Pump(Function() form.LB_OBJECT.Text = "25.36"))
            form.BT_READ.PerformClick()
            Assert.True(Board.Pump(Function() form.LB_SENSOR.Text = "30.00"))
            ' Unticked before the third sample, so only two records are written.
            form.CheckBox_FILE_SAVE.Checked = False
            form.BT_READ.PerformClick()
            Assert.True(Board.Pump(Function() form.LB_SENSOR.Text = "0.01"))
            Dim records = IO.File.ReadAllLines(path)
            IO.File.Delete(path)
            Assert.Equal(2, records.Length)
            ' Each record is the index, the time with milliseconds, then the object and sensor
            ' values.
            Assert.Matches("^9999 \d\d:\d\d:\d\d\.\d{3} 25\.36 23\.10$", records(0))
            Assert.Matches("^0000 .* 0\.00 30\.00$", records(1))
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ObjectOptionShowsAndHidesChannelOne()
        Dim board As New Board()
        Try
            board.Form.CheckBox_OBJECT.Checked = False
            Assert.False(board.Form.Chart1.Series(0).Enabled)
            board.Form.CheckBox_OBJECT.Checked = True
            Assert.True(board.Form.Chart1.Series(0).Enabled)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PlayStopSendsUnlessLockedAndTheLockLiftsEveryFiveSeconds()
        Dim board As New Board(Plug)
        Try
            Dim form = board.Plugged()
            form.RadioButton_PLAY.Checked = True
            ' PLAY writes the sample request, then locks GroupBox4 and ticks the expansion option.
            Assert.Equal("00 AA 02 05 01 00 00 00 55", board.Written.Last().Substring(0, 26))
            Assert.False(form.GroupBox4.Enabled)
            Assert.True(form.CheckBox_EXPANSION.Checked)
            form.RadioButton_STOP.Checked = True
            ' STOP during the lock writes nothing: the state request and PLAY's report are still
            ' the only two.
            Assert.Equal(2, board.Written.Length)
            ' Shortens the lock period so the test sees it lift.
            form.Timer_5sec.Interval = 50
            Assert.True(Board.Pump(Function() form.GroupBox4.Enabled))
            Assert.False(form.CheckBox_EXPANSION.Checked)
            form.RadioButton_PLAY.Checked = True
            ' Once the lock lifts, PLAY writes again.
            Assert.Equal(3, board.Written.Length)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TitleBarPicturesShowAndTheIconLightsWhileTheMouseIsOverIt()
        Dim board As New Board()
        Try
            Dim icon = board.Form.PictureBox27
            ' Leaving the icon must restore the very image shown before entering.
            Dim off = icon.Image
            Board.Raise(icon, "OnMouseEnter", EventArgs.Empty)
            Dim lit = icon.Image
            Board.Raise(icon, "OnMouseLeave", EventArgs.Empty)
            Assert.Same(off, icon.Image)
            Assert.NotSame(lit, icon.Image)
            For Each picture In {lit, off, board.Form.PictureBox4.Image, board.Form.PictureBox_exit.Image}
                ' Each picture has a white pixel at (8, 8).
                Assert.Equal(Color.White.ToArgb(), CType(picture, Bitmap).GetPixel(8, 8).ToArgb())
            Next
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingTheTitleBarMovesBothWindows()
        Dim board As New Board()
        Try
            Dim form = board.Form
            form.Show()
            form.Location = New Point(100, 50)
            Board.Raise(form.TOP_bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 5, 0))
            ' A move with the right button must not drag.
            Board.Raise(form.TOP_bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Right, 0, 35, 10, 0))
            Assert.Equal(New Point(100, 50), form.Location)
            Board.Raise(form.TOP_bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 35, 10, 0))
            ' The window moves by the pointer's offset since the press: (35−20, 10−5) = (15, 5).
            Assert.Equal(New Point(115, 55), form.Location)
            ' The settings window follows at the main window's X plus 900, same Y.
            Assert.Equal(New Point(1015, 55), board.Settings.Location)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingStopsTheBoardAndCleansUp()
        Dim board As New Board(Plug)
        Try
            Dim form = board.Plugged()
            board.Settings.Show()
            form.CheckBox_SensorList.Checked = True
            Dim mutex = CType(Board.Field(form, "_appMutex").GetValue(form), Threading.Mutex)
            Dim bitmap = CType(Board.Field(form, "_onIconBitmap").GetValue(form), Bitmap)
            Board.Raise(form.PictureBox_exit, "OnClick", EventArgs.Empty)
            Assert.True(form.IsDisposed)
            ' The last report is the stop command.
            Assert.Equal("00 AA 02 20 10 00 00 00 55", board.Written.Last().Substring(0, 26))
            Assert.False(form.Timer_READ.Enabled)
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is Form_Set OrElse TypeOf f Is Form_Support_Module))
            ' Width throws once the bitmap has been disposed.
            Assert.Throws(Of ArgumentException)(Function() bitmap.Width)
            Assert.Equal(0, DeviceHandleApi.GetHandle(&H1234, &H5678))
            ' Another thread can take the mutex at once, so the window no longer holds it.
            Assert.True(Threading.Tasks.Task.Run(Function() mutex.WaitOne(0)).Result)
        Finally
            board.Close()
        End Try
    End Sub
End Class
