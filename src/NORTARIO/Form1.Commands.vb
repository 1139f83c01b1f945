' Handles a live two-channel chart, device commands, an on/off icon, form close cleanup and
' dragging the window. UpdateChart adds one reading per channel to its value list, sets the Y
' maximum from the larger peak plus a margin, trims old points from both series and lists
' together, and then plots the newest values. Each button handler calls SEND_CMD with fixed bytes
' and DeviceId. SEND_CMD fills the shared _commandBuffer, keeps Datum4 in _deviceAddress and
' passes the buffer to DeviceHandleApi.Write. The mouse-move drag uses the point stored by the
' mouse-down handler.
Imports App.Sentinels

Namespace NORTARIO
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Each call stamps one read time and grows both value lists by one entry, so they stay the
    ''' same length as long as trimming removes one entry from each.
    ''' </summary>
    Private Sub UpdateChart(ByVal sender As Object, ByVal e As EventArgs)
        _lastReadTime = Date.Now
        _channelTwoValues.Add(_sensorValue)
        _channelOneValues.Add(_objectValue)

        ' On a tie the first-channel branch is taken. For example, if the channel-two peak is 40
        ' and the channel-one peak is 35, the limit is 40 plus the channel-two margin.
        If _channelTwoValues.Max() > _channelOneValues.Max() Then
            _axisLimit = _channelTwoValues.Max() + MessageReader.ReadSingle(748)
        Else
            _axisLimit = _channelOneValues.Max() + MessageReader.ReadSingle(752)
        End If

        Chart1.ChartAreas(MessageReader.ReadInt32(756)).AxisY.Maximum = _axisLimit
        ' The auto values are reset and the axes rescaled after the new maximum is set, so the
        ' chart scales to the current data.
        Chart1.ResetAutoValues()
        Chart1.ChartAreas(MessageReader.ReadInt32(760)).RecalculateAxesScale()

        ' Trimming starts only once the series holds more points than this threshold, so below it
        ' every reading stays.
        If Chart1.Series(MessageReader.ReadInt32(764)).Points.Count > MessageReader.ReadInt32(768) Then
            ' Old readings are trimmed from both series and both value lists together, so the
            ' peaks found above cover only what is still plotted. The last point always stays, so
            ' after a pause longer than the window the reading from before it is kept.
            Do While Chart1.Series(MessageReader.ReadInt32(820)).Points.Count > 1 AndAlso Chart1.Series(MessageReader.ReadInt32(820)).Points(MessageReader.ReadInt32(824)).XValue < _lastReadTime.AddSeconds(MessageReader.ReadDouble(828)).ToOADate()
                Chart1.Series(MessageReader.ReadInt32(772)).Points.RemoveAt(MessageReader.ReadInt32(776))
                Chart1.Series(MessageReader.ReadInt32(780)).Points.RemoveAt(MessageReader.ReadInt32(784))
                ' Both X-axis bounds are set again on every removal, so after the loop they match
                ' the trimmed data and the latest read time.
                Chart1.ChartAreas(MessageReader.ReadInt32(788)).AxisX.Minimum = Chart1.Series(MessageReader.ReadInt32(792)).Points(MessageReader.ReadInt32(796)).XValue
                Chart1.ChartAreas(MessageReader.ReadInt32(800)).AxisX.Maximum = _lastReadTime.AddSeconds(MessageReader.ReadDouble(804)).ToOADate()
                _channelOneValues.RemoveAt(MessageReader.ReadInt32(812))
                _channelTwoValues.RemoveAt(MessageReader.ReadInt32(816))
            Loop
        End If

        ' Both series get the same X value, converted by ToOADate to the double the chart uses, so
        ' the two channels line up in time.
        Chart1.Series(MessageReader.ReadInt32(836)).Points.AddXY(_lastReadTime.ToOADate(), _channelOneValues(_channelOneValues.Count - MessageReader.ReadInt32(840)))
        Chart1.Series(MessageReader.ReadInt32(844)).Points.AddXY(_lastReadTime.ToOADate(), _channelTwoValues(_channelTwoValues.Count - MessageReader.ReadInt32(848)))
        Chart1.Invalidate()
    End Sub

    ''' <summary>
    ''' Read, calibrate and zero each send one fixed command with DeviceId as the first data byte;
    ''' only the other bytes differ.
    ''' </summary>
    Private Sub OnReadClick(ByVal sender As Object, ByVal e As EventArgs)
        SEND_CMD(CByte(MessageReader.ReadInt32(852)), DeviceId, CByte(MessageReader.ReadInt32(856)), CByte(MessageReader.ReadInt32(860)), CByte(MessageReader.ReadInt32(864)))
    End Sub

    Private Sub OnCalibrateClick(ByVal sender As Object, ByVal e As EventArgs)
        SEND_CMD(CByte(MessageReader.ReadInt32(868)), DeviceId, CByte(MessageReader.ReadInt32(872)), CByte(MessageReader.ReadInt32(876)), CByte(MessageReader.ReadInt32(880)))
    End Sub

    Private Sub OnZeroClick(ByVal sender As Object, ByVal e As EventArgs)
        SEND_CMD(CByte(MessageReader.ReadInt32(884)), DeviceId, CByte(MessageReader.ReadInt32(888)), CByte(MessageReader.ReadInt32(892)), CByte(MessageReader.ReadInt32(896)))
    End Sub

    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Comparing Text with Nothing tests for an empty string, and And checks all three boxes.
        If TB_YEAR_NEW.Text <> Nothing And TB_MONTH_NEW.Text <> Nothing And TB_DAY_NEW.Text <> Nothing Then
            ' Each entry takes digits only and has its own upper limit. Blank, other and
            ' out-of-range input get the same message.
            If Not (TB_YEAR_NEW.Text & TB_MONTH_NEW.Text & TB_DAY_NEW.Text) Like "*[!0-9]*" And Val(TB_YEAR_NEW.Text) < MessageReader.ReadDouble(924) And Val(TB_MONTH_NEW.Text) < MessageReader.ReadDouble(932) And Val(TB_DAY_NEW.Text) < MessageReader.ReadDouble(940) Then
                ' After the checks pass, the year, month and day go in as the last three data
                ' bytes. Return skips the message.
                SEND_CMD(CByte(MessageReader.ReadInt32(948)), CByte(MessageReader.ReadInt32(952)), CByte(TB_YEAR_NEW.Text), CByte(TB_MONTH_NEW.Text), CByte(TB_DAY_NEW.Text))
                Return
            End If
            MessageBox.Show(ResourceText.GetString(754))
            Return
        End If
        ' A blank entry gets the same message as invalid input.
        MessageBox.Show(ResourceText.GetString(754))
    End Sub

    ''' <summary>
    ''' Every call overwrites the one shared _commandBuffer. The bytes are fixed framing values,
    ''' Sensor_Protocol, CMD and the four data bytes, in that order.
    ''' </summary>
    Public Sub SEND_CMD(ByVal CMD As Byte, ByVal Datum1 As Byte, ByVal Datum2 As Byte, ByVal Datum3 As Byte, ByVal Datum4 As Byte)
        _commandBuffer(MessageReader.ReadInt32(956)) = CByte(MessageReader.ReadInt32(960))
        _commandBuffer(MessageReader.ReadInt32(964)) = CByte(MessageReader.ReadInt32(968))
        _commandBuffer(MessageReader.ReadInt32(972)) = CByte(Sensor_Protocol)
        _commandBuffer(MessageReader.ReadInt32(976)) = CMD
        _commandBuffer(MessageReader.ReadInt32(980)) = Datum1
        _commandBuffer(MessageReader.ReadInt32(984)) = Datum2
        _commandBuffer(MessageReader.ReadInt32(988)) = Datum3
        _commandBuffer(MessageReader.ReadInt32(992)) = Datum4
        _commandBuffer(MessageReader.ReadInt32(996)) = CByte(MessageReader.ReadInt32(1000))
        _deviceAddress = Datum4
        Dim written As Boolean = DeviceHandleApi.Write(MessageReader.ReadInt32(1004), MessageReader.ReadInt32(1008), _commandBuffer(MessageReader.ReadInt32(1012)))
    End Sub

    Private Sub OnStartClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Start puts DeviceId last, so SEND_CMD stores it in _deviceAddress.
        SEND_CMD(CByte(MessageReader.ReadInt32(1016)), CByte(MessageReader.ReadInt32(1020)), CByte(MessageReader.ReadInt32(1024)), CByte(MessageReader.ReadInt32(1028)), DeviceId)
    End Sub

    Private Sub OnShowOnIcon(ByVal sender As Object, ByVal e As EventArgs)
        ' Both bitmaps live until the form closes, and the two handlers only swap which one is
        ' shown.
        PictureBox27.Image = _onIconBitmap
    End Sub

    Private Sub OnShowOffIcon(ByVal sender As Object, ByVal e As EventArgs)
        PictureBox27.Image = _offIconBitmap
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As EventArgs)
        ' The bitmaps are disposed before CloseDown, so neither icon can be shown again after
        ' this.
        _onIconBitmap.Dispose()
        _offIconBitmap.Dispose()
        CloseDown()
    End Sub

    Private Sub OnPanMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The press point is in the control's own coordinates and anchors the drag.
        _pressPoint = e.Location
    End Sub

    Private Sub OnPanMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If (CInt(e.Button) And MessageReader.ReadInt32(1032)) = MessageReader.ReadInt32(1036) Then
            ' For example, with the form at X 300, a press at X 20 and the mouse now at X 35, the
            ' new X is 300 - (20 - 35) = 315, so the form follows the cursor.
            _dragPoint.X = Me.Location.X - (_pressPoint.X - e.X)
            _dragPoint.Y = Me.Location.Y - (_pressPoint.Y - e.Y)
            Me.Location = _dragPoint
            ' Form_Set follows with a fixed horizontal offset and the same Y.
            _dragPoint.X = _dragPoint.X + MessageReader.ReadInt32(1040)
            Form_Set.Location = _dragPoint
        End If
    End Sub
End Class
End Namespace
