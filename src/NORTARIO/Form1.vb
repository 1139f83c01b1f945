' Form1 is the main window of a sensor tool, holding the connection state, command bytes, buffers
' and UI controls that the device code works with. The constructor builds the controls and then
' publishes the instance through the shared main field. OnPlugged reacts to a device handle only
' when its vendor and product ids match configured values. It then turns on read notification,
' shows the connected status, sends one command through SEND_CMD and enables the controls that
' depend on a live device. Most starting values come from MessageReader.ReadInt32 and
' ResourceText.GetString rather than literals.
Imports App.Sentinels

Namespace NORTARIO
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class Form1
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Sensor_Protocol is filled by casting an integer with CType, which does not check the
        ''' value, so a number outside these members is stored without error.
        ''' </summary>
        Enum Protocols
            BINARY
            ASCII
            Sensor_100Acc_A
            Sensor_Inclinometer_NO_pose
            Sensor_Leavl
            Sensor_100Gyr_A
            Sensor_900Gyr_ZAxes
        End Enum

        ''' <summary>
        ''' Holds the most recently constructed form and stays Nothing until New has run.
        ''' </summary>
        Public Shared main As Form1

        Private _createdMutex As Boolean
        ''' <summary>
        ''' The third argument receives the mutex's createdNew result, so _createdMutex is True
        ''' only when this call created the named mutex. Initial ownership is granted only in that
        ''' case; if the mutex already exists, this thread does not own it.
        ''' </summary>
        Private _appMutex As System.Threading.Mutex = New System.Threading.Mutex(MessageReader.ReadInt32(5032) <> 0, ResourceText.GetString(3197), _createdMutex)

        ''' <summary>
        ''' New Bitmap draws a separate copy of each image.
        ''' </summary>
        Private _onIconBitmap As Bitmap = New Bitmap(IconImages.OnIcon())
        ''' <summary>
        ''' Paired with _onIconBitmap; both are Bitmap objects, so each holds GDI resources until
        ''' disposed.
        ''' </summary>
        Private _offIconBitmap As Bitmap = New Bitmap(IconImages.OffIcon())

        ''' <summary>
        ''' These shared fields belong to the class rather than to each form, and they stay at zero
        ''' until something assigns them.
        ''' </summary>
        Private Shared _sensorTimeout As Integer
        Private Shared _sensorRetryCount As Integer
        Private Shared _sensorBaudRate As Integer
        Private Shared _sensorPollInterval As Integer
        ''' <summary>
        ''' Command codes are single bytes so they can be passed directly as SEND_CMD arguments.
        ''' </summary>
        Private Shared _cmdRequestStatus As Byte
        Private Shared _cmdReadSensor As Byte
        Private Shared _cmdReadVersion As Byte
        Public Shared CMD_WRITE_EMISSIVITY As Byte
        Private Shared _cmdStartMeasure As Byte
        Private Shared _cmdStopMeasure As Byte
        Private Shared _cmdReadObject As Byte
        Public Shared CMD_READ_EMISSIVITY As Byte
        Private Shared _cmdReadCalibration As Byte
        Public Shared CMD_ID_WRITE As Byte
        Private Shared _cmdReadId As Byte
        Private Shared _cmdWriteId As Byte

        Private _dataFolder As String
        Private _dataFilePath As String
        Private _logRecord As String

        ''' <summary>
        ''' CByte raises OverflowException for any value outside 0 to 255, so the values read for
        ''' _deviceState and _lastCommand must fit in a byte or form construction fails.
        ''' </summary>
        Private _isLogging As Boolean = (MessageReader.ReadInt32(5036) <> 0)
        Private _logIndex As Integer = MessageReader.ReadInt32(5040)
        Friend _deviceState As Byte = CByte(MessageReader.ReadInt32(5044))
        Friend _lastCommand As Byte = CByte(MessageReader.ReadInt32(5048))

        Public DWBOARD_CONNECTION_Flag As Boolean = (MessageReader.ReadInt32(5052) <> 0)
        Public Sensor_Protocol As Protocols = CType(MessageReader.ReadInt32(5056), Protocols)

        Private _deviceAddress As Byte
        Private _axisLimit As Single
        ''' <summary>
        ''' VB treats the number in New Byte(n) {} as the upper bound, so each array has one more
        ''' element than the value read; for example, a value of 7 gives 8 slots.
        ''' </summary>
        Private _rawReadBuffer As Byte() = New Byte(MessageReader.ReadInt32(5060)) {}
        Private _commandBuffer As Byte() = New Byte(MessageReader.ReadInt32(5064)) {}
        Private _calibrationValues As Single() = New Single(MessageReader.ReadInt32(5068)) {}
        Private _unsignedHigh As UShort
        Private _unsignedLow As UShort
        Private _offsetX As Short
        Private _offsetY As Short
        Private _frameIndex As Integer
        Private _frameCount As Integer
        Private _gainX As Short
        Private _gainY As Short
        Private _statusFlags As Byte
        Private _objectValue As Single
        Private _sensorValue As Single
        Private _emissivityState As Byte

        Public DeviceId As Byte = CByte(MessageReader.ReadInt32(5072))

        Private _pressPoint As Point = New Point()
        Private _dragPoint As Point = New Point()
        ''' <summary>
        ''' Both lists start empty, so code reading them must allow for a count of zero.
        ''' </summary>
        Private _channelOneValues As New List(Of Single)
        Private _channelTwoValues As New List(Of Single)
        Private _lastReadTime As DateTime

        Private _components As System.ComponentModel.IContainer

        Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents RadioButton_CT_485 As System.Windows.Forms.RadioButton
        Friend WithEvents Label9 As System.Windows.Forms.Label
        Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
        Friend WithEvents RadioButton_DTPML_485 As System.Windows.Forms.RadioButton
        Friend WithEvents RadioButton_DTPML_SPI As System.Windows.Forms.RadioButton
        Friend WithEvents Label6 As System.Windows.Forms.Label
        Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
        Friend WithEvents RadioButton_DTPM_SPI As System.Windows.Forms.RadioButton
        Friend WithEvents RadioButton_DTS_SPI As System.Windows.Forms.RadioButton
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents BT_SPI_LASER As System.Windows.Forms.Button
        Friend WithEvents Timer_5sec As System.Windows.Forms.Timer
        Friend WithEvents Label_Module_List As System.Windows.Forms.Label
        Friend WithEvents CheckBox_SensorList As System.Windows.Forms.CheckBox

        Public Sub New()
            InitializeComponent()
            ' The shared reference is set only after InitializeComponent, so main never points at
            ' a form whose controls are not yet built.
            main = Me
        End Sub

        Public Sub OnPlugged(ByVal pHandle As Integer)
            ' VB's And does not short-circuit, so both GetVendorId and GetProductId are called
            ' even when the vendor id already fails to match.
            If DeviceHandleApi.GetVendorId(pHandle) = MessageReader.ReadInt32(28) And DeviceHandleApi.GetProductId(pHandle) = MessageReader.ReadInt32(32) Then
                ' Notification is enabled on the handle returned by GetHandle, not on pHandle
                ' itself.
                DeviceHandleApi.SetReadNotify(DeviceHandleApi.GetHandle(MessageReader.ReadInt32(36), MessageReader.ReadInt32(40)), MessageReader.ReadInt32(44) <> 0)
                Form_Set.Flag_Send_H = CByte(MessageReader.ReadInt32(48))
                _deviceState = CByte(MessageReader.ReadInt32(52))
                ' Image.FromStream needs its stream kept open for as long as the image is used,
                ' and here the stream is not closed.
                PictureBox1.Image = Image.FromStream(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceText.GetString(228)))
                ' Color.FromArgb with three integers takes red, green and blue, and each must lie
                ' between 0 and 255, otherwise it throws ArgumentException.
                LB_CONNECTION.ForeColor = Color.FromArgb(MessageReader.ReadInt32(56), MessageReader.ReadInt32(60), MessageReader.ReadInt32(64))
                LB_CONNECTION.Text = ResourceText.GetString(262)
                ' The command is sent only after _deviceState and the connection label have been
                ' updated, and each of its five arguments must fit in a byte.
                SEND_CMD(CByte(MessageReader.ReadInt32(68)), CByte(MessageReader.ReadInt32(72)), CByte(MessageReader.ReadInt32(76)), CByte(MessageReader.ReadInt32(80)), CByte(MessageReader.ReadInt32(84)))
                ' These controls are switched on or off only after the command has been sent.
                Panel1.Enabled = MessageReader.ReadInt32(88) <> 0
                BT_MODIFY_DATE.Enabled = MessageReader.ReadInt32(92) <> 0
                Form_Set.BT_READ_EMISSIVITY.Enabled = MessageReader.ReadInt32(96) <> 0
                Form_Set.BT_SET_EMISSIVITY.Enabled = MessageReader.ReadInt32(100) <> 0
                Form_Set.BT_CHANGE_ID.Enabled = MessageReader.ReadInt32(104) <> 0
                ' The connection flag is assigned last, after every UI change in this handler.
                DWBOARD_CONNECTION_Flag = MessageReader.ReadInt32(108) <> 0
            End If
        End Sub

    End Class
End Namespace
