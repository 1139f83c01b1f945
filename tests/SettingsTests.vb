''' <summary>
''' Exercises the settings window: opening and dragging it, its layout, emissivity read and write,
''' ID entry and the module list. Actions that need the board check the connection and busy state
''' first; a refusal shows one message box, which the Board collects, and writes nothing. Tests
''' force the busy or disabled case by setting the main window's _lastCommand or _deviceState
''' directly. Emissivity travels as a byte equal to a hundred times the value.
''' </summary>
Public Class SettingsTests
    Const Plug = "plug 1234 5678"
    Const NotConnected = "设备未连接上，请重试"
    Const Busy = "温湿度控制板设备正忙，请稍后再试"

    <Fact>
    Public Sub SettingsWindowOpensFromTheMainWindowAndDragsByItsBar()
        Dim board As New Board()
        Try
            board.Form.Show()
            Board.Raise(board.Form.PictureBox4, "OnClick", EventArgs.Empty)
            Dim settings = board.Settings
            Assert.True(settings.Visible)
            settings.Location = New Point(300, 200)
            Board.Raise(settings.TOP_bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0))
            Board.Raise(settings.TOP_bar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 14, 2, 0))
            ' Dragging from (10, 5) to (14, 2) moves the window by (4, −3).
            Assert.Equal(New Point(304, 197), settings.Location)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsControlsAreUncoveredAndTheReadingFits()
        Dim board As New Board()
        Try
            Dim settings = board.Settings
            settings.Show()
            For Each ctl As Control In {settings.BT_READ_EMISSIVITY, settings.BT_SET_EMISSIVITY, settings.BT_CHANGE_ID, settings.TextBox_Modify_E_Value, settings.TextBox_ID}
                ' Descends through children at each control's centre; landing on the control
                ' itself means nothing overlaps it.
                Dim centre = ctl.PointToScreen(New Point(ctl.Width \ 2, ctl.Height \ 2))
                Dim hit As Control = settings
                Do While hit.GetChildAtPoint(hit.PointToClient(centre)) IsNot Nothing
                    hit = hit.GetChildAtPoint(hit.PointToClient(centre))
                Loop
                Assert.Same(ctl, hit)
            Next
            ' The widest expected reading must fit in the label.
            Assert.True(TextRenderer.MeasureText("0.95", settings.LB_EMISSIVITY.Font).Width <= settings.LB_EMISSIVITY.Width)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReadEmissivityAsksTheBoardAndShowsItsReply()
        Dim board As New Board(Plug, "reply 00 AA 02 07 01 00", "reply 00 AA 02 07 01 5F")
        Try
            Dim settings = board.Settings
            board.Form.Show()
            settings.Show()
            settings.BT_READ_EMISSIVITY.PerformClick()
            board.WaitMessages(1)
            ' Before plugging, reading only shows the not-connected message.
            Assert.Equal(NotConnected, board.Messages(0))
            Dim form = board.Plugged()
            Assert.True(Board.Pump(Function() settings.LB_EMISSIVITY.Text = "0"))
            settings.BT_READ_EMISSIVITY.PerformClick()
            ' A read shows "XX" at once and writes the 02 07 01 request.
            Assert.Equal("XX", settings.LB_EMISSIVITY.Text)
            Assert.StartsWith("00 AA 02 07 01 00 00 00 55", board.Written.Last())
            ' Reply byte 0x5F is 95, shown as 0.95.
            Assert.True(Board.Pump(Function() settings.LB_EMISSIVITY.Text = "0.95"))
            ' Marks the board busy, so the next read only shows the reading text and writes
            ' nothing.
            form._lastCommand = Enable
            settings.BT_READ_EMISSIVITY.PerformClick()
            Assert.Equal("正在读取", settings.LB_EMISSIVITY.Text)
            Assert.Equal(2, board.Written.Length)
        Finally
            board.Close()
        End Try
    End Sub

    <Theory>
    <InlineData("0.00001", "00 AA 02 07 01 00 00 00 55")>
    <InlineData("0.55", "00 AA 02 07 01 00 00 37 55")>
    <InlineData("0.99999", "00 AA 02 07 01 00 00 64 55")>
    <InlineData("0", "设置发射率超出范围")>
    <InlineData("1", "设置发射率超出范围")>
    <InlineData("", "设置发射率超出范围")>
    Public Sub SetEmissivityWritesOnlyInRange(value As String, expected As String)
        Dim board As New Board(Plug)
        Try
            board.Plugged()
            board.Settings.Show()
            board.Settings.TextBox_Modify_E_Value.Text = value
            board.Settings.BT_SET_EMISSIVITY.PerformClick()
            If expected.StartsWith("00") Then
                Assert.StartsWith(expected, board.Written.Last())
            Else
                board.WaitMessages(1)
                Assert.Equal(expected, board.Messages(0))
                Assert.Single(board.Written)
            End If
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SetEmissivityWaitsWhileTheBoardIsBusy()
        Dim board As New Board(Plug)
        Try
            ' A pending command makes the board busy, so setting is refused with one message.
            board.Plugged()._lastCommand = Enable
            board.Settings.Show()
            board.Settings.BT_SET_EMISSIVITY.PerformClick()
            board.WaitMessages(1)
            Assert.Equal(Busy, board.Messages(0))
            Assert.Single(board.Written)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub IdBoxTakesOnlyDigitsAndBackspace()
        Dim board As New Board()
        Try
            For Each key In {"5"c, "a"c, " "c, ChrW(8)}
                Dim press As New KeyPressEventArgs(key)
                Board.Raise(board.Settings.TextBox_ID, "OnKeyPress", press)
                ' Handled is set only for keys that are neither digits nor backspace, which blocks
                ' them.
                Assert.Equal(Not Char.IsDigit(key) AndAlso key <> ChrW(8), press.Handled)
            Next
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ChangeIdWritesOnlyWhenConnectedAndReady()
        Dim board As New Board(Plug)
        Try
            Dim settings = board.Settings
            board.Form.Show()
            settings.Show()
            settings.TextBox_ID.Text = "5"
            settings.BT_CHANGE_ID.PerformClick()
            board.WaitMessages(1)
            Dim form = board.Plugged()
            settings.BT_CHANGE_ID.PerformClick()
            ' ID 5 is written as the last data byte of a 02 07 00 report.
            Assert.StartsWith("00 AA 02 07 00 00 00 05 55", board.Written.Last())
            settings.TextBox_ID.Text = ""
            settings.BT_CHANGE_ID.PerformClick()
            board.WaitMessages(2)
            form._deviceState = Disable
            settings.BT_CHANGE_ID.PerformClick()
            board.WaitMessages(3)
            ' Refusals in order: not connected, empty ID out of range, state disabled; only the
            ' state request and one ID report are written.
            Assert.Equal({NotConnected, "设备ID超出范围", Busy}, board.Messages)
            Assert.Equal(2, board.Written.Length)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ModuleListFollowsItsOption()
        Dim board As New Board()
        Try
            Dim form = board.Form
            form.Show()
            Dim list = Function() Application.OpenForms.OfType(Of Form_Support_Module)().SingleOrDefault()
            form.CheckBox_SensorList.Checked = True
            ' The module list opens with 46 entries.
            Assert.Equal(46, list().ListView_Temp.Items.Count)
            Assert.NotNull(list().Icon)
            list().Close()
            ' Closing the list window unticks its option.
            Assert.False(form.CheckBox_SensorList.Checked)
            Assert.Null(list())
            form.CheckBox_SensorList.Checked = True
            Assert.NotNull(list())
            form.CheckBox_SensorList.Checked = False
            Assert.Null(list())
        Finally
            board.Close()
        End Try
    End Sub
End Class
