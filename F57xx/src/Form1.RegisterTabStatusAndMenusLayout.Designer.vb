Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtRegisterLog.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel11.SetColumnSpan(Me.txtRegisterLog, 7)
        Me.txtRegisterLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRegisterLog.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegisterLog.HideSelection = False
        Me.txtRegisterLog.Location = New System.Drawing.Point(0, 17)
        Me.txtRegisterLog.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRegisterLog.MaxLength = 25000
        Me.txtRegisterLog.Name = "txtRegisterLog"
        Me.txtRegisterLog.ReadOnly = True
        Me.txtRegisterLog.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtRegisterLog.Size = New System.Drawing.Size(193, 22)
        Me.txtRegisterLog.TabIndex = 10
        Me.txtRegisterLog.Text = ""
        '
        'chkEnableRegLog
        '
        Me.chkEnableRegLog.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkEnableRegLog.AutoSize = True
        Me.TableLayoutPanel11.SetColumnSpan(Me.chkEnableRegLog, 2)
        Me.chkEnableRegLog.Location = New System.Drawing.Point(322, 48)
        Me.chkEnableRegLog.Name = "chkEnableRegLog"
        Me.chkEnableRegLog.Size = New System.Drawing.Size(120, 17)
        Me.chkEnableRegLog.TabIndex = 11
        Me.chkEnableRegLog.Text = "Enable Regster Log"
        Me.chkEnableRegLog.UseVisualStyleBackColor = True
        '
        'tabAdvRegRw
        '
        Me.tabAdvRegRw.Controls.Add(Me.TableLayoutPanel7)
        Me.tabAdvRegRw.Location = New System.Drawing.Point(4, 22)
        Me.tabAdvRegRw.Name = "tabAdvRegRw"
        Me.tabAdvRegRw.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAdvRegRw.Size = New System.Drawing.Size(192, 74)
        Me.tabAdvRegRw.TabIndex = 14
        Me.tabAdvRegRw.Text = "Register RW"
        Me.tabAdvRegRw.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.TableLayoutPanel7.ColumnCount = 7
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.txtRegisterRdWrLog, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.cbRegisterNames, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label30, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.nudRegValue, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label120, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnReadRegister, 3, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.nudRegAddr, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label213, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label214, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnWriteRegister, 5, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label33, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Label35, 6, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnReadAllRawRegisters, 4, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.btnClearDebugRegLog, 6, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.389671!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.61033!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(186, 68)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'txtRegisterRdWrLog
        '
        Me.txtRegisterRdWrLog.BackColor = System.Drawing.SystemColors.Window
        Me.TableLayoutPanel7.SetColumnSpan(Me.txtRegisterRdWrLog, 7)
        Me.txtRegisterRdWrLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRegisterRdWrLog.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegisterRdWrLog.HideSelection = False
        Me.txtRegisterRdWrLog.Location = New System.Drawing.Point(3, 32)
        Me.txtRegisterRdWrLog.Margin = New System.Windows.Forms.Padding(0)
        Me.txtRegisterRdWrLog.MaxLength = 25000
        Me.txtRegisterRdWrLog.Name = "txtRegisterRdWrLog"
        Me.txtRegisterRdWrLog.ReadOnly = True
        Me.txtRegisterRdWrLog.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtRegisterRdWrLog.Size = New System.Drawing.Size(183, 33)
        Me.txtRegisterRdWrLog.TabIndex = 18
        Me.txtRegisterRdWrLog.Text = ""
        '
        'cbRegisterNames
        '
        Me.cbRegisterNames.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbRegisterNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRegisterNames.FormattingEnabled = True
        Me.cbRegisterNames.Location = New System.Drawing.Point(6, 29)
        Me.cbRegisterNames.Name = "cbRegisterNames"
        Me.cbRegisterNames.Size = New System.Drawing.Size(144, 21)
        Me.cbRegisterNames.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 3)
        Me.Label29.MinimumSize = New System.Drawing.Size(82, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(144, 20)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Register Names"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(159, 3)
        Me.Label30.MinimumSize = New System.Drawing.Size(104, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(119, 20)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Register Addr (0x)"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudRegValue
        '
        Me.nudRegValue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudRegValue.Hexadecimal = True
        Me.nudRegValue.Location = New System.Drawing.Point(306, 29)
        Me.nudRegValue.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegValue.MinimumSize = New System.Drawing.Size(81, 0)
        Me.nudRegValue.Name = "nudRegValue"
        Me.nudRegValue.Size = New System.Drawing.Size(81, 20)
        Me.nudRegValue.TabIndex = 4
        Me.nudRegValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label120
        '
        Me.Label120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(287, 3)
        Me.Label120.MinimumSize = New System.Drawing.Size(104, 13)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(119, 20)
        Me.Label120.TabIndex = 5
        Me.Label120.Text = "Register Value (0x)"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReadRegister
        '
        Me.btnReadRegister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReadRegister.Location = New System.Drawing.Point(415, 29)
        Me.btnReadRegister.MinimumSize = New System.Drawing.Size(50, 25)
        Me.btnReadRegister.Name = "btnReadRegister"
        Me.btnReadRegister.Size = New System.Drawing.Size(50, 25)
        Me.btnReadRegister.TabIndex = 6
        Me.btnReadRegister.Text = "Read"
        Me.btnReadRegister.UseVisualStyleBackColor = True
        '
        'nudRegAddr
        '
        Me.nudRegAddr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudRegAddr.Hexadecimal = True
        Me.nudRegAddr.Location = New System.Drawing.Point(180, 29)
        Me.nudRegAddr.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRegAddr.MinimumSize = New System.Drawing.Size(77, 0)
        Me.nudRegAddr.Name = "nudRegAddr"
        Me.nudRegAddr.Size = New System.Drawing.Size(77, 20)
        Me.nudRegAddr.TabIndex = 8
        Me.nudRegAddr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label213
        '
        Me.Label213.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.Location = New System.Drawing.Point(415, 3)
        Me.Label213.MinimumSize = New System.Drawing.Size(33, 13)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(33, 20)
        Me.Label213.TabIndex = 9
        Me.Label213.Text = "Read"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label214
        '
        Me.Label214.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.Location = New System.Drawing.Point(294, 3)
        Me.Label214.MinimumSize = New System.Drawing.Size(32, 13)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(32, 20)
        Me.Label214.TabIndex = 10
        Me.Label214.Text = "Write"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnWriteRegister
        '
        Me.btnWriteRegister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnWriteRegister.Location = New System.Drawing.Point(294, 29)
        Me.btnWriteRegister.MinimumSize = New System.Drawing.Size(50, 25)
        Me.btnWriteRegister.Name = "btnWriteRegister"
        Me.btnWriteRegister.Size = New System.Drawing.Size(50, 25)
        Me.btnWriteRegister.TabIndex = 7
        Me.btnWriteRegister.Text = "Write"
        Me.btnWriteRegister.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(364, 3)
        Me.Label33.MinimumSize = New System.Drawing.Size(47, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 20)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "Read All"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(243, 3)
        Me.Label35.MinimumSize = New System.Drawing.Size(31, 13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(31, 20)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "Clear"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReadAllRawRegisters
        '
        Me.btnReadAllRawRegisters.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReadAllRawRegisters.Location = New System.Drawing.Point(364, 29)
        Me.btnReadAllRawRegisters.MinimumSize = New System.Drawing.Size(50, 25)
        Me.btnReadAllRawRegisters.Name = "btnReadAllRawRegisters"
        Me.btnReadAllRawRegisters.Size = New System.Drawing.Size(50, 25)
        Me.btnReadAllRawRegisters.TabIndex = 16
        Me.btnReadAllRawRegisters.Text = "Read All"
        Me.btnReadAllRawRegisters.UseVisualStyleBackColor = True
        '
        'btnClearDebugRegLog
        '
        Me.btnClearDebugRegLog.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnClearDebugRegLog.Location = New System.Drawing.Point(243, 29)
        Me.btnClearDebugRegLog.MinimumSize = New System.Drawing.Size(50, 25)
        Me.btnClearDebugRegLog.Name = "btnClearDebugRegLog"
        Me.btnClearDebugRegLog.Size = New System.Drawing.Size(50, 25)
        Me.btnClearDebugRegLog.TabIndex = 17
        Me.btnClearDebugRegLog.Text = "Clear"
        Me.btnClearDebugRegLog.UseVisualStyleBackColor = True
        '
        'btnToggleReset
        '
        Me.btnToggleReset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnToggleReset.Location = New System.Drawing.Point(439, 505)
        Me.btnToggleReset.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnToggleReset.Name = "btnToggleReset"
        Me.btnToggleReset.Size = New System.Drawing.Size(105, 30)
        Me.btnToggleReset.TabIndex = 8
        Me.btnToggleReset.Text = "Toggle Reset Pin"
        Me.btnToggleReset.UseVisualStyleBackColor = True
        '
        'chkGlobalWrite
        '
        Me.chkGlobalWrite.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkGlobalWrite.AutoSize = True
        Me.chkGlobalWrite.Location = New System.Drawing.Point(54, 490)
        Me.chkGlobalWrite.Margin = New System.Windows.Forms.Padding(0)
        Me.chkGlobalWrite.Name = "chkGlobalWrite"
        Me.chkGlobalWrite.Size = New System.Drawing.Size(100, 15)
        Me.chkGlobalWrite.TabIndex = 5
        Me.chkGlobalWrite.Text = "Global Write En"
        Me.chkGlobalWrite.UseVisualStyleBackColor = True
        Me.chkGlobalWrite.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.nudSpiDelay, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkEnableDelay, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 508)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(177, 24)
        Me.TableLayoutPanel4.TabIndex = 95
        '
        'nudSpiDelay
        '
        Me.nudSpiDelay.Location = New System.Drawing.Point(118, 3)
        Me.nudSpiDelay.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudSpiDelay.MinimumSize = New System.Drawing.Size(56, 0)
        Me.nudSpiDelay.Name = "nudSpiDelay"
        Me.nudSpiDelay.Size = New System.Drawing.Size(56, 20)
        Me.nudSpiDelay.TabIndex = 0
        Me.nudSpiDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudSpiDelay.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudSpiDelay.Visible = False
        '
        'chkEnableDelay
        '
        Me.chkEnableDelay.AutoSize = True
        Me.chkEnableDelay.Checked = True
        Me.chkEnableDelay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnableDelay.Location = New System.Drawing.Point(3, 3)
        Me.chkEnableDelay.Name = "chkEnableDelay"
        Me.chkEnableDelay.Size = New System.Drawing.Size(107, 17)
        Me.chkEnableDelay.TabIndex = 1
        Me.chkEnableDelay.Text = "En SPI RB Delay"
        Me.chkEnableDelay.UseVisualStyleBackColor = True
        Me.chkEnableDelay.Visible = False
        '
        'chkStandbyPin
        '
        Me.chkStandbyPin.Checked = True
        Me.chkStandbyPin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkStandbyPin.Location = New System.Drawing.Point(209, 505)
        Me.chkStandbyPin.Margin = New System.Windows.Forms.Padding(0)
        Me.chkStandbyPin.Name = "chkStandbyPin"
        Me.chkStandbyPin.Size = New System.Drawing.Size(110, 30)
        Me.chkStandbyPin.TabIndex = 97
        Me.chkStandbyPin.TextCheckbox = "STDBY Pin"
        Me.chkStandbyPin.TextChecked = "In Standby"
        Me.chkStandbyPin.TextUnchecked = "Device Active"
        Me.chkStandbyPin.ToolTipCheckBoxHint = ""
        '
        'chkTrxPin
        '
        Me.chkTrxPin.Checked = False
        Me.chkTrxPin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTrxPin.Location = New System.Drawing.Point(319, 505)
        Me.chkTrxPin.Margin = New System.Windows.Forms.Padding(0)
        Me.chkTrxPin.Name = "chkTrxPin"
        Me.chkTrxPin.Size = New System.Drawing.Size(110, 30)
        Me.chkTrxPin.TabIndex = 98
        Me.chkTrxPin.TextCheckbox = "TRX Pin"
        Me.chkTrxPin.TextChecked = "Transmit Mode"
        Me.chkTrxPin.TextUnchecked = "Receive Mode"
        Me.chkTrxPin.ToolTipCheckBoxHint = ""
        '
        'mainStatusStrip
        '
        Me.mainStatusStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStrLblWebLink, Me.toolStrLblConnectionStatus, Me.ToolStripSentLabel, Me.ToolStripProgressBar})
        Me.mainStatusStrip.Location = New System.Drawing.Point(0, 559)
        Me.mainStatusStrip.Name = "mainStatusStrip"
        Me.mainStatusStrip.Size = New System.Drawing.Size(964, 22)
        Me.mainStatusStrip.TabIndex = 6
        Me.mainStatusStrip.Text = "StatusStrip1"
        '
        'toolStrLblWebLink
        '
        Me.toolStrLblWebLink.IsLink = True
        Me.toolStrLblWebLink.Name = "toolStrLblWebLink"
        Me.toolStrLblWebLink.Size = New System.Drawing.Size(138, 17)
        Me.toolStrLblWebLink.Text = COMPANY_URL
        '
        'toolStrLblConnectionStatus
        '
        Me.toolStrLblConnectionStatus.Name = "toolStrLblConnectionStatus"
        Me.toolStrLblConnectionStatus.Size = New System.Drawing.Size(623, 17)
        Me.toolStrLblConnectionStatus.Spring = True
        Me.toolStrLblConnectionStatus.Text = "Application starting up... please wait..."
        '
        'ToolStripSentLabel
        '
        Me.ToolStripSentLabel.Name = "ToolStripSentLabel"
        Me.ToolStripSentLabel.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripSentLabel.Text = "Value Updated!"
        '
        'ToolStripProgressBar
        '
        Me.ToolStripProgressBar.MarqueeAnimationSpeed = 1
        Me.ToolStripProgressBar.Name = "ToolStripProgressBar"
        Me.ToolStripProgressBar.Size = New System.Drawing.Size(100, 16)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ControlToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(964, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSettingsFileMenuItem, Me.ToolStripSeparator6, Me.SaveSettingsFileMenuItem, Me.ToolStripSeparator5, Me.OpenGainLutMenuItem, Me.ToolStripSeparator7, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenSettingsFileMenuItem
        '
        Me.OpenSettingsFileMenuItem.Name = "OpenSettingsFileMenuItem"
        Me.OpenSettingsFileMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OpenSettingsFileMenuItem.Text = "&Load Device Settings File ..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(213, 6)
        '
        'SaveSettingsFileMenuItem
        '
        Me.SaveSettingsFileMenuItem.Name = "SaveSettingsFileMenuItem"
        Me.SaveSettingsFileMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SaveSettingsFileMenuItem.Text = "&Save Device Settings File ..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(213, 6)
        '
        'OpenGainLutMenuItem
        '
        Me.OpenGainLutMenuItem.Name = "OpenGainLutMenuItem"
        Me.OpenGainLutMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OpenGainLutMenuItem.Text = "Load &Gain Lookup Table ..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(213, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ControlToolStripMenuItem
        '
        Me.ControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.ToolStripSeparator3, Me.VerifyEveryWriteToolStripMenuItem, Me.ToolStripSeparator8, Me.ProgramGainLutToolStripMenuItem})
        Me.ControlToolStripMenuItem.Name = "ControlToolStripMenuItem"
        Me.ControlToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ControlToolStripMenuItem.Text = "&Control"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ResetToolStripMenuItem.Text = "Reset"
        Me.ResetToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(235, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'VerifyEveryWriteToolStripMenuItem
        '
        Me.VerifyEveryWriteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VerifyEveryWriteToolStripMenuItem.Name = "VerifyEveryWriteToolStripMenuItem"
        Me.VerifyEveryWriteToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.VerifyEveryWriteToolStripMenuItem.Text = "Verify SPI Writes with Readback"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(235, 6)
        '
        'ProgramGainLutToolStripMenuItem
        '
        Me.ProgramGainLutToolStripMenuItem.Name = "ProgramGainLutToolStripMenuItem"
        Me.ProgramGainLutToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ProgramGainLutToolStripMenuItem.Text = "Program &Gain Lookup Table"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator1, Me.InstallIODriversToolStripMenuItem, Me.ToolStripSeparator2, Me.EVBConnectionsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'InstallIODriversToolStripMenuItem
        '
        Me.InstallIODriversToolStripMenuItem.Name = "InstallIODriversToolStripMenuItem"
        Me.InstallIODriversToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.InstallIODriversToolStripMenuItem.Text = "&Install IO Drivers"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(161, 6)
        '
        'EVBConnectionsToolStripMenuItem
        '
        Me.EVBConnectionsToolStripMenuItem.Name = "EVBConnectionsToolStripMenuItem"
        Me.EVBConnectionsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EVBConnectionsToolStripMenuItem.Text = "EVB &Connections"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pbCompanyLogo, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel12, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(220, 535)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'pbCompanyLogo
        '
        Me.pbCompanyLogo.BackColor = System.Drawing.Color.White
        Me.pbCompanyLogo.BackgroundImage = CType(resources.GetObject("pbCompanyLogo.BackgroundImage"), System.Drawing.Image)
        Me.pbCompanyLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbCompanyLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbCompanyLogo.InitialImage = My.Resources.Resources.elmerex_logo
        Me.pbCompanyLogo.Location = New System.Drawing.Point(3, 3)
        Me.pbCompanyLogo.Name = "pbCompanyLogo"
        Me.pbCompanyLogo.Size = New System.Drawing.Size(214, 44)
        Me.pbCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbCompanyLogo.TabIndex = 0
        Me.pbCompanyLogo.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 129)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Communication Configuration"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cbChipWriteMHz, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.cbChipReadMHz, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label97, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAdapterSn, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cbAdapterSerialNumbers, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cbChipAddress, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label98, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label135, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label136, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label56, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSpiAddrSearch, 3, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(208, 110)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'cbChipWriteMHz
        '
        Me.cbChipWriteMHz.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbChipWriteMHz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChipWriteMHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChipWriteMHz.FormattingEnabled = True
        Me.cbChipWriteMHz.Location = New System.Drawing.Point(1, 82)
        Me.cbChipWriteMHz.Margin = New System.Windows.Forms.Padding(1)
        Me.cbChipWriteMHz.Name = "cbChipWriteMHz"
        Me.cbChipWriteMHz.Size = New System.Drawing.Size(50, 23)
        Me.cbChipWriteMHz.TabIndex = 8
        '
        'cbChipReadMHz
        '
        Me.cbChipReadMHz.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbChipReadMHz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChipReadMHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChipReadMHz.FormattingEnabled = True
        Me.cbChipReadMHz.Location = New System.Drawing.Point(53, 82)
        Me.cbChipReadMHz.Margin = New System.Windows.Forms.Padding(1)
        Me.cbChipReadMHz.Name = "cbChipReadMHz"
        Me.cbChipReadMHz.Size = New System.Drawing.Size(50, 23)
        Me.cbChipReadMHz.TabIndex = 7
        '
        'Label97
        '
        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label97.Location = New System.Drawing.Point(3, 61)
        Me.Label97.MinimumSize = New System.Drawing.Size(45, 16)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 16)
        Me.Label97.TabIndex = 6
        Me.Label97.Text = "Write Spd"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdapterSn
        '
        Me.lblAdapterSn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblAdapterSn, 4)
        Me.lblAdapterSn.Location = New System.Drawing.Point(32, 1)
        Me.lblAdapterSn.Name = "lblAdapterSn"
        Me.lblAdapterSn.Size = New System.Drawing.Size(143, 13)
        Me.lblAdapterSn.TabIndex = 0
        Me.lblAdapterSn.Text = "USB Interface Serial Number"
        '
        'cbAdapterSerialNumbers
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.cbAdapterSerialNumbers, 4)
        Me.cbAdapterSerialNumbers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbAdapterSerialNumbers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAdapterSerialNumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAdapterSerialNumbers.FormattingEnabled = True
        Me.cbAdapterSerialNumbers.Items.AddRange(New Object() {"None"})
        Me.cbAdapterSerialNumbers.Location = New System.Drawing.Point(3, 18)
        Me.cbAdapterSerialNumbers.MaxDropDownItems = 20
        Me.cbAdapterSerialNumbers.Name = "cbAdapterSerialNumbers"
        Me.cbAdapterSerialNumbers.Size = New System.Drawing.Size(202, 24)
        Me.cbAdapterSerialNumbers.TabIndex = 1
        '
        'cbChipAddress
        '
        Me.cbChipAddress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cbChipAddress.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChipAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChipAddress.FormattingEnabled = True
        Me.cbChipAddress.Location = New System.Drawing.Point(105, 82)
        Me.cbChipAddress.Margin = New System.Windows.Forms.Padding(1)
        Me.cbChipAddress.Name = "cbChipAddress"
        Me.cbChipAddress.Size = New System.Drawing.Size(43, 23)
        Me.cbChipAddress.TabIndex = 3
        '
        'Label98
        '
        Me.Label98.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label98.Location = New System.Drawing.Point(107, 61)
        Me.Label98.MinimumSize = New System.Drawing.Size(39, 16)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(39, 16)
        Me.Label98.TabIndex = 4
        Me.Label98.Text = "Addr"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label135.Location = New System.Drawing.Point(55, 61)
        Me.Label135.MinimumSize = New System.Drawing.Size(45, 16)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(45, 16)
        Me.Label135.TabIndex = 9
        Me.Label135.Text = "Read Spd"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label136, 4)
        Me.Label136.Location = New System.Drawing.Point(21, 45)
        Me.Label136.MinimumSize = New System.Drawing.Size(166, 16)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(166, 16)
        Me.Label136.TabIndex = 10
        Me.Label136.Text = "SPI Communication Programming Settings"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label56.Location = New System.Drawing.Point(154, 62)
        Me.Label56.MinimumSize = New System.Drawing.Size(49, 13)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(49, 13)
        Me.Label56.TabIndex = 11
        Me.Label56.Text = "Discover"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSpiAddrSearch
        '
        Me.btnSpiAddrSearch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSpiAddrSearch.Location = New System.Drawing.Point(152, 81)
        Me.btnSpiAddrSearch.Name = "btnSpiAddrSearch"
        Me.btnSpiAddrSearch.Size = New System.Drawing.Size(53, 24)
        Me.btnSpiAddrSearch.TabIndex = 12
        Me.btnSpiAddrSearch.Text = "Search"
        Me.btnSpiAddrSearch.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rtbDeviceInfo)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 238)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(214, 294)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Device Description"
        '
        'rtbDeviceInfo
        '
        Me.rtbDeviceInfo.BackColor = System.Drawing.SystemColors.Window
        Me.rtbDeviceInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbDeviceInfo.Location = New System.Drawing.Point(3, 16)
        Me.rtbDeviceInfo.Name = "rtbDeviceInfo"
        Me.rtbDeviceInfo.ReadOnly = True
        Me.rtbDeviceInfo.Size = New System.Drawing.Size(208, 275)
        Me.rtbDeviceInfo.TabIndex = 3
        Me.rtbDeviceInfo.Text = resources.GetString("rtbDeviceInfo.Text")
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.cbChipDeviceType, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label105, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnAutoDetectDevice, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label137, 1, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 188)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(214, 44)
        Me.TableLayoutPanel12.TabIndex = 5
        '
        'cbChipDeviceType
        '
        Me.cbChipDeviceType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbChipDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChipDeviceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChipDeviceType.FormattingEnabled = True
        Me.cbChipDeviceType.Location = New System.Drawing.Point(3, 18)
        Me.cbChipDeviceType.Name = "cbChipDeviceType"
        Me.cbChipDeviceType.Size = New System.Drawing.Size(104, 24)
        Me.cbChipDeviceType.TabIndex = 8
        '
        'Label105
        '
        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label105.Location = New System.Drawing.Point(11, 1)
        Me.Label105.MinimumSize = New System.Drawing.Size(88, 13)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(88, 13)
        Me.Label105.TabIndex = 0
        Me.Label105.Text = "Device Selection"
        '
        'btnAutoDetectDevice
        '
        Me.btnAutoDetectDevice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAutoDetectDevice.Enabled = False
        Me.btnAutoDetectDevice.Location = New System.Drawing.Point(113, 18)
        Me.btnAutoDetectDevice.Name = "btnAutoDetectDevice"
        Me.btnAutoDetectDevice.Size = New System.Drawing.Size(98, 24)
        Me.btnAutoDetectDevice.TabIndex = 9
        Me.btnAutoDetectDevice.Text = "Detect"
        Me.btnAutoDetectDevice.UseVisualStyleBackColor = True
        '
        'Label137
        '
        Me.Label137.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label137.Location = New System.Drawing.Point(130, 1)
        Me.Label137.MinimumSize = New System.Drawing.Size(64, 13)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(64, 13)
        Me.Label137.TabIndex = 10
        Me.Label137.Text = "Auto Detect"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(964, 581)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.mainStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Elmerex F57xx Upconverter / Downconverter Evaluation System"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tabMainForm.ResumeLayout(False)
        Me.tabPageBlockDiagram.ResumeLayout(False)
        CType(Me.pbBlockDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageChipControls.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.nudMbPtAdj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageTransmitControls.ResumeLayout(False)
        Me.tabTransmitControls.ResumeLayout(False)
        Me.tabTxEnWarmup.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.tabTxVgaFeSet.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.tabTxBias.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        CType(Me.nudTxSwitchBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRfPaBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPaBiasRes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPaCascBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxDriverBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPaDriverCascBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxRfVgaRDamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxRfVgaBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxVgaBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxMixerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoDriverTailBiasQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoDriverTailBiasI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoDriverBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoBuffer10GBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoBufferBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoX4DoublerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoX2DoublerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxChanBias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTxCal.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        CType(Me.nudTxPaOutputMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPaCascCap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxDriverInterMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxDriverInputMatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxMixerTailBiasI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxMixerTailBiasQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPpfI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxPpfQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoVcmI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoVcmQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoCtuneBuffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoCTune2xDoubler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoCTune4xDoubler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTxLoCTuneDriver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageReceiveControls.ResumeLayout(False)
        Me.tabReceiveControls.ResumeLayout(False)
        Me.tabRxEnWarmup.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.tabRxVgaFeSet.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.tabRxBias.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        CType(Me.nudRxLoBuffer10GBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoBufferBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoX4DoublerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoX2DoublerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxChanBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoDriverTailBiasI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoDriverTailBiasQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxMixerBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxVga0Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxVgaBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLna1CascBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuxRxLna1Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLna2CascBias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuxRxLna2Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuxRxSwitchBias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRxCal.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        CType(Me.nudRxPpfI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxPpfQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoCTune2xDoubler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoCTuneBuffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoVcmQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoVcmI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoCTuneDriver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLoCTune4xDoubler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxMixerRtuneI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxMixerRtuneQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLna1RTune, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRxLna2RTune, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageSensorControls.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.nudBasicAdcTempCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tabPageGainLUT.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.tabControlLut.ResumeLayout(False)
        Me.tabPageLutSRAM.ResumeLayout(False)
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.nudFastGainVga2Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFastGainVga1Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFastGain_Vga_Lna_Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFastGainVga2Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFastGainVga1Bias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tabPageLutEditor.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        CType(Me.nudLutEditVga2Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLutEditVga1Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSramEdit_Vga_Lna_Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSramEditVga2Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSramEditVga1Bias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabPageLutDirectEntry.ResumeLayout(False)
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.TableLayoutPanel30.PerformLayout()
        CType(Me.nudDirectVga2Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDirectVga1Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDirect_Vga_Lna_Ctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDirectVga2Bias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDirectVga1Bias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel31.ResumeLayout(False)
        Me.tabPageLog.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.tabPageRegisterLog.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.tabAdvRegRw.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.nudRegValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRegAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.nudSpiDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainStatusStrip.ResumeLayout(False)
        Me.mainStatusStrip.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.pbCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
