Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Label6.Size = New System.Drawing.Size(81, 52)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "RX VGA Warmup"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(6, 27)
        Me.Label7.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 52)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "RX LNA1 Warmup"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(6, 19)
        Me.Label8.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 52)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "RX LNA2 Warmup"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(94, 19)
        Me.Label9.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 52)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "RX LNA2 Enable"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(94, 35)
        Me.Label11.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 52)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "RX VGA Enable"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(94, 27)
        Me.Label12.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 52)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "RX LNA1 Enable"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(94, 43)
        Me.Label13.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 52)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "RX Mixer Enable"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(94, 51)
        Me.Label14.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 52)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "RX LO Driver Enable"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(94, 59)
        Me.Label15.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 52)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "RX Bias / LO DAC Enable"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRxWarmupAllOn
        '
        Me.btnRxWarmupAllOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRxWarmupAllOn.Location = New System.Drawing.Point(-95, 29)
        Me.btnRxWarmupAllOn.Name = "btnRxWarmupAllOn"
        Me.btnRxWarmupAllOn.Size = New System.Drawing.Size(55, 23)
        Me.btnRxWarmupAllOn.TabIndex = 15
        Me.btnRxWarmupAllOn.Text = "All On"
        Me.btnRxWarmupAllOn.UseVisualStyleBackColor = True
        '
        'btnRxWarmupAllOff
        '
        Me.btnRxWarmupAllOff.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRxWarmupAllOff.Location = New System.Drawing.Point(-95, 14)
        Me.btnRxWarmupAllOff.Name = "btnRxWarmupAllOff"
        Me.btnRxWarmupAllOff.Size = New System.Drawing.Size(55, 23)
        Me.btnRxWarmupAllOff.TabIndex = 16
        Me.btnRxWarmupAllOff.Text = "All Off"
        Me.btnRxWarmupAllOff.UseVisualStyleBackColor = True
        '
        'btnRxEnableAllOn
        '
        Me.btnRxEnableAllOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRxEnableAllOn.Location = New System.Drawing.Point(-7, 29)
        Me.btnRxEnableAllOn.Name = "btnRxEnableAllOn"
        Me.btnRxEnableAllOn.Size = New System.Drawing.Size(55, 23)
        Me.btnRxEnableAllOn.TabIndex = 17
        Me.btnRxEnableAllOn.Text = "All On"
        Me.btnRxEnableAllOn.UseVisualStyleBackColor = True
        '
        'btnRxEnableAllOff
        '
        Me.btnRxEnableAllOff.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRxEnableAllOff.Location = New System.Drawing.Point(-7, 14)
        Me.btnRxEnableAllOff.Name = "btnRxEnableAllOff"
        Me.btnRxEnableAllOff.Size = New System.Drawing.Size(55, 23)
        Me.btnRxEnableAllOff.TabIndex = 18
        Me.btnRxEnableAllOff.Text = "All Off"
        Me.btnRxEnableAllOff.UseVisualStyleBackColor = True
        '
        'chkRxBiasLoDacWarmupEn
        '
        Me.chkRxBiasLoDacWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxBiasLoDacWarmupEn.AutoSize = True
        Me.chkRxBiasLoDacWarmupEn.Location = New System.Drawing.Point(-75, 62)
        Me.chkRxBiasLoDacWarmupEn.Name = "chkRxBiasLoDacWarmupEn"
        Me.chkRxBiasLoDacWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxBiasLoDacWarmupEn.TabIndex = 19
        Me.chkRxBiasLoDacWarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxLoDriverWarmupEn
        '
        Me.chkRxLoDriverWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLoDriverWarmupEn.AutoSize = True
        Me.chkRxLoDriverWarmupEn.Location = New System.Drawing.Point(-75, 54)
        Me.chkRxLoDriverWarmupEn.Name = "chkRxLoDriverWarmupEn"
        Me.chkRxLoDriverWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLoDriverWarmupEn.TabIndex = 20
        Me.chkRxLoDriverWarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxMixerWarmupEn
        '
        Me.chkRxMixerWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxMixerWarmupEn.AutoSize = True
        Me.chkRxMixerWarmupEn.Location = New System.Drawing.Point(-75, 46)
        Me.chkRxMixerWarmupEn.Name = "chkRxMixerWarmupEn"
        Me.chkRxMixerWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxMixerWarmupEn.TabIndex = 21
        Me.chkRxMixerWarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxVgaWarmupEn
        '
        Me.chkRxVgaWarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxVgaWarmupEn.AutoSize = True
        Me.chkRxVgaWarmupEn.Location = New System.Drawing.Point(-75, 38)
        Me.chkRxVgaWarmupEn.Name = "chkRxVgaWarmupEn"
        Me.chkRxVgaWarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxVgaWarmupEn.TabIndex = 22
        Me.chkRxVgaWarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxLna1WarmupEn
        '
        Me.chkRxLna1WarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLna1WarmupEn.AutoSize = True
        Me.chkRxLna1WarmupEn.Location = New System.Drawing.Point(-75, 30)
        Me.chkRxLna1WarmupEn.Name = "chkRxLna1WarmupEn"
        Me.chkRxLna1WarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLna1WarmupEn.TabIndex = 23
        Me.chkRxLna1WarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxLna2WarmupEn
        '
        Me.chkRxLna2WarmupEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLna2WarmupEn.AutoSize = True
        Me.chkRxLna2WarmupEn.Location = New System.Drawing.Point(-75, 22)
        Me.chkRxLna2WarmupEn.Name = "chkRxLna2WarmupEn"
        Me.chkRxLna2WarmupEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLna2WarmupEn.TabIndex = 24
        Me.chkRxLna2WarmupEn.UseVisualStyleBackColor = True
        '
        'chkRxLoDriverEn
        '
        Me.chkRxLoDriverEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLoDriverEn.AutoSize = True
        Me.chkRxLoDriverEn.Location = New System.Drawing.Point(13, 54)
        Me.chkRxLoDriverEn.Name = "chkRxLoDriverEn"
        Me.chkRxLoDriverEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLoDriverEn.TabIndex = 25
        Me.chkRxLoDriverEn.UseVisualStyleBackColor = True
        '
        'chkRxBiasLoDacEn
        '
        Me.chkRxBiasLoDacEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxBiasLoDacEn.AutoSize = True
        Me.chkRxBiasLoDacEn.Location = New System.Drawing.Point(13, 62)
        Me.chkRxBiasLoDacEn.Name = "chkRxBiasLoDacEn"
        Me.chkRxBiasLoDacEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxBiasLoDacEn.TabIndex = 26
        Me.chkRxBiasLoDacEn.UseVisualStyleBackColor = True
        '
        'chkRxMixerEn
        '
        Me.chkRxMixerEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxMixerEn.AutoSize = True
        Me.chkRxMixerEn.Location = New System.Drawing.Point(13, 46)
        Me.chkRxMixerEn.Name = "chkRxMixerEn"
        Me.chkRxMixerEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxMixerEn.TabIndex = 27
        Me.chkRxMixerEn.UseVisualStyleBackColor = True
        '
        'chkRxVgaEn
        '
        Me.chkRxVgaEn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxVgaEn.AutoSize = True
        Me.chkRxVgaEn.Location = New System.Drawing.Point(13, 38)
        Me.chkRxVgaEn.Name = "chkRxVgaEn"
        Me.chkRxVgaEn.Size = New System.Drawing.Size(15, 1)
        Me.chkRxVgaEn.TabIndex = 28
        Me.chkRxVgaEn.UseVisualStyleBackColor = True
        '
        'chkRxLna1En
        '
        Me.chkRxLna1En.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLna1En.AutoSize = True
        Me.chkRxLna1En.Location = New System.Drawing.Point(13, 30)
        Me.chkRxLna1En.Name = "chkRxLna1En"
        Me.chkRxLna1En.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLna1En.TabIndex = 29
        Me.chkRxLna1En.UseVisualStyleBackColor = True
        '
        'chkRxLna2En
        '
        Me.chkRxLna2En.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkRxLna2En.AutoSize = True
        Me.chkRxLna2En.Location = New System.Drawing.Point(13, 22)
        Me.chkRxLna2En.Name = "chkRxLna2En"
        Me.chkRxLna2En.Size = New System.Drawing.Size(15, 1)
        Me.chkRxLna2En.TabIndex = 30
        Me.chkRxLna2En.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 3)
        Me.Label16.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 20)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Field Name"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(-29, 3)
        Me.Label17.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(114, 20)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Register"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(94, 3)
        Me.Label18.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 20)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "Field Name"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(59, 3)
        Me.Label19.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 20)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Register"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(-29, 59)
        Me.Label20.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "TRX_WARMUP"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Location = New System.Drawing.Point(-29, 43)
        Me.Label21.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "TRX_WARMUP"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(-29, 51)
        Me.Label31.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(114, 13)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "TRX_WARMUP"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label32.Location = New System.Drawing.Point(-29, 35)
        Me.Label32.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 13)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "TRX_WARMUP"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Location = New System.Drawing.Point(-29, 27)
        Me.Label34.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(114, 13)
        Me.Label34.TabIndex = 39
        Me.Label34.Text = "TRX_WARMUP"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(-29, 19)
        Me.Label36.MinimumSize = New System.Drawing.Size(85, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(114, 13)
        Me.Label36.TabIndex = 40
        Me.Label36.Text = "TRX_WARMUP"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label38.Location = New System.Drawing.Point(59, 59)
        Me.Label38.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(114, 13)
        Me.Label38.TabIndex = 41
        Me.Label38.Text = "TRX_ENABLE"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label48.Location = New System.Drawing.Point(59, 51)
        Me.Label48.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(114, 13)
        Me.Label48.TabIndex = 42
        Me.Label48.Text = "TRX_ENABLE"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Location = New System.Drawing.Point(59, 43)
        Me.Label49.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(114, 13)
        Me.Label49.TabIndex = 43
        Me.Label49.Text = "TRX_ENABLE"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label52.Location = New System.Drawing.Point(59, 35)
        Me.Label52.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(114, 13)
        Me.Label52.TabIndex = 44
        Me.Label52.Text = "TRX_ENABLE"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label54.Location = New System.Drawing.Point(59, 19)
        Me.Label54.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(114, 13)
        Me.Label54.TabIndex = 45
        Me.Label54.Text = "TRX_ENABLE"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.Location = New System.Drawing.Point(59, 27)
        Me.Label55.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(114, 13)
        Me.Label55.TabIndex = 46
        Me.Label55.Text = "TRX_ENABLE"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabRxVgaFeSet
        '
        Me.tabRxVgaFeSet.BackColor = System.Drawing.Color.White
        Me.tabRxVgaFeSet.Controls.Add(Me.TableLayoutPanel17)
        Me.tabRxVgaFeSet.Location = New System.Drawing.Point(4, 22)
        Me.tabRxVgaFeSet.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRxVgaFeSet.Name = "tabRxVgaFeSet"
        Me.tabRxVgaFeSet.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRxVgaFeSet.Size = New System.Drawing.Size(184, 48)
        Me.tabRxVgaFeSet.TabIndex = 1
        Me.tabRxVgaFeSet.Text = "VGA / Front End"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel17.ColumnCount = 4
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.Label384, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.trkRxVga1GainCtrl, 1, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.trkRxVga2GainCtrl, 1, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.trkRxVga1Bias, 1, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.trkRxVga2Bias, 1, 10)
        Me.TableLayoutPanel17.Controls.Add(Me.Label57, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.Label61, 0, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label63, 0, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label64, 0, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.Label65, 0, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.Label66, 0, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.Label69, 0, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.Label70, 0, 10)
        Me.TableLayoutPanel17.Controls.Add(Me.Label71, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label73, 3, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label74, 3, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.Label75, 3, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label76, 3, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label77, 3, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.Label78, 3, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.Label79, 3, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.Label81, 3, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.Label82, 3, 10)
        Me.TableLayoutPanel17.Controls.Add(Me.Label83, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label94, 2, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.Label107, 2, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.Label108, 2, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label109, 2, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.Label110, 2, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.Label111, 2, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.Label113, 2, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.Label117, 2, 10)
        Me.TableLayoutPanel17.Controls.Add(Me.Label385, 2, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.Label386, 3, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.Label387, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label388, 2, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label389, 3, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.trkRxLna2GainCtrl, 1, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.chkRxLna1GainCtrl, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.chkRxVga1AuxEn, 1, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.chkRx0p25dBAtten, 1, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.chkRxVga2AuxEn, 1, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.chkRx3p5dBAtten, 1, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.Label72, 1, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 11
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(178, 42)
        Me.TableLayoutPanel17.TabIndex = 0
        '
        'Label384
        '
        Me.Label384.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label384.Location = New System.Drawing.Point(6, 28)
        Me.Label384.MinimumSize = New System.Drawing.Size(113, 13)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(159, 13)
        Me.Label384.TabIndex = 41
        Me.Label384.Text = "RX LNA2 Atten Control"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkRxVga1GainCtrl
        '
        Me.trkRxVga1GainCtrl.ChangeLarge = 4
        Me.trkRxVga1GainCtrl.ChangeSmall = 1
        Me.trkRxVga1GainCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRxVga1GainCtrl.Location = New System.Drawing.Point(171, 30)
        Me.trkRxVga1GainCtrl.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRxVga1GainCtrl.maxValue = 15
        Me.trkRxVga1GainCtrl.MinimumSize = New System.Drawing.Size(180, 30)
        Me.trkRxVga1GainCtrl.minValue = 0
        Me.trkRxVga1GainCtrl.Name = "trkRxVga1GainCtrl"
        Me.trkRxVga1GainCtrl.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRxVga1GainCtrl.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRxVga1GainCtrl.Size = New System.Drawing.Size(180, 30)
        Me.trkRxVga1GainCtrl.TabIndex = 0
        Me.trkRxVga1GainCtrl.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRxVga1GainCtrl.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRxVga1GainCtrl.textBoxformatString = ""
        Me.trkRxVga1GainCtrl.textBoxName = Nothing
        Me.trkRxVga1GainCtrl.tickInterval = 2
        Me.trkRxVga1GainCtrl.Value = 0
        '
        'trkRxVga2GainCtrl
        '
        Me.trkRxVga2GainCtrl.ChangeLarge = 4
        Me.trkRxVga2GainCtrl.ChangeSmall = 1
        Me.trkRxVga2GainCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRxVga2GainCtrl.Location = New System.Drawing.Point(171, 34)
        Me.trkRxVga2GainCtrl.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRxVga2GainCtrl.maxValue = 15
        Me.trkRxVga2GainCtrl.MinimumSize = New System.Drawing.Size(180, 30)
        Me.trkRxVga2GainCtrl.minValue = 0
        Me.trkRxVga2GainCtrl.Name = "trkRxVga2GainCtrl"
        Me.trkRxVga2GainCtrl.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRxVga2GainCtrl.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRxVga2GainCtrl.Size = New System.Drawing.Size(180, 30)
        Me.trkRxVga2GainCtrl.TabIndex = 1
        Me.trkRxVga2GainCtrl.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRxVga2GainCtrl.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRxVga2GainCtrl.textBoxformatString = ""
        Me.trkRxVga2GainCtrl.textBoxName = Nothing
        Me.trkRxVga2GainCtrl.tickInterval = 2
        Me.trkRxVga2GainCtrl.Value = 0
        '
        'trkRxVga1Bias
        '
        Me.trkRxVga1Bias.ChangeLarge = 4
        Me.trkRxVga1Bias.ChangeSmall = 1
        Me.trkRxVga1Bias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRxVga1Bias.Location = New System.Drawing.Point(171, 42)
        Me.trkRxVga1Bias.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRxVga1Bias.maxValue = 15
        Me.trkRxVga1Bias.MinimumSize = New System.Drawing.Size(180, 30)
        Me.trkRxVga1Bias.minValue = 0
        Me.trkRxVga1Bias.Name = "trkRxVga1Bias"
        Me.trkRxVga1Bias.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRxVga1Bias.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRxVga1Bias.Size = New System.Drawing.Size(180, 30)
        Me.trkRxVga1Bias.TabIndex = 3
        Me.trkRxVga1Bias.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRxVga1Bias.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRxVga1Bias.textBoxformatString = ""
        Me.trkRxVga1Bias.textBoxName = Nothing
        Me.trkRxVga1Bias.tickInterval = 2
        Me.trkRxVga1Bias.Value = 0
        '
        'trkRxVga2Bias
        '
        Me.trkRxVga2Bias.ChangeLarge = 4
        Me.trkRxVga2Bias.ChangeSmall = 1
        Me.trkRxVga2Bias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRxVga2Bias.Location = New System.Drawing.Point(171, 44)
        Me.trkRxVga2Bias.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRxVga2Bias.maxValue = 7
        Me.trkRxVga2Bias.MinimumSize = New System.Drawing.Size(180, 30)
        Me.trkRxVga2Bias.minValue = 0
        Me.trkRxVga2Bias.Name = "trkRxVga2Bias"
        Me.trkRxVga2Bias.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRxVga2Bias.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRxVga2Bias.Size = New System.Drawing.Size(180, 30)
        Me.trkRxVga2Bias.TabIndex = 4
        Me.trkRxVga2Bias.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRxVga2Bias.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRxVga2Bias.textBoxformatString = ""
        Me.trkRxVga2Bias.textBoxName = Nothing
        Me.trkRxVga2Bias.tickInterval = 1
        Me.trkRxVga2Bias.Value = 0
        '
        'Label57
        '
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label57.Location = New System.Drawing.Point(6, 30)
        Me.Label57.MinimumSize = New System.Drawing.Size(114, 13)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(159, 13)
        Me.Label57.TabIndex = 9
        Me.Label57.Text = "RX VGA1 Gain Control"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label61.Location = New System.Drawing.Point(6, 32)
        Me.Label61.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(159, 13)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "RX VGA1 Aux"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Location = New System.Drawing.Point(6, 34)
        Me.Label63.MinimumSize = New System.Drawing.Size(114, 13)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(159, 13)
        Me.Label63.TabIndex = 11
        Me.Label63.Text = "RX VGA2 Gain Control"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label64.Location = New System.Drawing.Point(6, 36)
        Me.Label64.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(159, 13)
        Me.Label64.TabIndex = 12
        Me.Label64.Text = "RX VGA2 Aux"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label65.Location = New System.Drawing.Point(6, 38)
        Me.Label65.MinimumSize = New System.Drawing.Size(136, 13)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(159, 13)
        Me.Label65.TabIndex = 13
        Me.Label65.Text = "RX VGA 0.25dB Attenuator"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label66.Location = New System.Drawing.Point(6, 40)
        Me.Label66.MinimumSize = New System.Drawing.Size(130, 13)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(159, 13)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "RX VGA 3.5dB Attenuator"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Location = New System.Drawing.Point(6, 42)
        Me.Label69.MinimumSize = New System.Drawing.Size(76, 13)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(159, 13)
        Me.Label69.TabIndex = 16
        Me.Label69.Text = "RX VGA1 Bias"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Location = New System.Drawing.Point(6, 44)
        Me.Label70.MinimumSize = New System.Drawing.Size(76, 13)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(159, 13)
        Me.Label70.TabIndex = 17
        Me.Label70.Text = "RX VGA2 Bias"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 3)
        Me.Label71.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(159, 20)
        Me.Label71.TabIndex = 19
        Me.Label71.Text = "Field Name"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(-12, 3)
        Me.Label73.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(184, 20)
        Me.Label73.TabIndex = 21
        Me.Label73.Text = "Description"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label74.Location = New System.Drawing.Point(-12, 30)
        Me.Label74.MinimumSize = New System.Drawing.Size(164, 13)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(184, 13)
        Me.Label74.TabIndex = 22
        Me.Label74.Text = "Adjust Gain of the VGA1 Amplifier"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label75.Location = New System.Drawing.Point(-12, 32)
        Me.Label75.MinimumSize = New System.Drawing.Size(119, 13)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(184, 13)
        Me.Label75.TabIndex = 23
        Me.Label75.Text = "Adds 0.5dB Attenuation"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Location = New System.Drawing.Point(-12, 34)
        Me.Label76.MinimumSize = New System.Drawing.Size(164, 13)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(184, 13)
        Me.Label76.TabIndex = 24
        Me.Label76.Text = "Adjust Gain of the VGA2 Amplifier"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.Location = New System.Drawing.Point(-12, 36)
        Me.Label77.MinimumSize = New System.Drawing.Size(119, 13)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(184, 13)
        Me.Label77.TabIndex = 25
        Me.Label77.Text = "Adds 0.5dB Attenuation"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Location = New System.Drawing.Point(-12, 38)
        Me.Label78.MinimumSize = New System.Drawing.Size(134, 13)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(184, 13)
        Me.Label78.TabIndex = 26
        Me.Label78.Text = "Enables 0.25dB Attenuator"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label79.Location = New System.Drawing.Point(-12, 40)
        Me.Label79.MinimumSize = New System.Drawing.Size(128, 13)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(184, 13)
        Me.Label79.TabIndex = 27
        Me.Label79.Text = "Enables 3.5dB Attenuator"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Location = New System.Drawing.Point(-12, 42)
        Me.Label81.MinimumSize = New System.Drawing.Size(149, 13)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(184, 13)
        Me.Label81.TabIndex = 29
        Me.Label81.Text = "RX VGA1 Bias Current Setting"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Location = New System.Drawing.Point(-12, 44)
        Me.Label82.MinimumSize = New System.Drawing.Size(149, 13)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(184, 13)
        Me.Label82.TabIndex = 30
        Me.Label82.Text = "RX VGA2 Bias Current Setting"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label83
        '
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(-110, 3)
        Me.Label83.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(89, 20)
        Me.Label83.TabIndex = 31
        Me.Label83.Text = "Register"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label94.Location = New System.Drawing.Point(-110, 30)
        Me.Label94.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(89, 13)
        Me.Label94.TabIndex = 32
        Me.Label94.Text = "RX_VGA_SET"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label107.Location = New System.Drawing.Point(-110, 34)
        Me.Label107.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(89, 13)
        Me.Label107.TabIndex = 33
        Me.Label107.Text = "RX_VGA_SET"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label108.Location = New System.Drawing.Point(-110, 32)
        Me.Label108.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(89, 13)
        Me.Label108.TabIndex = 34
        Me.Label108.Text = "RX_VGA_SET"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label109.Location = New System.Drawing.Point(-110, 36)
        Me.Label109.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(89, 13)
        Me.Label109.TabIndex = 35
        Me.Label109.Text = "RX_VGA_SET"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label110.Location = New System.Drawing.Point(-110, 38)
        Me.Label110.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(89, 13)
        Me.Label110.TabIndex = 36
        Me.Label110.Text = "RX_VGA_SET"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label111.Location = New System.Drawing.Point(-110, 40)
        Me.Label111.MinimumSize = New System.Drawing.Size(77, 13)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(89, 13)
        Me.Label111.TabIndex = 37
        Me.Label111.Text = "RX_VGA_SET"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label113
        '
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Location = New System.Drawing.Point(-110, 42)
        Me.Label113.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(89, 13)
        Me.Label113.TabIndex = 39
        Me.Label113.Text = "RX_FE_SET"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label117
        '
        Me.Label117.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label117.Location = New System.Drawing.Point(-110, 44)
        Me.Label117.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(89, 13)
        Me.Label117.TabIndex = 40
        Me.Label117.Text = "RX_FE_SET"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label385
        '
        Me.Label385.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label385.Location = New System.Drawing.Point(-110, 28)
        Me.Label385.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(89, 13)
        Me.Label385.TabIndex = 43
        Me.Label385.Text = "RX_FE_SET"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label386
        '
        Me.Label386.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label386.Location = New System.Drawing.Point(-12, 28)
        Me.Label386.MinimumSize = New System.Drawing.Size(163, 13)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(184, 13)
        Me.Label386.TabIndex = 44
        Me.Label386.Text = "Adjust Gain of the LNA2 Amplifier"
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label387
        '
        Me.Label387.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label387.Location = New System.Drawing.Point(6, 26)
        Me.Label387.MinimumSize = New System.Drawing.Size(113, 13)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(159, 13)
        Me.Label387.TabIndex = 45
        Me.Label387.Text = "RX LNA1 Atten Control"
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label388
        '
        Me.Label388.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label388.Location = New System.Drawing.Point(-110, 26)
        Me.Label388.MinimumSize = New System.Drawing.Size(68, 13)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(89, 13)
        Me.Label388.TabIndex = 46
        Me.Label388.Text = "RX_FE_SET"
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label389
        '
        Me.Label389.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label389.Location = New System.Drawing.Point(-12, 26)
        Me.Label389.MinimumSize = New System.Drawing.Size(163, 13)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(184, 13)
        Me.Label389.TabIndex = 47
        Me.Label389.Text = "Adjust Gain of the LNA1 Amplifier"
        Me.Label389.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkRxLna2GainCtrl
        '
        Me.trkRxLna2GainCtrl.ChangeLarge = 4
        Me.trkRxLna2GainCtrl.ChangeSmall = 1
        Me.trkRxLna2GainCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRxLna2GainCtrl.Location = New System.Drawing.Point(171, 28)
        Me.trkRxLna2GainCtrl.Margin = New System.Windows.Forms.Padding(0)
        Me.trkRxLna2GainCtrl.maxValue = 15
        Me.trkRxLna2GainCtrl.MinimumSize = New System.Drawing.Size(180, 30)
        Me.trkRxLna2GainCtrl.minValue = 0
        Me.trkRxLna2GainCtrl.Name = "trkRxLna2GainCtrl"
        Me.trkRxLna2GainCtrl.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRxLna2GainCtrl.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.trkRxLna2GainCtrl.Size = New System.Drawing.Size(180, 30)
        Me.trkRxLna2GainCtrl.TabIndex = 2
        Me.trkRxLna2GainCtrl.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.trkRxLna2GainCtrl.textBoxForeColor = System.Drawing.Color.Black
        Me.trkRxLna2GainCtrl.textBoxformatString = ""
        Me.trkRxLna2GainCtrl.textBoxName = Nothing
        Me.trkRxLna2GainCtrl.tickInterval = 2
        Me.trkRxLna2GainCtrl.Value = 0
        '
        'chkRxLna1GainCtrl
        '
        Me.chkRxLna1GainCtrl.Checked = False
        Me.chkRxLna1GainCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRxLna1GainCtrl.Location = New System.Drawing.Point(174, 29)
        Me.chkRxLna1GainCtrl.Name = "chkRxLna1GainCtrl"
        Me.chkRxLna1GainCtrl.Size = New System.Drawing.Size(1, 1)
        Me.chkRxLna1GainCtrl.TabIndex = 48
        Me.chkRxLna1GainCtrl.TextCheckbox = ""
        Me.chkRxLna1GainCtrl.TextChecked = "Enabled"
        Me.chkRxLna1GainCtrl.TextUnchecked = "Disabled"
        Me.chkRxLna1GainCtrl.ToolTipCheckBoxHint = ""
        '
        'chkRxVga1AuxEn
        '
        Me.chkRxVga1AuxEn.Checked = False
        Me.chkRxVga1AuxEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRxVga1AuxEn.Location = New System.Drawing.Point(174, 35)
        Me.chkRxVga1AuxEn.Name = "chkRxVga1AuxEn"
        Me.chkRxVga1AuxEn.Size = New System.Drawing.Size(1, 1)
        Me.chkRxVga1AuxEn.TabIndex = 49
        Me.chkRxVga1AuxEn.TextCheckbox = ""
        Me.chkRxVga1AuxEn.TextChecked = "Atten Disabled (High Gain)"
        Me.chkRxVga1AuxEn.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkRxVga1AuxEn.ToolTipCheckBoxHint = ""
        '
        'chkRx0p25dBAtten
        '
        Me.chkRx0p25dBAtten.Checked = False
        Me.chkRx0p25dBAtten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRx0p25dBAtten.Location = New System.Drawing.Point(174, 41)
        Me.chkRx0p25dBAtten.Name = "chkRx0p25dBAtten"
        Me.chkRx0p25dBAtten.Size = New System.Drawing.Size(1, 1)
        Me.chkRx0p25dBAtten.TabIndex = 50
        Me.chkRx0p25dBAtten.TextCheckbox = ""
        Me.chkRx0p25dBAtten.TextChecked = "Atten Disabled (High Gain)"
        Me.chkRx0p25dBAtten.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkRx0p25dBAtten.ToolTipCheckBoxHint = ""
        '
        'chkRxVga2AuxEn
        '
        Me.chkRxVga2AuxEn.Checked = False
        Me.chkRxVga2AuxEn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRxVga2AuxEn.Location = New System.Drawing.Point(174, 39)
        Me.chkRxVga2AuxEn.Name = "chkRxVga2AuxEn"
        Me.chkRxVga2AuxEn.Size = New System.Drawing.Size(1, 1)
        Me.chkRxVga2AuxEn.TabIndex = 51
        Me.chkRxVga2AuxEn.TextCheckbox = ""
        Me.chkRxVga2AuxEn.TextChecked = "Atten Disabled (High Gain)"
        Me.chkRxVga2AuxEn.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkRxVga2AuxEn.ToolTipCheckBoxHint = ""
        '
        'chkRx3p5dBAtten
        '
        Me.chkRx3p5dBAtten.Checked = False
        Me.chkRx3p5dBAtten.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRx3p5dBAtten.Location = New System.Drawing.Point(174, 43)
        Me.chkRx3p5dBAtten.Name = "chkRx3p5dBAtten"
        Me.chkRx3p5dBAtten.Size = New System.Drawing.Size(1, 1)
        Me.chkRx3p5dBAtten.TabIndex = 52
        Me.chkRx3p5dBAtten.TextCheckbox = ""
        Me.chkRx3p5dBAtten.TextChecked = "Atten Disabled (High Gain)"
        Me.chkRx3p5dBAtten.TextUnchecked = "Atten Enabled (Low Gain)"
        Me.chkRx3p5dBAtten.ToolTipCheckBoxHint = ""
        '
        'Label72
        '
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(174, 3)
        Me.Label72.MinimumSize = New System.Drawing.Size(1, 13)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(1, 20)
        Me.Label72.TabIndex = 53
        Me.Label72.Text = "Control"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabRxBias
        '
        Me.tabRxBias.Controls.Add(Me.TableLayoutPanel23)
        Me.tabRxBias.Location = New System.Drawing.Point(4, 22)
        Me.tabRxBias.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRxBias.Name = "tabRxBias"
        Me.tabRxBias.Size = New System.Drawing.Size(184, 48)
        Me.tabRxBias.TabIndex = 3
        Me.tabRxBias.Text = "Bias"
        Me.tabRxBias.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Outset
        Me.TableLayoutPanel23.ColumnCount = 6
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.Label118, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label119, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label121, 3, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label122, 4, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoBuffer10GBias, 1, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.Label183, 0, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.Label191, 0, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoBufferBias, 1, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoX4DoublerBias, 1, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label192, 0, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label193, 0, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoX2DoublerBias, 1, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label194, 0, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.chkRxLoBgPtSelect, 1, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label195, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxChanBias, 1, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label196, 2, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label197, 5, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label199, 2, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label200, 2, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label201, 2, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label202, 2, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label203, 2, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.Label204, 2, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.Label180, 0, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.Label179, 0, 8)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoDriverTailBiasI, 1, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLoDriverTailBiasQ, 1, 8)
        Me.TableLayoutPanel23.Controls.Add(Me.Label336, 2, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.Label212, 2, 8)
        Me.TableLayoutPanel23.Controls.Add(Me.Label178, 3, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label177, 3, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label176, 3, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxMixerBias, 4, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxVga0Bias, 4, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxVgaBias, 4, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label208, 5, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label206, 5, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label342, 5, 3)
        Me.TableLayoutPanel23.Controls.Add(Me.Label173, 3, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLna1CascBias, 4, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label337, 5, 4)
        Me.TableLayoutPanel23.Controls.Add(Me.Label172, 3, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.Label170, 3, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.Label168, 3, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.Label125, 3, 8)
        Me.TableLayoutPanel23.Controls.Add(Me.nuxRxLna1Bias, 4, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.nudRxLna2CascBias, 4, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.nuxRxLna2Bias, 4, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.nuxRxSwitchBias, 4, 8)
        Me.TableLayoutPanel23.Controls.Add(Me.Label338, 5, 5)
        Me.TableLayoutPanel23.Controls.Add(Me.Label339, 5, 6)
        Me.TableLayoutPanel23.Controls.Add(Me.Label340, 5, 7)
        Me.TableLayoutPanel23.Controls.Add(Me.Label343, 5, 8)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 9
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(184, 48)
        Me.TableLayoutPanel23.TabIndex = 0
        '
        'Label118
        '
        Me.Label118.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(5, 2)
        Me.Label118.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(134, 20)
        Me.Label118.TabIndex = 0
        Me.Label118.Text = "Field Name"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(147, 2)
        Me.Label119.MinimumSize = New System.Drawing.Size(1, 13)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(1, 20)
        Me.Label119.TabIndex = 1
        Me.Label119.Text = "Control"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(101, 2)
        Me.Label121.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(134, 20)
        Me.Label121.TabIndex = 18
        Me.Label121.Text = "Field Name"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(243, 2)
        Me.Label122.MinimumSize = New System.Drawing.Size(1, 13)
        Me.Label122.Name = "Label122"
    End Sub

End Class
