Namespace NORTARIO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Support_Module
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"SMAX-S", "SMAX2", "2", "KSW-060D", "0.802o,1.027o"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"SMAX-S", "SMAX2", "3V3Dec", "KSW-060D-2R72"}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_D201-L-LINK", "Inner SMA", "3V3Dec", "DWD201-2R52L01"}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CMAX-S28", "CMAX", "119dec", "ZW-CMAXS", "0.9,1.1", "13dbm"}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CMAX-S10", "CMAX", "119dec", "(2.2KV)ZW-CMAXS", "0.9,1.1", "13dbm"}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CMAX", "CMAX2", "3V3Dec", "KSW-007D-2R72", "0.88,0.96", "14dbm"}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CMAX_3.3V", "CMAX2", "3V3Dec", "KSW-007D", "0.88,0.96", "14dbm"}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CMAX_3.6V", "CMAX2", "3V3Dec", "KSW-007D-3R9", "0.88,0.96", "14dbm"}, -1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-CMAX4", "CMAX2", "4V9Dec", "KSW-007D", "0.88,0.96", "14dbm"}, -1)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KW-TPCM-001", "NMIP", "3V3Dec", "KSW-007D-2R7", "0.88,0.96"}, -1)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CP-002B", "Holder", "(USB)2.5Dec", "KWCP-002-2R5L01", "1.209o"}, -1)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CP001", "Holder", "(3mm Lens)2.5Dec", "KWCP-002-2R5L01", "1.209o"}, -1)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CP004", "Holder", "(3mm Lens)2.5Dec", "KWCP-002-2R5L01", "1.209o"}, -1)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CP005", "Holder", "(3mm Lens)2.5Dec", "KWCP-002-2R5L01", "1.209o"}, -1)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CP006", "Holder", "(3mm Lens)2.5Dec", "KWCP-002-2R5L01", "1.209o"}, -1)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CL-14-14", "CameraLink_14Pin", "1.8,2.5,3.3", "CMMS-1104", "1.02o"}, -1)
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-14-20", "CameraLink_20Pin", "1.8,2.5,3.3", "DWCL-2002A06", "1.02o"}, -1)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-14-20L", "CameraLink_20Pin", "1.8,2.5,3.3", "DWCL-2002A04", "1.02o"}, -1)
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"CL-14-28", "CameraLink_SDR_26S", "1.8,2.5,3.3", "CML-2604", "1.02o"}, -1)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CLX-6BD", "CameraLink_SDR_26S", "2.5,3.3", "CML-2602A06", "1.02o"}, -1)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-14-28L", "CameraLink_SDR_26S", "1.8,2.5,3.3", "DWCL-2602204", "1.02o"}, -1)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-12-28-SFF-4", "CameraLink_SDR_26S", "1.8,2.5,3.3", "CML-2602A04", "nonconnect"}, -1)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-14-24-28", "CameraLink_SDR_26S", "1.8,2.5,3.3", "CML-2602A05", "nonconnect"}, -1)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MILALIO-CL001", "Holder", "(FOV10mm)2.5Dec", "KWCL-003A-2R5L01", "1.171o"}, -1)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-001", "Holder", "(FOV8mm)2.5Dec", "KWCL-003A-2R5L01", "1.171o"}, -1)
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_CL-003", "Holder", "(FOV10mm)2.5Dec", "KWCL-003A-2R5L01", "1.171o"}, -1)
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMSE-002 ver3", "USB2.0", "ESD_TVS", "LM15TP15", "nonconnect"}, -1)
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMSE-002", "USB2.0", "ESD_TVS", "LM15TP15", "nonconnect"}, -1)
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMIP-046A/B", "Mipi", "ESD_TVS", "PRTR5V0U2F", "nonconnect"}, -1)
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMIP-046", "Mipi", "ESD_TVS", "PRTR5V0U2F", "nonconnect"}, -1)
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMIP-002A/B", "Mipi_MIPI", "ESD_TVS", "PRTR5V0U2F", "nonconnect"}, -1)
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"NMLV-001", "LVDS", " ", " ", "nonconnect"}, -1)
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWDC-003-24to20pin", "DC_Code20pin", "DC_Dec", "CSTG-2003-20P", "12V"}, -1)
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWDC-007", "Holder", "(FOV15mm)4.0,6.0,9.0Dec", "KWDC-007-4006A01", "12V"}, -1)
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWDC-005B", "Holder", "(FOV10mm)4.0,6.0,9.0Dec", "KWDC-005-4009-22UH2K", "12V"}, -1)
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-DC-004A", "Holder", "(FOV10mm)4.0,6.0,9.0Dec", "KW-DC-004-4009-22UH2K", "12V"}, -1)
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Support_Module))
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"KW-LC-008", "Lamp Control", "(36W-36V,30mA)", "KW-LC-008", "12V"}, -1)
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-LC-001A", "Lamp Control", "VoiceCoil_Motor", "KW-LC-008", "12V"}, -1)
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-C-003A/B-SB", "Cover", "Acessory"}, -1)
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWC-003", "Cover", "Acessory"}, -1)
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-C-001MIA-SB", "Cover", "Acessory"}, -1)
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-C-001A-SB", "Cover", "Acessory"}, -1)
        Dim ListViewItem43 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWC-001", "Cover", "Acessory"}, -1)
        Dim ListViewItem44 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BELMEZA-C-002B-SB", "Cover", "Acessory"}, -1)
        Dim ListViewItem45 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DWC-002B", "Cover", "Acessory"}, -1)
        Dim ListViewItem46 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"DW_D201-L-LINK", "DW_D201_LINK", "4200k Lightsource"}, -1)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListView_Temp = New System.Windows.Forms.ListView()
        Me.Header_PN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Header_Support = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Header_COM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Header_FOV = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Header_POWER = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(959, 72)
        Me.Label1.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(1015, 143)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(846, 721)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.WordWrap = False
        '
        'ListView_Temp
        '
        Me.ListView_Temp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Header_PN, Me.Header_Support, Me.Header_COM, Me.Header_FOV, Me.Header_POWER})
        Me.ListView_Temp.GridLines = True
        Me.ListView_Temp.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42, ListViewItem43, ListViewItem44, ListViewItem45, ListViewItem46})
        Me.ListView_Temp.Location = New System.Drawing.Point(45, 99)
        Me.ListView_Temp.Name = "ListView_Temp"
        Me.ListView_Temp.Size = New System.Drawing.Size(923, 765)
        Me.ListView_Temp.TabIndex = 2
        Me.ListView_Temp.UseCompatibleStateImageBehavior = False
        Me.ListView_Temp.View = System.Windows.Forms.View.Details
        '
        'Header_PN
        '
        Me.Header_PN.Width = 152
        '
        'Header_Support
        '
        Me.Header_Support.Width = 143
        '
        'Header_COM
        '
        Me.Header_COM.Width = 146
        '
        'Header_FOV
        '
        Me.Header_FOV.Width = 203
        '
        'Header_POWER
        '
        Me.Header_POWER.Width = 160
        '
        'Form_Support_Module
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(2177, 992)
        Me.Controls.Add(Me.ListView_Temp)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "Form_Support_Module"
        Me.Text = "Support_module List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ListView_Temp As ListView
    Friend WithEvents Header_PN As ColumnHeader
    Friend WithEvents Header_Support As ColumnHeader
    Friend WithEvents Header_COM As ColumnHeader
    Friend WithEvents Header_FOV As ColumnHeader
    Friend WithEvents Header_POWER As ColumnHeader
End Class
End Namespace
