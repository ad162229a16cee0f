Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(181, 3)
        Me.Label189.MinimumSize = New System.Drawing.Size(6, 15)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(166, 20)
        Me.Label189.TabIndex = 75
        Me.Label189.Text = "Value"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(356, 3)
        Me.Label190.MinimumSize = New System.Drawing.Size(6, 15)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(166, 20)
        Me.Label190.TabIndex = 76
        Me.Label190.Text = "FE Field Name"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(531, 3)
        Me.Label198.MinimumSize = New System.Drawing.Size(6, 15)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(167, 20)
        Me.Label198.TabIndex = 77
        Me.Label198.Text = "Value"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label205.Location = New System.Drawing.Point(6, 214)
        Me.Label205.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(166, 50)
        Me.Label205.TabIndex = 86
        Me.Label205.Text = "VGA_SW_3P5"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label207.Location = New System.Drawing.Point(6, 261)
        Me.Label207.MinimumSize = New System.Drawing.Size(115, 55)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(166, 55)
        Me.Label207.TabIndex = 87
        Me.Label207.Text = "VGA_SW_0P25"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label209
        '
        Me.Label209.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label209.Location = New System.Drawing.Point(356, 73)
        Me.Label209.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(166, 50)
        Me.Label209.TabIndex = 89
        Me.Label209.Text = "RSV / " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA1_CTRL"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label211.Location = New System.Drawing.Point(356, 120)
        Me.Label211.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(166, 50)
        Me.Label211.TabIndex = 90
        Me.Label211.Text = "TX_RFVGA_CTRL /" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA2_CTRL"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label221
        '
        Me.Label221.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label221.Location = New System.Drawing.Point(356, 167)
        Me.Label221.MinimumSize = New System.Drawing.Size(115, 40)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(166, 44)
        Me.Label221.TabIndex = 91
        Me.Label221.Text = "VGA2_BIAS"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkLutEditVga2Aux
        '
        Me.chkLutEditVga2Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLutEditVga2Aux.Checked = False
        Me.chkLutEditVga2Aux.Enabled = False
        Me.chkLutEditVga2Aux.Location = New System.Drawing.Point(194, 123)
        Me.chkLutEditVga2Aux.MinimumSize = New System.Drawing.Size(140, 40)
        Me.chkLutEditVga2Aux.Name = "chkLutEditVga2Aux"
        Me.chkLutEditVga2Aux.Size = New System.Drawing.Size(140, 40)
        Me.chkLutEditVga2Aux.TabIndex = 97
        Me.chkLutEditVga2Aux.TextCheckbox = ""
        Me.chkLutEditVga2Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkLutEditVga2Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkLutEditVga2Aux.ToolTipCheckBoxHint = ""
        '
        'chkLutEditVga1Aux
        '
        Me.chkLutEditVga1Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLutEditVga1Aux.Checked = False
        Me.chkLutEditVga1Aux.Enabled = False
        Me.chkLutEditVga1Aux.Location = New System.Drawing.Point(194, 170)
        Me.chkLutEditVga1Aux.MinimumSize = New System.Drawing.Size(140, 40)
        Me.chkLutEditVga1Aux.Name = "chkLutEditVga1Aux"
        Me.chkLutEditVga1Aux.Size = New System.Drawing.Size(140, 40)
        Me.chkLutEditVga1Aux.TabIndex = 98
        Me.chkLutEditVga1Aux.TextCheckbox = ""
        Me.chkLutEditVga1Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkLutEditVga1Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkLutEditVga1Aux.ToolTipCheckBoxHint = ""
        '
        'chkLutEditVgaSw3p5
        '
        Me.chkLutEditVgaSw3p5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLutEditVgaSw3p5.Checked = False
        Me.chkLutEditVgaSw3p5.Enabled = False
        Me.chkLutEditVgaSw3p5.Location = New System.Drawing.Point(194, 217)
        Me.chkLutEditVgaSw3p5.MinimumSize = New System.Drawing.Size(140, 40)
        Me.chkLutEditVgaSw3p5.Name = "chkLutEditVgaSw3p5"
        Me.chkLutEditVgaSw3p5.Size = New System.Drawing.Size(140, 40)
        Me.chkLutEditVgaSw3p5.TabIndex = 99
        Me.chkLutEditVgaSw3p5.TextCheckbox = ""
        Me.chkLutEditVgaSw3p5.TextChecked = "Atten Disabled (High Gain)"
        Me.chkLutEditVgaSw3p5.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkLutEditVgaSw3p5.ToolTipCheckBoxHint = ""
        '
        'chkLutEditVgaSw0p25
        '
        Me.chkLutEditVgaSw0p25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkLutEditVgaSw0p25.Checked = False
        Me.chkLutEditVgaSw0p25.Enabled = False
        Me.chkLutEditVgaSw0p25.Location = New System.Drawing.Point(194, 266)
        Me.chkLutEditVgaSw0p25.MinimumSize = New System.Drawing.Size(140, 40)
        Me.chkLutEditVgaSw0p25.Name = "chkLutEditVgaSw0p25"
        Me.chkLutEditVgaSw0p25.Size = New System.Drawing.Size(140, 40)
        Me.chkLutEditVgaSw0p25.TabIndex = 100
        Me.chkLutEditVgaSw0p25.TextCheckbox = ""
        Me.chkLutEditVgaSw0p25.TextChecked = "Atten Disabled (High Gain)"
        Me.chkLutEditVgaSw0p25.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkLutEditVgaSw0p25.ToolTipCheckBoxHint = ""
        '
        'chkSramEditLna1Ctrl
        '
        Me.chkSramEditLna1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSramEditLna1Ctrl.Checked = False
        Me.chkSramEditLna1Ctrl.Enabled = False
        Me.chkSramEditLna1Ctrl.Location = New System.Drawing.Point(544, 76)
        Me.chkSramEditLna1Ctrl.MinimumSize = New System.Drawing.Size(140, 40)
        Me.chkSramEditLna1Ctrl.Name = "chkSramEditLna1Ctrl"
        Me.chkSramEditLna1Ctrl.Size = New System.Drawing.Size(140, 40)
        Me.chkSramEditLna1Ctrl.TabIndex = 101
        Me.chkSramEditLna1Ctrl.TextCheckbox = ""
        Me.chkSramEditLna1Ctrl.TextChecked = "Enabled (High Gain)"
        Me.chkSramEditLna1Ctrl.TextUnchecked = "Disabled (Low Gain)"
        Me.chkSramEditLna1Ctrl.ToolTipCheckBoxHint = ""
        '
        'nudLutEditVga2Ctrl
        '
        Me.nudLutEditVga2Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudLutEditVga2Ctrl.Enabled = False
        Me.nudLutEditVga2Ctrl.Location = New System.Drawing.Point(239, 38)
        Me.nudLutEditVga2Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudLutEditVga2Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudLutEditVga2Ctrl.Name = "nudLutEditVga2Ctrl"
        Me.nudLutEditVga2Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudLutEditVga2Ctrl.TabIndex = 102
        Me.nudLutEditVga2Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudLutEditVga1Ctrl
        '
        Me.nudLutEditVga1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudLutEditVga1Ctrl.Enabled = False
        Me.nudLutEditVga1Ctrl.Location = New System.Drawing.Point(239, 85)
        Me.nudLutEditVga1Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudLutEditVga1Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudLutEditVga1Ctrl.Name = "nudLutEditVga1Ctrl"
        Me.nudLutEditVga1Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudLutEditVga1Ctrl.TabIndex = 103
        Me.nudLutEditVga1Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSramEdit_Vga_Lna_Ctrl
        '
        Me.nudSramEdit_Vga_Lna_Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudSramEdit_Vga_Lna_Ctrl.Enabled = False
        Me.nudSramEdit_Vga_Lna_Ctrl.Location = New System.Drawing.Point(589, 132)
        Me.nudSramEdit_Vga_Lna_Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudSramEdit_Vga_Lna_Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudSramEdit_Vga_Lna_Ctrl.Name = "nudSramEdit_Vga_Lna_Ctrl"
        Me.nudSramEdit_Vga_Lna_Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudSramEdit_Vga_Lna_Ctrl.TabIndex = 104
        Me.nudSramEdit_Vga_Lna_Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSramEditVga2Bias
        '
        Me.nudSramEditVga2Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudSramEditVga2Bias.Enabled = False
        Me.nudSramEditVga2Bias.Location = New System.Drawing.Point(589, 179)
        Me.nudSramEditVga2Bias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudSramEditVga2Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudSramEditVga2Bias.Name = "nudSramEditVga2Bias"
        Me.nudSramEditVga2Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudSramEditVga2Bias.TabIndex = 105
        Me.nudSramEditVga2Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudSramEditVga1Bias
        '
        Me.nudSramEditVga1Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudSramEditVga1Bias.Enabled = False
        Me.nudSramEditVga1Bias.Location = New System.Drawing.Point(589, 226)
        Me.nudSramEditVga1Bias.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudSramEditVga1Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudSramEditVga1Bias.Name = "nudSramEditVga1Bias"
        Me.nudSramEditVga1Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudSramEditVga1Bias.TabIndex = 106
        Me.nudSramEditVga1Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label260
        '
        Me.Label260.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label260.Location = New System.Drawing.Point(356, 214)
        Me.Label260.MinimumSize = New System.Drawing.Size(115, 40)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(166, 44)
        Me.Label260.TabIndex = 92
        Me.Label260.Text = "VGA1_BIAS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 4
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.trkSramEditLutIndex, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.btnSaveProgramSramActivate, 3, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.btnLutEditCancel, 2, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.chkSramEditEn, 1, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.btnSaveProgramDirect, 2, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.btnLutEditSave, 3, 1)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 2
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(704, 94)
        Me.TableLayoutPanel26.TabIndex = 6
        '
        'trkSramEditLutIndex
        '
        Me.trkSramEditLutIndex.BackColor = System.Drawing.Color.White
        Me.trkSramEditLutIndex.ChangeLarge = 4
        Me.trkSramEditLutIndex.ChangeSmall = 1
        Me.trkSramEditLutIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkSramEditLutIndex.Location = New System.Drawing.Point(0, 0)
        Me.trkSramEditLutIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.trkSramEditLutIndex.maxValue = 127
        Me.trkSramEditLutIndex.MinimumSize = New System.Drawing.Size(1, 59)
        Me.trkSramEditLutIndex.minValue = 0
        Me.trkSramEditLutIndex.Name = "trkSramEditLutIndex"
        Me.trkSramEditLutIndex.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TableLayoutPanel26.SetRowSpan(Me.trkSramEditLutIndex, 2)
        Me.trkSramEditLutIndex.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkSramEditLutIndex.Size = New System.Drawing.Size(384, 94)
        Me.trkSramEditLutIndex.TabIndex = 35
        Me.trkSramEditLutIndex.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkSramEditLutIndex.textBoxForeColor = System.Drawing.Color.Black
        Me.trkSramEditLutIndex.textBoxformatString = ""
        Me.trkSramEditLutIndex.textBoxName = Nothing
        Me.trkSramEditLutIndex.tickInterval = 8
        Me.trkSramEditLutIndex.Value = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbSramEditReceive)
        Me.Panel1.Controls.Add(Me.rbSramEditTransmit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(384, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(100, 56)
        Me.Panel1.TabIndex = 96
        '
        'rbSramEditReceive
        '
        Me.rbSramEditReceive.AutoSize = True
        Me.rbSramEditReceive.Checked = True
        Me.rbSramEditReceive.Location = New System.Drawing.Point(17, 29)
        Me.rbSramEditReceive.Name = "rbSramEditReceive"
        Me.rbSramEditReceive.Size = New System.Drawing.Size(65, 17)
        Me.rbSramEditReceive.TabIndex = 1
        Me.rbSramEditReceive.TabStop = True
        Me.rbSramEditReceive.Text = "Receive"
        Me.rbSramEditReceive.UseVisualStyleBackColor = True
        '
        'rbSramEditTransmit
        '
        Me.rbSramEditTransmit.AutoSize = True
        Me.rbSramEditTransmit.Location = New System.Drawing.Point(17, 8)
        Me.rbSramEditTransmit.Name = "rbSramEditTransmit"
        Me.rbSramEditTransmit.Size = New System.Drawing.Size(65, 17)
        Me.rbSramEditTransmit.TabIndex = 0
        Me.rbSramEditTransmit.TabStop = True
        Me.rbSramEditTransmit.Text = "Transmit"
        Me.rbSramEditTransmit.UseVisualStyleBackColor = True
        '
        'btnSaveProgramSramActivate
        '
        Me.btnSaveProgramSramActivate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSaveProgramSramActivate.Location = New System.Drawing.Point(605, 3)
        Me.btnSaveProgramSramActivate.Name = "btnSaveProgramSramActivate"
        Me.btnSaveProgramSramActivate.Size = New System.Drawing.Size(88, 50)
        Me.btnSaveProgramSramActivate.TabIndex = 74
        Me.btnSaveProgramSramActivate.Text = "Save and Program " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data To SRAM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and activate"
        Me.btnSaveProgramSramActivate.UseVisualStyleBackColor = True
        '
        'btnLutEditCancel
        '
        Me.btnLutEditCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLutEditCancel.Location = New System.Drawing.Point(490, 63)
        Me.btnLutEditCancel.Name = "btnLutEditCancel"
        Me.btnLutEditCancel.Size = New System.Drawing.Size(98, 24)
        Me.btnLutEditCancel.TabIndex = 98
        Me.btnLutEditCancel.Text = "Cancel Edit"
        Me.btnLutEditCancel.UseVisualStyleBackColor = True
        '
        'chkSramEditEn
        '
        Me.chkSramEditEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkSramEditEn.Location = New System.Drawing.Point(394, 66)
        Me.chkSramEditEn.Name = "chkSramEditEn"
        Me.chkSramEditEn.Size = New System.Drawing.Size(80, 17)
        Me.chkSramEditEn.TabIndex = 99
        Me.chkSramEditEn.Text = "Enable Edit"
        Me.chkSramEditEn.UseVisualStyleBackColor = True
        '
        'btnSaveProgramDirect
        '
        Me.btnSaveProgramDirect.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSaveProgramDirect.Location = New System.Drawing.Point(492, 3)
        Me.btnSaveProgramDirect.Name = "btnSaveProgramDirect"
        Me.btnSaveProgramDirect.Size = New System.Drawing.Size(93, 50)
        Me.btnSaveProgramDirect.TabIndex = 101
        Me.btnSaveProgramDirect.Text = "Save and Program " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data Direct"
        Me.btnSaveProgramDirect.UseVisualStyleBackColor = True
        '
        'btnLutEditSave
        '
        Me.btnLutEditSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLutEditSave.Location = New System.Drawing.Point(603, 63)
        Me.btnLutEditSave.Name = "btnLutEditSave"
        Me.btnLutEditSave.Size = New System.Drawing.Size(92, 23)
        Me.btnLutEditSave.TabIndex = 100
        Me.btnLutEditSave.Text = "Save Changes"
        Me.btnLutEditSave.UseVisualStyleBackColor = True
        '
        'tabPageLutDirectEntry
        '
        Me.tabPageLutDirectEntry.Controls.Add(Me.TableLayoutPanel29)
        Me.tabPageLutDirectEntry.Location = New System.Drawing.Point(4, 22)
        Me.tabPageLutDirectEntry.Name = "tabPageLutDirectEntry"
        Me.tabPageLutDirectEntry.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageLutDirectEntry.Size = New System.Drawing.Size(716, 426)
        Me.tabPageLutDirectEntry.TabIndex = 2
        Me.tabPageLutDirectEntry.Text = "Direct LUT Entry Select"
        Me.tabPageLutDirectEntry.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 1
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel30, 0, 1)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel31, 0, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 2
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(710, 420)
        Me.TableLayoutPanel29.TabIndex = 3
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel30.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel30.ColumnCount = 4
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.btnDirectUpdateNow, 3, 6)
        Me.TableLayoutPanel30.Controls.Add(Me.Label156, 2, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectAutoSend, 2, 6)
        Me.TableLayoutPanel30.Controls.Add(Me.Label182, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Label341, 0, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.Label364, 0, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.Label376, 0, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.Label377, 0, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.Label390, 1, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Label391, 2, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Label392, 3, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Label393, 0, 5)
        Me.TableLayoutPanel30.Controls.Add(Me.Label394, 0, 6)
        Me.TableLayoutPanel30.Controls.Add(Me.Label395, 2, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.Label396, 2, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.Label397, 2, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.Label398, 2, 5)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectVga2Aux, 1, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectVga1Aux, 1, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectVgaSw3p5, 1, 5)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectVgaSw0p25, 1, 6)
        Me.TableLayoutPanel30.Controls.Add(Me.chkDirectLna1Ctrl, 3, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.nudDirectVga2Ctrl, 1, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.nudDirectVga1Ctrl, 1, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.nudDirect_Vga_Lna_Ctrl, 3, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.nudDirectVga2Bias, 3, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.nudDirectVga1Bias, 3, 5)
        Me.TableLayoutPanel30.Controls.Add(Me.lblDirectTxRx, 3, 1)
        Me.TableLayoutPanel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(3, 129)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 7
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(704, 288)
        Me.TableLayoutPanel30.TabIndex = 0
        '
        'btnDirectUpdateNow
        '
        Me.btnDirectUpdateNow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDirectUpdateNow.Location = New System.Drawing.Point(551, 246)
        Me.btnDirectUpdateNow.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDirectUpdateNow.MinimumSize = New System.Drawing.Size(87, 24)
        Me.btnDirectUpdateNow.Name = "btnDirectUpdateNow"
        Me.btnDirectUpdateNow.Size = New System.Drawing.Size(126, 34)
        Me.btnDirectUpdateNow.TabIndex = 1
        Me.btnDirectUpdateNow.Text = "Update SET/FE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Registers Now"
        Me.btnDirectUpdateNow.UseVisualStyleBackColor = True
        '
        'Label156
        '
        Me.Label156.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label156.Location = New System.Drawing.Point(356, 26)
        Me.Label156.MinimumSize = New System.Drawing.Size(89, 26)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(166, 40)
        Me.Label156.TabIndex = 107
        Me.Label156.Text = "TX / RX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(FROM LUT FILE)"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDirectAutoSend
        '
        Me.chkDirectAutoSend.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectAutoSend.AutoSize = True
        Me.chkDirectAutoSend.Checked = True
        Me.chkDirectAutoSend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDirectAutoSend.Location = New System.Drawing.Point(396, 254)
        Me.chkDirectAutoSend.Name = "chkDirectAutoSend"
        Me.chkDirectAutoSend.Size = New System.Drawing.Size(86, 17)
        Me.chkDirectAutoSend.TabIndex = 0
        Me.chkDirectAutoSend.Text = "Auto Update"
        Me.chkDirectAutoSend.UseVisualStyleBackColor = True
        '
        'Label182
        '
        Me.Label182.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(39, 6)
        Me.Label182.MinimumSize = New System.Drawing.Size(99, 13)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(99, 13)
        Me.Label182.TabIndex = 69
        Me.Label182.Text = "VGA Field Name"
        '
        'Label341
        '
        Me.Label341.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label341.Location = New System.Drawing.Point(6, 26)
        Me.Label341.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(166, 40)
        Me.Label341.TabIndex = 8
        Me.Label341.Text = "VGA2_CTRL"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label364
        '
        Me.Label364.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label364.Location = New System.Drawing.Point(6, 155)
        Me.Label364.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(166, 40)
        Me.Label364.TabIndex = 11
        Me.Label364.Text = "VGA1_AUX"
        Me.Label364.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label376
        '
        Me.Label376.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label376.Location = New System.Drawing.Point(6, 69)
        Me.Label376.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(166, 40)
        Me.Label376.TabIndex = 10
        Me.Label376.Text = "VGA1_CTRL"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label377
        '
        Me.Label377.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label377.Location = New System.Drawing.Point(6, 112)
        Me.Label377.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(166, 40)
        Me.Label377.TabIndex = 9
        Me.Label377.Text = "VGA2_AUX"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label390
        '
        Me.Label390.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label390.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.Location = New System.Drawing.Point(244, 6)
        Me.Label390.MinimumSize = New System.Drawing.Size(39, 13)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(39, 13)
        Me.Label390.TabIndex = 75
        Me.Label390.Text = "Value"
        '
        'Label391
        '
        Me.Label391.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label391.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label391.Location = New System.Drawing.Point(394, 6)
        Me.Label391.MinimumSize = New System.Drawing.Size(89, 13)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(89, 13)
        Me.Label391.TabIndex = 76
        Me.Label391.Text = "FE Field Name"
        '
        'Label392
        '
        Me.Label392.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label392.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label392.Location = New System.Drawing.Point(595, 6)
        Me.Label392.MinimumSize = New System.Drawing.Size(39, 13)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(39, 13)
        Me.Label392.TabIndex = 77
        Me.Label392.Text = "Value"
        '
        'Label393
        '
        Me.Label393.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label393.Location = New System.Drawing.Point(6, 198)
        Me.Label393.MinimumSize = New System.Drawing.Size(78, 13)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(166, 40)
        Me.Label393.TabIndex = 86
        Me.Label393.Text = "VGA_SW_3P5"
        Me.Label393.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label394
        '
        Me.Label394.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label394.Location = New System.Drawing.Point(6, 241)
        Me.Label394.MinimumSize = New System.Drawing.Size(84, 13)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(166, 44)
        Me.Label394.TabIndex = 87
        Me.Label394.Text = "VGA_SW_0P25"
        Me.Label394.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label395
        '
        Me.Label395.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label395.Location = New System.Drawing.Point(356, 69)
        Me.Label395.MinimumSize = New System.Drawing.Size(89, 26)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(166, 40)
        Me.Label395.TabIndex = 89
        Me.Label395.Text = "RSV / " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA1_CTRL"
        Me.Label395.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label396
        '
        Me.Label396.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label396.Location = New System.Drawing.Point(356, 112)
        Me.Label396.MinimumSize = New System.Drawing.Size(105, 26)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(166, 40)
        Me.Label396.TabIndex = 90
        Me.Label396.Text = "TX_RFVGA_CTRL /" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA2_CTRL"
        Me.Label396.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label397
        '
        Me.Label397.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label397.Location = New System.Drawing.Point(356, 155)
        Me.Label397.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(166, 40)
        Me.Label397.TabIndex = 91
        Me.Label397.Text = "VGA2_BIAS"
        Me.Label397.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label398
        '
        Me.Label398.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label398.Location = New System.Drawing.Point(356, 198)
        Me.Label398.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(166, 40)
        Me.Label398.TabIndex = 92
        Me.Label398.Text = "VGA1_BIAS"
        Me.Label398.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDirectVga2Aux
        '
        Me.chkDirectVga2Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectVga2Aux.Checked = False
        Me.chkDirectVga2Aux.Enabled = False
        Me.chkDirectVga2Aux.Location = New System.Drawing.Point(184, 118)
        Me.chkDirectVga2Aux.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkDirectVga2Aux.Name = "chkDirectVga2Aux"
        Me.chkDirectVga2Aux.Size = New System.Drawing.Size(160, 27)
        Me.chkDirectVga2Aux.TabIndex = 97
        Me.chkDirectVga2Aux.TextCheckbox = ""
        Me.chkDirectVga2Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkDirectVga2Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkDirectVga2Aux.ToolTipCheckBoxHint = ""
        '
        'chkDirectVga1Aux
        '
        Me.chkDirectVga1Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectVga1Aux.Checked = False
        Me.chkDirectVga1Aux.Enabled = False
        Me.chkDirectVga1Aux.Location = New System.Drawing.Point(184, 161)
        Me.chkDirectVga1Aux.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkDirectVga1Aux.Name = "chkDirectVga1Aux"
        Me.chkDirectVga1Aux.Size = New System.Drawing.Size(160, 27)
        Me.chkDirectVga1Aux.TabIndex = 98
        Me.chkDirectVga1Aux.TextCheckbox = ""
        Me.chkDirectVga1Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkDirectVga1Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkDirectVga1Aux.ToolTipCheckBoxHint = ""
        '
        'chkDirectVgaSw3p5
        '
        Me.chkDirectVgaSw3p5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectVgaSw3p5.Checked = False
        Me.chkDirectVgaSw3p5.Enabled = False
        Me.chkDirectVgaSw3p5.Location = New System.Drawing.Point(184, 204)
        Me.chkDirectVgaSw3p5.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkDirectVgaSw3p5.Name = "chkDirectVgaSw3p5"
        Me.chkDirectVgaSw3p5.Size = New System.Drawing.Size(160, 27)
        Me.chkDirectVgaSw3p5.TabIndex = 99
        Me.chkDirectVgaSw3p5.TextCheckbox = ""
        Me.chkDirectVgaSw3p5.TextChecked = "Atten Disabled (High Gain)"
        Me.chkDirectVgaSw3p5.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkDirectVgaSw3p5.ToolTipCheckBoxHint = ""
        '
        'chkDirectVgaSw0p25
        '
        Me.chkDirectVgaSw0p25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectVgaSw0p25.Checked = False
        Me.chkDirectVgaSw0p25.Enabled = False
        Me.chkDirectVgaSw0p25.Location = New System.Drawing.Point(184, 247)
        Me.chkDirectVgaSw0p25.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkDirectVgaSw0p25.Name = "chkDirectVgaSw0p25"
        Me.chkDirectVgaSw0p25.Size = New System.Drawing.Size(160, 31)
        Me.chkDirectVgaSw0p25.TabIndex = 100
        Me.chkDirectVgaSw0p25.TextCheckbox = ""
        Me.chkDirectVgaSw0p25.TextChecked = "Atten Disabled (High Gain)"
        Me.chkDirectVgaSw0p25.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkDirectVgaSw0p25.ToolTipCheckBoxHint = ""
        '
        'chkDirectLna1Ctrl
        '
        Me.chkDirectLna1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkDirectLna1Ctrl.Checked = False
        Me.chkDirectLna1Ctrl.Enabled = False
        Me.chkDirectLna1Ctrl.Location = New System.Drawing.Point(556, 72)
        Me.chkDirectLna1Ctrl.Name = "chkDirectLna1Ctrl"
        Me.chkDirectLna1Ctrl.Size = New System.Drawing.Size(117, 34)
        Me.chkDirectLna1Ctrl.TabIndex = 101
        Me.chkDirectLna1Ctrl.TextCheckbox = ""
        Me.chkDirectLna1Ctrl.TextChecked = "Enabled (High Gain)"
        Me.chkDirectLna1Ctrl.TextUnchecked = "Disabled (Low Gain)"
        Me.chkDirectLna1Ctrl.ToolTipCheckBoxHint = ""
        '
        'nudDirectVga2Ctrl
        '
        Me.nudDirectVga2Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDirectVga2Ctrl.Enabled = False
        Me.nudDirectVga2Ctrl.Location = New System.Drawing.Point(239, 36)
        Me.nudDirectVga2Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudDirectVga2Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudDirectVga2Ctrl.Name = "nudDirectVga2Ctrl"
        Me.nudDirectVga2Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudDirectVga2Ctrl.TabIndex = 102
        Me.nudDirectVga2Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudDirectVga1Ctrl
        '
        Me.nudDirectVga1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDirectVga1Ctrl.Enabled = False
        Me.nudDirectVga1Ctrl.Location = New System.Drawing.Point(239, 79)
        Me.nudDirectVga1Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudDirectVga1Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudDirectVga1Ctrl.Name = "nudDirectVga1Ctrl"
        Me.nudDirectVga1Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudDirectVga1Ctrl.TabIndex = 103
        Me.nudDirectVga1Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudDirect_Vga_Lna_Ctrl
        '
        Me.nudDirect_Vga_Lna_Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDirect_Vga_Lna_Ctrl.Enabled = False
        Me.nudDirect_Vga_Lna_Ctrl.Location = New System.Drawing.Point(589, 122)
        Me.nudDirect_Vga_Lna_Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudDirect_Vga_Lna_Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudDirect_Vga_Lna_Ctrl.Name = "nudDirect_Vga_Lna_Ctrl"
        Me.nudDirect_Vga_Lna_Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudDirect_Vga_Lna_Ctrl.TabIndex = 104
        Me.nudDirect_Vga_Lna_Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudDirectVga2Bias
        '
        Me.nudDirectVga2Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDirectVga2Bias.Enabled = False
        Me.nudDirectVga2Bias.Location = New System.Drawing.Point(589, 165)
        Me.nudDirectVga2Bias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudDirectVga2Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudDirectVga2Bias.Name = "nudDirectVga2Bias"
        Me.nudDirectVga2Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudDirectVga2Bias.TabIndex = 105
        Me.nudDirectVga2Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudDirectVga1Bias
        '
        Me.nudDirectVga1Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDirectVga1Bias.Enabled = False
        Me.nudDirectVga1Bias.Location = New System.Drawing.Point(589, 208)
        Me.nudDirectVga1Bias.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudDirectVga1Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudDirectVga1Bias.Name = "nudDirectVga1Bias"
        Me.nudDirectVga1Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudDirectVga1Bias.TabIndex = 106
        Me.nudDirectVga1Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDirectTxRx
        '
        Me.lblDirectTxRx.AutoSize = True
        Me.lblDirectTxRx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDirectTxRx.Location = New System.Drawing.Point(531, 26)
        Me.lblDirectTxRx.Name = "lblDirectTxRx"
        Me.lblDirectTxRx.Size = New System.Drawing.Size(167, 40)
        Me.lblDirectTxRx.TabIndex = 108
        Me.lblDirectTxRx.Text = "TRANSMIT"
        Me.lblDirectTxRx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel31.ColumnCount = 1
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.trkRegisterLutIndex, 0, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.Label403, 0, 0)
        Me.TableLayoutPanel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 2
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(704, 120)
        Me.TableLayoutPanel31.TabIndex = 1
        '
        'trkRegisterLutIndex
        '
        Me.trkRegisterLutIndex.BackColor = System.Drawing.Color.White
        Me.trkRegisterLutIndex.ChangeLarge = 4
        Me.trkRegisterLutIndex.ChangeSmall = 1
        Me.trkRegisterLutIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRegisterLutIndex.Location = New System.Drawing.Point(3, 26)
        Me.trkRegisterLutIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRegisterLutIndex.maxValue = 127
        Me.trkRegisterLutIndex.MinimumSize = New System.Drawing.Size(698, 46)
        Me.trkRegisterLutIndex.minValue = 0
        Me.trkRegisterLutIndex.Name = "trkRegisterLutIndex"
        Me.trkRegisterLutIndex.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRegisterLutIndex.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRegisterLutIndex.Size = New System.Drawing.Size(698, 91)
        Me.trkRegisterLutIndex.TabIndex = 32
        Me.trkRegisterLutIndex.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRegisterLutIndex.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRegisterLutIndex.textBoxformatString = ""
        Me.trkRegisterLutIndex.textBoxName = Nothing
        Me.trkRegisterLutIndex.tickInterval = 8
        Me.trkRegisterLutIndex.Value = 0
        '
        'Label403
        '
        Me.Label403.BackColor = System.Drawing.Color.White
        Me.Label403.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label403.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label403.Location = New System.Drawing.Point(6, 3)
        Me.Label403.MinimumSize = New System.Drawing.Size(692, 20)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(692, 20)
        Me.Label403.TabIndex = 73
        Me.Label403.Text = "Direct Gain LUT (Non-SRAM) Index Slider Selection"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabPageLog
        '
        Me.tabPageLog.Controls.Add(Me.TableLayoutPanel10)
        Me.tabPageLog.Location = New System.Drawing.Point(4, 22)
        Me.tabPageLog.Name = "tabPageLog"
        Me.tabPageLog.Size = New System.Drawing.Size(192, 74)
        Me.tabPageLog.TabIndex = 8
        Me.tabPageLog.Text = "BitField Log"
        Me.tabPageLog.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 7
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnReadAllBitField, 1, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.btnUpdateAllBitField, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.btnSaveFieldLog, 6, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.btnClearFieldLog, 5, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Label126, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label127, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label128, 3, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label129, 4, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label130, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtBitFieldLog, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.chkEnableBitFieldLog, 3, 2)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(192, 74)
        Me.TableLayoutPanel10.TabIndex = 0
        '
        'btnReadAllBitField
        '
        Me.TableLayoutPanel10.SetColumnSpan(Me.btnReadAllBitField, 2)
        Me.btnReadAllBitField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReadAllBitField.Location = New System.Drawing.Point(150, 42)
        Me.btnReadAllBitField.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnReadAllBitField.Name = "btnReadAllBitField"
        Me.btnReadAllBitField.Size = New System.Drawing.Size(120, 29)
        Me.btnReadAllBitField.TabIndex = 10
        Me.btnReadAllBitField.Text = "Read All From Device"
        Me.btnReadAllBitField.UseVisualStyleBackColor = True
        '
        'btnUpdateAllBitField
        '
        Me.btnUpdateAllBitField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateAllBitField.Location = New System.Drawing.Point(10, 42)
        Me.btnUpdateAllBitField.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnUpdateAllBitField.Name = "btnUpdateAllBitField"
        Me.btnUpdateAllBitField.Size = New System.Drawing.Size(120, 29)
        Me.btnUpdateAllBitField.TabIndex = 9
        Me.btnUpdateAllBitField.Text = "Write All To Device"
        Me.btnUpdateAllBitField.UseVisualStyleBackColor = True
        '
        'btnSaveFieldLog
        '
        Me.btnSaveFieldLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveFieldLog.Location = New System.Drawing.Point(342, 42)
        Me.btnSaveFieldLog.Name = "btnSaveFieldLog"
        Me.btnSaveFieldLog.Size = New System.Drawing.Size(1, 29)
        Me.btnSaveFieldLog.TabIndex = 0
        Me.btnSaveFieldLog.Text = "Save Log"
        Me.btnSaveFieldLog.UseVisualStyleBackColor = True
        '
        'btnClearFieldLog
        '
        Me.btnClearFieldLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClearFieldLog.Location = New System.Drawing.Point(488, 42)
        Me.btnClearFieldLog.Name = "btnClearFieldLog"
        Me.btnClearFieldLog.Size = New System.Drawing.Size(1, 29)
        Me.btnClearFieldLog.TabIndex = 1
        Me.btnClearFieldLog.Text = "Clear Log"
        Me.btnClearFieldLog.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label126.Location = New System.Drawing.Point(3, 0)
        Me.Label126.MinimumSize = New System.Drawing.Size(134, 17)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(134, 17)
        Me.Label126.TabIndex = 3
        Me.Label126.Text = "Time Stamp"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label127.Location = New System.Drawing.Point(213, 0)
        Me.Label127.MinimumSize = New System.Drawing.Size(64, 17)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(64, 17)
        Me.Label127.TabIndex = 4
        Me.Label127.Text = "SPI Addr"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label128.Location = New System.Drawing.Point(283, 0)
        Me.Label128.MinimumSize = New System.Drawing.Size(154, 17)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(154, 17)
        Me.Label128.TabIndex = 5
        Me.Label128.Text = "Device Field Name"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label129.Location = New System.Drawing.Point(443, 0)
        Me.Label129.MinimumSize = New System.Drawing.Size(39, 17)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(39, 17)
        Me.Label129.TabIndex = 6
        Me.Label129.Text = "Value"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label130.Location = New System.Drawing.Point(143, 0)
        Me.Label130.MinimumSize = New System.Drawing.Size(64, 17)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(64, 17)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "RD/ WR"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBitFieldLog
        '
        Me.txtBitFieldLog.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel10.SetColumnSpan(Me.txtBitFieldLog, 7)
        Me.txtBitFieldLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBitFieldLog.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBitFieldLog.HideSelection = False
        Me.txtBitFieldLog.Location = New System.Drawing.Point(0, 17)
        Me.txtBitFieldLog.Margin = New System.Windows.Forms.Padding(0)
        Me.txtBitFieldLog.MaxLength = 25000
        Me.txtBitFieldLog.Name = "txtBitFieldLog"
        Me.txtBitFieldLog.ReadOnly = True
        Me.txtBitFieldLog.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtBitFieldLog.Size = New System.Drawing.Size(193, 22)
        Me.txtBitFieldLog.TabIndex = 8
        Me.txtBitFieldLog.Text = ""
        '
        'chkEnableBitFieldLog
        '
        Me.chkEnableBitFieldLog.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnableBitFieldLog.AutoSize = True
        Me.TableLayoutPanel10.SetColumnSpan(Me.chkEnableBitFieldLog, 2)
        Me.chkEnableBitFieldLog.Location = New System.Drawing.Point(324, 48)
        Me.chkEnableBitFieldLog.Name = "chkEnableBitFieldLog"
        Me.chkEnableBitFieldLog.Size = New System.Drawing.Size(117, 17)
        Me.chkEnableBitFieldLog.TabIndex = 11
        Me.chkEnableBitFieldLog.Text = "Enable BitField Log"
        Me.chkEnableBitFieldLog.UseVisualStyleBackColor = True
        '
        'tabPageRegisterLog
        '
        Me.tabPageRegisterLog.Controls.Add(Me.TableLayoutPanel11)
        Me.tabPageRegisterLog.Location = New System.Drawing.Point(4, 22)
        Me.tabPageRegisterLog.Name = "tabPageRegisterLog"
        Me.tabPageRegisterLog.Size = New System.Drawing.Size(192, 74)
        Me.tabPageRegisterLog.TabIndex = 9
        Me.tabPageRegisterLog.Text = "Register Log"
        Me.tabPageRegisterLog.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 7
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.btnReadAllRegister, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.btnUpdateAllRegister, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.btnSaveRegisterLog, 6, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.btnClearRegisterLog, 5, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label106, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label131, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label132, 3, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label133, 4, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label134, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.txtRegisterLog, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.chkEnableRegLog, 3, 2)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(192, 74)
        Me.TableLayoutPanel11.TabIndex = 1
        '
        'btnReadAllRegister
        '
        Me.TableLayoutPanel11.SetColumnSpan(Me.btnReadAllRegister, 2)
        Me.btnReadAllRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReadAllRegister.Location = New System.Drawing.Point(150, 42)
        Me.btnReadAllRegister.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnReadAllRegister.Name = "btnReadAllRegister"
        Me.btnReadAllRegister.Size = New System.Drawing.Size(120, 29)
        Me.btnReadAllRegister.TabIndex = 9
        Me.btnReadAllRegister.Text = "Read All From Device"
        Me.btnReadAllRegister.UseVisualStyleBackColor = True
        '
        'btnUpdateAllRegister
        '
        Me.btnUpdateAllRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateAllRegister.Location = New System.Drawing.Point(10, 42)
        Me.btnUpdateAllRegister.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnUpdateAllRegister.Name = "btnUpdateAllRegister"
        Me.btnUpdateAllRegister.Size = New System.Drawing.Size(120, 29)
        Me.btnUpdateAllRegister.TabIndex = 8
        Me.btnUpdateAllRegister.Text = "Write All To Device"
        Me.btnUpdateAllRegister.UseVisualStyleBackColor = True
        '
        'btnSaveRegisterLog
        '
        Me.btnSaveRegisterLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveRegisterLog.Location = New System.Drawing.Point(342, 42)
        Me.btnSaveRegisterLog.Name = "btnSaveRegisterLog"
        Me.btnSaveRegisterLog.Size = New System.Drawing.Size(1, 29)
        Me.btnSaveRegisterLog.TabIndex = 0
        Me.btnSaveRegisterLog.Text = "Save Log"
        Me.btnSaveRegisterLog.UseVisualStyleBackColor = True
        '
        'btnClearRegisterLog
        '
        Me.btnClearRegisterLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClearRegisterLog.Location = New System.Drawing.Point(488, 42)
        Me.btnClearRegisterLog.Name = "btnClearRegisterLog"
        Me.btnClearRegisterLog.Size = New System.Drawing.Size(1, 29)
        Me.btnClearRegisterLog.TabIndex = 1
        Me.btnClearRegisterLog.Text = "Clear Log"
        Me.btnClearRegisterLog.UseVisualStyleBackColor = True
        '
        'Label106
        '
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label106.Location = New System.Drawing.Point(3, 0)
        Me.Label106.MinimumSize = New System.Drawing.Size(134, 17)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(134, 17)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "Time Stamp"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label131.Location = New System.Drawing.Point(213, 0)
        Me.Label131.MinimumSize = New System.Drawing.Size(64, 17)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(64, 17)
        Me.Label131.TabIndex = 4
        Me.Label131.Text = "SPI Addr"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label132.Location = New System.Drawing.Point(283, 0)
        Me.Label132.MinimumSize = New System.Drawing.Size(154, 17)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(154, 17)
        Me.Label132.TabIndex = 5
        Me.Label132.Text = "Register Address"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label133
        '
        Me.Label133.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label133.Location = New System.Drawing.Point(443, 0)
        Me.Label133.MinimumSize = New System.Drawing.Size(39, 17)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(39, 17)
        Me.Label133.TabIndex = 6
        Me.Label133.Text = "Value"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label134.Location = New System.Drawing.Point(143, 0)
        Me.Label134.MinimumSize = New System.Drawing.Size(64, 17)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(64, 17)
        Me.Label134.TabIndex = 7
        Me.Label134.Text = "RD/ WR"

    End Sub

End Class
