Namespace NORTARIO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Set
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TOP_bar = New System.Windows.Forms.Panel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LB_EMISSIVITY = New System.Windows.Forms.Label()
        Me.BT_READ_EMISSIVITY = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BT_SET_EMISSIVITY = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_Modify_E_Value = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BT_CHANGE_ID = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_ID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TOP_bar.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TOP_bar
        '
        Me.TOP_bar.Controls.Add(Me.PictureBox6)
        Me.TOP_bar.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOP_bar.Location = New System.Drawing.Point(0, 0)
        Me.TOP_bar.Name = "TOP_bar"
        Me.TOP_bar.Size = New System.Drawing.Size(371, 35)
        Me.TOP_bar.TabIndex = 64
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(2, 6)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox6.TabIndex = 62
        Me.PictureBox6.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(9, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.LB_EMISSIVITY)
        Me.GroupBox4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(20, 213)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(329, 173)
        Me.GroupBox4.TabIndex = 75
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "发射率"
        '
        'LB_EMISSIVITY
        '
        Me.LB_EMISSIVITY.Font = New System.Drawing.Font("微软雅黑", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LB_EMISSIVITY.ForeColor = System.Drawing.Color.White
        Me.LB_EMISSIVITY.Location = New System.Drawing.Point(188, 41)
        Me.LB_EMISSIVITY.Name = "LB_EMISSIVITY"
        Me.LB_EMISSIVITY.Size = New System.Drawing.Size(100, 33)
        Me.LB_EMISSIVITY.TabIndex = 79
        Me.LB_EMISSIVITY.Text = "XX"
        '
        'BT_READ_EMISSIVITY
        '
        Me.BT_READ_EMISSIVITY.Location = New System.Drawing.Point(6, 117)
        Me.BT_READ_EMISSIVITY.Name = "BT_READ_EMISSIVITY"
        Me.BT_READ_EMISSIVITY.Size = New System.Drawing.Size(115, 39)
        Me.BT_READ_EMISSIVITY.TabIndex = 78
        Me.BT_READ_EMISSIVITY.Text = "读取发射率"
        Me.BT_READ_EMISSIVITY.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(17, 23)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox3.TabIndex = 77
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(186, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 23)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "设备艫射率："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(90, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 23)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "="
        '
        'BT_SET_EMISSIVITY
        '
        Me.BT_SET_EMISSIVITY.Location = New System.Drawing.Point(130, 117)
        Me.BT_SET_EMISSIVITY.Name = "BT_SET_EMISSIVITY"
        Me.BT_SET_EMISSIVITY.Size = New System.Drawing.Size(125, 39)
        Me.BT_SET_EMISSIVITY.TabIndex = 76
        Me.BT_SET_EMISSIVITY.Text = "设置发射率"
        Me.BT_SET_EMISSIVITY.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.TextBox_Modify_E_Value)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(11, 392)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 98)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发射率设置"
        '
        'TextBox_Modify_E_Value
        '
        Me.TextBox_Modify_E_Value.Location = New System.Drawing.Point(20, 56)
        Me.TextBox_Modify_E_Value.Name = "TextBox_Modify_E_Value"
        Me.TextBox_Modify_E_Value.Size = New System.Drawing.Size(308, 29)
        Me.TextBox_Modify_E_Value.TabIndex = 65
        Me.TextBox_Modify_E_Value.Text = "0.555"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(332, 23)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "，修改设置：只读，不建议修改（范围：0.0001~0.99999）"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(90, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 23)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "="
        '
        'BT_CHANGE_ID
        '
        Me.BT_CHANGE_ID.Location = New System.Drawing.Point(135, 117)
        Me.BT_CHANGE_ID.Name = "BT_CHANGE_ID"
        Me.BT_CHANGE_ID.Size = New System.Drawing.Size(99, 30)
        Me.BT_CHANGE_ID.TabIndex = 73
        Me.BT_CHANGE_ID.Text = "确定"
        Me.BT_CHANGE_ID.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TextBox_ID)
        Me.GroupBox2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(10, 31)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 164)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "设备ID设置"
        '
        'TextBox_ID
        '
        Me.TextBox_ID.Location = New System.Drawing.Point(18, 82)
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.Size = New System.Drawing.Size(322, 29)
        Me.TextBox_ID.TabIndex = 65
        Me.TextBox_ID.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(330, 23)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "，修改设置：只读，不建议修改（范围：0~65535）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(17, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 23)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "212"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(19, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 23)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "="
        '
        'Form_Set
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(371, 537)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.BT_CHANGE_ID)
        Me.GroupBox4.Controls.Add(Me.BT_SET_EMISSIVITY)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox3)
        Me.GroupBox4.Controls.Add(Me.BT_READ_EMISSIVITY)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TOP_bar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Form_Set"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TOP_bar.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents TOP_bar As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents LB_EMISSIVITY As Label
    Friend WithEvents BT_READ_EMISSIVITY As Button
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents BT_SET_EMISSIVITY As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox_Modify_E_Value As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents BT_CHANGE_ID As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TextBox_ID As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
End Class
End Namespace
