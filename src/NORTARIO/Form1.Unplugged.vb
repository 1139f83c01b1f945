' Handles a device-detach notice: when the handle belongs to a board device, it shows the off
' image, re-enables the preview port choice, logs the handle and clears the connection flag.
Namespace NORTARIO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub OnUnplugged(pHandle As Integer)
        ' VB's And does not short-circuit, so both DeviceInfo checks run for every handle.
        If DeviceInfo.CheckDeviceInfo(pHandle) = DeviceType.DW_DEVICE And DeviceInfo.CheckDeviceCommandTargetInfo(pHandle) = DeviceCommandTargetType.DW_BOARD Then 'DWBOARD

            Me.PictureBox1.Image = App.Sentinels.ImageResources.dwboard_off_20
            Me.PreviewPort_CB.Enabled = True
            TitleSerialNum_Disp()
            log.AppendText(String.Format("DWBOARD #{0} detached", pHandle))
            TitlebarUpdate()
            DWBOARD_CONNECTION_Flag = False
        End If
    End Sub

    Public Sub OnChanged()

    End Sub
End Class
End Namespace
