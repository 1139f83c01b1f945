' When this form closes, any checked state on the sensor-list checkbox of Form1.main is cleared to
' Unchecked.
Namespace NORTARIO
Public Class Form_Support_Module

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form_Support_Module_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If (Form1.main.CheckBox_SensorList.Checked) Then
            Form1.main.CheckBox_SensorList.CheckState = CheckState.Unchecked
        End If

    End Sub

End Class
End Namespace
