Namespace NORTARIO
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox_USB_STATUS As PictureBox
    Friend WithEvents Timer_READ As Timer
    Friend WithEvents BT_MODIFY_DATE As GroupBox
    Friend WithEvents TB_DAY As TextBox
    Friend WithEvents TB_MONTH As TextBox
    Friend WithEvents TB_YEAR As TextBox
    Friend WithEvents BT_DATE As Button
    Friend WithEvents TB_DAY_NEW As TextBox
    Friend WithEvents TB_MONTH_NEW As TextBox
    Friend WithEvents TB_YEAR_NEW As TextBox
    Friend WithEvents BT_DATE_MODIFY As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents TOP_bar As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents RadioButton_TB_SPI As RadioButton
    Friend WithEvents RadioButton_TB_UART As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents RadioButton_DTH_I2C As RadioButton
    Friend WithEvents RadioButton_DTI_I2C As RadioButton
    Friend WithEvents RadioButton_TB_485 As RadioButton
    Friend WithEvents LB_CONNECTION As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox_exit As PictureBox
    Private WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LB_OBJECT As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents LB_SENSOR As Label
    Friend WithEvents CheckBox_FILE_SAVE As CheckBox
    Friend WithEvents Label16 As Label
    Friend WithEvents RadioButton_STOP As RadioButton
    Friend WithEvents RadioButton_PLAY As RadioButton
    Friend WithEvents CheckBox_EXPANSION As CheckBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Timer_Sensor_Connection As Timer
    Friend WithEvents CheckBox_OBJECT As CheckBox
    Friend WithEvents CheckBox_Sensor As CheckBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
End Namespace
