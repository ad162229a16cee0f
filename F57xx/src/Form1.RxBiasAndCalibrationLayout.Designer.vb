Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Label122.Size = New System.Drawing.Size(1, 20)
        Label122.TabIndex = 27
        Label122.Text = "Control"
        Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoBuffer10GBias
        nudRxLoBuffer10GBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoBuffer10GBias.Location = New System.Drawing.Point(147, 42)
        nudRxLoBuffer10GBias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        nudRxLoBuffer10GBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoBuffer10GBias.Name = "nudRxLoBuffer10GBias"
        nudRxLoBuffer10GBias.Size = New System.Drawing.Size(60, 20)
        nudRxLoBuffer10GBias.TabIndex = 6
        nudRxLoBuffer10GBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label183
        Label183.Dock = System.Windows.Forms.DockStyle.Fill
        Label183.Location = New System.Drawing.Point(5, 39)
        Label183.MinimumSize = New System.Drawing.Size(116, 13)
        Label183.Name = "Label183"
        Label183.Size = New System.Drawing.Size(134, 13)
        Label183.TabIndex = 14
        Label183.Text = "RX LO Buffer 10G Bias"
        Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label191
        Label191.Dock = System.Windows.Forms.DockStyle.Fill
        Label191.Location = New System.Drawing.Point(5, 36)
        Label191.MinimumSize = New System.Drawing.Size(93, 13)
        Label191.Name = "Label191"
        Label191.Size = New System.Drawing.Size(134, 13)
        Label191.TabIndex = 13
        Label191.Text = "RX LO Buffer Bias"
        Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoBufferBias
        nudRxLoBufferBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoBufferBias.Location = New System.Drawing.Point(147, 39)
        nudRxLoBufferBias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        nudRxLoBufferBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoBufferBias.Name = "nudRxLoBufferBias"
        nudRxLoBufferBias.Size = New System.Drawing.Size(60, 20)
        nudRxLoBufferBias.TabIndex = 5
        nudRxLoBufferBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxLoX4DoublerBias
        nudRxLoX4DoublerBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoX4DoublerBias.Location = New System.Drawing.Point(147, 36)
        nudRxLoX4DoublerBias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        nudRxLoX4DoublerBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoX4DoublerBias.Name = "nudRxLoX4DoublerBias"
        nudRxLoX4DoublerBias.Size = New System.Drawing.Size(60, 20)
        nudRxLoX4DoublerBias.TabIndex = 4
        nudRxLoX4DoublerBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label192
        Label192.Dock = System.Windows.Forms.DockStyle.Fill
        Label192.Location = New System.Drawing.Point(5, 33)
        Label192.MinimumSize = New System.Drawing.Size(118, 13)
        Label192.Name = "Label192"
        Label192.Size = New System.Drawing.Size(134, 13)
        Label192.TabIndex = 12
        Label192.Text = "RX LO X4 Doubler Bias"
        Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label193
        Label193.Dock = System.Windows.Forms.DockStyle.Fill
        Label193.Location = New System.Drawing.Point(5, 30)
        Label193.MinimumSize = New System.Drawing.Size(118, 13)
        Label193.Name = "Label193"
        Label193.Size = New System.Drawing.Size(134, 13)
        Label193.TabIndex = 11
        Label193.Text = "RX LO X2 Doubler Bias"
        Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoX2DoublerBias
        nudRxLoX2DoublerBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoX2DoublerBias.Location = New System.Drawing.Point(147, 33)
        nudRxLoX2DoublerBias.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        nudRxLoX2DoublerBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoX2DoublerBias.Name = "nudRxLoX2DoublerBias"
        nudRxLoX2DoublerBias.Size = New System.Drawing.Size(60, 20)
        nudRxLoX2DoublerBias.TabIndex = 3
        nudRxLoX2DoublerBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label194
        Label194.Dock = System.Windows.Forms.DockStyle.Fill
        Label194.Location = New System.Drawing.Point(5, 27)
        Label194.MinimumSize = New System.Drawing.Size(107, 13)
        Label194.Name = "Label194"
        Label194.Size = New System.Drawing.Size(134, 13)
        Label194.TabIndex = 10
        Label194.Text = "RX LO BG PT Select"
        Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chkRxLoBgPtSelect
        chkRxLoBgPtSelect.Checked = False
        chkRxLoBgPtSelect.Dock = System.Windows.Forms.DockStyle.Fill
        chkRxLoBgPtSelect.Location = New System.Drawing.Point(147, 30)
        chkRxLoBgPtSelect.Name = "chkRxLoBgPtSelect"
        chkRxLoBgPtSelect.Size = New System.Drawing.Size(1, 1)
        chkRxLoBgPtSelect.TabIndex = 2
        chkRxLoBgPtSelect.TextCheckbox = ""
        chkRxLoBgPtSelect.TextChecked = "BG"
        chkRxLoBgPtSelect.TextUnchecked = "PTAT"
        chkRxLoBgPtSelect.ToolTipCheckBoxHint = ""
        'Label195
        Label195.Dock = System.Windows.Forms.DockStyle.Fill
        Label195.Location = New System.Drawing.Point(5, 24)
        Label195.MinimumSize = New System.Drawing.Size(87, 13)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(134, 13)
        Label195.TabIndex = 22
        Label195.Text = "RX Channel Bias"
        Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxChanBias
        nudRxChanBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxChanBias.Location = New System.Drawing.Point(147, 27)
        nudRxChanBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxChanBias.Name = "nudRxChanBias"
        nudRxChanBias.Size = New System.Drawing.Size(60, 20)
        nudRxChanBias.TabIndex = 39
        nudRxChanBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label196
        Label196.Dock = System.Windows.Forms.DockStyle.Fill
        Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label196.Location = New System.Drawing.Point(-11, 2)
        Label196.MinimumSize = New System.Drawing.Size(46, 13)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(104, 20)
        Label196.TabIndex = 50
        Label196.Text = "Register"
        Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label197
        Label197.Dock = System.Windows.Forms.DockStyle.Fill
        Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label197.Location = New System.Drawing.Point(85, 2)
        Label197.MinimumSize = New System.Drawing.Size(46, 13)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(94, 20)
        Label197.TabIndex = 51
        Label197.Text = "Register"
        Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label199
        Label199.Dock = System.Windows.Forms.DockStyle.Fill
        Label199.Location = New System.Drawing.Point(-11, 24)
        Label199.MinimumSize = New System.Drawing.Size(64, 13)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(104, 13)
        Label199.TabIndex = 53
        Label199.Text = "RX_SPARE"
        Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label200
        Label200.Dock = System.Windows.Forms.DockStyle.Fill
        Label200.Location = New System.Drawing.Point(-11, 27)
        Label200.MinimumSize = New System.Drawing.Size(70, 13)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(104, 13)
        Label200.TabIndex = 54
        Label200.Text = "RXLO_CTRL"
        Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label201
        Label201.Dock = System.Windows.Forms.DockStyle.Fill
        Label201.Location = New System.Drawing.Point(-11, 30)
        Label201.MinimumSize = New System.Drawing.Size(66, 13)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(104, 13)
        Label201.TabIndex = 55
        Label201.Text = "RXLO_BIAS"
        Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label202
        Label202.Dock = System.Windows.Forms.DockStyle.Fill
        Label202.Location = New System.Drawing.Point(-11, 33)
        Label202.MinimumSize = New System.Drawing.Size(66, 13)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(104, 13)
        Label202.TabIndex = 56
        Label202.Text = "RXLO_BIAS"
        Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label203
        Label203.Dock = System.Windows.Forms.DockStyle.Fill
        Label203.Location = New System.Drawing.Point(-11, 36)
        Label203.MinimumSize = New System.Drawing.Size(66, 13)
        Label203.Name = "Label203"
        Label203.Size = New System.Drawing.Size(104, 13)
        Label203.TabIndex = 57
        Label203.Text = "RXLO_BIAS"
        Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label204
        Label204.Dock = System.Windows.Forms.DockStyle.Fill
        Label204.Location = New System.Drawing.Point(-11, 39)
        Label204.MinimumSize = New System.Drawing.Size(66, 13)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(104, 13)
        Label204.TabIndex = 58
        Label204.Text = "RXLO_BIAS"
        Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label180
        Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Label180.Location = New System.Drawing.Point(5, 42)
        Label180.MinimumSize = New System.Drawing.Size(119, 13)
        Label180.Name = "Label180"
        Label180.Size = New System.Drawing.Size(134, 13)
        Label180.TabIndex = 16
        Label180.Text = "RX LO Driver Tail I Bias"
        Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label179
        Label179.Dock = System.Windows.Forms.DockStyle.Fill
        Label179.Location = New System.Drawing.Point(5, 45)
        Label179.MinimumSize = New System.Drawing.Size(124, 13)
        Label179.Name = "Label179"
        Label179.Size = New System.Drawing.Size(134, 13)
        Label179.TabIndex = 17
        Label179.Text = "RX LO Driver Tail Q Bias"
        Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoDriverTailBiasI
        nudRxLoDriverTailBiasI.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoDriverTailBiasI.Location = New System.Drawing.Point(147, 45)
        nudRxLoDriverTailBiasI.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        nudRxLoDriverTailBiasI.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoDriverTailBiasI.Name = "nudRxLoDriverTailBiasI"
        nudRxLoDriverTailBiasI.Size = New System.Drawing.Size(60, 20)
        nudRxLoDriverTailBiasI.TabIndex = 7
        nudRxLoDriverTailBiasI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxLoDriverTailBiasQ
        nudRxLoDriverTailBiasQ.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoDriverTailBiasQ.Location = New System.Drawing.Point(147, 48)
        nudRxLoDriverTailBiasQ.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        nudRxLoDriverTailBiasQ.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLoDriverTailBiasQ.Name = "nudRxLoDriverTailBiasQ"
        nudRxLoDriverTailBiasQ.Size = New System.Drawing.Size(60, 20)
        nudRxLoDriverTailBiasQ.TabIndex = 9
        nudRxLoDriverTailBiasQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label336
        Label336.Dock = System.Windows.Forms.DockStyle.Fill
        Label336.Location = New System.Drawing.Point(-11, 42)
        Label336.MinimumSize = New System.Drawing.Size(58, 13)
        Label336.Name = "Label336"
        Label336.Size = New System.Drawing.Size(104, 13)
        Label336.TabIndex = 66
        Label336.Text = "RX_BIAS2"
        Label336.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label212
        Label212.Dock = System.Windows.Forms.DockStyle.Fill
        Label212.Location = New System.Drawing.Point(-11, 45)
        Label212.MinimumSize = New System.Drawing.Size(58, 13)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(104, 13)
        Label212.TabIndex = 65
        Label212.Text = "RX_BIAS2"
        Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label178
        Label178.Dock = System.Windows.Forms.DockStyle.Fill
        Label178.Location = New System.Drawing.Point(101, 24)
        Label178.MinimumSize = New System.Drawing.Size(73, 13)
        Label178.Name = "Label178"
        Label178.Size = New System.Drawing.Size(134, 13)
        Label178.TabIndex = 19
        Label178.Text = "RX Mixer Bias"
        Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label177
        Label177.Dock = System.Windows.Forms.DockStyle.Fill
        Label177.Location = New System.Drawing.Point(101, 27)
        Label177.MinimumSize = New System.Drawing.Size(76, 13)
        Label177.Name = "Label177"
        Label177.Size = New System.Drawing.Size(134, 13)
        Label177.TabIndex = 21
        Label177.Text = "RX VGA0 Bias"
        Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label176
        Label176.Dock = System.Windows.Forms.DockStyle.Fill
        Label176.Location = New System.Drawing.Point(101, 30)
        Label176.MinimumSize = New System.Drawing.Size(70, 13)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(134, 13)
        Label176.TabIndex = 30
        Label176.Text = "RX VGA Bias"
        Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxMixerBias
        nudRxMixerBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxMixerBias.Location = New System.Drawing.Point(243, 27)
        nudRxMixerBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxMixerBias.Name = "nudRxMixerBias"
        nudRxMixerBias.Size = New System.Drawing.Size(60, 20)
        nudRxMixerBias.TabIndex = 28
        nudRxMixerBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxVga0Bias
        nudRxVga0Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxVga0Bias.Location = New System.Drawing.Point(243, 30)
        nudRxVga0Bias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxVga0Bias.Name = "nudRxVga0Bias"
        nudRxVga0Bias.Size = New System.Drawing.Size(60, 20)
        nudRxVga0Bias.TabIndex = 43
        nudRxVga0Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxVgaBias
        nudRxVgaBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxVgaBias.Location = New System.Drawing.Point(243, 33)
        nudRxVgaBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxVgaBias.Name = "nudRxVgaBias"
        nudRxVgaBias.Size = New System.Drawing.Size(60, 20)
        nudRxVgaBias.TabIndex = 44
        nudRxVgaBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label208
        Label208.Dock = System.Windows.Forms.DockStyle.Fill
        Label208.Location = New System.Drawing.Point(85, 24)
        Label208.MinimumSize = New System.Drawing.Size(58, 13)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(94, 13)
        Label208.TabIndex = 62
        Label208.Text = "RX_BIAS2"
        Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label206
        Label206.Dock = System.Windows.Forms.DockStyle.Fill
        Label206.Location = New System.Drawing.Point(85, 27)
        Label206.MinimumSize = New System.Drawing.Size(58, 13)
        Label206.Name = "Label206"
        Label206.Size = New System.Drawing.Size(94, 13)
        Label206.TabIndex = 60
        Label206.Text = "RX_BIAS1"
        Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label342
        Label342.Dock = System.Windows.Forms.DockStyle.Fill
        Label342.Location = New System.Drawing.Point(85, 30)
        Label342.MinimumSize = New System.Drawing.Size(58, 13)
        Label342.Name = "Label342"
        Label342.Size = New System.Drawing.Size(94, 13)
        Label342.TabIndex = 72
        Label342.Text = "RX_BIAS1"
        Label342.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label173
        Label173.Dock = System.Windows.Forms.DockStyle.Fill
        Label173.Location = New System.Drawing.Point(101, 33)
        Label173.MinimumSize = New System.Drawing.Size(120, 13)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(134, 13)
        Label173.TabIndex = 23
        Label173.Text = "RX LNA1 Cascode Bias"
        Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLna1CascBias
        nudRxLna1CascBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLna1CascBias.Location = New System.Drawing.Point(243, 36)
        nudRxLna1CascBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLna1CascBias.Name = "nudRxLna1CascBias"
        nudRxLna1CascBias.Size = New System.Drawing.Size(60, 20)
        nudRxLna1CascBias.TabIndex = 42
        nudRxLna1CascBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label337
        Label337.Dock = System.Windows.Forms.DockStyle.Fill
        Label337.Location = New System.Drawing.Point(85, 33)
        Label337.MinimumSize = New System.Drawing.Size(78, 13)
        Label337.Name = "Label337"
        Label337.Size = New System.Drawing.Size(94, 13)
        Label337.TabIndex = 67
        Label337.Text = "RX_MXR_CAL"
        Label337.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label172
        Label172.Dock = System.Windows.Forms.DockStyle.Fill
        Label172.Location = New System.Drawing.Point(101, 36)
        Label172.MinimumSize = New System.Drawing.Size(75, 13)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(134, 13)
        Label172.TabIndex = 24
        Label172.Text = "RX LNA1 Bias"
        Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label170
        Label170.Dock = System.Windows.Forms.DockStyle.Fill
        Label170.Location = New System.Drawing.Point(101, 39)
        Label170.MinimumSize = New System.Drawing.Size(120, 13)
        Label170.Name = "Label170"
        Label170.Size = New System.Drawing.Size(134, 13)
        Label170.TabIndex = 35
        Label170.Text = "RX LNA2 Cascode Bias"
        Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label168
        Label168.Dock = System.Windows.Forms.DockStyle.Fill
        Label168.Location = New System.Drawing.Point(101, 42)
        Label168.MinimumSize = New System.Drawing.Size(75, 13)
        Label168.Name = "Label168"
        Label168.Size = New System.Drawing.Size(134, 13)
        Label168.TabIndex = 33
        Label168.Text = "RX LNA2 Bias"
        Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label125
        Label125.Dock = System.Windows.Forms.DockStyle.Fill
        Label125.Location = New System.Drawing.Point(101, 45)
        Label125.MinimumSize = New System.Drawing.Size(80, 13)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(134, 13)
        Label125.TabIndex = 32
        Label125.Text = "RX Switch Bias"
        Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nuxRxLna1Bias
        nuxRxLna1Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        nuxRxLna1Bias.Location = New System.Drawing.Point(243, 39)
        nuxRxLna1Bias.MinimumSize = New System.Drawing.Size(60, 0)
        nuxRxLna1Bias.Name = "nuxRxLna1Bias"
        nuxRxLna1Bias.Size = New System.Drawing.Size(60, 20)
        nuxRxLna1Bias.TabIndex = 40
        nuxRxLna1Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxLna2CascBias
        nudRxLna2CascBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLna2CascBias.Location = New System.Drawing.Point(243, 42)
        nudRxLna2CascBias.MinimumSize = New System.Drawing.Size(60, 0)
        nudRxLna2CascBias.Name = "nudRxLna2CascBias"
        nudRxLna2CascBias.Size = New System.Drawing.Size(60, 20)
        nudRxLna2CascBias.TabIndex = 46
        nudRxLna2CascBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nuxRxLna2Bias
        nuxRxLna2Bias.Anchor = System.Windows.Forms.AnchorStyles.None
        nuxRxLna2Bias.Location = New System.Drawing.Point(243, 45)
        nuxRxLna2Bias.MinimumSize = New System.Drawing.Size(60, 0)
        nuxRxLna2Bias.Name = "nuxRxLna2Bias"
        nuxRxLna2Bias.Size = New System.Drawing.Size(60, 20)
        nuxRxLna2Bias.TabIndex = 48
        nuxRxLna2Bias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nuxRxSwitchBias
        nuxRxSwitchBias.Anchor = System.Windows.Forms.AnchorStyles.None
        nuxRxSwitchBias.Location = New System.Drawing.Point(243, 48)
        nuxRxSwitchBias.MinimumSize = New System.Drawing.Size(60, 0)
        nuxRxSwitchBias.Name = "nuxRxSwitchBias"
        nuxRxSwitchBias.Size = New System.Drawing.Size(60, 20)
        nuxRxSwitchBias.TabIndex = 49
        nuxRxSwitchBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label338
        Label338.Dock = System.Windows.Forms.DockStyle.Fill
        Label338.Location = New System.Drawing.Point(85, 36)
        Label338.MinimumSize = New System.Drawing.Size(58, 13)
        Label338.Name = "Label338"
        Label338.Size = New System.Drawing.Size(94, 13)
        Label338.TabIndex = 68
        Label338.Text = "RX_BIAS1"
        Label338.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label339
        Label339.Dock = System.Windows.Forms.DockStyle.Fill
        Label339.Location = New System.Drawing.Point(85, 39)
        Label339.MinimumSize = New System.Drawing.Size(81, 13)
        Label339.Name = "Label339"
        Label339.Size = New System.Drawing.Size(94, 13)
        Label339.TabIndex = 69
        Label339.Text = "RX_MXR_ICAL"
        Label339.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label340
        Label340.Dock = System.Windows.Forms.DockStyle.Fill
        Label340.Location = New System.Drawing.Point(85, 42)
        Label340.MinimumSize = New System.Drawing.Size(58, 13)
        Label340.Name = "Label340"
        Label340.Size = New System.Drawing.Size(94, 13)
        Label340.TabIndex = 70
        Label340.Text = "RX_BIAS2"
        Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label343
        Label343.Dock = System.Windows.Forms.DockStyle.Fill
        Label343.Location = New System.Drawing.Point(85, 45)
        Label343.MinimumSize = New System.Drawing.Size(58, 13)
        Label343.Name = "Label343"
        Label343.Size = New System.Drawing.Size(94, 13)
        Label343.TabIndex = 73
        Label343.Text = "RX_BIAS1"
        Label343.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'tabRxCal
        tabRxCal.BackColor = System.Drawing.Color.White
        tabRxCal.Controls.Add(TableLayoutPanel24)
        tabRxCal.Location = New System.Drawing.Point(4, 22)
        tabRxCal.Name = "tabRxCal"
        tabRxCal.Padding = New System.Windows.Forms.Padding(3)
        tabRxCal.Size = New System.Drawing.Size(184, 48)
        tabRxCal.TabIndex = 0
        tabRxCal.Text = "Calibration"
        'TableLayoutPanel24
        TableLayoutPanel24.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        TableLayoutPanel24.ColumnCount = 6
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        TableLayoutPanel24.Controls.Add(Label80, 2, 3)
        TableLayoutPanel24.Controls.Add(Label67, 0, 3)
        TableLayoutPanel24.Controls.Add(Label344, 0, 0)
        TableLayoutPanel24.Controls.Add(Label345, 1, 0)
        TableLayoutPanel24.Controls.Add(Label346, 3, 0)
        TableLayoutPanel24.Controls.Add(Label347, 4, 0)
        TableLayoutPanel24.Controls.Add(Label348, 0, 1)
        TableLayoutPanel24.Controls.Add(Label349, 0, 2)
        TableLayoutPanel24.Controls.Add(Label365, 2, 0)
        TableLayoutPanel24.Controls.Add(Label366, 5, 0)
        TableLayoutPanel24.Controls.Add(Label367, 2, 1)
        TableLayoutPanel24.Controls.Add(Label368, 2, 2)
        TableLayoutPanel24.Controls.Add(nudRxPpfI, 1, 1)
        TableLayoutPanel24.Controls.Add(nudRxPpfQ, 1, 2)
        TableLayoutPanel24.Controls.Add(Label354, 0, 8)
        TableLayoutPanel24.Controls.Add(nudRxLoCTune2xDoubler, 1, 8)
        TableLayoutPanel24.Controls.Add(Label373, 2, 8)
        TableLayoutPanel24.Controls.Add(Label372, 2, 7)
        TableLayoutPanel24.Controls.Add(nudRxLoCTuneBuffer, 1, 7)
        TableLayoutPanel24.Controls.Add(Label353, 0, 7)
        TableLayoutPanel24.Controls.Add(Label352, 0, 6)
        TableLayoutPanel24.Controls.Add(nudRxLoVcmQ, 1, 6)
        TableLayoutPanel24.Controls.Add(Label371, 2, 6)
        TableLayoutPanel24.Controls.Add(Label351, 0, 5)
        TableLayoutPanel24.Controls.Add(nudRxLoVcmI, 1, 5)
        TableLayoutPanel24.Controls.Add(Label370, 2, 5)
        TableLayoutPanel24.Controls.Add(Label350, 0, 4)
        TableLayoutPanel24.Controls.Add(Label369, 2, 4)
        TableLayoutPanel24.Controls.Add(chkRxLoVcmCmnSelect, 1, 4)
        TableLayoutPanel24.Controls.Add(nudRxLoRdacICtrl, 1, 3)
        TableLayoutPanel24.Controls.Add(trkRxMixerDiffBiasQ, 4, 6)
        TableLayoutPanel24.Controls.Add(trkRxMixerDiffBiasI, 4, 5)
        TableLayoutPanel24.Controls.Add(Label356, 3, 2)
        TableLayoutPanel24.Controls.Add(nudRxLoCTuneDriver, 4, 2)
        TableLayoutPanel24.Controls.Add(Label375, 5, 2)
        TableLayoutPanel24.Controls.Add(Label358, 3, 3)
        TableLayoutPanel24.Controls.Add(Label357, 3, 4)
        TableLayoutPanel24.Controls.Add(Label362, 3, 5)
        TableLayoutPanel24.Controls.Add(Label361, 3, 6)
        TableLayoutPanel24.Controls.Add(Label360, 3, 7)
        TableLayoutPanel24.Controls.Add(Label359, 3, 8)
        TableLayoutPanel24.Controls.Add(Label374, 5, 1)
        TableLayoutPanel24.Controls.Add(nudRxLoCTune4xDoubler, 4, 1)
        TableLayoutPanel24.Controls.Add(Label355, 3, 1)
        TableLayoutPanel24.Controls.Add(nudRxMixerRtuneI, 4, 3)
        TableLayoutPanel24.Controls.Add(Label382, 5, 3)
        TableLayoutPanel24.Controls.Add(Label383, 5, 4)
        TableLayoutPanel24.Controls.Add(nudRxMixerRtuneQ, 4, 4)
        TableLayoutPanel24.Controls.Add(Label378, 5, 5)
        TableLayoutPanel24.Controls.Add(Label379, 5, 6)
        TableLayoutPanel24.Controls.Add(Label380, 5, 7)
        TableLayoutPanel24.Controls.Add(Label381, 5, 8)
        TableLayoutPanel24.Controls.Add(nudRxLna1RTune, 4, 7)
        TableLayoutPanel24.Controls.Add(nudRxLna2RTune, 4, 8)
        TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel24.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel24.Name = "TableLayoutPanel24"
        TableLayoutPanel24.RowCount = 9
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel24.Size = New System.Drawing.Size(178, 42)
        TableLayoutPanel24.TabIndex = 0
        'Label80
        Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Label80.Location = New System.Drawing.Point(34, 30)
        Label80.MinimumSize = New System.Drawing.Size(71, 13)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(79, 13)
        Label80.TabIndex = 63
        Label80.Text = "RX_LO_VCM"
        Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label67
        Label67.Dock = System.Windows.Forms.DockStyle.Fill
        Label67.Location = New System.Drawing.Point(3, 30)
        Label67.Margin = New System.Windows.Forms.Padding(0)
        Label67.MinimumSize = New System.Drawing.Size(109, 13)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(110, 13)
        Label67.TabIndex = 62
        Label67.Text = "RXLO_RDAC_ICTRL"
        Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label344
        Label344.Dock = System.Windows.Forms.DockStyle.Fill
        Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label344.Location = New System.Drawing.Point(6, 3)
        Label344.MinimumSize = New System.Drawing.Size(60, 13)
        Label344.Name = "Label344"
        Label344.Size = New System.Drawing.Size(104, 20)
        Label344.TabIndex = 0
        Label344.Text = "Field Name"
        Label344.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label345
        Label345.Dock = System.Windows.Forms.DockStyle.Fill
        Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label345.Location = New System.Drawing.Point(119, 3)
        Label345.MinimumSize = New System.Drawing.Size(40, 13)
        Label345.Name = "Label345"
        Label345.Size = New System.Drawing.Size(40, 20)
        Label345.TabIndex = 1
        Label345.Text = "Control"
        Label345.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label346
        Label346.Dock = System.Windows.Forms.DockStyle.Fill
        Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label346.Location = New System.Drawing.Point(122, 3)
        Label346.MinimumSize = New System.Drawing.Size(60, 13)
        Label346.Name = "Label346"
        Label346.Size = New System.Drawing.Size(124, 20)
        Label346.TabIndex = 2
        Label346.Text = "Field Name"
        Label346.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label347
        Label347.Dock = System.Windows.Forms.DockStyle.Fill
        Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label347.Location = New System.Drawing.Point(255, 3)
        Label347.MinimumSize = New System.Drawing.Size(1, 13)
        Label347.Name = "Label347"
        Label347.Size = New System.Drawing.Size(1, 20)
        Label347.TabIndex = 3
        Label347.Text = "Control"
        Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label348
        Label348.Dock = System.Windows.Forms.DockStyle.Fill
        Label348.Location = New System.Drawing.Point(6, 26)
        Label348.MinimumSize = New System.Drawing.Size(57, 13)
        Label348.Name = "Label348"
        Label348.Size = New System.Drawing.Size(104, 13)
        Label348.TabIndex = 4
        Label348.Text = "RX_PPF_I"
        Label348.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label349
        Label349.Dock = System.Windows.Forms.DockStyle.Fill
        Label349.Location = New System.Drawing.Point(6, 28)
        Label349.MinimumSize = New System.Drawing.Size(62, 13)
        Label349.Name = "Label349"
        Label349.Size = New System.Drawing.Size(104, 13)
        Label349.TabIndex = 5
        Label349.Text = "RX_PPF_Q"
        Label349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label365
        Label365.Dock = System.Windows.Forms.DockStyle.Fill
        Label365.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label365.Location = New System.Drawing.Point(34, 3)
        Label365.MinimumSize = New System.Drawing.Size(46, 13)
        Label365.Name = "Label365"
        Label365.Size = New System.Drawing.Size(79, 20)
        Label365.TabIndex = 23
        Label365.Text = "Register"
        Label365.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label366
        Label366.Dock = System.Windows.Forms.DockStyle.Fill
        Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label366.Location = New System.Drawing.Point(94, 3)
        Label366.MinimumSize = New System.Drawing.Size(46, 13)
        Label366.Name = "Label366"
        Label366.Size = New System.Drawing.Size(79, 20)
        Label366.TabIndex = 24
        Label366.Text = "Register"
        Label366.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label367
        Label367.Dock = System.Windows.Forms.DockStyle.Fill
        Label367.Location = New System.Drawing.Point(34, 26)
        Label367.MinimumSize = New System.Drawing.Size(48, 13)
        Label367.Name = "Label367"
        Label367.Size = New System.Drawing.Size(79, 13)
        Label367.TabIndex = 25
        Label367.Text = "RX_PPF"
        Label367.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label368
        Label368.Dock = System.Windows.Forms.DockStyle.Fill
        Label368.Location = New System.Drawing.Point(34, 28)
        Label368.MinimumSize = New System.Drawing.Size(48, 13)
        Label368.Name = "Label368"
        Label368.Size = New System.Drawing.Size(79, 13)
        Label368.TabIndex = 26
        Label368.Text = "RX_PPF"
        Label368.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxPpfI
        nudRxPpfI.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxPpfI.Location = New System.Drawing.Point(119, 29)
        nudRxPpfI.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxPpfI.Name = "nudRxPpfI"
        nudRxPpfI.Size = New System.Drawing.Size(50, 20)
        nudRxPpfI.TabIndex = 44
        nudRxPpfI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxPpfQ
        nudRxPpfQ.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxPpfQ.Location = New System.Drawing.Point(119, 31)
        nudRxPpfQ.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxPpfQ.Name = "nudRxPpfQ"
        nudRxPpfQ.Size = New System.Drawing.Size(50, 20)
        nudRxPpfQ.TabIndex = 45
        nudRxPpfQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label354
        Label354.Dock = System.Windows.Forms.DockStyle.Fill
        Label354.Location = New System.Drawing.Point(6, 40)
        Label354.MinimumSize = New System.Drawing.Size(75, 13)
        Label354.Name = "Label354"
        Label354.Size = New System.Drawing.Size(104, 13)
        Label354.TabIndex = 10
        Label354.Text = "RXLO_CT_2X"
        Label354.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoCTune2xDoubler
        nudRxLoCTune2xDoubler.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoCTune2xDoubler.Location = New System.Drawing.Point(119, 43)
        nudRxLoCTune2xDoubler.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxLoCTune2xDoubler.Name = "nudRxLoCTune2xDoubler"
        nudRxLoCTune2xDoubler.Size = New System.Drawing.Size(50, 20)
        nudRxLoCTune2xDoubler.TabIndex = 49
        nudRxLoCTune2xDoubler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label373
        Label373.Dock = System.Windows.Forms.DockStyle.Fill
        Label373.Location = New System.Drawing.Point(34, 40)
        Label373.MinimumSize = New System.Drawing.Size(70, 13)
        Label373.Name = "Label373"
        Label373.Size = New System.Drawing.Size(79, 13)
        Label373.TabIndex = 31
        Label373.Text = "RXLO_CTRL"
        Label373.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label372
        Label372.Dock = System.Windows.Forms.DockStyle.Fill
        Label372.Location = New System.Drawing.Point(34, 38)
        Label372.MinimumSize = New System.Drawing.Size(70, 13)
        Label372.Name = "Label372"
        Label372.Size = New System.Drawing.Size(79, 13)
        Label372.TabIndex = 30
        Label372.Text = "RXLO_CTRL"
        Label372.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoCTuneBuffer
        nudRxLoCTuneBuffer.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoCTuneBuffer.Location = New System.Drawing.Point(119, 41)
        nudRxLoCTuneBuffer.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxLoCTuneBuffer.Name = "nudRxLoCTuneBuffer"
        nudRxLoCTuneBuffer.Size = New System.Drawing.Size(50, 20)
        nudRxLoCTuneBuffer.TabIndex = 48
        nudRxLoCTuneBuffer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label353
        Label353.Dock = System.Windows.Forms.DockStyle.Fill
        Label353.Location = New System.Drawing.Point(6, 38)
        Label353.MinimumSize = New System.Drawing.Size(83, 13)
        Label353.Name = "Label353"
        Label353.Size = New System.Drawing.Size(104, 13)
        Label353.TabIndex = 9
        Label353.Text = "RXLO_CT_BUF"
        Label353.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label352
        Label352.Dock = System.Windows.Forms.DockStyle.Fill
        Label352.Location = New System.Drawing.Point(6, 36)
        Label352.MinimumSize = New System.Drawing.Size(85, 13)
        Label352.Name = "Label352"
        Label352.Size = New System.Drawing.Size(104, 13)
        Label352.TabIndex = 8
        Label352.Text = "RX_LO_VCM_Q"
        Label352.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoVcmQ
        nudRxLoVcmQ.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoVcmQ.Location = New System.Drawing.Point(119, 39)
        nudRxLoVcmQ.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxLoVcmQ.Name = "nudRxLoVcmQ"
        nudRxLoVcmQ.Size = New System.Drawing.Size(50, 20)
        nudRxLoVcmQ.TabIndex = 47
        nudRxLoVcmQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label371
        Label371.Dock = System.Windows.Forms.DockStyle.Fill
        Label371.Location = New System.Drawing.Point(34, 36)
        Label371.MinimumSize = New System.Drawing.Size(71, 13)
        Label371.Name = "Label371"
        Label371.Size = New System.Drawing.Size(79, 13)
        Label371.TabIndex = 29
        Label371.Text = "RX_LO_VCM"
        Label371.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label351
        Label351.Dock = System.Windows.Forms.DockStyle.Fill
        Label351.Location = New System.Drawing.Point(6, 34)
        Label351.MinimumSize = New System.Drawing.Size(80, 13)
        Label351.Name = "Label351"
        Label351.Size = New System.Drawing.Size(104, 13)
        Label351.TabIndex = 7
        Label351.Text = "RX_LO_VCM_I"
        Label351.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoVcmI
        nudRxLoVcmI.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoVcmI.Location = New System.Drawing.Point(119, 37)
        nudRxLoVcmI.MinimumSize = New System.Drawing.Size(50, 0)
        nudRxLoVcmI.Name = "nudRxLoVcmI"
        nudRxLoVcmI.Size = New System.Drawing.Size(50, 20)
        nudRxLoVcmI.TabIndex = 46
        nudRxLoVcmI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label370
        Label370.Dock = System.Windows.Forms.DockStyle.Fill
        Label370.Location = New System.Drawing.Point(34, 34)
        Label370.MinimumSize = New System.Drawing.Size(71, 13)
        Label370.Name = "Label370"
        Label370.Size = New System.Drawing.Size(79, 13)
        Label370.TabIndex = 28
        Label370.Text = "RX_LO_VCM"
        Label370.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label350
        Label350.Dock = System.Windows.Forms.DockStyle.Fill
        Label350.Location = New System.Drawing.Point(6, 32)
        Label350.MinimumSize = New System.Drawing.Size(101, 13)
        Label350.Name = "Label350"
        Label350.Size = New System.Drawing.Size(104, 13)
        Label350.TabIndex = 6
        Label350.Text = "RX_LO_VCM_CMN"
        Label350.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label369
        Label369.Dock = System.Windows.Forms.DockStyle.Fill
        Label369.Location = New System.Drawing.Point(34, 32)
        Label369.MinimumSize = New System.Drawing.Size(71, 13)
        Label369.Name = "Label369"
        Label369.Size = New System.Drawing.Size(79, 13)
        Label369.TabIndex = 27
        Label369.Text = "RX_LO_VCM"
        Label369.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chkRxLoVcmCmnSelect
        chkRxLoVcmCmnSelect.Checked = False
        chkRxLoVcmCmnSelect.Dock = System.Windows.Forms.DockStyle.Fill
        chkRxLoVcmCmnSelect.Location = New System.Drawing.Point(119, 35)
        chkRxLoVcmCmnSelect.Name = "chkRxLoVcmCmnSelect"
        chkRxLoVcmCmnSelect.Size = New System.Drawing.Size(1, 1)
        chkRxLoVcmCmnSelect.TabIndex = 43
        chkRxLoVcmCmnSelect.TextCheckbox = ""
        chkRxLoVcmCmnSelect.TextChecked = "Single"
        chkRxLoVcmCmnSelect.TextUnchecked = "Independent"
        chkRxLoVcmCmnSelect.ToolTipCheckBoxHint = ""
        'nudRxLoRdacICtrl
        nudRxLoRdacICtrl.Checked = False
        nudRxLoRdacICtrl.Dock = System.Windows.Forms.DockStyle.Fill
        nudRxLoRdacICtrl.Location = New System.Drawing.Point(119, 33)
        nudRxLoRdacICtrl.MinimumSize = New System.Drawing.Size(74, 20)
        nudRxLoRdacICtrl.Name = "nudRxLoRdacICtrl"
        nudRxLoRdacICtrl.Size = New System.Drawing.Size(74, 20)
        nudRxLoRdacICtrl.TabIndex = 61
        nudRxLoRdacICtrl.TextCheckbox = ""
        nudRxLoRdacICtrl.TextChecked = "Increased"
        nudRxLoRdacICtrl.TextUnchecked = "Standard"
        nudRxLoRdacICtrl.ToolTipCheckBoxHint = ""
        'trkRxMixerDiffBiasQ
        trkRxMixerDiffBiasQ.ChangeLarge = 64
        trkRxMixerDiffBiasQ.ChangeSmall = 16
        trkRxMixerDiffBiasQ.Dock = System.Windows.Forms.DockStyle.Fill
        trkRxMixerDiffBiasQ.Location = New System.Drawing.Point(252, 36)
        trkRxMixerDiffBiasQ.Margin = New System.Windows.Forms.Padding(0)
        trkRxMixerDiffBiasQ.maxValue = 511
        trkRxMixerDiffBiasQ.MinimumSize = New System.Drawing.Size(100, 35)
        trkRxMixerDiffBiasQ.minValue = 0
        trkRxMixerDiffBiasQ.Name = "trkRxMixerDiffBiasQ"
        trkRxMixerDiffBiasQ.OffsetValue = CType(0, Decimal)
        trkRxMixerDiffBiasQ.ScaleFactor = CType(1, Decimal)
        trkRxMixerDiffBiasQ.Size = New System.Drawing.Size(100, 35)
        trkRxMixerDiffBiasQ.TabIndex = 53
        trkRxMixerDiffBiasQ.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        trkRxMixerDiffBiasQ.textBoxForeColor = System.Drawing.Color.Black
        trkRxMixerDiffBiasQ.textBoxformatString = ""
        trkRxMixerDiffBiasQ.textBoxName = Nothing
        trkRxMixerDiffBiasQ.tickInterval = 64
        trkRxMixerDiffBiasQ.Value = 0
        'trkRxMixerDiffBiasI
        trkRxMixerDiffBiasI.ChangeLarge = 64
        trkRxMixerDiffBiasI.ChangeSmall = 16
        trkRxMixerDiffBiasI.Dock = System.Windows.Forms.DockStyle.Fill
        trkRxMixerDiffBiasI.Location = New System.Drawing.Point(252, 34)
        trkRxMixerDiffBiasI.Margin = New System.Windows.Forms.Padding(0)
        trkRxMixerDiffBiasI.maxValue = 511
        trkRxMixerDiffBiasI.MinimumSize = New System.Drawing.Size(100, 35)
        trkRxMixerDiffBiasI.minValue = 0
        trkRxMixerDiffBiasI.Name = "trkRxMixerDiffBiasI"
        trkRxMixerDiffBiasI.OffsetValue = CType(0, Decimal)
        trkRxMixerDiffBiasI.ScaleFactor = CType(1, Decimal)
        trkRxMixerDiffBiasI.Size = New System.Drawing.Size(100, 35)
        trkRxMixerDiffBiasI.TabIndex = 52
        trkRxMixerDiffBiasI.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        trkRxMixerDiffBiasI.textBoxForeColor = System.Drawing.Color.Black
        trkRxMixerDiffBiasI.textBoxformatString = ""
        trkRxMixerDiffBiasI.textBoxName = Nothing
        trkRxMixerDiffBiasI.tickInterval = 64
        trkRxMixerDiffBiasI.Value = 0
        'Label356
        Label356.Dock = System.Windows.Forms.DockStyle.Fill
        Label356.Location = New System.Drawing.Point(122, 28)
        Label356.MinimumSize = New System.Drawing.Size(108, 13)
        Label356.Name = "Label356"
        Label356.Size = New System.Drawing.Size(124, 13)
        Label356.TabIndex = 12
        Label356.Text = "RX_LODRV_CTUNE"
        Label356.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoCTuneDriver
        nudRxLoCTuneDriver.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoCTuneDriver.Location = New System.Drawing.Point(255, 31)
        nudRxLoCTuneDriver.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxLoCTuneDriver.Name = "nudRxLoCTuneDriver"
        nudRxLoCTuneDriver.Size = New System.Drawing.Size(100, 20)
        nudRxLoCTuneDriver.TabIndex = 51
        nudRxLoCTuneDriver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label375
        Label375.Dock = System.Windows.Forms.DockStyle.Fill
        Label375.Location = New System.Drawing.Point(94, 28)
        Label375.MinimumSize = New System.Drawing.Size(78, 13)
        Label375.Name = "Label375"
        Label375.Size = New System.Drawing.Size(79, 13)
        Label375.TabIndex = 33
        Label375.Text = "RX_MXR_CAL"
        Label375.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label358
        Label358.Dock = System.Windows.Forms.DockStyle.Fill
        Label358.Location = New System.Drawing.Point(122, 30)
        Label358.MinimumSize = New System.Drawing.Size(105, 13)
        Label358.Name = "Label358"
        Label358.Size = New System.Drawing.Size(124, 13)
        Label358.TabIndex = 15
        Label358.Text = "RX_MXR_RTUNE_I"
        Label358.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label357
        Label357.Dock = System.Windows.Forms.DockStyle.Fill
        Label357.Location = New System.Drawing.Point(122, 32)
        Label357.MinimumSize = New System.Drawing.Size(110, 13)
        Label357.Name = "Label357"
        Label357.Size = New System.Drawing.Size(124, 13)
        Label357.TabIndex = 13
        Label357.Text = "RX_MXR_RTUNE_Q"
        Label357.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label362
        Label362.Dock = System.Windows.Forms.DockStyle.Fill
        Label362.Location = New System.Drawing.Point(122, 34)
        Label362.MinimumSize = New System.Drawing.Size(114, 13)
        Label362.Name = "Label362"
        Label362.Size = New System.Drawing.Size(124, 13)
        Label362.TabIndex = 19
        Label362.Text = "RX_MXR_DIFF_IBIAS"
        Label362.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label361
        Label361.Dock = System.Windows.Forms.DockStyle.Fill
        Label361.Location = New System.Drawing.Point(122, 36)
        Label361.MinimumSize = New System.Drawing.Size(119, 13)
        Label361.Name = "Label361"
        Label361.Size = New System.Drawing.Size(124, 13)
        Label361.TabIndex = 18
        Label361.Text = "RX_MXR_DIFF_QBIAS"
        Label361.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label360
        Label360.Dock = System.Windows.Forms.DockStyle.Fill
        Label360.Location = New System.Drawing.Point(122, 38)
        Label360.MinimumSize = New System.Drawing.Size(99, 13)
        Label360.Name = "Label360"
        Label360.Size = New System.Drawing.Size(124, 13)
        Label360.TabIndex = 17
        Label360.Text = "RX_LNA1_RTUNE"
        Label360.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label359
        Label359.Dock = System.Windows.Forms.DockStyle.Fill
        Label359.Location = New System.Drawing.Point(122, 40)
        Label359.MinimumSize = New System.Drawing.Size(99, 13)
        Label359.Name = "Label359"
        Label359.Size = New System.Drawing.Size(124, 13)
        Label359.TabIndex = 16
        Label359.Text = "RX_LNA2_RTUNE"
        Label359.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label374
        Label374.Dock = System.Windows.Forms.DockStyle.Fill
        Label374.Location = New System.Drawing.Point(94, 26)
        Label374.MinimumSize = New System.Drawing.Size(70, 13)
        Label374.Name = "Label374"
        Label374.Size = New System.Drawing.Size(79, 13)
        Label374.TabIndex = 32
        Label374.Text = "RXLO_CTRL"
        Label374.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLoCTune4xDoubler
        nudRxLoCTune4xDoubler.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLoCTune4xDoubler.Location = New System.Drawing.Point(255, 29)
        nudRxLoCTune4xDoubler.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxLoCTune4xDoubler.Name = "nudRxLoCTune4xDoubler"
        nudRxLoCTune4xDoubler.Size = New System.Drawing.Size(100, 20)
        nudRxLoCTune4xDoubler.TabIndex = 50
        nudRxLoCTune4xDoubler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label355
        Label355.Dock = System.Windows.Forms.DockStyle.Fill
        Label355.Location = New System.Drawing.Point(122, 26)
        Label355.MinimumSize = New System.Drawing.Size(75, 13)
        Label355.Name = "Label355"
        Label355.Size = New System.Drawing.Size(124, 13)
        Label355.TabIndex = 11
        Label355.Text = "RXLO_CT_4X"
        Label355.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxMixerRtuneI
        nudRxMixerRtuneI.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxMixerRtuneI.Location = New System.Drawing.Point(255, 33)
        nudRxMixerRtuneI.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxMixerRtuneI.Name = "nudRxMixerRtuneI"
        nudRxMixerRtuneI.Size = New System.Drawing.Size(100, 20)
        nudRxMixerRtuneI.TabIndex = 59
        nudRxMixerRtuneI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label382
        Label382.Dock = System.Windows.Forms.DockStyle.Fill
        Label382.Location = New System.Drawing.Point(94, 30)
        Label382.MinimumSize = New System.Drawing.Size(78, 13)
        Label382.Name = "Label382"
        Label382.Size = New System.Drawing.Size(79, 13)
        Label382.TabIndex = 40
        Label382.Text = "RX_MXR_CAL"
        Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label383
        Label383.Dock = System.Windows.Forms.DockStyle.Fill
        Label383.Location = New System.Drawing.Point(94, 32)
        Label383.MinimumSize = New System.Drawing.Size(78, 13)
        Label383.Name = "Label383"
        Label383.Size = New System.Drawing.Size(79, 13)
        Label383.TabIndex = 41
        Label383.Text = "RX_MXR_CAL"
        Label383.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxMixerRtuneQ
        nudRxMixerRtuneQ.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxMixerRtuneQ.Location = New System.Drawing.Point(255, 35)
        nudRxMixerRtuneQ.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxMixerRtuneQ.Name = "nudRxMixerRtuneQ"
        nudRxMixerRtuneQ.Size = New System.Drawing.Size(100, 20)
        nudRxMixerRtuneQ.TabIndex = 60
        nudRxMixerRtuneQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label378
        Label378.Dock = System.Windows.Forms.DockStyle.Fill
        Label378.Location = New System.Drawing.Point(94, 34)
        Label378.MinimumSize = New System.Drawing.Size(71, 13)
        Label378.Name = "Label378"
        Label378.Size = New System.Drawing.Size(79, 13)
        Label378.TabIndex = 36
        Label378.Text = "RX_LO_ICAL"
        Label378.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label379
        Label379.Dock = System.Windows.Forms.DockStyle.Fill
        Label379.Location = New System.Drawing.Point(94, 36)
        Label379.MinimumSize = New System.Drawing.Size(76, 13)
        Label379.Name = "Label379"
        Label379.Size = New System.Drawing.Size(79, 13)
        Label379.TabIndex = 37
        Label379.Text = "RX_LO_QCAL"
        Label379.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label380
        Label380.Dock = System.Windows.Forms.DockStyle.Fill
        Label380.Location = New System.Drawing.Point(94, 38)
        Label380.MinimumSize = New System.Drawing.Size(48, 13)
        Label380.Name = "Label380"
        Label380.Size = New System.Drawing.Size(79, 13)
        Label380.TabIndex = 38
        Label380.Text = "RX_PPF"
        Label380.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label381
        Label381.Dock = System.Windows.Forms.DockStyle.Fill
        Label381.Location = New System.Drawing.Point(94, 40)
        Label381.MinimumSize = New System.Drawing.Size(48, 13)
        Label381.Name = "Label381"
        Label381.Size = New System.Drawing.Size(79, 13)
        Label381.TabIndex = 39
        Label381.Text = "RX_PPF"
        Label381.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'nudRxLna1RTune
        nudRxLna1RTune.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLna1RTune.Location = New System.Drawing.Point(255, 41)
        nudRxLna1RTune.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxLna1RTune.Name = "nudRxLna1RTune"
        nudRxLna1RTune.Size = New System.Drawing.Size(100, 20)
        nudRxLna1RTune.TabIndex = 57
        nudRxLna1RTune.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nudRxLna2RTune
        nudRxLna2RTune.Anchor = System.Windows.Forms.AnchorStyles.None
        nudRxLna2RTune.Location = New System.Drawing.Point(255, 43)
        nudRxLna2RTune.MinimumSize = New System.Drawing.Size(100, 0)
        nudRxLna2RTune.Name = "nudRxLna2RTune"
        nudRxLna2RTune.Size = New System.Drawing.Size(100, 20)
        nudRxLna2RTune.TabIndex = 58
        nudRxLna2RTune.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'tabPageSensorControls
        tabPageSensorControls.Controls.Add(TableLayoutPanel5)
        tabPageSensorControls.Location = New System.Drawing.Point(4, 22)
        tabPageSensorControls.Name = "tabPageSensorControls"
        tabPageSensorControls.Size = New System.Drawing.Size(192, 74)
        tabPageSensorControls.TabIndex = 11
        tabPageSensorControls.Text = "Sensor"
    End Sub

End Class
