''' <summary>
''' Drives the main window through scripted board sessions and checks what it writes and shows. A
''' script plugs the board, optionally unplugs it, and queues replies; each test pumps the UI until
''' the expected state, message or written report appears. Every written report is the request bytes
''' padded by Report, and a case that must write nothing is checked by finding only the state
''' request sent on plugging. Tests cover plug filtering, unplug reset, acknowledgements, reply
''' decoding, command buttons and date limits, and each test closes its Board in Finally.
''' </summary>
Public Class BoardTests
    Const Plug = "plug 1234 5678"
    Const StateRequest = "00 AA 02 07 01 00 00 00 55"

    ''' <summary>
    ''' Pads a report to 65 bytes with " 00" tokens; StateRequest has nine tokens, so 56 zeros are
    ''' appended.
    ''' </summary>
    Private Shared Function Report(line As String) As String
        Return line & String.Concat(Enumerable.Repeat(" 00", 65 - line.Split(" "c).Length))
    End Function

    <Fact>
    Public Sub PluggingTheBoardConnectsIt()
        Dim board As New Board(Plug)
        Try
            ' Disabled first, so the Enabled check below shows that plugging enables it.
            board.Settings.BT_CHANGE_ID.Enabled = False
            Dim form = board.Plugged()
            Assert.NotNull(form.PictureBox1.Image)
            Assert.Equal(Color.FromArgb(0, 128, 0), form.LB_CONNECTION.ForeColor)
            Assert.True(form.Panel1.Enabled AndAlso form.BT_MODIFY_DATE.Enabled)
            Assert.True(board.Settings.BT_CHANGE_ID.Enabled)
            ' Plugging writes exactly one report, the state request.
            Assert.Equal({Report(StateRequest)}, board.Written)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnotherDeviceIsIgnored()
        ' The first plug has the right vendor but another product, and the second has the reverse;
        ' neither may connect.
        Dim board As New Board("plug 1234 9999", "unplug", "plug 4321 5678", "unplug")
        Try
            board.Form.Show()
            ' The condition never holds, so this only lets the script play out for 500 ms.
            Board.Pump(Function() False, 500)
            Assert.False(board.Form.DWBOARD_CONNECTION_Flag)
            Assert.Equal(Color.Red, board.Form.LB_CONNECTION.ForeColor)
            Assert.Empty(board.Written)
            Assert.Equal("", board.Form.log.Text)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnpluggingTheBoardDisconnectsIt()
        Dim board As New Board(Plug, "unplug")
        Try
            Dim form = board.Plugged()
            Dim pluggedImage = form.PictureBox1.Image
            ' Both are changed before the unplug, so their reset after the unplug can be seen.
            form.PreviewPort_CB.Enabled = False
            form.Text = "old"
            Assert.True(Board.Pump(Function() Not form.DWBOARD_CONNECTION_Flag))
            Assert.Equal("DWBOARD #1 detached", form.log.Text)
            Assert.NotSame(pluggedImage, form.PictureBox1.Image)
            Assert.True(form.PreviewPort_CB.Enabled)
            Assert.Equal("NORTARIO  DWBOARD #1", form.Label7.Text)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WriteAcknowledgementsCheckTheAddress()
        Dim board As New Board(Plug, "reply 00 AA 02 01 00", "reply 00 AA 02 01 09", "reply 00 AA 02 02 00", "reply 00 AA 02 02 09")
        Try
            Dim form = board.Plugged()
            ' A 00 acknowledgement byte brings the state back to Enable; the 09 variants give the
            ' error messages.
            form._deviceState = Disable
            board.WaitMessages(1)
            Assert.Equal(Enable, form._deviceState)
            ' Each click waits for one more message, collecting the messages for all four replies
            ' in order.
            For i = 2 To 4
                form.BT_READ.PerformClick()
                board.WaitMessages(i)
            Next
            Assert.Equal({Info_ack, Info_ack_err, Info_state_ack, Info_state_err}, board.Messages)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScanStateAndZeroRepliesAreShown()
        ' Replies in order: a scan reply, an emissivity reply (0x37), then a zero reply with 00
        ' and one with 4D.
        Dim board As New Board(Plug, "reply 00 AA 02 03 0A 4D 7F", "reply 00 AA 02 07 01 37", "reply 00 AA 02 06 01 00", "reply 00 AA 02 06 01 4D")
        Try
            Dim form = board.Plugged()
            board.WaitMessages(1)
            ' The scan reply's three data bytes are shown as they arrived.
            Assert.Equal("0A 4D 7F", board.Messages(0))
            form.BT_READ.PerformClick()
            ' 0x37 is 55, shown as 0.55.
            Assert.True(Board.Pump(Function() board.Settings.LB_EMISSIVITY.Text = "0.55"))
            form.BT_READ.PerformClick()
            ' The 00 zero reply must leave the LED off and add no message, so there is no
            ' condition to wait for.
            Board.Pump(Function() False, 300)
            Assert.False(form.ToggleLED1.State)
            Assert.Single(board.Messages)
            form.BT_READ.PerformClick()
            board.WaitMessages(2)
            Assert.Equal(Info_zero_ack, board.Messages(1))
            Assert.True(form.ToggleLED1.State)
        Finally
            board.Close()
        End Try
    End Sub

    <Theory>
    <InlineData(Form1.Protocols.Sensor_100Acc_A, "FE 06 FF 09", "-0.02", "23.10")>
    <InlineData(Form1.Protocols.Sensor_Inclinometer_NO_pose, "00 01 80 00", "-327.68", "0.01")>
    <InlineData(Form1.Protocols.Sensor_Leavl, "02 01 38 FF", "-2.00", "2.58")>
    <InlineData(Form1.Protocols.Sensor_900Gyr_ZAxes, "02 01 38 FF", "-2.0", "2.6")>
    <InlineData(Form1.Protocols.ASCII, "02 01 38 FF", "--", "--")>
    Public Sub SamplesAreDecodedPerProtocol(protocol As Form1.Protocols, data As String, objectText As String, sensorText As String)
        Dim board As New Board(Plug, "reply 00 AA 02 05 01 " & data)
        Try
            board.Form.Sensor_Protocol = protocol
            Dim form = board.Plugged()
            ' The 500 ms cap lets the ASCII case, whose labels stay "--", reach the asserts.
            Board.Pump(Function() form.LB_OBJECT.Text <> "--", 500)
            Assert.Equal(objectText, form.LB_OBJECT.Text)
            Assert.Equal(sensorText, form.LB_SENSOR.Text)
        Finally
            board.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CommandButtonsWriteTheirReports()
        Dim board As New Board(Plug, "reply 00 AA 02 07 01 00", "reply 00 AA 02 01 01")
        Try
            Dim form = board.Plugged()
            ' Emissivity byte 00 shows as "0", which proves the first reply was handled.
            Assert.True(Board.Pump(Function() board.Settings.LB_EMISSIVITY.Text = "0"))
            form.BT_START.PerformClick()
            board.WaitMessages(1)
            Assert.Equal(Info_ack, board.Messages(0))
            form.BT_READ.PerformClick()
            form.BT_CALIBRATE.PerformClick()
            form.BT_ZERO.PerformClick()
            ' Order matters: state request, start, read, calibrate, then zero.
            Assert.Equal({StateRequest, "00 AA 02 03 00 00 00 01 55", "00 AA 02 05 01 00 00 00 55", "00 AA 02 02 01 00 00 00 55", "00 AA 02 06 01 00 00 00 55"}.Select(AddressOf Report), board.Written)
        Finally
            board.Close()
        End Try
    End Sub

    <Theory>
    <InlineData("99", "12", "31", True)>
    <InlineData("", "12", "14", False)>
    <InlineData("-1", "12", "14", False)>
    <InlineData("100", "1", "1", False)>
    <InlineData("26", "13", "1", False)>
    <InlineData("26", "1", "32", False)>
    Public Sub DateIsWrittenOnlyWithinItsLimits(year As String, month As String, day As String, written As Boolean)
        Dim board As New Board(Plug)
        Try
            Dim form = board.Plugged()
            form.TB_YEAR_NEW.Text = year
            form.TB_MONTH_NEW.Text = month
            form.TB_DAY_NEW.Text = day
            form.BT_DATE_MODIFY.PerformClick()
            If written Then
                ' Each field is written as two hex digits; 99, 12, 31 become 63 0C 1F.
                Assert.Equal(Report(String.Format("00 AA 02 01 00 {0:X2} {1:X2} {2:X2} 55", CInt(year), CInt(month), CInt(day))), board.Written.Last())
            Else
                ' A rejected date shows one message, and the only report remains the state
                ' request.
                board.WaitMessages(1)
                Assert.Single(board.Written)
            End If
        Finally
            board.Close()
        End Try
    End Sub
End Class
