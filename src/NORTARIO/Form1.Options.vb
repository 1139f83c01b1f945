' Event handlers for the form that toggle chart series, send a device command and reset the
' expansion controls, reading every series index, command byte and flag from MessageReader by
' integer offset. SendDeviceSettings acts only in play or stop mode with expansion unchecked.
Imports App.Sentinels

Namespace NORTARIO
    Partial Public Class Form1
        Inherits System.Windows.Forms.Form

#Region "变量定义"

#End Region

#Region "窗体函数注册"

        Private Sub UpdateControlStates(sender As Object, e As EventArgs)
            If CheckBox_OBJECT.Checked Then
                ' The integer read is converted to Boolean on assignment, so any nonzero value
                ' enables the series and zero disables it.
                Chart1.Series(MessageReader.ReadInt32(1292)).Enabled = MessageReader.ReadInt32(1296)
            Else
                Chart1.Series(MessageReader.ReadInt32(1300)).Enabled = MessageReader.ReadInt32(1304)
            End If
        End Sub

        Private Sub SendDeviceSettings(sender As Object, e As EventArgs)
            If RadioButton_PLAY.Checked Or RadioButton_STOP.Checked Then
                If Not CheckBox_EXPANSION.Checked Then
                    ' CByte throws an OverflowException if a read value falls outside 0 to 255,
                    ' which would skip the two control updates below.
                    SEND_CMD(CByte(MessageReader.ReadInt32(1308)), DeviceId, CByte(MessageReader.ReadInt32(1312)), CByte(MessageReader.ReadInt32(1316)), CByte(MessageReader.ReadInt32(1320)))
                    GroupBox4.Enabled = MessageReader.ReadInt32(1324) <> 0
                    CheckBox_EXPANSION.Checked = MessageReader.ReadInt32(1328) <> 0
                End If
            End If
        End Sub

        Private Sub RefreshCheckStates(sender As Object, e As EventArgs)
            GroupBox4.Enabled = MessageReader.ReadInt32(1332) <> 0
            CheckBox_EXPANSION.Checked = MessageReader.ReadInt32(1336) <> 0
        End Sub

#End Region

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing Then
                    If _components IsNot Nothing Then
                        _components.Dispose()
                    End If
                End If
            Finally
                ' Running this in Finally makes the base form release its resources even if
                ' disposing the components throws.
                MyBase.Dispose(disposing)
            End Try
        End Sub

    End Class
End Namespace
