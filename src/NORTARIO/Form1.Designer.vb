Namespace NORTARIO
Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TOP_bar = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_exit = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox_USB_STATUS = New System.Windows.Forms.PictureBox()
        Me.LB_CONNECTION = New System.Windows.Forms.Label()
        Me.PreviewPort_CB = New System.Windows.Forms.ComboBox()
        Me.Label_Module_List = New System.Windows.Forms.Label()
        Me.CheckBox_SensorList = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.RadioButton_CT_485 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.RadioButton_DTPML_485 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_DTPML_SPI = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RadioButton_DTPM_SPI = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.RadioButton_DTS_SPI = New System.Windows.Forms.RadioButton()
        Me.BT_SPI_LASER = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.RadioButton_TB_SPI = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TB_UART = New System.Windows.Forms.RadioButton()
        Me.RadioButton_TB_485 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioButton_DTH_I2C = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RadioButton_DTI_I2C = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.log = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LB_OBJECT = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LB_SENSOR = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton_PLAY = New System.Windows.Forms.RadioButton()
        Me.RadioButton_STOP = New System.Windows.Forms.RadioButton()
        Me.CheckBox_OBJECT = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Sensor = New System.Windows.Forms.CheckBox()
        Me.CheckBox_FILE_SAVE = New System.Windows.Forms.CheckBox()
        Me.CheckBox_EXPANSION = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BT_READ = New System.Windows.Forms.Button()
        Me.BT_CALIBRATE = New System.Windows.Forms.Button()
        Me.BT_ZERO = New System.Windows.Forms.Button()
        Me.BT_START = New System.Windows.Forms.Button()
        Me.ToggleLED1 = New NORTARIO.ToggleLED()
        Me.BT_MODIFY_DATE = New System.Windows.Forms.GroupBox()
        Me.TB_YEAR = New System.Windows.Forms.TextBox()
        Me.TB_MONTH = New System.Windows.Forms.TextBox()
        Me.TB_DAY = New System.Windows.Forms.TextBox()
        Me.BT_DATE = New System.Windows.Forms.Button()
        Me.TB_YEAR_NEW = New System.Windows.Forms.TextBox()
        Me.TB_MONTH_NEW = New System.Windows.Forms.TextBox()
        Me.TB_DAY_NEW = New System.Windows.Forms.TextBox()
        Me.BT_DATE_MODIFY = New System.Windows.Forms.Button()
        Me.Timer_READ = New System.Windows.Forms.Timer(Me._components)
        Me.Timer_5sec = New System.Windows.Forms.Timer(Me._components)
        Me.Timer_Sensor_Connection = New System.Windows.Forms.Timer(Me._components)
        Me.TOP_bar.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.BT_MODIFY_DATE.SuspendLayout()
        Me.SuspendLayout()
        '
        'TOP_bar
        '
        Me.TOP_bar.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TOP_bar.Controls.Add(Me.PictureBox6)
        Me.TOP_bar.Controls.Add(Me.Label7)
        Me.TOP_bar.Controls.Add(Me.PictureBox27)
        Me.TOP_bar.Controls.Add(Me.PictureBox4)
        Me.TOP_bar.Controls.Add(Me.PictureBox7)
        Me.TOP_bar.Controls.Add(Me.PictureBox_exit)
        Me.TOP_bar.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOP_bar.Name = "TOP_bar"
        Me.TOP_bar.Size = New System.Drawing.Size(900, 35)
        Me.PictureBox6.Location = New System.Drawing.Point(4, 7)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(30, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "温度传感器控制板"
        Me.PictureBox27.Location = New System.Drawing.Point(772, 5)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox27.Image = Me._offIconBitmap
        Me.PictureBox4.Location = New System.Drawing.Point(804, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.Image = App.Sentinels.ImageResources.icon_sylario
        Me.PictureBox7.Location = New System.Drawing.Point(836, 5)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_exit.Location = New System.Drawing.Point(868, 5)
        Me.PictureBox_exit.Name = "PictureBox_exit"
        Me.PictureBox_exit.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox_exit.Image = App.Sentinels.ImageResources.exit_mouse_leave
        '
        '连接状态
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox_USB_STATUS.Location = New System.Drawing.Point(100, 45)
        Me.PictureBox_USB_STATUS.Name = "PictureBox_USB_STATUS"
        Me.PictureBox_USB_STATUS.Size = New System.Drawing.Size(24, 24)
        Me.LB_CONNECTION.AutoSize = True
        Me.LB_CONNECTION.ForeColor = System.Drawing.Color.Red
        Me.LB_CONNECTION.Location = New System.Drawing.Point(130, 48)
        Me.LB_CONNECTION.Name = "LB_CONNECTION"
        Me.LB_CONNECTION.Text = "设备未连接"
        Me.PreviewPort_CB.Location = New System.Drawing.Point(100, 80)
        Me.PreviewPort_CB.Name = "PreviewPort_CB"
        Me.PreviewPort_CB.Size = New System.Drawing.Size(150, 25)
        Me.PreviewPort_CB.Items.AddRange(New Object() {"DWBOARD"})
        Me.Label_Module_List.AutoSize = True
        Me.Label_Module_List.Location = New System.Drawing.Point(10, 136)
        Me.Label_Module_List.Name = "Label_Module_List"
        Me.Label_Module_List.Text = "支持模块列表"
        Me.CheckBox_SensorList.AutoSize = True
        Me.CheckBox_SensorList.Location = New System.Drawing.Point(150, 134)
        Me.CheckBox_SensorList.Name = "CheckBox_SensorList"
        Me.CheckBox_SensorList.Text = "显示"
        '
        '传感器类型
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "传感器类型："
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "CT 测温模块"
        Me.PictureBox2.Location = New System.Drawing.Point(10, 190)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton_CT_485.AutoSize = True
        Me.RadioButton_CT_485.Location = New System.Drawing.Point(150, 190)
        Me.RadioButton_CT_485.Name = "RadioButton_CT_485"
        Me.RadioButton_CT_485.Text = "485"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "DTPML 测温模块"
        Me.PictureBox5.Location = New System.Drawing.Point(10, 220)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton_DTPML_485.AutoSize = True
        Me.RadioButton_DTPML_485.Location = New System.Drawing.Point(150, 220)
        Me.RadioButton_DTPML_485.Name = "RadioButton_DTPML_485"
        Me.RadioButton_DTPML_485.Text = "485"
        Me.RadioButton_DTPML_SPI.AutoSize = True
        Me.RadioButton_DTPML_SPI.Location = New System.Drawing.Point(200, 220)
        Me.RadioButton_DTPML_SPI.Name = "RadioButton_DTPML_SPI"
        Me.RadioButton_DTPML_SPI.Text = "SPI"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 252)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "DTPM 测温模块"
        Me.PictureBox8.Location = New System.Drawing.Point(10, 250)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton_DTPM_SPI.AutoSize = True
        Me.RadioButton_DTPM_SPI.Location = New System.Drawing.Point(200, 250)
        Me.RadioButton_DTPM_SPI.Name = "RadioButton_DTPM_SPI"
        Me.RadioButton_DTPM_SPI.Text = "SPI"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 282)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "DTS 测温模块"
        Me.PictureBox9.Location = New System.Drawing.Point(10, 280)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton_DTS_SPI.AutoSize = True
        Me.RadioButton_DTS_SPI.Location = New System.Drawing.Point(200, 280)
        Me.RadioButton_DTS_SPI.Name = "RadioButton_DTS_SPI"
        Me.RadioButton_DTS_SPI.Text = "SPI"
        Me.BT_SPI_LASER.Location = New System.Drawing.Point(150, 306)
        Me.BT_SPI_LASER.Name = "BT_SPI_LASER"
        Me.BT_SPI_LASER.Size = New System.Drawing.Size(100, 26)
        Me.BT_SPI_LASER.Text = "激光指示"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 342)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "TB 测温模块"
        Me.PictureBox10.Location = New System.Drawing.Point(10, 340)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(20, 20)
        Me.RadioButton_TB_SPI.AutoSize = True
        Me.RadioButton_TB_SPI.Location = New System.Drawing.Point(36, 366)
        Me.RadioButton_TB_SPI.Name = "RadioButton_TB_SPI"
        Me.RadioButton_TB_SPI.Text = "SPI"
        Me.RadioButton_TB_UART.AutoSize = True
        Me.RadioButton_TB_UART.Location = New System.Drawing.Point(96, 366)
        Me.RadioButton_TB_UART.Name = "RadioButton_TB_UART"
        Me.RadioButton_TB_UART.Text = "UART"
        Me.RadioButton_TB_485.AutoSize = True
        Me.RadioButton_TB_485.Location = New System.Drawing.Point(170, 366)
        Me.RadioButton_TB_485.Name = "RadioButton_TB_485"
        Me.RadioButton_TB_485.Text = "485"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 396)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "温湿度模块："
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 420)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "DTH"
        Me.RadioButton_DTH_I2C.AutoSize = True
        Me.RadioButton_DTH_I2C.Location = New System.Drawing.Point(80, 418)
        Me.RadioButton_DTH_I2C.Name = "RadioButton_DTH_I2C"
        Me.RadioButton_DTH_I2C.Text = "I2C"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(140, 420)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "DTI"
        Me.RadioButton_DTI_I2C.AutoSize = True
        Me.RadioButton_DTI_I2C.Location = New System.Drawing.Point(180, 418)
        Me.RadioButton_DTI_I2C.Name = "RadioButton_DTI_I2C"
        Me.RadioButton_DTI_I2C.Text = "I2C"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 452)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "运行记录："
        Me.log.Location = New System.Drawing.Point(10, 475)
        Me.log.Multiline = True
        Me.log.Name = "log"
        Me.log.ReadOnly = True
        Me.log.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.log.Size = New System.Drawing.Size(240, 155)
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.BackColor = System.Drawing.Color.White
        Me.Chart1.Location = New System.Drawing.Point(260, 45)
        Me.Chart1.Name = "Chart1"
        Series1.Name = "物体温度"
        Series2.Name = "传感器温度"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(630, 300)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.LB_OBJECT)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.LB_SENSOR)
        Me.GroupBox2.Location = New System.Drawing.Point(260, 355)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox2.Text = "实时温度（℃）"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "物体温度："
        Me.LB_OBJECT.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LB_OBJECT.Location = New System.Drawing.Point(120, 22)
        Me.LB_OBJECT.Name = "LB_OBJECT"
        Me.LB_OBJECT.Size = New System.Drawing.Size(170, 34)
        Me.LB_OBJECT.Text = "--"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "传感器温度："
        Me.LB_SENSOR.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LB_SENSOR.Location = New System.Drawing.Point(120, 64)
        Me.LB_SENSOR.Name = "LB_SENSOR"
        Me.LB_SENSOR.Size = New System.Drawing.Size(170, 34)
        Me.LB_SENSOR.Text = "--"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton_PLAY)
        Me.GroupBox4.Controls.Add(Me.RadioButton_STOP)
        Me.GroupBox4.Location = New System.Drawing.Point(570, 355)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 110)
        Me.GroupBox4.Text = "采集"
        Me.RadioButton_PLAY.AutoSize = True
        Me.RadioButton_PLAY.Location = New System.Drawing.Point(15, 30)
        Me.RadioButton_PLAY.Name = "RadioButton_PLAY"
        Me.RadioButton_PLAY.Text = "开始采集"
        Me.RadioButton_STOP.AutoSize = True
        Me.RadioButton_STOP.Location = New System.Drawing.Point(15, 68)
        Me.RadioButton_STOP.Name = "RadioButton_STOP"
        Me.RadioButton_STOP.Text = "停止采集"
        '
        '选项
        '
        Me.CheckBox_OBJECT.AutoSize = True
        Me.CheckBox_OBJECT.Checked = True
        Me.CheckBox_OBJECT.Location = New System.Drawing.Point(720, 360)
        Me.CheckBox_OBJECT.Name = "CheckBox_OBJECT"
        Me.CheckBox_OBJECT.Text = "物体温度曲线"
        Me.CheckBox_Sensor.AutoSize = True
        Me.CheckBox_Sensor.Checked = True
        Me.CheckBox_Sensor.Location = New System.Drawing.Point(720, 386)
        Me.CheckBox_Sensor.Name = "CheckBox_Sensor"
        Me.CheckBox_Sensor.Text = "传感器温度曲线"
        Me.CheckBox_FILE_SAVE.AutoSize = True
        Me.CheckBox_FILE_SAVE.Location = New System.Drawing.Point(720, 412)
        Me.CheckBox_FILE_SAVE.Name = "CheckBox_FILE_SAVE"
        Me.CheckBox_FILE_SAVE.Text = "保存数据"
        Me.CheckBox_EXPANSION.AutoSize = True
        Me.CheckBox_EXPANSION.Location = New System.Drawing.Point(720, 438)
        Me.CheckBox_EXPANSION.Name = "CheckBox_EXPANSION"
        Me.CheckBox_EXPANSION.Text = "锁定采集设置"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BT_READ)
        Me.Panel1.Controls.Add(Me.BT_CALIBRATE)
        Me.Panel1.Controls.Add(Me.BT_ZERO)
        Me.Panel1.Controls.Add(Me.BT_START)
        Me.Panel1.Controls.Add(Me.ToggleLED1)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(260, 475)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 155)
        Me.BT_READ.Location = New System.Drawing.Point(0, 5)
        Me.BT_READ.Name = "BT_READ"
        Me.BT_READ.Size = New System.Drawing.Size(140, 40)
        Me.BT_READ.Text = "读取温度"
        Me.BT_CALIBRATE.Location = New System.Drawing.Point(150, 5)
        Me.BT_CALIBRATE.Name = "BT_CALIBRATE"
        Me.BT_CALIBRATE.Size = New System.Drawing.Size(140, 40)
        Me.BT_CALIBRATE.Text = "校准"
        Me.BT_ZERO.Location = New System.Drawing.Point(0, 55)
        Me.BT_ZERO.Name = "BT_ZERO"
        Me.BT_ZERO.Size = New System.Drawing.Size(140, 40)
        Me.BT_ZERO.Text = "清零"
        Me.BT_START.Location = New System.Drawing.Point(150, 55)
        Me.BT_START.Name = "BT_START"
        Me.BT_START.Size = New System.Drawing.Size(140, 40)
        Me.BT_START.Text = "扫描设备"
        Me.ToggleLED1.Location = New System.Drawing.Point(0, 110)
        Me.ToggleLED1.Name = "ToggleLED1"
        Me.ToggleLED1.Size = New System.Drawing.Size(24, 24)
        '
        'BT_MODIFY_DATE
        '
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_YEAR)
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_MONTH)
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_DAY)
        Me.BT_MODIFY_DATE.Controls.Add(Me.BT_DATE)
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_YEAR_NEW)
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_MONTH_NEW)
        Me.BT_MODIFY_DATE.Controls.Add(Me.TB_DAY_NEW)
        Me.BT_MODIFY_DATE.Controls.Add(Me.BT_DATE_MODIFY)
        Me.BT_MODIFY_DATE.Enabled = False
        Me.BT_MODIFY_DATE.Location = New System.Drawing.Point(570, 475)
        Me.BT_MODIFY_DATE.Name = "BT_MODIFY_DATE"
        Me.BT_MODIFY_DATE.Size = New System.Drawing.Size(320, 155)
        Me.BT_MODIFY_DATE.Text = "出厂日期（年 月 日）"
        Me.TB_YEAR.Location = New System.Drawing.Point(10, 30)
        Me.TB_YEAR.Name = "TB_YEAR"
        Me.TB_YEAR.ReadOnly = True
        Me.TB_YEAR.Size = New System.Drawing.Size(60, 25)
        Me.TB_MONTH.Location = New System.Drawing.Point(80, 30)
        Me.TB_MONTH.Name = "TB_MONTH"
        Me.TB_MONTH.ReadOnly = True
        Me.TB_MONTH.Size = New System.Drawing.Size(60, 25)
        Me.TB_DAY.Location = New System.Drawing.Point(150, 30)
        Me.TB_DAY.Name = "TB_DAY"
        Me.TB_DAY.ReadOnly = True
        Me.TB_DAY.Size = New System.Drawing.Size(60, 25)
        Me.BT_DATE.Location = New System.Drawing.Point(220, 28)
        Me.BT_DATE.Name = "BT_DATE"
        Me.BT_DATE.Size = New System.Drawing.Size(90, 30)
        Me.BT_DATE.Text = "读取日期"
        Me.TB_YEAR_NEW.Location = New System.Drawing.Point(10, 80)
        Me.TB_YEAR_NEW.Name = "TB_YEAR_NEW"
        Me.TB_YEAR_NEW.Size = New System.Drawing.Size(60, 25)
        Me.TB_MONTH_NEW.Location = New System.Drawing.Point(80, 80)
        Me.TB_MONTH_NEW.Name = "TB_MONTH_NEW"
        Me.TB_MONTH_NEW.Size = New System.Drawing.Size(60, 25)
        Me.TB_DAY_NEW.Location = New System.Drawing.Point(150, 80)
        Me.TB_DAY_NEW.Name = "TB_DAY_NEW"
        Me.TB_DAY_NEW.Size = New System.Drawing.Size(60, 25)
        Me.BT_DATE_MODIFY.Location = New System.Drawing.Point(220, 78)
        Me.BT_DATE_MODIFY.Name = "BT_DATE_MODIFY"
        Me.BT_DATE_MODIFY.Size = New System.Drawing.Size(90, 30)
        Me.BT_DATE_MODIFY.Text = "修改日期"
        '
        'Timer_READ, Timer_5sec
        '
        Me.Timer_READ.Enabled = True
        Me.Timer_5sec.Enabled = True
        Me.Timer_5sec.Interval = 5000
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.BT_MODIFY_DATE)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBox_EXPANSION)
        Me.Controls.Add(Me.CheckBox_FILE_SAVE)
        Me.Controls.Add(Me.CheckBox_Sensor)
        Me.Controls.Add(Me.CheckBox_OBJECT)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.log)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.RadioButton_DTI_I2C)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.RadioButton_DTH_I2C)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.RadioButton_TB_485)
        Me.Controls.Add(Me.RadioButton_TB_UART)
        Me.Controls.Add(Me.RadioButton_TB_SPI)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BT_SPI_LASER)
        Me.Controls.Add(Me.RadioButton_DTS_SPI)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RadioButton_DTPM_SPI)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RadioButton_DTPML_SPI)
        Me.Controls.Add(Me.RadioButton_DTPML_485)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RadioButton_CT_485)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CheckBox_SensorList)
        Me.Controls.Add(Me.Label_Module_List)
        Me.Controls.Add(Me.PreviewPort_CB)
        Me.Controls.Add(Me.LB_CONNECTION)
        Me.Controls.Add(Me.PictureBox_USB_STATUS)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TOP_bar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORTARIO"
        Me.TOP_bar.ResumeLayout(False)
        Me.TOP_bar.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.BT_MODIFY_DATE.ResumeLayout(False)
        Me.BT_MODIFY_DATE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        AddHandler Me.FormClosing, AddressOf Me.Form1_FormClosing
        AddHandler Me.FormClosed, AddressOf Me.OnFormClosed
        AddHandler Me.Timer_READ.Tick, AddressOf Me.UpdateChart
        AddHandler Me.Timer_5sec.Tick, AddressOf Me.RefreshCheckStates
        AddHandler Me.TOP_bar.MouseDown, AddressOf Me.OnPanMouseDown
        AddHandler Me.TOP_bar.MouseMove, AddressOf Me.OnPanMouseMove
        AddHandler Me.CheckBox_OBJECT.CheckedChanged, AddressOf Me.UpdateControlStates
        AddHandler Me.RadioButton_PLAY.CheckedChanged, AddressOf Me.SendDeviceSettings
        AddHandler Me.RadioButton_STOP.CheckedChanged, AddressOf Me.SendDeviceSettings
        AddHandler Me.PictureBox27.MouseEnter, AddressOf Me.OnShowOnIcon
        AddHandler Me.PictureBox27.MouseLeave, AddressOf Me.OnShowOffIcon
        AddHandler Me.BT_READ.Click, AddressOf Me.OnReadClick
        AddHandler Me.BT_CALIBRATE.Click, AddressOf Me.OnCalibrateClick
        AddHandler Me.BT_ZERO.Click, AddressOf Me.OnZeroClick
        AddHandler Me.BT_START.Click, AddressOf Me.OnStartClick
        AddHandler Me.BT_DATE_MODIFY.Click, AddressOf Me.OnSaveClick
    End Sub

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
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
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
    Friend WithEvents log As TextBox
    Friend WithEvents PreviewPort_CB As ComboBox
    Friend WithEvents ToggleLED1 As ToggleLED
    Friend WithEvents PictureBox27 As PictureBox
    Friend WithEvents BT_READ As Button
    Friend WithEvents BT_CALIBRATE As Button
    Friend WithEvents BT_ZERO As Button
    Friend WithEvents BT_START As Button
End Class
End Namespace
