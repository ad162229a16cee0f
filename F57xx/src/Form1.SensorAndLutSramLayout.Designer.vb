Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.tabPageSensorControls.UseVisualStyleBackColor = True
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel5.ColumnCount = 9
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label24, 7, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label25, 6, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label26, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label27, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnBasicAdcMeasTemp, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbBasicAdcSlopeTemp, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbBasicAdcOffsetTemp, 6, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.tbBasicAdcValueTemp, 7, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label37, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.tbBasicAdcDigValTemp, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label115, 8, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label116, 8, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label138, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.nudBasicAdcTempCount, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label210, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 3, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(192, 74)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Location = New System.Drawing.Point(6, 36)
        Me.Label22.MinimumSize = New System.Drawing.Size(34, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Temp"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(246, 3)
        Me.Label24.MinimumSize = New System.Drawing.Size(54, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 30)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Calibrated"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(270, 3)
        Me.Label25.MinimumSize = New System.Drawing.Size(35, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 30)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Offset"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(294, 3)
        Me.Label26.MinimumSize = New System.Drawing.Size(34, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 30)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Slope"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(69, 3)
        Me.Label27.MinimumSize = New System.Drawing.Size(71, 26)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 30)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Individual Measurement"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 3)
        Me.Label28.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 30)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Channel"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBasicAdcMeasTemp
        '
        Me.btnBasicAdcMeasTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBasicAdcMeasTemp.Location = New System.Drawing.Point(71, 41)
        Me.btnBasicAdcMeasTemp.Margin = New System.Windows.Forms.Padding(5)
        Me.btnBasicAdcMeasTemp.MinimumSize = New System.Drawing.Size(80, 25)
        Me.btnBasicAdcMeasTemp.Name = "btnBasicAdcMeasTemp"
        Me.btnBasicAdcMeasTemp.Size = New System.Drawing.Size(80, 25)
        Me.btnBasicAdcMeasTemp.TabIndex = 16
        Me.btnBasicAdcMeasTemp.Text = "Measure"
        Me.btnBasicAdcMeasTemp.UseVisualStyleBackColor = True
        '
        'tbBasicAdcSlopeTemp
        '
        Me.tbBasicAdcSlopeTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbBasicAdcSlopeTemp.Location = New System.Drawing.Point(299, 44)
        Me.tbBasicAdcSlopeTemp.Margin = New System.Windows.Forms.Padding(8, 8, 8, 20)
        Me.tbBasicAdcSlopeTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcSlopeTemp.Name = "tbBasicAdcSlopeTemp"
        Me.tbBasicAdcSlopeTemp.Size = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcSlopeTemp.TabIndex = 17
        Me.tbBasicAdcSlopeTemp.Text = "0.8245"
        Me.tbBasicAdcSlopeTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbBasicAdcOffsetTemp
        '
        Me.tbBasicAdcOffsetTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbBasicAdcOffsetTemp.Location = New System.Drawing.Point(275, 44)
        Me.tbBasicAdcOffsetTemp.Margin = New System.Windows.Forms.Padding(8, 8, 8, 20)
        Me.tbBasicAdcOffsetTemp.MaxLength = 15
        Me.tbBasicAdcOffsetTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcOffsetTemp.Name = "tbBasicAdcOffsetTemp"
        Me.tbBasicAdcOffsetTemp.Size = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcOffsetTemp.TabIndex = 18
        Me.tbBasicAdcOffsetTemp.Text = "-338.5"
        Me.tbBasicAdcOffsetTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbBasicAdcValueTemp
        '
        Me.tbBasicAdcValueTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbBasicAdcValueTemp.Location = New System.Drawing.Point(251, 44)
        Me.tbBasicAdcValueTemp.Margin = New System.Windows.Forms.Padding(8, 8, 8, 20)
        Me.tbBasicAdcValueTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcValueTemp.Name = "tbBasicAdcValueTemp"
        Me.tbBasicAdcValueTemp.ReadOnly = True
        Me.tbBasicAdcValueTemp.Size = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcValueTemp.TabIndex = 19
        Me.tbBasicAdcValueTemp.TabStop = False
        Me.tbBasicAdcValueTemp.Text = "0.0"
        Me.tbBasicAdcValueTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(318, 3)
        Me.Label37.MinimumSize = New System.Drawing.Size(54, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(54, 30)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Raw ADC"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbBasicAdcDigValTemp
        '
        Me.tbBasicAdcDigValTemp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbBasicAdcDigValTemp.Location = New System.Drawing.Point(323, 44)
        Me.tbBasicAdcDigValTemp.Margin = New System.Windows.Forms.Padding(8, 8, 8, 20)
        Me.tbBasicAdcDigValTemp.MinimumSize = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcDigValTemp.Name = "tbBasicAdcDigValTemp"
        Me.tbBasicAdcDigValTemp.ReadOnly = True
        Me.tbBasicAdcDigValTemp.Size = New System.Drawing.Size(50, 20)
        Me.tbBasicAdcDigValTemp.TabIndex = 61
        Me.tbBasicAdcDigValTemp.TabStop = False
        Me.tbBasicAdcDigValTemp.Text = "0"
        Me.tbBasicAdcDigValTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(222, 3)
        Me.Label115.MinimumSize = New System.Drawing.Size(31, 13)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(31, 30)
        Me.Label115.TabIndex = 72
        Me.Label115.Text = "Units"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label116.Location = New System.Drawing.Point(222, 36)
        Me.Label116.MinimumSize = New System.Drawing.Size(21, 13)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(21, 13)
        Me.Label116.TabIndex = 73
        Me.Label116.Text = "° C"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label138
        '
        Me.Label138.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(162, 3)
        Me.Label138.MinimumSize = New System.Drawing.Size(42, 26)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(69, 30)
        Me.Label138.TabIndex = 82
        Me.Label138.Text = "Repeat Count"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudBasicAdcTempCount
        '
        Me.nudBasicAdcTempCount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudBasicAdcTempCount.Location = New System.Drawing.Point(169, 39)
        Me.nudBasicAdcTempCount.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudBasicAdcTempCount.Minimum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nudBasicAdcTempCount.MinimumSize = New System.Drawing.Size(54, 0)
        Me.nudBasicAdcTempCount.Name = "nudBasicAdcTempCount"
        Me.nudBasicAdcTempCount.Size = New System.Drawing.Size(54, 20)
        Me.nudBasicAdcTempCount.TabIndex = 83
        Me.nudBasicAdcTempCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudBasicAdcTempCount.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Label210
        '
        Me.Label210.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(240, 3)
        Me.Label210.MinimumSize = New System.Drawing.Size(53, 13)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(69, 30)
        Me.Label210.TabIndex = 84
        Me.Label210.Text = "Avg Type"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbAdvTempAvgAvg)
        Me.Panel2.Controls.Add(Me.rbAdvTempAvgMean)
        Me.Panel2.Location = New System.Drawing.Point(237, 36)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.MinimumSize = New System.Drawing.Size(75, 45)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 45)
        Me.Panel2.TabIndex = 85
        '
        'rbAdvTempAvgAvg
        '
        Me.rbAdvTempAvgAvg.AutoSize = True
        Me.rbAdvTempAvgAvg.Location = New System.Drawing.Point(11, 25)
        Me.rbAdvTempAvgAvg.Name = "rbAdvTempAvgAvg"
        Me.rbAdvTempAvgAvg.Size = New System.Drawing.Size(44, 17)
        Me.rbAdvTempAvgAvg.TabIndex = 1
        Me.rbAdvTempAvgAvg.Text = "Avg"
        Me.rbAdvTempAvgAvg.UseVisualStyleBackColor = True
        '
        'rbAdvTempAvgMean
        '
        Me.rbAdvTempAvgMean.AutoSize = True
        Me.rbAdvTempAvgMean.Checked = True
        Me.rbAdvTempAvgMean.Location = New System.Drawing.Point(11, 5)
        Me.rbAdvTempAvgMean.Name = "rbAdvTempAvgMean"
        Me.rbAdvTempAvgMean.Size = New System.Drawing.Size(60, 17)
        Me.rbAdvTempAvgMean.TabIndex = 0
        Me.rbAdvTempAvgMean.TabStop = True
        Me.rbAdvTempAvgMean.Text = "Median"
        Me.rbAdvTempAvgMean.UseVisualStyleBackColor = True
        '
        'tabPageGainLUT
        '
        Me.tabPageGainLUT.Controls.Add(Me.TableLayoutPanel13)
        Me.tabPageGainLUT.Location = New System.Drawing.Point(4, 22)
        Me.tabPageGainLUT.Name = "tabPageGainLUT"
        Me.tabPageGainLUT.Size = New System.Drawing.Size(730, 458)
        Me.tabPageGainLUT.TabIndex = 13
        Me.tabPageGainLUT.Text = "Gain LUT"
        Me.tabPageGainLUT.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.tabControlLut, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 458.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 458.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(730, 458)
        Me.TableLayoutPanel13.TabIndex = 1
        '
        'tabControlLut
        '
        Me.tabControlLut.Controls.Add(Me.tabPageLutSRAM)
        Me.tabControlLut.Controls.Add(Me.tabPageLutEditor)
        Me.tabControlLut.Controls.Add(Me.tabPageLutDirectEntry)
        Me.tabControlLut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlLut.Location = New System.Drawing.Point(3, 3)
        Me.tabControlLut.Name = "tabControlLut"
        Me.tabControlLut.SelectedIndex = 0
        Me.tabControlLut.Size = New System.Drawing.Size(724, 452)
        Me.tabControlLut.TabIndex = 4
        '
        'tabPageLutSRAM
        '
        Me.tabPageLutSRAM.Controls.Add(Me.TableLayoutPanel27)
        Me.tabPageLutSRAM.Location = New System.Drawing.Point(4, 22)
        Me.tabPageLutSRAM.Name = "tabPageLutSRAM"
        Me.tabPageLutSRAM.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageLutSRAM.Size = New System.Drawing.Size(716, 426)
        Me.tabPageLutSRAM.TabIndex = 0
        Me.tabPageLutSRAM.Text = "SRAM LUT Entry Select"
        Me.tabPageLutSRAM.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.TableLayoutPanel8, 0, 1)
        Me.TableLayoutPanel27.Controls.Add(Me.TableLayoutPanel25, 0, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 2
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(710, 420)
        Me.TableLayoutPanel27.TabIndex = 2
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label141, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label155, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label147, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label150, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Label149, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label148, 0, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Label112, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label123, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label124, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label139, 0, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.Label140, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.Label142, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label143, 2, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.Label144, 2, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.Label145, 2, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.chkFastGainVga2Aux, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.chkFastGainVga1Aux, 1, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.chkFastGainVgaSw3p5, 1, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.chkFastGainVgaSw0p25, 1, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.chkFastGainLna1Ctrl, 3, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.nudFastGainVga2Ctrl, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.nudFastGainVga1Ctrl, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.nudFastGain_Vga_Lna_Ctrl, 3, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.nudFastGainVga2Bias, 3, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.nudFastGainVga1Bias, 3, 5)
        Me.TableLayoutPanel8.Controls.Add(Me.lblLutEntryTxRx, 3, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 171)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 7
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(704, 246)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'Label141
        '
        Me.Label141.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label141.Location = New System.Drawing.Point(356, 26)
        Me.Label141.MinimumSize = New System.Drawing.Size(89, 26)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(166, 33)
        Me.Label141.TabIndex = 107
        Me.Label141.Text = "TX / RX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(FROM LUT FILE)"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(39, 6)
        Me.Label155.MinimumSize = New System.Drawing.Size(99, 13)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(99, 13)
        Me.Label155.TabIndex = 69
        Me.Label155.Text = "VGA Field Name"
        '
        'Label147
        '
        Me.Label147.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label147.Location = New System.Drawing.Point(6, 26)
        Me.Label147.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(166, 33)
        Me.Label147.TabIndex = 8
        Me.Label147.Text = "VGA2_CTRL"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label150.Location = New System.Drawing.Point(6, 134)
        Me.Label150.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(166, 33)
        Me.Label150.TabIndex = 11
        Me.Label150.Text = "VGA1_AUX"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label149.Location = New System.Drawing.Point(6, 62)
        Me.Label149.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(166, 33)
        Me.Label149.TabIndex = 10
        Me.Label149.Text = "VGA1_CTRL"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label148.Location = New System.Drawing.Point(6, 98)
        Me.Label148.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(166, 33)
        Me.Label148.TabIndex = 9
        Me.Label148.Text = "VGA2_AUX"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label112
        '
        Me.Label112.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(244, 6)
        Me.Label112.MinimumSize = New System.Drawing.Size(39, 13)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(39, 13)
        Me.Label112.TabIndex = 75
        Me.Label112.Text = "Value"
        '
        'Label123
        '
        Me.Label123.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(394, 6)
        Me.Label123.MinimumSize = New System.Drawing.Size(89, 13)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(89, 13)
        Me.Label123.TabIndex = 76
        Me.Label123.Text = "FE Field Name"
        '
        'Label124
        '
        Me.Label124.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(595, 6)
        Me.Label124.MinimumSize = New System.Drawing.Size(39, 13)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(39, 13)
        Me.Label124.TabIndex = 77
        Me.Label124.Text = "Value"
        '
        'Label139
        '
        Me.Label139.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label139.Location = New System.Drawing.Point(6, 170)
        Me.Label139.MinimumSize = New System.Drawing.Size(78, 13)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(166, 33)
        Me.Label139.TabIndex = 86
        Me.Label139.Text = "VGA_SW_3P5"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label140
        '
        Me.Label140.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label140.Location = New System.Drawing.Point(6, 206)
        Me.Label140.MinimumSize = New System.Drawing.Size(84, 13)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(166, 37)
        Me.Label140.TabIndex = 87
        Me.Label140.Text = "VGA_SW_0P25"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label142.Location = New System.Drawing.Point(356, 62)
        Me.Label142.MinimumSize = New System.Drawing.Size(89, 26)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(166, 33)
        Me.Label142.TabIndex = 89
        Me.Label142.Text = "RSV / " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA1_CTRL"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143
        '
        Me.Label143.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label143.Location = New System.Drawing.Point(356, 98)
        Me.Label143.MinimumSize = New System.Drawing.Size(105, 26)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(166, 33)
        Me.Label143.TabIndex = 90
        Me.Label143.Text = "TX_RFVGA_CTRL /" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RX_LNA2_CTRL"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label144
        '
        Me.Label144.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label144.Location = New System.Drawing.Point(356, 134)
        Me.Label144.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(166, 33)
        Me.Label144.TabIndex = 91
        Me.Label144.Text = "VGA2_BIAS"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label145.Location = New System.Drawing.Point(356, 170)
        Me.Label145.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(166, 33)
        Me.Label145.TabIndex = 92
        Me.Label145.Text = "VGA1_BIAS"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkFastGainVga2Aux
        '
        Me.chkFastGainVga2Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFastGainVga2Aux.Checked = False
        Me.chkFastGainVga2Aux.Enabled = False
        Me.chkFastGainVga2Aux.Location = New System.Drawing.Point(184, 101)
        Me.chkFastGainVga2Aux.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkFastGainVga2Aux.Name = "chkFastGainVga2Aux"
        Me.chkFastGainVga2Aux.Size = New System.Drawing.Size(160, 27)
        Me.chkFastGainVga2Aux.TabIndex = 97
        Me.chkFastGainVga2Aux.TextCheckbox = ""
        Me.chkFastGainVga2Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkFastGainVga2Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkFastGainVga2Aux.ToolTipCheckBoxHint = ""
        '
        'chkFastGainVga1Aux
        '
        Me.chkFastGainVga1Aux.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFastGainVga1Aux.Checked = False
        Me.chkFastGainVga1Aux.Enabled = False
        Me.chkFastGainVga1Aux.Location = New System.Drawing.Point(184, 137)
        Me.chkFastGainVga1Aux.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkFastGainVga1Aux.Name = "chkFastGainVga1Aux"
        Me.chkFastGainVga1Aux.Size = New System.Drawing.Size(160, 27)
        Me.chkFastGainVga1Aux.TabIndex = 98
        Me.chkFastGainVga1Aux.TextCheckbox = ""
        Me.chkFastGainVga1Aux.TextChecked = "Atten Disabled (High Gain)"
        Me.chkFastGainVga1Aux.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkFastGainVga1Aux.ToolTipCheckBoxHint = ""
        '
        'chkFastGainVgaSw3p5
        '
        Me.chkFastGainVgaSw3p5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFastGainVgaSw3p5.Checked = False
        Me.chkFastGainVgaSw3p5.Enabled = False
        Me.chkFastGainVgaSw3p5.Location = New System.Drawing.Point(184, 173)
        Me.chkFastGainVgaSw3p5.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkFastGainVgaSw3p5.Name = "chkFastGainVgaSw3p5"
        Me.chkFastGainVgaSw3p5.Size = New System.Drawing.Size(160, 27)
        Me.chkFastGainVgaSw3p5.TabIndex = 99
        Me.chkFastGainVgaSw3p5.TextCheckbox = ""
        Me.chkFastGainVgaSw3p5.TextChecked = "Atten Disabled (High Gain)"
        Me.chkFastGainVgaSw3p5.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkFastGainVgaSw3p5.ToolTipCheckBoxHint = ""
        '
        'chkFastGainVgaSw0p25
        '
        Me.chkFastGainVgaSw0p25.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFastGainVgaSw0p25.Checked = False
        Me.chkFastGainVgaSw0p25.Enabled = False
        Me.chkFastGainVgaSw0p25.Location = New System.Drawing.Point(184, 209)
        Me.chkFastGainVgaSw0p25.MinimumSize = New System.Drawing.Size(160, 25)
        Me.chkFastGainVgaSw0p25.Name = "chkFastGainVgaSw0p25"
        Me.chkFastGainVgaSw0p25.Size = New System.Drawing.Size(160, 31)
        Me.chkFastGainVgaSw0p25.TabIndex = 100
        Me.chkFastGainVgaSw0p25.TextCheckbox = ""
        Me.chkFastGainVgaSw0p25.TextChecked = "Atten Disabled (High Gain)"
        Me.chkFastGainVgaSw0p25.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkFastGainVgaSw0p25.ToolTipCheckBoxHint = ""
        '
        'chkFastGainLna1Ctrl
        '
        Me.chkFastGainLna1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkFastGainLna1Ctrl.Checked = False
        Me.chkFastGainLna1Ctrl.Enabled = False
        Me.chkFastGainLna1Ctrl.Location = New System.Drawing.Point(597, 65)
        Me.chkFastGainLna1Ctrl.Name = "chkFastGainLna1Ctrl"
        Me.chkFastGainLna1Ctrl.Size = New System.Drawing.Size(34, 27)
        Me.chkFastGainLna1Ctrl.TabIndex = 101
        Me.chkFastGainLna1Ctrl.TextCheckbox = ""
        Me.chkFastGainLna1Ctrl.TextChecked = "Enabled (High Gain)"
        Me.chkFastGainLna1Ctrl.TextUnchecked = "Disabled (Low Gain)"
        Me.chkFastGainLna1Ctrl.ToolTipCheckBoxHint = ""
        '
        'nudFastGainVga2Ctrl
        '
        Me.nudFastGainVga2Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFastGainVga2Ctrl.Enabled = False
        Me.nudFastGainVga2Ctrl.Location = New System.Drawing.Point(239, 32)
        Me.nudFastGainVga2Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudFastGainVga2Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudFastGainVga2Ctrl.Name = "nudFastGainVga2Ctrl"
        Me.nudFastGainVga2Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudFastGainVga2Ctrl.TabIndex = 102
        Me.nudFastGainVga2Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudFastGainVga1Ctrl
        '
        Me.nudFastGainVga1Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFastGainVga1Ctrl.Enabled = False
        Me.nudFastGainVga1Ctrl.Location = New System.Drawing.Point(239, 68)
        Me.nudFastGainVga1Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudFastGainVga1Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudFastGainVga1Ctrl.Name = "nudFastGainVga1Ctrl"
        Me.nudFastGainVga1Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudFastGainVga1Ctrl.TabIndex = 103
        Me.nudFastGainVga1Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudFastGain_Vga_Lna_Ctrl
        '
        Me.nudFastGain_Vga_Lna_Ctrl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFastGain_Vga_Lna_Ctrl.Enabled = False
        Me.nudFastGain_Vga_Lna_Ctrl.Location = New System.Drawing.Point(589, 104)
        Me.nudFastGain_Vga_Lna_Ctrl.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudFastGain_Vga_Lna_Ctrl.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudFastGain_Vga_Lna_Ctrl.Name = "nudFastGain_Vga_Lna_Ctrl"
        Me.nudFastGain_Vga_Lna_Ctrl.Size = New System.Drawing.Size(50, 20)
        Me.nudFastGain_Vga_Lna_Ctrl.TabIndex = 104
        Me.nudFastGain_Vga_Lna_Ctrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudFastGainVga2Bias
        '
        Me.nudFastGainVga2Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFastGainVga2Bias.Enabled = False
        Me.nudFastGainVga2Bias.Location = New System.Drawing.Point(589, 140)
        Me.nudFastGainVga2Bias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudFastGainVga2Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudFastGainVga2Bias.Name = "nudFastGainVga2Bias"
        Me.nudFastGainVga2Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudFastGainVga2Bias.TabIndex = 105
        Me.nudFastGainVga2Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudFastGainVga1Bias
        '
        Me.nudFastGainVga1Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudFastGainVga1Bias.Enabled = False
        Me.nudFastGainVga1Bias.Location = New System.Drawing.Point(589, 176)
        Me.nudFastGainVga1Bias.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudFastGainVga1Bias.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudFastGainVga1Bias.Name = "nudFastGainVga1Bias"
        Me.nudFastGainVga1Bias.Size = New System.Drawing.Size(50, 20)
        Me.nudFastGainVga1Bias.TabIndex = 106
        Me.nudFastGainVga1Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLutEntryTxRx
        '
        Me.lblLutEntryTxRx.AutoSize = True
        Me.lblLutEntryTxRx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLutEntryTxRx.Location = New System.Drawing.Point(531, 26)
        Me.lblLutEntryTxRx.Name = "lblLutEntryTxRx"
        Me.lblLutEntryTxRx.Size = New System.Drawing.Size(167, 33)
        Me.lblLutEntryTxRx.TabIndex = 108
        Me.lblLutEntryTxRx.Text = "TRANSMIT"
        Me.lblLutEntryTxRx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel25.ColumnCount = 1
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.trkGainLutIndex, 0, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.TableLayoutPanel22, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Label363, 0, 1)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 3
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(704, 162)
        Me.TableLayoutPanel25.TabIndex = 1
        '
        'trkGainLutIndex
        '
        Me.trkGainLutIndex.BackColor = System.Drawing.Color.White
        Me.trkGainLutIndex.ChangeLarge = 4
        Me.trkGainLutIndex.ChangeSmall = 1
        Me.trkGainLutIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkGainLutIndex.Location = New System.Drawing.Point(3, 113)
        Me.trkGainLutIndex.Margin = New System.Windows.Forms.Padding(0)
        Me.trkGainLutIndex.maxValue = 127
        Me.trkGainLutIndex.MinimumSize = New System.Drawing.Size(698, 46)
        Me.trkGainLutIndex.minValue = 0
        Me.trkGainLutIndex.Name = "trkGainLutIndex"
        Me.trkGainLutIndex.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkGainLutIndex.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkGainLutIndex.Size = New System.Drawing.Size(698, 46)
        Me.trkGainLutIndex.TabIndex = 32
        Me.trkGainLutIndex.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkGainLutIndex.textBoxForeColor = System.Drawing.Color.Black
        Me.trkGainLutIndex.textBoxformatString = ""
        Me.trkGainLutIndex.textBoxName = Nothing
        Me.trkGainLutIndex.tickInterval = 8
        Me.trkGainLutIndex.Value = 0
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel22.ColumnCount = 3
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel22.Controls.Add(Me.btnGainLutUpdateNow, 2, 2)
        Me.TableLayoutPanel22.Controls.Add(Me.chkGainLutAutoSend, 2, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label153, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.TableLayoutPanel21, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label154, 2, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Label151, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Panel4, 1, 1)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 3
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(692, 78)
        Me.TableLayoutPanel22.TabIndex = 0
        '
        'btnGainLutUpdateNow
        '
        Me.btnGainLutUpdateNow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGainLutUpdateNow.Location = New System.Drawing.Point(531, 50)
        Me.btnGainLutUpdateNow.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGainLutUpdateNow.MinimumSize = New System.Drawing.Size(87, 24)
        Me.btnGainLutUpdateNow.Name = "btnGainLutUpdateNow"
        Me.btnGainLutUpdateNow.Size = New System.Drawing.Size(87, 24)
        Me.btnGainLutUpdateNow.TabIndex = 1
        Me.btnGainLutUpdateNow.Text = "Update SRAM Now"
        Me.btnGainLutUpdateNow.UseVisualStyleBackColor = True
        '
        'chkGainLutAutoSend
        '
        Me.chkGainLutAutoSend.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkGainLutAutoSend.AutoSize = True
        Me.chkGainLutAutoSend.Checked = True
        Me.chkGainLutAutoSend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGainLutAutoSend.Location = New System.Drawing.Point(532, 26)
        Me.chkGainLutAutoSend.Name = "chkGainLutAutoSend"
        Me.chkGainLutAutoSend.Size = New System.Drawing.Size(86, 17)
        Me.chkGainLutAutoSend.TabIndex = 0
        Me.chkGainLutAutoSend.Text = "Auto Update"
        Me.chkGainLutAutoSend.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(6, 3)
        Me.Label153.MinimumSize = New System.Drawing.Size(155, 17)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(220, 17)
        Me.Label153.TabIndex = 38
        Me.Label153.Text = " Programming Mode"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel21.ColumnCount = 3
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel21.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(3, 23)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 1
        Me.TableLayoutPanel22.SetRowSpan(Me.TableLayoutPanel21, 2)
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(226, 52)
        Me.TableLayoutPanel21.TabIndex = 42
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbGainLutLocal)
        Me.Panel3.Controls.Add(Me.rbGainLutLGlobal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(75, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.TableLayoutPanel21.SetRowSpan(Me.Panel3, 2)
        Me.Panel3.Size = New System.Drawing.Size(75, 52)
        Me.Panel3.TabIndex = 2
        '
        'rbGainLutLocal
        '
        Me.rbGainLutLocal.AutoSize = True
        Me.rbGainLutLocal.Checked = True
        Me.rbGainLutLocal.Location = New System.Drawing.Point(9, 4)
        Me.rbGainLutLocal.Name = "rbGainLutLocal"
        Me.rbGainLutLocal.Size = New System.Drawing.Size(51, 17)
        Me.rbGainLutLocal.TabIndex = 0
        Me.rbGainLutLocal.TabStop = True
        Me.rbGainLutLocal.Text = "Local"
        Me.rbGainLutLocal.UseVisualStyleBackColor = True
        '
        'rbGainLutLGlobal
        '
        Me.rbGainLutLGlobal.AutoSize = True
        Me.rbGainLutLGlobal.Location = New System.Drawing.Point(9, 26)
        Me.rbGainLutLGlobal.Name = "rbGainLutLGlobal"
        Me.rbGainLutLGlobal.Size = New System.Drawing.Size(55, 17)
        Me.rbGainLutLGlobal.TabIndex = 1
        Me.rbGainLutLGlobal.Text = "Global"
        Me.rbGainLutLGlobal.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(464, 3)
        Me.Label154.MinimumSize = New System.Drawing.Size(134, 17)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(222, 17)
        Me.Label154.TabIndex = 39
        Me.Label154.Text = "SPI Programmming"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label151
        '
        Me.Label151.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(235, 3)
        Me.Label151.MinimumSize = New System.Drawing.Size(119, 17)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(220, 17)
        Me.Label151.TabIndex = 73
        Me.Label151.Text = "Display Update"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.chkGainLutReadSRAM)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(232, 23)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.TableLayoutPanel22.SetRowSpan(Me.Panel4, 2)
        Me.Panel4.Size = New System.Drawing.Size(226, 52)
        Me.Panel4.TabIndex = 74
        '
        'chkGainLutReadSRAM
        '
        Me.chkGainLutReadSRAM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkGainLutReadSRAM.AutoSize = True
        Me.chkGainLutReadSRAM.Checked = True
        Me.chkGainLutReadSRAM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGainLutReadSRAM.Location = New System.Drawing.Point(66, 16)
        Me.chkGainLutReadSRAM.Name = "chkGainLutReadSRAM"
        Me.chkGainLutReadSRAM.Size = New System.Drawing.Size(111, 17)
        Me.chkGainLutReadSRAM.TabIndex = 72
        Me.chkGainLutReadSRAM.Text = "Auto Read SRAM"
        Me.chkGainLutReadSRAM.UseVisualStyleBackColor = True
        '
        'Label363
        '
        Me.Label363.BackColor = System.Drawing.Color.White
        Me.Label363.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label363.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label363.Location = New System.Drawing.Point(6, 90)
        Me.Label363.MinimumSize = New System.Drawing.Size(692, 20)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(692, 20)
        Me.Label363.TabIndex = 73
        Me.Label363.Text = "Gain LUT Index Slider Selection"
        Me.Label363.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabPageLutEditor
        '
        Me.tabPageLutEditor.Controls.Add(Me.TableLayoutPanel15)
        Me.tabPageLutEditor.Location = New System.Drawing.Point(4, 22)
        Me.tabPageLutEditor.Name = "tabPageLutEditor"
        Me.tabPageLutEditor.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageLutEditor.Size = New System.Drawing.Size(716, 426)
        Me.tabPageLutEditor.TabIndex = 1
        Me.tabPageLutEditor.Text = "LUT Editor"
        Me.tabPageLutEditor.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel16, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel26, 0, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(710, 420)
        Me.TableLayoutPanel15.TabIndex = 0
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel16.ColumnCount = 4
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.lblLutEditTxRx, 3, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Label400, 2, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Label184, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label185, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Label186, 0, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.Label187, 0, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.Label188, 0, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.Label189, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label190, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label198, 3, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label205, 0, 5)
        Me.TableLayoutPanel16.Controls.Add(Me.Label207, 0, 6)
        Me.TableLayoutPanel16.Controls.Add(Me.Label209, 2, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.Label211, 2, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.Label221, 2, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.chkLutEditVga2Aux, 1, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.chkLutEditVga1Aux, 1, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.chkLutEditVgaSw3p5, 1, 5)
        Me.TableLayoutPanel16.Controls.Add(Me.chkLutEditVgaSw0p25, 1, 6)
        Me.TableLayoutPanel16.Controls.Add(Me.chkSramEditLna1Ctrl, 3, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.nudLutEditVga2Ctrl, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.nudLutEditVga1Ctrl, 1, 2)
        Me.TableLayoutPanel16.Controls.Add(Me.nudSramEdit_Vga_Lna_Ctrl, 3, 3)
        Me.TableLayoutPanel16.Controls.Add(Me.nudSramEditVga2Bias, 3, 4)
        Me.TableLayoutPanel16.Controls.Add(Me.nudSramEditVga1Bias, 3, 5)
        Me.TableLayoutPanel16.Controls.Add(Me.Label260, 2, 5)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 103)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 7
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(704, 314)
        Me.TableLayoutPanel16.TabIndex = 5
        '
        'lblLutEditTxRx
        '
        Me.lblLutEditTxRx.AutoSize = True
        Me.lblLutEditTxRx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLutEditTxRx.Location = New System.Drawing.Point(531, 26)
        Me.lblLutEditTxRx.Name = "lblLutEditTxRx"
        Me.lblLutEditTxRx.Size = New System.Drawing.Size(167, 44)
        Me.lblLutEditTxRx.TabIndex = 109
        Me.lblLutEditTxRx.Text = "TRANSMIT"
        Me.lblLutEditTxRx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label400
        '
        Me.Label400.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label400.Location = New System.Drawing.Point(356, 26)
        Me.Label400.MinimumSize = New System.Drawing.Size(89, 26)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(166, 44)
        Me.Label400.TabIndex = 108
        Me.Label400.Text = "TX / RX" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(FROM LUT FILE)"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(6, 3)
        Me.Label184.MinimumSize = New System.Drawing.Size(6, 15)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(166, 20)
        Me.Label184.TabIndex = 69
        Me.Label184.Text = "VGA Field Name"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label185.Location = New System.Drawing.Point(6, 26)
        Me.Label185.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(166, 50)
        Me.Label185.TabIndex = 8
        Me.Label185.Text = "VGA2_CTRL"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label186.Location = New System.Drawing.Point(6, 167)
        Me.Label186.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(166, 50)
        Me.Label186.TabIndex = 11
        Me.Label186.Text = "VGA1_AUX"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label187.Location = New System.Drawing.Point(6, 73)
        Me.Label187.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(166, 50)
        Me.Label187.TabIndex = 10
        Me.Label187.Text = "VGA1_CTRL"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label188.Location = New System.Drawing.Point(6, 120)
        Me.Label188.MinimumSize = New System.Drawing.Size(115, 50)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(166, 50)
        Me.Label188.TabIndex = 9
        Me.Label188.Text = "VGA2_AUX"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
