Namespace NORTARIO
Partial Public Class Form1

    ''' <summary>
    ''' TitlebarUpdate copies Text, so it must follow TitleSerialNum_Disp. Connect runs last and
    ''' hands over this form, whose OnRead and OnUnplugged the device side then calls.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TitleSerialNum_Disp()
        TitlebarUpdate()
        DeviceHandleApi.Connect(Me)
    End Sub

    ''' <summary>Puts the board's ID into the window's title.</summary>
    Private Sub TitleSerialNum_Disp()
        Text = "NORTARIO  DWBOARD #" & DeviceId
    End Sub

    ''' <summary>Shows the title on the title bar (the window has no frame of its own).</summary>
    Private Sub TitlebarUpdate()
        Label7.Text = Text
    End Sub

    Private Sub CheckBox_FILE_SAVE_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_FILE_SAVE.CheckedChanged
        If CheckBox_FILE_SAVE.Checked Then
            _dataFolder = AppDomain.CurrentDomain.BaseDirectory
            ' Each check starts a new empty file in the program folder, named from the current
            ' time to the millisecond, and OnRead appends to it while _isLogging is set.
            _dataFilePath = IO.Path.Combine(_dataFolder, Format(Now, "yyyyMMdd_HHmmss_fff") & ".txt")
            IO.File.WriteAllText(_dataFilePath, "")
        End If
        ' Unchecking stops logging but leaves the old path in place; OnRead also unchecks the box
        ' when an append fails.
        _isLogging = CheckBox_FILE_SAVE.Checked
    End Sub

    Private Sub CheckBox_SensorList_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_SensorList.CheckedChanged
        If CheckBox_SensorList.Checked Then
            Form_Support_Module.Show()
        Else
            Form_Support_Module.Close()
        End If
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Form_Set.Show()
    End Sub

    Private Sub PictureBox_exit_Click(sender As Object, e As EventArgs) Handles PictureBox_exit.Click
        Close()
    End Sub
End Class
End Namespace
