' Shuts the form down and decodes replies from the device. The closing handler sends one command
' if the board is connected, stops the read timer, closes the two other forms and releases the
' application mutex, each in its own Try so that one failure does not skip the later steps. OnRead
' reads one frame into _rawReadBuffer and branches on its command byte. Acknowledgements show
' message boxes, a state reply updates the emissivity label, and a sample reply is decoded by
' Sensor_Protocol into the two value labels and, while logging, appended to the data file.
Imports System.IO

Namespace NORTARIO
Partial Public Class Form1
    Inherits Form

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs)
        Try
            '仅在串口打开挂起状态需要关闭
            If (DWBOARD_CONNECTION_Flag) Then
                ' The command is only sent while the connection flag is set, and any error is
                ' swallowed so that closing continues.
                SEND_CMD(&H20, &H10, &H0, &H0, &H0)
            End If
        Catch ex As Exception
        End Try
        Try
            Timer_READ.Stop()
        Catch ex As Exception
        End Try

        Try
            Form_Set.Close()
            Form_Support_Module.Close()
        Catch ex As Exception
        End Try

        Try
            ' ReleaseMutex throws if this thread does not own the mutex; the empty Catch keeps
            ' that from stopping the close.
            _appMutex.ReleaseMutex()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub OnRead(ByVal pHandle As Integer)

        ' Nothing is decoded unless Read returns True; every field is then taken from a fixed
        ' index of _rawReadBuffer.
        If (DeviceHandleApi.Read(pHandle, _rawReadBuffer(Info_header))) Then

            Select Case _rawReadBuffer(Info_read)
                Case Cmd_write
                    If (_rawReadBuffer(Info_Addr) = _deviceAddress) Then
                        ' The message is shown whenever the address matches, but _deviceState
                        ' becomes Enable only while Form_Set.Flag_Send_H is Disable.
                        If (Form_Set.Flag_Send_H = Disable) Then _deviceState = Enable
                        MessageBox.Show(Info_ack)
                    Else
                        MessageBox.Show(Info_ack_err)
                    End If
                Case Cmd_Write_state
                    If (_rawReadBuffer(Info_Addr) = _deviceAddress) Then
                        MessageBox.Show(Info_state_ack)
                    Else
                        MessageBox.Show(Info_state_err)
                    End If
                Case Cmd_Scan
                    MessageBox.Show(ByteToHexString(_rawReadBuffer(Info_Addr)) & Info_Space & ByteToHexString(_rawReadBuffer(Info_Code)) & Info_Space & ByteToHexString(_rawReadBuffer(Info_CRC)))
                Case Cmd_State
                    _emissivityState = _rawReadBuffer(Info_state)
                    ' The label shows the raw state byte divided by State_Scale, not the byte
                    ' itself.
                    Form_Set.LB_EMISSIVITY.Text = CStr(_emissivityState / State_Scale)
                Case Cmd_Sample
                    ' Each value is a 16-bit two's-complement number built from two bytes. The
                    ' object value takes its high byte from Info_Sample_Data_LSB and its low byte
                    ' from Info_Sample_Ack_LSB. For example, high &HFF and low &H38 give 65336,
                    ' which becomes -200 and then -2.00.
                    If (Sensor_Protocol >= Protocols.Sensor_100Acc_A AndAlso Sensor_Protocol <= Protocols.Sensor_Inclinometer_NO_pose) Then
                        _unsignedLow = _rawReadBuffer(Info_Sample_Ack_LSB)
                        _unsignedHigh = _rawReadBuffer(Info_Sample_Data_LSB)
                        _unsignedHigh <<= 8
                        _objectValue = _unsignedHigh Or _unsignedLow
                        ' Raw values from &H8000 up are negative: &H10000 is subtracted. For
                        ' example, 65534 becomes -2 and is shown as -0.02.
                        If (_objectValue >= &H8000) Then _objectValue -= &H10000
                        _objectValue /= 100
                        _unsignedLow = _rawReadBuffer(Info_Sample_Ack_2LSB)
                        _unsignedHigh = _rawReadBuffer(Info_Sample_Data_2LSB)
                        _unsignedHigh <<= 8
                        _sensorValue = _unsignedHigh Or _unsignedLow
                        If (_sensorValue >= &H8000) Then _sensorValue -= &H10000
                        _sensorValue /= 100
                        LB_SENSOR.Text = Format(_sensorValue, Value_Format)
                        LB_OBJECT.Text = Format(_objectValue, Value_Format)
                    ElseIf (Sensor_Protocol = Protocols.Sensor_Leavl) Then
                        ' This branch pairs the bytes differently from the one above and does no
                        ' sign correction, so results run from 0 to 655.35. For example, high &H01
                        ' and low &H2C give 300, which is shown as 3.00.
                        _offsetY = _rawReadBuffer(Info_Sample_Data_LSB)
                        _offsetX = _rawReadBuffer(Info_Sample_Data_2LSB)
                        _offsetX <<= 8
                        _objectValue = (_offsetX Or _offsetY) / 100
                        _offsetY = _rawReadBuffer(Info_Sample_Ack_LSB)
                        _offsetX = _rawReadBuffer(Info_Sample_Ack_2LSB)
                        _offsetX <<= 8
                        _sensorValue = (_offsetX Or _offsetY) / 100
                        LB_SENSOR.Text = Format(_sensorValue, Value_Format)
                        LB_OBJECT.Text = Format(_objectValue, Value_Format)
                    ElseIf (Sensor_Protocol >= Protocols.Sensor_100Gyr_A AndAlso Sensor_Protocol <= Protocols.Sensor_900Gyr_ZAxes) Then
                        ' The decoding is the same as in the level branch; only the display
                        ' format, Gyro_Format, differs.
                        _offsetY = _rawReadBuffer(Info_Sample_Data_LSB)
                        _offsetX = _rawReadBuffer(Info_Sample_Data_2LSB)
                        _offsetX <<= 8
                        _objectValue = (_offsetX Or _offsetY) / 100
                        _offsetY = _rawReadBuffer(Info_Sample_Ack_LSB)
                        _offsetX = _rawReadBuffer(Info_Sample_Ack_2LSB)
                        _offsetX <<= 8
                        _sensorValue = (_offsetX Or _offsetY) / 100
                        LB_SENSOR.Text = Format(_sensorValue, Gyro_Format)
                        LB_OBJECT.Text = Format(_objectValue, Gyro_Format)
                    End If
                    ' _lastCommand is cleared after every sample reply, even when no protocol
                    ' branch matched.
                    _lastCommand = Disable
                    If (_isLogging) Then
                        ' Each record holds the index, the time and then the object and sensor
                        ' texts as already formatted. The index wraps to 0 on reaching
                        ' Log_Max_Count.
                        _logRecord = Format(_logIndex, Index_Format) & Format(Now, Time_Format)
                        _logRecord &= Log_Split & LB_OBJECT.Text & Log_Split_Value & LB_SENSOR.Text & EndLine
                        _logIndex += 1
                        If (_logIndex >= Log_Max_Count) Then _logIndex = 0
                        Try
                            File.AppendAllText(_dataFilePath, _logRecord)
                        Catch ex As Exception
                            ' A failed append stops logging and says why; the reading stays on
                            ' screen, but this record is lost.
                            CheckBox_FILE_SAVE.Checked = False
                            MessageBox.Show(ex.Message)
                        End Try
                    End If
                Case cmd_Set_Zero
                    ' A zero-set reply is acknowledged only when its state byte equals &H4D; any
                    ' other value is ignored without a message.
                    If (_rawReadBuffer(Info_State) = &H4D) Then
                        ToggleLED1.State = True
                        MessageBox.Show(Info_zero_ack)
                    End If
            End Select
        End If

    End Sub
End Class

End Namespace
