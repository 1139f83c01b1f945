Namespace NORTARIO
''' <summary>
''' Settings window for the board. Every action first needs DWBOARD_CONNECTION_Flag set, and shows a
''' message instead of sending when it is not.
''' </summary>
Public Class Form_Set
    Public Flag_Send_H As Byte = &H7
    Private p As Point
    ''' <summary>
    ''' Stores the press point within the bar so the move handler can keep it under the cursor.
    ''' </summary>
    Private Sub TOP_bar_MouseDown(sender As Object, e As MouseEventArgs) Handles TOP_bar.MouseDown
        p = e.Location
    End Sub

    Private Sub TOP_bar_MouseMove(sender As Object, e As MouseEventArgs) Handles TOP_bar.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' Pressed at (10,5) and moved to (14,5), the window shifts 4 right. The bar moves with
            ' it, so the offset returns to zero.
            Me.Location = New Point((Me.Location.X - (p.X - e.X)), Me.Location.Y - (p.Y - e.Y))
        End If
    End Sub

    Private Sub TextBox_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_ID.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            ' Only backspace (8) and digits 0-9 (48-57) are let through.
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = False
        End If
    End Sub

    Public Sub BT_READ_EMISSIVITY_Click(sender As Object, e As EventArgs) Handles BT_READ_EMISSIVITY.Click
        If Form1.main.DWBOARD_CONNECTION_Flag = True Then
            Me.LB_EMISSIVITY.Text = "XX"
            ' A read or set already running only shows the reading text: Form1 keeps one busy flag
            ' for both, so the busy box below is not reached.
            If Form1.main._lastCommand Then
                Me.LB_EMISSIVITY.Text = "正在读取"
                Exit Sub
            ElseIf Form1.main._lastCommand Then
                Dim result As DialogResult = MessageBox.Show("温湿度控制板设备正忙，请稍后再试")
                Exit Sub
            End If
            Form1.main.SEND_CMD(Cmd_State, Form1.main.DeviceId, 0, 0, 0)
        Else
            Dim result As DialogResult = MessageBox.Show("设备未连接上，请重试")
        End If
    End Sub

    Private Sub BT_SET_EMISSIVITY_Click(sender As Object, e As EventArgs) Handles BT_SET_EMISSIVITY.Click
        If Form1.main.DWBOARD_CONNECTION_Flag = True Then
            If Form1.main._lastCommand Then
                Dim result As DialogResult = MessageBox.Show("温湿度控制板设备正忙，请稍后再试")
                Exit Sub
            ElseIf Form1.main._lastCommand Then
                Dim result As DialogResult = MessageBox.Show("温湿度控制板设备正忙，请稍后再试")
                Exit Sub
            End If
            ' Both ends are inclusive. Empty or non-numeric text gets the out-of-range message.
            If IsNumeric(TextBox_Modify_E_Value.Text) AndAlso CDbl(TextBox_Modify_E_Value.Text) >= 0.00001 AndAlso CDbl(TextBox_Modify_E_Value.Text) <= 0.99999 Then
                Flag_Send_H = &H7
                Form1.main.SEND_CMD(Cmd_State, Form1.main.DeviceId, 0, 0, CByte(CDbl(TextBox_Modify_E_Value.Text) * State_Scale))
            Else
                Dim result As DialogResult = MessageBox.Show("设置发射率超出范围")
            End If
        Else
            Dim result As DialogResult = MessageBox.Show("设备未连接上，请重试")
        End If
    End Sub

    Private Sub BT_CHANGE_ID_Click(sender As Object, e As EventArgs) Handles BT_CHANGE_ID.Click
        If Form1.main.DWBOARD_CONNECTION_Flag = True Then
            ' Sends when the board is ready: plugged, or a write was acknowledged.
            If CBool(Form1.main._deviceState) Then
                ' The ID goes out as one byte: an empty box or a number above 255 gets a message.
                Dim id As Byte
                If Byte.TryParse(TextBox_ID.Text, id) Then
                    Form1.main.SEND_CMD(Cmd_State, 0, 0, 0, id)
                Else
                    Dim result As DialogResult = MessageBox.Show("设备ID超出范围")
                End If
            Else
                Dim result As DialogResult = MessageBox.Show("温湿度控制板设备正忙，请稍后再试")
            End If
        Else
            Dim result As DialogResult = MessageBox.Show("设备未连接上，请重试")
        End If
    End Sub
End Class
End Namespace
