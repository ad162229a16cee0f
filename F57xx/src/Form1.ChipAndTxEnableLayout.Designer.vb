Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'tabPageChipControls
        '
        Me.tabPageChipControls.Size = New System.Drawing.Size(192, 74)
        Me.tabPageChipControls.TabIndex = 12
        Me.tabPageChipControls.Text = "Chip Configuration"
        Me.tabPageChipControls.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.chkRxLoMultSel, 1, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.chkTxLoMultSel, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label103, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label104, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label39, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label40, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label41, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbBgSelectName, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbBgSelectDesc, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.chkMbBgSelect, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.chkBasicMasterBiasEn, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbPtAdjName, 0, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.nudMbPtAdj, 1, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbPtAdjDesc, 3, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbRSelectName, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.chkMbRSelect, 1, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.lblMbRSelectDesc, 3, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label42, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label43, 0, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label114, 0, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.chkTxEn, 1, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.chkRxEn, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.chkLoEn, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label215, 3, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label216, 3, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label217, 3, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label309, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label310, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label311, 2, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label312, 2, 3)
        Me.TableLayoutPanel6.Controls.Add(Me.Label313, 2, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.Label314, 2, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.Label315, 2, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label316, 2, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label146, 0, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label169, 2, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label171, 0, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.Label174, 2, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.Label175, 3, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label181, 3, 9)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 10
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(192, 74)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'chkRxLoMultSel
        '
        Me.chkRxLoMultSel.Checked = False
        Me.chkRxLoMultSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRxLoMultSel.Location = New System.Drawing.Point(142, 71)
        Me.chkRxLoMultSel.Name = "chkRxLoMultSel"
        Me.chkRxLoMultSel.Size = New System.Drawing.Size(69, 1)
        Me.chkRxLoMultSel.TabIndex = 58
        Me.chkRxLoMultSel.TextCheckbox = ""
        Me.chkRxLoMultSel.TextChecked = "4X Multiplier"
        Me.chkRxLoMultSel.TextUnchecked = "2X Multiplier"
        Me.chkRxLoMultSel.ToolTipCheckBoxHint = ""
        '
        'chkTxLoMultSel
        '
        Me.chkTxLoMultSel.Checked = False
        Me.chkTxLoMultSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTxLoMultSel.Location = New System.Drawing.Point(142, 67)
        Me.chkTxLoMultSel.Name = "chkTxLoMultSel"
        Me.chkTxLoMultSel.Size = New System.Drawing.Size(69, 1)
        Me.chkTxLoMultSel.TabIndex = 57
        Me.chkTxLoMultSel.TextCheckbox = ""
        Me.chkTxLoMultSel.TextChecked = "4X Multiplier"
        Me.chkTxLoMultSel.TextUnchecked = "2X Multiplier"
        Me.chkTxLoMultSel.ToolTipCheckBoxHint = ""
        '
        'Label103
        '
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label103.Location = New System.Drawing.Point(308, 36)
        Me.Label103.MinimumSize = New System.Drawing.Size(351, 20)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(351, 20)
        Me.Label103.TabIndex = 11
        Me.Label103.Text = "Enables the on-chip bias generator. Memory is preserved when disabled"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label104.Location = New System.Drawing.Point(6, 36)
        Me.Label104.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(127, 17)
        Me.Label104.TabIndex = 9
        Me.Label104.Text = "Bias Enable"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 3)
        Me.Label39.MinimumSize = New System.Drawing.Size(127, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(127, 30)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Field Name"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(142, 3)
        Me.Label40.MinimumSize = New System.Drawing.Size(69, 30)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 30)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "Control"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(308, 3)
        Me.Label41.MinimumSize = New System.Drawing.Size(416, 30)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(416, 30)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Description"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMbBgSelectName
        '
        Me.lblMbBgSelectName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbBgSelectName.Location = New System.Drawing.Point(6, 40)
        Me.lblMbBgSelectName.MinimumSize = New System.Drawing.Size(125, 17)
        Me.lblMbBgSelectName.Name = "lblMbBgSelectName"
        Me.lblMbBgSelectName.Size = New System.Drawing.Size(127, 17)
        Me.lblMbBgSelectName.TabIndex = 17
        Me.lblMbBgSelectName.Text = "Master Bias VBG Select"
        Me.lblMbBgSelectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMbBgSelectDesc
        '
        Me.lblMbBgSelectDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbBgSelectDesc.Location = New System.Drawing.Point(308, 40)
        Me.lblMbBgSelectDesc.MinimumSize = New System.Drawing.Size(100, 13)
        Me.lblMbBgSelectDesc.Name = "lblMbBgSelectDesc"
        Me.lblMbBgSelectDesc.Size = New System.Drawing.Size(100, 13)
        Me.lblMbBgSelectDesc.TabIndex = 22
        Me.lblMbBgSelectDesc.Text = "Master Bias VBG source select 0 = PTAT 1 = POR"
        Me.lblMbBgSelectDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMbBgSelect
        '
        Me.chkMbBgSelect.Checked = False
        Me.chkMbBgSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMbBgSelect.Location = New System.Drawing.Point(142, 43)
        Me.chkMbBgSelect.Name = "chkMbBgSelect"
        Me.chkMbBgSelect.Size = New System.Drawing.Size(69, 1)
        Me.chkMbBgSelect.TabIndex = 30
        Me.chkMbBgSelect.TextCheckbox = ""
        Me.chkMbBgSelect.TextChecked = "POR"
        Me.chkMbBgSelect.TextUnchecked = "PTAT"
        Me.ToolTip1.SetToolTip(Me.chkMbBgSelect, "CTRL_CFG[1] VBG_SEL")
        Me.chkMbBgSelect.ToolTipCheckBoxHint = "CTRL_CFG[1] VBG_SEL"
        '
        'chkBasicMasterBiasEn
        '
        Me.chkBasicMasterBiasEn.Checked = False
        Me.chkBasicMasterBiasEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBasicMasterBiasEn.Location = New System.Drawing.Point(142, 39)
        Me.chkBasicMasterBiasEn.Name = "chkBasicMasterBiasEn"
        Me.chkBasicMasterBiasEn.Size = New System.Drawing.Size(69, 1)
        Me.chkBasicMasterBiasEn.TabIndex = 33
        Me.chkBasicMasterBiasEn.TextCheckbox = ""
        Me.chkBasicMasterBiasEn.TextChecked = "Enabled"
        Me.chkBasicMasterBiasEn.TextUnchecked = "Disabled"
        Me.ToolTip1.SetToolTip(Me.chkBasicMasterBiasEn, "CTRL_CFG[0] BIAS_EN")
        Me.chkBasicMasterBiasEn.ToolTipCheckBoxHint = "CTRL_CFG[0] BIAS_EN"
        '
        'lblMbPtAdjName
        '
        Me.lblMbPtAdjName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbPtAdjName.Location = New System.Drawing.Point(6, 44)
        Me.lblMbPtAdjName.MinimumSize = New System.Drawing.Size(125, 17)
        Me.lblMbPtAdjName.Name = "lblMbPtAdjName"
        Me.lblMbPtAdjName.Size = New System.Drawing.Size(127, 17)
        Me.lblMbPtAdjName.TabIndex = 16
        Me.lblMbPtAdjName.Text = "Master Bias PT Adjust"
        Me.lblMbPtAdjName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudMbPtAdj
        '
        Me.nudMbPtAdj.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMbPtAdj.Location = New System.Drawing.Point(156, 47)
        Me.nudMbPtAdj.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nudMbPtAdj.MinimumSize = New System.Drawing.Size(40, 0)
        Me.nudMbPtAdj.Name = "nudMbPtAdj"
        Me.nudMbPtAdj.Size = New System.Drawing.Size(40, 20)
        Me.nudMbPtAdj.TabIndex = 29
        Me.nudMbPtAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.nudMbPtAdj, "CTRL_CFG[5:3] PTADJ ")
        '
        'lblMbPtAdjDesc
        '
        Me.lblMbPtAdjDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbPtAdjDesc.Location = New System.Drawing.Point(308, 44)
        Me.lblMbPtAdjDesc.MinimumSize = New System.Drawing.Size(100, 13)
        Me.lblMbPtAdjDesc.Name = "lblMbPtAdjDesc"
        Me.lblMbPtAdjDesc.Size = New System.Drawing.Size(100, 13)
        Me.lblMbPtAdjDesc.TabIndex = 19
        Me.lblMbPtAdjDesc.Text = "+/- 30% chip bias reference current adjustment"
        Me.lblMbPtAdjDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMbRSelectName
        '
        Me.lblMbRSelectName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbRSelectName.Location = New System.Drawing.Point(6, 48)
        Me.lblMbRSelectName.MinimumSize = New System.Drawing.Size(125, 17)
        Me.lblMbRSelectName.Name = "lblMbRSelectName"
        Me.lblMbRSelectName.Size = New System.Drawing.Size(127, 17)
        Me.lblMbRSelectName.TabIndex = 18
        Me.lblMbRSelectName.Text = "Ref Resistor Select"
        Me.lblMbRSelectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMbRSelect
        '
        Me.chkMbRSelect.Checked = False
        Me.chkMbRSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMbRSelect.Location = New System.Drawing.Point(142, 51)
        Me.chkMbRSelect.MinimumSize = New System.Drawing.Size(69, 13)
        Me.chkMbRSelect.Name = "chkMbRSelect"
        Me.chkMbRSelect.Size = New System.Drawing.Size(69, 13)
        Me.chkMbRSelect.TabIndex = 32
        Me.chkMbRSelect.TextCheckbox = ""
        Me.chkMbRSelect.TextChecked = "External"
        Me.chkMbRSelect.TextUnchecked = "Internal"
        Me.ToolTip1.SetToolTip(Me.chkMbRSelect, "CTRL_CFG[2] PTAT_STATE")
        Me.chkMbRSelect.ToolTipCheckBoxHint = "CTRL_CFG[2] PTAT_STATE"
        '
        'lblMbRSelectDesc
        '
        Me.lblMbRSelectDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMbRSelectDesc.Location = New System.Drawing.Point(308, 48)
        Me.lblMbRSelectDesc.MinimumSize = New System.Drawing.Size(100, 13)
        Me.lblMbRSelectDesc.Name = "lblMbRSelectDesc"
        Me.lblMbRSelectDesc.Size = New System.Drawing.Size(100, 13)
        Me.lblMbRSelectDesc.TabIndex = 23
        Me.lblMbRSelectDesc.Text = "Reference resistor select.  0=Internal resistor, 1=External Resistor"
        Me.lblMbRSelectDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Location = New System.Drawing.Point(6, 52)
        Me.Label42.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(127, 17)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Transmit Enable"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Location = New System.Drawing.Point(6, 56)
        Me.Label43.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(127, 17)
        Me.Label43.TabIndex = 35
        Me.Label43.Text = "Receive Enable"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Location = New System.Drawing.Point(6, 60)
        Me.Label114.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(127, 17)
        Me.Label114.TabIndex = 36
        Me.Label114.Text = "LO Enable"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTxEn
        '
        Me.chkTxEn.Checked = False
        Me.chkTxEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTxEn.Location = New System.Drawing.Point(142, 55)
        Me.chkTxEn.Name = "chkTxEn"
        Me.chkTxEn.Size = New System.Drawing.Size(69, 1)
        Me.chkTxEn.TabIndex = 37
        Me.chkTxEn.TextCheckbox = ""
        Me.chkTxEn.TextChecked = "Enabled"
        Me.chkTxEn.TextUnchecked = "Disabled"
        Me.chkTxEn.ToolTipCheckBoxHint = ""
        '
        'chkRxEn
        '
        Me.chkRxEn.Checked = False
        Me.chkRxEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRxEn.Location = New System.Drawing.Point(142, 59)
        Me.chkRxEn.Name = "chkRxEn"
        Me.chkRxEn.Size = New System.Drawing.Size(69, 1)
        Me.chkRxEn.TabIndex = 38
        Me.chkRxEn.TextCheckbox = ""
        Me.chkRxEn.TextChecked = "Enabled"
        Me.chkRxEn.TextUnchecked = "Disabled"
        Me.chkRxEn.ToolTipCheckBoxHint = ""
        '
        'chkLoEn
        '
        Me.chkLoEn.Checked = False
        Me.chkLoEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkLoEn.Location = New System.Drawing.Point(142, 63)
        Me.chkLoEn.Name = "chkLoEn"
        Me.chkLoEn.Size = New System.Drawing.Size(69, 1)
        Me.chkLoEn.TabIndex = 39
        Me.chkLoEn.TextCheckbox = ""
        Me.chkLoEn.TextChecked = "Enabled"
        Me.chkLoEn.TextUnchecked = "Disabled"
        Me.chkLoEn.ToolTipCheckBoxHint = ""
        '
        'Label215
        '
        Me.Label215.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label215.Location = New System.Drawing.Point(308, 52)
        Me.Label215.MinimumSize = New System.Drawing.Size(83, 13)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(83, 13)
        Me.Label215.TabIndex = 40
        Me.Label215.Text = "Transmit Enable"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label216
        '
        Me.Label216.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label216.Location = New System.Drawing.Point(308, 56)
        Me.Label216.MinimumSize = New System.Drawing.Size(86, 13)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(86, 13)
        Me.Label216.TabIndex = 41
        Me.Label216.Text = "Receiver Enable"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label217
        '
        Me.Label217.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label217.Location = New System.Drawing.Point(308, 60)
        Me.Label217.MinimumSize = New System.Drawing.Size(115, 13)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(115, 13)
        Me.Label217.TabIndex = 42
        Me.Label217.Text = "Local Oscillator Enable"
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label309
        '
        Me.Label309.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label309.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.Location = New System.Drawing.Point(220, 3)
        Me.Label309.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(79, 30)
        Me.Label309.TabIndex = 43
        Me.Label309.Text = "Register"
        Me.Label309.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label310
        '
        Me.Label310.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label310.Location = New System.Drawing.Point(220, 36)
        Me.Label310.MinimumSize = New System.Drawing.Size(65, 15)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(79, 15)
        Me.Label310.TabIndex = 44
        Me.Label310.Text = "CTRL_CFG"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label311
        '
        Me.Label311.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label311.Location = New System.Drawing.Point(220, 40)
        Me.Label311.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(79, 13)
        Me.Label311.TabIndex = 45
        Me.Label311.Text = "CTRL_CFG"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label312
        '
        Me.Label312.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label312.Location = New System.Drawing.Point(220, 44)
        Me.Label312.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(79, 13)
        Me.Label312.TabIndex = 46
        Me.Label312.Text = "CTRL_CFG"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label313
        '
        Me.Label313.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label313.Location = New System.Drawing.Point(220, 48)
        Me.Label313.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(79, 13)
        Me.Label313.TabIndex = 47
        Me.Label313.Text = "CTRL_CFG"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label314
        '
        Me.Label314.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label314.Location = New System.Drawing.Point(220, 52)
        Me.Label314.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(79, 13)
        Me.Label314.TabIndex = 48
        Me.Label314.Text = "CTRL_CFG"
        Me.Label314.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label315
        '
        Me.Label315.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label315.Location = New System.Drawing.Point(220, 56)
        Me.Label315.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(79, 13)
        Me.Label315.TabIndex = 49
        Me.Label315.Text = "CTRL_CFG"
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label316
        '
        Me.Label316.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label316.Location = New System.Drawing.Point(220, 60)
        Me.Label316.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(79, 13)
        Me.Label316.TabIndex = 50
        Me.Label316.Text = "CTRL_CFG"
        Me.Label316.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label146
        '
        Me.Label146.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label146.Location = New System.Drawing.Point(6, 64)
        Me.Label146.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(127, 17)
        Me.Label146.TabIndex = 51
        Me.Label146.Text = "TX LO Select"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label169.Location = New System.Drawing.Point(220, 64)
        Me.Label169.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(79, 13)
        Me.Label169.TabIndex = 52
        Me.Label169.Text = "TXLO_CTRL"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label171.Location = New System.Drawing.Point(6, 68)
        Me.Label171.MinimumSize = New System.Drawing.Size(125, 17)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(127, 17)
        Me.Label171.TabIndex = 53
        Me.Label171.Text = "RX LO_Select"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label174.Location = New System.Drawing.Point(220, 68)
        Me.Label174.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(79, 13)
        Me.Label174.TabIndex = 54
        Me.Label174.Text = "RXLO_CTRL"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label175.Location = New System.Drawing.Point(308, 64)
        Me.Label175.MinimumSize = New System.Drawing.Size(176, 13)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(176, 13)
        Me.Label175.TabIndex = 55
        Me.Label175.Text = "TX LO Multiplier Select 0 = 2x, 1=4x"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label181
        '
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label181.Location = New System.Drawing.Point(308, 68)
        Me.Label181.MinimumSize = New System.Drawing.Size(177, 13)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(177, 13)
        Me.Label181.TabIndex = 56
        Me.Label181.Text = "RX LO Multiplier Select 0 = 2x, 1=4x"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPageTransmitControls
        '
        Me.tabPageTransmitControls.BackColor = System.Drawing.Color.White
        Me.tabPageTransmitControls.Controls.Add(Me.tabTransmitControls)
        Me.tabPageTransmitControls.Location = New System.Drawing.Point(4, 22)
        Me.tabPageTransmitControls.Name = "tabPageTransmitControls"
        Me.tabPageTransmitControls.Size = New System.Drawing.Size(192, 74)
        Me.tabPageTransmitControls.TabIndex = 6
        Me.tabPageTransmitControls.Text = "Transmit"
        '
        'tabTransmitControls
        '
        Me.tabTransmitControls.Controls.Add(Me.tabTxEnWarmup)
        Me.tabTransmitControls.Controls.Add(Me.tabTxVgaFeSet)
        Me.tabTransmitControls.Controls.Add(Me.tabTxBias)
        Me.tabTransmitControls.Controls.Add(Me.tabTxCal)
        Me.tabTransmitControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabTransmitControls.Location = New System.Drawing.Point(0, 0)
        Me.tabTransmitControls.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTransmitControls.Name = "tabTransmitControls"
        Me.tabTransmitControls.SelectedIndex = 0
        Me.tabTransmitControls.Size = New System.Drawing.Size(192, 74)
        Me.tabTransmitControls.TabIndex = 0
        '
        'tabTxEnWarmup
        '
        Me.tabTxEnWarmup.BackColor = System.Drawing.Color.White
        Me.tabTxEnWarmup.Controls.Add(Me.TableLayoutPanel18)
        Me.tabTxEnWarmup.Location = New System.Drawing.Point(4, 22)
        Me.tabTxEnWarmup.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTxEnWarmup.Name = "tabTxEnWarmup"
        Me.tabTxEnWarmup.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTxEnWarmup.Size = New System.Drawing.Size(184, 48)
        Me.tabTxEnWarmup.TabIndex = 2
        Me.tabTxEnWarmup.Text = "Enable / Warmup"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel18.ColumnCount = 6
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.Label91, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label92, 4, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label93, 0, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.Label95, 0, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.Label96, 0, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.Label99, 0, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.Label100, 0, 6)
        Me.TableLayoutPanel18.Controls.Add(Me.Label101, 0, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.Label102, 3, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.Label157, 3, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.Label158, 3, 6)
        Me.TableLayoutPanel18.Controls.Add(Me.Label159, 3, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.Label160, 3, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.Label161, 3, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.btnTxWarmupAllOn, 1, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.btnTxWarmupAllOff, 1, 8)
        Me.TableLayoutPanel18.Controls.Add(Me.btnTxEnableAllOn, 4, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.btnTxEnableAllOff, 4, 8)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxBiasLoDacWarmupEn, 1, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxLoDriverWarmupEn, 1, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxMixerWarmupEn, 1, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxVgaWarmupEn, 1, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxDriverWarmupEn, 1, 6)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxPaWarmupEn, 1, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxLoDriverEn, 4, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxBiasLoDacEn, 4, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxMixerEn, 4, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxVgaEn, 4, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxDriverEn, 4, 6)
        Me.TableLayoutPanel18.Controls.Add(Me.chkTxPaEn, 4, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.Label89, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label262, 2, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label271, 3, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label272, 5, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.Label273, 2, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.Label274, 2, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.Label275, 2, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.Label276, 2, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.Label277, 2, 6)
        Me.TableLayoutPanel18.Controls.Add(Me.Label278, 2, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.Label279, 5, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.Label280, 5, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.Label281, 5, 4)
        Me.TableLayoutPanel18.Controls.Add(Me.Label282, 5, 5)
        Me.TableLayoutPanel18.Controls.Add(Me.Label283, 5, 7)
        Me.TableLayoutPanel18.Controls.Add(Me.Label284, 5, 6)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 9
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(178, 42)
        Me.TableLayoutPanel18.TabIndex = 0
        '
        'Label91
        '
        Me.Label91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(-107, 3)
        Me.Label91.MinimumSize = New System.Drawing.Size(47, 13)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(69, 20)
        Me.Label91.TabIndex = 1
        Me.Label91.Text = "Warmup"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(-19, 3)
        Me.Label92.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(69, 20)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "Enable"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label93.Location = New System.Drawing.Point(6, 59)
        Me.Label93.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(86, 50)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "TX Bias  / LO DAC Warmup"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label95.Location = New System.Drawing.Point(6, 51)
        Me.Label95.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(86, 50)
        Me.Label95.TabIndex = 4
        Me.Label95.Text = "TX LO Driver Warmup"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label96
        '
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.Location = New System.Drawing.Point(6, 43)
        Me.Label96.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(86, 50)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "TX Mixer Warmup"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label99.Location = New System.Drawing.Point(6, 35)
        Me.Label99.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(86, 50)
        Me.Label99.TabIndex = 6
        Me.Label99.Text = "TX VGA Warmup"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label100
        '
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label100.Location = New System.Drawing.Point(6, 27)
        Me.Label100.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(86, 50)
        Me.Label100.TabIndex = 7
        Me.Label100.Text = "TX Driver Warmup"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label101.Location = New System.Drawing.Point(6, 19)
        Me.Label101.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(86, 50)
        Me.Label101.TabIndex = 8
        Me.Label101.Text = "TX Power Amplifier Warmup"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label102
        '
        Me.Label102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label102.Location = New System.Drawing.Point(94, 19)
        Me.Label102.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(86, 50)
        Me.Label102.TabIndex = 9
        Me.Label102.Text = "TX Power Amplifier Enable"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Me.Label157.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label157.Location = New System.Drawing.Point(94, 35)
        Me.Label157.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(86, 50)
        Me.Label157.TabIndex = 10
        Me.Label157.Text = "TX VGA Enable"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label158.Location = New System.Drawing.Point(94, 27)
        Me.Label158.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(86, 50)
        Me.Label158.TabIndex = 11
        Me.Label158.Text = "TX Driver Enable"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label159.Location = New System.Drawing.Point(94, 43)
        Me.Label159.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(86, 50)
        Me.Label159.TabIndex = 12
        Me.Label159.Text = "TX Mixer Enable"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label160.Location = New System.Drawing.Point(94, 51)
        Me.Label160.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(86, 50)
        Me.Label160.TabIndex = 13
        Me.Label160.Text = "TX LO Driver Enable"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label161.Location = New System.Drawing.Point(94, 59)
        Me.Label161.MinimumSize = New System.Drawing.Size(86, 50)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(86, 50)
        Me.Label161.TabIndex = 14
        Me.Label161.Text = "TX Bias / LO DAC Enable"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTxWarmupAllOn
        '
        Me.btnTxWarmupAllOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTxWarmupAllOn.Location = New System.Drawing.Point(-100, 29)
        Me.btnTxWarmupAllOn.Name = "btnTxWarmupAllOn"
        Me.btnTxWarmupAllOn.Size = New System.Drawing.Size(55, 23)
        Me.btnTxWarmupAllOn.TabIndex = 15
        Me.btnTxWarmupAllOn.Text = "All On"
        Me.btnTxWarmupAllOn.UseVisualStyleBackColor = True
        '
        'btnTxWarmupAllOff
        '
        Me.btnTxWarmupAllOff.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTxWarmupAllOff.Location = New System.Drawing.Point(-100, 14)
        Me.btnTxWarmupAllOff.Name = "btnTxWarmupAllOff"
        Me.btnTxWarmupAllOff.Size = New System.Drawing.Size(55, 23)
        Me.btnTxWarmupAllOff.TabIndex = 16
        Me.btnTxWarmupAllOff.Text = "All Off"
        Me.btnTxWarmupAllOff.UseVisualStyleBackColor = True
        '
        'btnTxEnableAllOn
        '
        Me.btnTxEnableAllOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTxEnableAllOn.Location = New System.Drawing.Point(-12, 29)
        Me.btnTxEnableAllOn.Name = "btnTxEnableAllOn"
        Me.btnTxEnableAllOn.Size = New System.Drawing.Size(55, 23)
        Me.btnTxEnableAllOn.TabIndex = 17
        Me.btnTxEnableAllOn.Text = "All On"
        Me.btnTxEnableAllOn.UseVisualStyleBackColor = True
        '
        'btnTxEnableAllOff
        '
        Me.btnTxEnableAllOff.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTxEnableAllOff.Location = New System.Drawing.Point(-12, 14)
        Me.btnTxEnableAllOff.Name = "btnTxEnableAllOff"
        Me.btnTxEnableAllOff.Size = New System.Drawing.Size(55, 23)
        Me.btnTxEnableAllOff.TabIndex = 18
        Me.btnTxEnableAllOff.Text = "All Off"
        Me.btnTxEnableAllOff.UseVisualStyleBackColor = True
        '
        'chkTxBiasLoDacWarmupEn
        '
        Me.chkTxBiasLoDacWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxBiasLoDacWarmupEn.AutoSize = True
        Me.chkTxBiasLoDacWarmupEn.Location = New System.Drawing.Point(-80, 62)
        Me.chkTxBiasLoDacWarmupEn.Name = "chkTxBiasLoDacWarmupEn"
        Me.chkTxBiasLoDacWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxBiasLoDacWarmupEn.TabIndex = 19
        Me.chkTxBiasLoDacWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxLoDriverWarmupEn
        '
        Me.chkTxLoDriverWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxLoDriverWarmupEn.AutoSize = True
        Me.chkTxLoDriverWarmupEn.Location = New System.Drawing.Point(-80, 54)
        Me.chkTxLoDriverWarmupEn.Name = "chkTxLoDriverWarmupEn"
        Me.chkTxLoDriverWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxLoDriverWarmupEn.TabIndex = 20
        Me.chkTxLoDriverWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxMixerWarmupEn
        '
        Me.chkTxMixerWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxMixerWarmupEn.AutoSize = True
        Me.chkTxMixerWarmupEn.Location = New System.Drawing.Point(-80, 46)
        Me.chkTxMixerWarmupEn.Name = "chkTxMixerWarmupEn"
        Me.chkTxMixerWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxMixerWarmupEn.TabIndex = 21
        Me.chkTxMixerWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxVgaWarmupEn
        '
        Me.chkTxVgaWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxVgaWarmupEn.AutoSize = True
        Me.chkTxVgaWarmupEn.Location = New System.Drawing.Point(-80, 38)
        Me.chkTxVgaWarmupEn.Name = "chkTxVgaWarmupEn"
        Me.chkTxVgaWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxVgaWarmupEn.TabIndex = 22
        Me.chkTxVgaWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxDriverWarmupEn
        '
        Me.chkTxDriverWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxDriverWarmupEn.AutoSize = True
        Me.chkTxDriverWarmupEn.Location = New System.Drawing.Point(-80, 30)
        Me.chkTxDriverWarmupEn.Name = "chkTxDriverWarmupEn"
        Me.chkTxDriverWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxDriverWarmupEn.TabIndex = 23
        Me.chkTxDriverWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxPaWarmupEn
        '
        Me.chkTxPaWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxPaWarmupEn.AutoSize = True
        Me.chkTxPaWarmupEn.Location = New System.Drawing.Point(-80, 22)
        Me.chkTxPaWarmupEn.Name = "chkTxPaWarmupEn"
        Me.chkTxPaWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxPaWarmupEn.TabIndex = 24
        Me.chkTxPaWarmupEn.UseVisualStyleBackColor = True
        '
        'chkTxLoDriverEn
        '
        Me.chkTxLoDriverEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxLoDriverEn.AutoSize = True
        Me.chkTxLoDriverEn.Location = New System.Drawing.Point(8, 54)
        Me.chkTxLoDriverEn.Name = "chkTxLoDriverEn"
        Me.chkTxLoDriverEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxLoDriverEn.TabIndex = 25
        Me.chkTxLoDriverEn.UseVisualStyleBackColor = True
        '
        'chkTxBiasLoDacEn
        '
        Me.chkTxBiasLoDacEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxBiasLoDacEn.AutoSize = True
        Me.chkTxBiasLoDacEn.Location = New System.Drawing.Point(8, 62)
        Me.chkTxBiasLoDacEn.Name = "chkTxBiasLoDacEn"
        Me.chkTxBiasLoDacEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxBiasLoDacEn.TabIndex = 26
        Me.chkTxBiasLoDacEn.UseVisualStyleBackColor = True
        '
        'chkTxMixerEn
        '
        Me.chkTxMixerEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxMixerEn.AutoSize = True
        Me.chkTxMixerEn.Location = New System.Drawing.Point(8, 46)
        Me.chkTxMixerEn.Name = "chkTxMixerEn"
        Me.chkTxMixerEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxMixerEn.TabIndex = 27
        Me.chkTxMixerEn.UseVisualStyleBackColor = True
        '
        'chkTxVgaEn
        '
        Me.chkTxVgaEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxVgaEn.AutoSize = True
        Me.chkTxVgaEn.Location = New System.Drawing.Point(8, 38)
        Me.chkTxVgaEn.Name = "chkTxVgaEn"
        Me.chkTxVgaEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxVgaEn.TabIndex = 28
        Me.chkTxVgaEn.UseVisualStyleBackColor = True
        '
        'chkTxDriverEn
        '
        Me.chkTxDriverEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxDriverEn.AutoSize = True
        Me.chkTxDriverEn.Location = New System.Drawing.Point(8, 30)
        Me.chkTxDriverEn.Name = "chkTxDriverEn"
        Me.chkTxDriverEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxDriverEn.TabIndex = 29
        Me.chkTxDriverEn.UseVisualStyleBackColor = True
        '
        'chkTxPaEn
        '
        Me.chkTxPaEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkTxPaEn.AutoSize = True
        Me.chkTxPaEn.Location = New System.Drawing.Point(8, 22)
        Me.chkTxPaEn.Name = "chkTxPaEn"
        Me.chkTxPaEn.Size = New System.Drawing.Size(15, 1)
        Me.chkTxPaEn.TabIndex = 30
        Me.chkTxPaEn.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(6, 3)
        Me.Label89.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(60, 20)
        Me.Label89.TabIndex = 31
        Me.Label89.Text = "Field Name"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label262
        '
        Me.Label262.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.Location = New System.Drawing.Point(-29, 3)
        Me.Label262.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(114, 20)
        Me.Label262.TabIndex = 32
        Me.Label262.Text = "Register"
        Me.Label262.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label271
        '
        Me.Label271.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label271.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.Location = New System.Drawing.Point(94, 3)
        Me.Label271.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(60, 20)
        Me.Label271.TabIndex = 33
        Me.Label271.Text = "Field Name"
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label272
        '
        Me.Label272.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.Location = New System.Drawing.Point(59, 3)
        Me.Label272.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(114, 20)
        Me.Label272.TabIndex = 34
        Me.Label272.Text = "Register"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label273
        '
        Me.Label273.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label273.Location = New System.Drawing.Point(-29, 59)
        Me.Label273.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(114, 13)
        Me.Label273.TabIndex = 35
        Me.Label273.Text = "TRX_WARMUP"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label274
        '
        Me.Label274.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label274.Location = New System.Drawing.Point(-29, 43)
        Me.Label274.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(114, 13)
        Me.Label274.TabIndex = 36
        Me.Label274.Text = "TRX_WARMUP"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Me.Label275.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label275.Location = New System.Drawing.Point(-29, 51)
        Me.Label275.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(114, 13)
        Me.Label275.TabIndex = 37
        Me.Label275.Text = "TRX_WARMUP"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label276
        '
        Me.Label276.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label276.Location = New System.Drawing.Point(-29, 35)
        Me.Label276.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(114, 13)
        Me.Label276.TabIndex = 38
        Me.Label276.Text = "TRX_WARMUP"
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label277
        '
        Me.Label277.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label277.Location = New System.Drawing.Point(-29, 27)
        Me.Label277.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(114, 13)
        Me.Label277.TabIndex = 39
        Me.Label277.Text = "TRX_WARMUP"
        Me.Label277.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label278
        '
        Me.Label278.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label278.Location = New System.Drawing.Point(-29, 19)
        Me.Label278.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(114, 13)
        Me.Label278.TabIndex = 40
        Me.Label278.Text = "TRX_WARMUP"
        Me.Label278.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label279
        '
        Me.Label279.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label279.Location = New System.Drawing.Point(59, 59)
        Me.Label279.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(114, 13)
        Me.Label279.TabIndex = 41
        Me.Label279.Text = "TRX_ENABLE"
        Me.Label279.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label280
        '
        Me.Label280.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label280.Location = New System.Drawing.Point(59, 51)
        Me.Label280.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(114, 13)
        Me.Label280.TabIndex = 42
        Me.Label280.Text = "TRX_ENABLE"
        Me.Label280.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label281
        '
        Me.Label281.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label281.Location = New System.Drawing.Point(59, 43)
        Me.Label281.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(114, 13)
        Me.Label281.TabIndex = 43
        Me.Label281.Text = "TRX_ENABLE"
        Me.Label281.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label282
        '
        Me.Label282.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label282.Location = New System.Drawing.Point(59, 35)
        Me.Label282.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(114, 13)
        Me.Label282.TabIndex = 44
        Me.Label282.Text = "TRX_ENABLE"
        Me.Label282.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label283
        '
        Me.Label283.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label283.Location = New System.Drawing.Point(59, 19)
        Me.Label283.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(114, 13)
        Me.Label283.TabIndex = 45
        Me.Label283.Text = "TRX_ENABLE"
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label284
        '
        Me.Label284.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label284.Location = New System.Drawing.Point(59, 27)
        Me.Label284.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(114, 13)
        Me.Label284.TabIndex = 46
        Me.Label284.Text = "TRX_ENABLE"
        Me.Label284.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabTxVgaFeSet
        '
        Me.tabTxVgaFeSet.BackColor = System.Drawing.Color.White
        Me.tabTxVgaFeSet.Controls.Add(Me.TableLayoutPanel19)
        Me.tabTxVgaFeSet.Location = New System.Drawing.Point(4, 22)
        Me.tabTxVgaFeSet.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTxVgaFeSet.Name = "tabTxVgaFeSet"
        Me.tabTxVgaFeSet.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTxVgaFeSet.Size = New System.Drawing.Size(184, 48)
        Me.tabTxVgaFeSet.TabIndex = 1
        Me.tabTxVgaFeSet.Text = "VGA / Front End"
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel19.ColumnCount = 4
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 175.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.trkTxVga1Gain, 1, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.trkTxVga2Gain, 1, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.trkTxRfAtten, 1, 7)
        Me.TableLayoutPanel19.Controls.Add(Me.trkTxVga1Bias, 1, 8)
        Me.TableLayoutPanel19.Controls.Add(Me.trkTxVga2Bias, 1, 9)
        Me.TableLayoutPanel19.Controls.Add(Me.Label90, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label162, 0, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.Label163, 0, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.Label164, 0, 4)
        Me.TableLayoutPanel19.Controls.Add(Me.Label165, 0, 5)
        Me.TableLayoutPanel19.Controls.Add(Me.Label166, 0, 6)
        Me.TableLayoutPanel19.Controls.Add(Me.Label167, 0, 7)
        Me.TableLayoutPanel19.Controls.Add(Me.Label218, 0, 8)
        Me.TableLayoutPanel19.Controls.Add(Me.Label219, 0, 9)
        Me.TableLayoutPanel19.Controls.Add(Me.Label220, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label222, 3, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.Label223, 3, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.Label224, 3, 2)
        Me.TableLayoutPanel19.Controls.Add(Me.Label225, 3, 3)
        Me.TableLayoutPanel19.Controls.Add(Me.Label226, 3, 4)
        Me.TableLayoutPanel19.Controls.Add(Me.Label227, 3, 5)
    End Sub

End Class
