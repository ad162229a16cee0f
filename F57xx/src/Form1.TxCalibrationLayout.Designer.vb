Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.Label256.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.nudTxChanBias.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxChanBias.Location = New System.Drawing.Point(-64, 27)
        Me.nudTxChanBias.MinimumSize = New System.Drawing.Size(40, 0)
        Me.nudTxChanBias.Name = "nudTxChanBias"
        Me.nudTxChanBias.Size = New System.Drawing.Size(40, 20)
        Me.nudTxChanBias.TabIndex = 39
        Me.nudTxChanBias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label285
        '
        Me.Label285.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label285.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label285.Location = New System.Drawing.Point(-11, 2)
        Me.Label285.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(69, 20)
        Me.Label285.TabIndex = 50
        Me.Label285.Text = "Register"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label286
        '
        Me.Label286.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label286.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label286.Location = New System.Drawing.Point(50, 2)
        Me.Label286.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(69, 20)
        Me.Label286.TabIndex = 51
        Me.Label286.Text = "Register"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label287
        '
        Me.Label287.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.Location = New System.Drawing.Point(111, 2)
        Me.Label287.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(69, 20)
        Me.Label287.TabIndex = 52
        Me.Label287.Text = "Register"
        Me.Label287.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label288
        '
        Me.Label288.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label288.Location = New System.Drawing.Point(-11, 24)
        Me.Label288.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(69, 13)
        Me.Label288.TabIndex = 53
        Me.Label288.Text = "TX_BIAS1"
        Me.Label288.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label289
        '
        Me.Label289.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label289.Location = New System.Drawing.Point(-11, 27)
        Me.Label289.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(69, 13)
        Me.Label289.TabIndex = 54
        Me.Label289.Text = "TXLO_CTRL"
        Me.Label289.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label290
        '
        Me.Label290.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label290.Location = New System.Drawing.Point(-11, 30)
        Me.Label290.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(69, 13)
        Me.Label290.TabIndex = 55
        Me.Label290.Text = "TXLO_BIAS"
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label291
        '
        Me.Label291.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label291.Location = New System.Drawing.Point(-11, 33)
        Me.Label291.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(69, 13)
        Me.Label291.TabIndex = 56
        Me.Label291.Text = "TXLO_BIAS"
        Me.Label291.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label292
        '
        Me.Label292.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label292.Location = New System.Drawing.Point(-11, 36)
        Me.Label292.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(69, 13)
        Me.Label292.TabIndex = 57
        Me.Label292.Text = "TXLO_BIAS"
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label293
        '
        Me.Label293.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label293.Location = New System.Drawing.Point(-11, 39)
        Me.Label293.MinimumSize = New System.Drawing.Size(65, 13)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(69, 13)
        Me.Label293.TabIndex = 58
        Me.Label293.Text = "TXLO_BIAS"
        Me.Label293.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label294
        '
        Me.Label294.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label294.Location = New System.Drawing.Point(-11, 42)
        Me.Label294.MinimumSize = New System.Drawing.Size(64, 13)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(69, 13)
        Me.Label294.TabIndex = 59
        Me.Label294.Text = "TXLO_VCM"
        Me.Label294.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label295
        '
        Me.Label295.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label295.Location = New System.Drawing.Point(50, 39)
        Me.Label295.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(69, 13)
        Me.Label295.TabIndex = 60
        Me.Label295.Text = "TX_BIAS1"
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label296
        '
        Me.Label296.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label296.Location = New System.Drawing.Point(50, 42)
        Me.Label296.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(69, 13)
        Me.Label296.TabIndex = 61
        Me.Label296.Text = "TX_SPARE"
        Me.Label296.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label297
        '
        Me.Label297.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label297.Location = New System.Drawing.Point(50, 36)
        Me.Label297.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(69, 13)
        Me.Label297.TabIndex = 62
        Me.Label297.Text = "TX_BIAS1"
        Me.Label297.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label298
        '
        Me.Label298.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label298.Location = New System.Drawing.Point(50, 33)
        Me.Label298.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(70, 13)
        Me.Label298.TabIndex = 63
        Me.Label298.Text = "TX_LO_ICAL"
        Me.Label298.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label299
        '
        Me.Label299.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label299.Location = New System.Drawing.Point(50, 30)
        Me.Label299.MinimumSize = New System.Drawing.Size(75, 13)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(75, 13)
        Me.Label299.TabIndex = 64
        Me.Label299.Text = "TX_LO_QCAL"
        Me.Label299.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label300
        '
        Me.Label300.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label300.Location = New System.Drawing.Point(50, 27)
        Me.Label300.MinimumSize = New System.Drawing.Size(71, 13)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(71, 13)
        Me.Label300.TabIndex = 65
        Me.Label300.Text = "TRX_SPARE"
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label301
        '
        Me.Label301.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label301.Location = New System.Drawing.Point(50, 24)
        Me.Label301.MinimumSize = New System.Drawing.Size(71, 13)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(71, 13)
        Me.Label301.TabIndex = 66
        Me.Label301.Text = "TRX_SPARE"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label302.Location = New System.Drawing.Point(111, 24)
        Me.Label302.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(69, 13)
        Me.Label302.TabIndex = 67
        Me.Label302.Text = "TX_SPARE"
        Me.Label302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label303
        '
        Me.Label303.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label303.Location = New System.Drawing.Point(111, 27)
        Me.Label303.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(69, 13)
        Me.Label303.TabIndex = 68
        Me.Label303.Text = "TX_BIAS2"
        Me.Label303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label304
        '
        Me.Label304.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label304.Location = New System.Drawing.Point(111, 30)
        Me.Label304.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(69, 13)
        Me.Label304.TabIndex = 69
        Me.Label304.Text = "TX_BIAS2"
        Me.Label304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label305
        '
        Me.Label305.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label305.Location = New System.Drawing.Point(111, 33)
        Me.Label305.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(69, 13)
        Me.Label305.TabIndex = 70
        Me.Label305.Text = "TX_BIAS2"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label306
        '
        Me.Label306.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label306.Location = New System.Drawing.Point(111, 36)
        Me.Label306.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(69, 13)
        Me.Label306.TabIndex = 71
        Me.Label306.Text = "TX_BIAS1"
        Me.Label306.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label307
        '
        Me.Label307.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label307.Location = New System.Drawing.Point(111, 39)
        Me.Label307.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(69, 13)
        Me.Label307.TabIndex = 72
        Me.Label307.Text = "TX_BIAS2"
        Me.Label307.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label308
        '
        Me.Label308.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label308.Location = New System.Drawing.Point(111, 42)
        Me.Label308.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(69, 13)
        Me.Label308.TabIndex = 73
        Me.Label308.Text = "TX_BIAS1"
        Me.Label308.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabTxCal
        '
        Me.tabTxCal.BackColor = System.Drawing.Color.White
        Me.tabTxCal.Controls.Add(Me.TableLayoutPanel14)
        Me.tabTxCal.Location = New System.Drawing.Point(4, 22)
        Me.tabTxCal.Name = "tabTxCal"
        Me.tabTxCal.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTxCal.Size = New System.Drawing.Size(184, 48)
        Me.tabTxCal.TabIndex = 0
        Me.tabTxCal.Text = "Calibration"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel14.ColumnCount = 7
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxPaOutputMatch, 4, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxPaCascCap, 4, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxDriverInterMatch, 4, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxDriverInputMatch, 4, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxMixerTailBiasI, 4, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxMixerTailBiasQ, 4, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label23, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label44, 3, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label45, 4, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label46, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label47, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label50, 0, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.Label51, 0, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label53, 0, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.label1000, 0, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.Label58, 0, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.Label59, 0, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.Label60, 0, 9)
        Me.TableLayoutPanel14.Controls.Add(Me.Label62, 3, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.Label68, 3, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.Label84, 3, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.Label85, 3, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.Label86, 3, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label87, 3, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.Label88, 3, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label259, 3, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label317, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label318, 5, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label319, 2, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label320, 2, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label321, 2, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.Label322, 2, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label323, 2, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.Label324, 2, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.Label325, 2, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.Label326, 2, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.Label327, 2, 9)
        Me.TableLayoutPanel14.Controls.Add(Me.Label328, 5, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label329, 5, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label330, 5, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.Label331, 5, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label332, 5, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.Label333, 5, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.Label334, 5, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.Label335, 5, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.chkTxLoVcmCmnSelect, 1, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxPpfI, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxPpfQ, 1, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoVcmI, 1, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoVcmQ, 1, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoCtuneBuffer, 1, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoCTune2xDoubler, 1, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoCTune4xDoubler, 1, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxLoCTuneDriver, 1, 9)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxMixerDiffBiasI, 4, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.nudTxMixerDiffBiasQ, 4, 4)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 10
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(178, 42)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'nudTxPaOutputMatch
        '
        Me.nudTxPaOutputMatch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxPaOutputMatch.Location = New System.Drawing.Point(438, 43)
        Me.nudTxPaOutputMatch.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxPaOutputMatch.Name = "nudTxPaOutputMatch"
        Me.nudTxPaOutputMatch.Size = New System.Drawing.Size(50, 20)
        Me.nudTxPaOutputMatch.TabIndex = 60
        Me.nudTxPaOutputMatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxPaCascCap
        '
        Me.nudTxPaCascCap.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxPaCascCap.Location = New System.Drawing.Point(438, 41)
        Me.nudTxPaCascCap.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxPaCascCap.Name = "nudTxPaCascCap"
        Me.nudTxPaCascCap.Size = New System.Drawing.Size(50, 20)
        Me.nudTxPaCascCap.TabIndex = 59
        Me.nudTxPaCascCap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxDriverInterMatch
        '
        Me.nudTxDriverInterMatch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxDriverInterMatch.Location = New System.Drawing.Point(438, 39)
        Me.nudTxDriverInterMatch.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxDriverInterMatch.Name = "nudTxDriverInterMatch"
        Me.nudTxDriverInterMatch.Size = New System.Drawing.Size(50, 20)
        Me.nudTxDriverInterMatch.TabIndex = 58
        Me.nudTxDriverInterMatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxDriverInputMatch
        '
        Me.nudTxDriverInputMatch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxDriverInputMatch.Location = New System.Drawing.Point(438, 37)
        Me.nudTxDriverInputMatch.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxDriverInputMatch.Name = "nudTxDriverInputMatch"
        Me.nudTxDriverInputMatch.Size = New System.Drawing.Size(50, 20)
        Me.nudTxDriverInputMatch.TabIndex = 57
        Me.nudTxDriverInputMatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxMixerTailBiasI
        '
        Me.nudTxMixerTailBiasI.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxMixerTailBiasI.Location = New System.Drawing.Point(438, 29)
        Me.nudTxMixerTailBiasI.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxMixerTailBiasI.Name = "nudTxMixerTailBiasI"
        Me.nudTxMixerTailBiasI.Size = New System.Drawing.Size(50, 20)
        Me.nudTxMixerTailBiasI.TabIndex = 56
        Me.nudTxMixerTailBiasI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxMixerTailBiasQ
        '
        Me.nudTxMixerTailBiasQ.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxMixerTailBiasQ.Location = New System.Drawing.Point(438, 31)
        Me.nudTxMixerTailBiasQ.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxMixerTailBiasQ.Name = "nudTxMixerTailBiasQ"
        Me.nudTxMixerTailBiasQ.Size = New System.Drawing.Size(50, 20)
        Me.nudTxMixerTailBiasQ.TabIndex = 55
        Me.nudTxMixerTailBiasQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 3)
        Me.Label10.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Field Name"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(129, 3)
        Me.Label23.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 20)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Control"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(305, 3)
        Me.Label44.MinimumSize = New System.Drawing.Size(60, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(124, 20)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "Field Name"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(438, 3)
        Me.Label45.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 20)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "Control"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label46.Location = New System.Drawing.Point(6, 26)
        Me.Label46.MinimumSize = New System.Drawing.Size(56, 13)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(114, 13)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "TX_PPF_I"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Location = New System.Drawing.Point(6, 28)
        Me.Label47.MinimumSize = New System.Drawing.Size(61, 13)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(114, 13)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "TX_PPF_Q"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Location = New System.Drawing.Point(6, 30)
        Me.Label50.MinimumSize = New System.Drawing.Size(100, 13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(114, 13)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "TX_LO_VCM_CMN"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label51.Location = New System.Drawing.Point(6, 32)
        Me.Label51.MinimumSize = New System.Drawing.Size(79, 13)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(114, 13)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "TX_LO_VCM_I"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label53.Location = New System.Drawing.Point(6, 34)
        Me.Label53.MinimumSize = New System.Drawing.Size(84, 13)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(114, 13)
        Me.Label53.TabIndex = 8
        Me.Label53.Text = "TX_LO_VCM_Q"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'label1000
        '
        Me.label1000.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label1000.Location = New System.Drawing.Point(6, 36)
        Me.label1000.Name = "label1000"
        Me.label1000.Size = New System.Drawing.Size(114, 1)
        Me.label1000.TabIndex = 9
        Me.label1000.Text = "TXLO_CT_BUF"
        Me.label1000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label58.Location = New System.Drawing.Point(6, 38)
        Me.Label58.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(114, 13)
        Me.Label58.TabIndex = 10
        Me.Label58.Text = "TXLO_CT_2X"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label59.Location = New System.Drawing.Point(6, 40)
        Me.Label59.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(114, 13)
        Me.Label59.TabIndex = 11
        Me.Label59.Text = "TXLO_CT_4X"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Location = New System.Drawing.Point(6, 42)
        Me.Label60.MinimumSize = New System.Drawing.Size(107, 13)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(114, 13)
        Me.Label60.TabIndex = 12
        Me.Label60.Text = "TX_LODRV_CTUNE"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label62.Location = New System.Drawing.Point(305, 40)
        Me.Label62.MinimumSize = New System.Drawing.Size(114, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(124, 13)
        Me.Label62.TabIndex = 13
        Me.Label62.Text = "TX_PA_OUT_MATCH"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label68
        '
        Me.Label68.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label68.Location = New System.Drawing.Point(305, 38)
        Me.Label68.MinimumSize = New System.Drawing.Size(102, 13)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(124, 13)
        Me.Label68.TabIndex = 15
        Me.Label68.Text = "TX_PA_CASC_CAP"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Location = New System.Drawing.Point(305, 36)
        Me.Label84.MinimumSize = New System.Drawing.Size(92, 13)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(124, 13)
        Me.Label84.TabIndex = 16
        Me.Label84.Text = "TX_DRV_INTER MATCH"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Location = New System.Drawing.Point(305, 34)
        Me.Label85.MinimumSize = New System.Drawing.Size(108, 13)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(124, 13)
        Me.Label85.TabIndex = 17
        Me.Label85.Text = "TX_DRV_IN MATCH"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Location = New System.Drawing.Point(305, 32)
        Me.Label86.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(124, 13)
        Me.Label86.TabIndex = 18
        Me.Label86.Text = "TX_MXR_DIFF_QBIAS"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label87.Location = New System.Drawing.Point(305, 30)
        Me.Label87.MinimumSize = New System.Drawing.Size(113, 13)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(124, 13)
        Me.Label87.TabIndex = 19
        Me.Label87.Text = "TX_MXR_DIFF_IBIAS"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label88.Location = New System.Drawing.Point(305, 28)
        Me.Label88.MinimumSize = New System.Drawing.Size(118, 13)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(124, 13)
        Me.Label88.TabIndex = 20
        Me.Label88.Text = "TX_MXR_TAIL_QBIAS"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label259
        '
        Me.Label259.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label259.Location = New System.Drawing.Point(305, 26)
        Me.Label259.MinimumSize = New System.Drawing.Size(113, 13)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(124, 13)
        Me.Label259.TabIndex = 22
        Me.Label259.Text = "TX_MXR_TAIL_IBIAS"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label317
        '
        Me.Label317.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label317.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label317.Location = New System.Drawing.Point(222, 3)
        Me.Label317.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(74, 20)
        Me.Label317.TabIndex = 23
        Me.Label317.Text = "Register"
        Me.Label317.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label318
        '
        Me.Label318.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label318.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label318.Location = New System.Drawing.Point(84, 3)
        Me.Label318.MinimumSize = New System.Drawing.Size(46, 13)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(84, 20)
        Me.Label318.TabIndex = 24
        Me.Label318.Text = "Register"
        Me.Label318.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label319
        '
        Me.Label319.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label319.Location = New System.Drawing.Point(222, 26)
        Me.Label319.MinimumSize = New System.Drawing.Size(47, 13)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(74, 13)
        Me.Label319.TabIndex = 25
        Me.Label319.Text = "TX_PPF"
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label320
        '
        Me.Label320.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label320.Location = New System.Drawing.Point(222, 28)
        Me.Label320.MinimumSize = New System.Drawing.Size(47, 13)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(74, 13)
        Me.Label320.TabIndex = 26
        Me.Label320.Text = "TX_PPF"
        Me.Label320.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label321
        '
        Me.Label321.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label321.Location = New System.Drawing.Point(222, 30)
        Me.Label321.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(74, 13)
        Me.Label321.TabIndex = 27
        Me.Label321.Text = "TX_LO_VCM"
        Me.Label321.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label322
        '
        Me.Label322.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label322.Location = New System.Drawing.Point(222, 32)
        Me.Label322.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(74, 13)
        Me.Label322.TabIndex = 28
        Me.Label322.Text = "TX_LO_VCM"
        Me.Label322.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label323
        '
        Me.Label323.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label323.Location = New System.Drawing.Point(222, 34)
        Me.Label323.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(74, 13)
        Me.Label323.TabIndex = 29
        Me.Label323.Text = "TX_LO_VCM"
        Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label324
        '
        Me.Label324.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label324.Location = New System.Drawing.Point(222, 36)
        Me.Label324.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(74, 13)
        Me.Label324.TabIndex = 30
        Me.Label324.Text = "TXLO_CTRL"
        Me.Label324.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label325
        '
        Me.Label325.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label325.Location = New System.Drawing.Point(222, 38)
        Me.Label325.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(74, 13)
        Me.Label325.TabIndex = 31
        Me.Label325.Text = "TXLO_CTRL"
        Me.Label325.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label326
        '
        Me.Label326.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label326.Location = New System.Drawing.Point(222, 40)
        Me.Label326.MinimumSize = New System.Drawing.Size(69, 13)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(74, 13)
        Me.Label326.TabIndex = 32
        Me.Label326.Text = "TXLO_CTRL"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label327
        '
        Me.Label327.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label327.Location = New System.Drawing.Point(222, 42)
        Me.Label327.MinimumSize = New System.Drawing.Size(71, 13)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(74, 13)
        Me.Label327.TabIndex = 33
        Me.Label327.Text = "TRX_SPARE"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label328
        '
        Me.Label328.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label328.Location = New System.Drawing.Point(84, 26)
        Me.Label328.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(84, 13)
        Me.Label328.TabIndex = 34
        Me.Label328.Text = "TX_MXR_CAL"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label329
        '
        Me.Label329.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label329.Location = New System.Drawing.Point(84, 28)
        Me.Label329.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(84, 13)
        Me.Label329.TabIndex = 35
        Me.Label329.Text = "TX_MXR_CAL"
        Me.Label329.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label330
        '
        Me.Label330.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label330.Location = New System.Drawing.Point(84, 30)
        Me.Label330.MinimumSize = New System.Drawing.Size(70, 13)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(84, 13)
        Me.Label330.TabIndex = 36
        Me.Label330.Text = "TX_LO_ICAL"
        Me.Label330.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label331
        '
        Me.Label331.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label331.Location = New System.Drawing.Point(84, 32)
        Me.Label331.MinimumSize = New System.Drawing.Size(74, 13)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(84, 13)
        Me.Label331.TabIndex = 37
        Me.Label331.Text = "TX_LO_QCAL"
        Me.Label331.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label332
        '
        Me.Label332.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label332.Location = New System.Drawing.Point(84, 34)
        Me.Label332.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(84, 13)
        Me.Label332.TabIndex = 38
        Me.Label332.Text = "TX_SPARE"
        Me.Label332.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label333
        '
        Me.Label333.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label333.Location = New System.Drawing.Point(84, 36)
        Me.Label333.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(84, 13)
        Me.Label333.TabIndex = 39
        Me.Label333.Text = "TX_SPARE"
        Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label334
        '
        Me.Label334.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label334.Location = New System.Drawing.Point(84, 38)
        Me.Label334.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(84, 13)
        Me.Label334.TabIndex = 40
        Me.Label334.Text = "TX_SPARE"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label335
        '
        Me.Label335.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label335.Location = New System.Drawing.Point(84, 40)
        Me.Label335.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(84, 13)
        Me.Label335.TabIndex = 41
        Me.Label335.Text = "TX_SPARE"
        Me.Label335.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTxLoVcmCmnSelect
        '
        Me.chkTxLoVcmCmnSelect.Checked = False
        Me.chkTxLoVcmCmnSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTxLoVcmCmnSelect.Location = New System.Drawing.Point(129, 33)
        Me.chkTxLoVcmCmnSelect.Name = "chkTxLoVcmCmnSelect"
        Me.chkTxLoVcmCmnSelect.Size = New System.Drawing.Size(84, 1)
        Me.chkTxLoVcmCmnSelect.TabIndex = 43
        Me.chkTxLoVcmCmnSelect.TextCheckbox = ""
        Me.chkTxLoVcmCmnSelect.TextChecked = "Single"
        Me.chkTxLoVcmCmnSelect.TextUnchecked = "Independent"
        Me.chkTxLoVcmCmnSelect.ToolTipCheckBoxHint = ""
        '
        'nudTxPpfI
        '
        Me.nudTxPpfI.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxPpfI.Location = New System.Drawing.Point(146, 29)
        Me.nudTxPpfI.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxPpfI.Name = "nudTxPpfI"
        Me.nudTxPpfI.Size = New System.Drawing.Size(50, 20)
        Me.nudTxPpfI.TabIndex = 44
        Me.nudTxPpfI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxPpfQ
        '
        Me.nudTxPpfQ.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxPpfQ.Location = New System.Drawing.Point(146, 31)
        Me.nudTxPpfQ.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxPpfQ.Name = "nudTxPpfQ"
        Me.nudTxPpfQ.Size = New System.Drawing.Size(50, 20)
        Me.nudTxPpfQ.TabIndex = 45
        Me.nudTxPpfQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoVcmI
        '
        Me.nudTxLoVcmI.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoVcmI.Location = New System.Drawing.Point(146, 35)
        Me.nudTxLoVcmI.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoVcmI.Name = "nudTxLoVcmI"
        Me.nudTxLoVcmI.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoVcmI.TabIndex = 46
        Me.nudTxLoVcmI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoVcmQ
        '
        Me.nudTxLoVcmQ.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoVcmQ.Location = New System.Drawing.Point(146, 37)
        Me.nudTxLoVcmQ.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoVcmQ.Name = "nudTxLoVcmQ"
        Me.nudTxLoVcmQ.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoVcmQ.TabIndex = 47
        Me.nudTxLoVcmQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoCtuneBuffer
        '
        Me.nudTxLoCtuneBuffer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoCtuneBuffer.Location = New System.Drawing.Point(146, 39)
        Me.nudTxLoCtuneBuffer.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoCtuneBuffer.Name = "nudTxLoCtuneBuffer"
        Me.nudTxLoCtuneBuffer.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoCtuneBuffer.TabIndex = 48
        Me.nudTxLoCtuneBuffer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoCTune2xDoubler
        '
        Me.nudTxLoCTune2xDoubler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoCTune2xDoubler.Location = New System.Drawing.Point(146, 41)
        Me.nudTxLoCTune2xDoubler.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoCTune2xDoubler.Name = "nudTxLoCTune2xDoubler"
        Me.nudTxLoCTune2xDoubler.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoCTune2xDoubler.TabIndex = 49
        Me.nudTxLoCTune2xDoubler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoCTune4xDoubler
        '
        Me.nudTxLoCTune4xDoubler.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoCTune4xDoubler.Location = New System.Drawing.Point(146, 43)
        Me.nudTxLoCTune4xDoubler.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoCTune4xDoubler.Name = "nudTxLoCTune4xDoubler"
        Me.nudTxLoCTune4xDoubler.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoCTune4xDoubler.TabIndex = 50
        Me.nudTxLoCTune4xDoubler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxLoCTuneDriver
        '
        Me.nudTxLoCTuneDriver.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudTxLoCTuneDriver.Location = New System.Drawing.Point(146, 45)
        Me.nudTxLoCTuneDriver.MinimumSize = New System.Drawing.Size(50, 0)
        Me.nudTxLoCTuneDriver.Name = "nudTxLoCTuneDriver"
        Me.nudTxLoCTuneDriver.Size = New System.Drawing.Size(50, 20)
        Me.nudTxLoCTuneDriver.TabIndex = 51
        Me.nudTxLoCTuneDriver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudTxMixerDiffBiasI
        '
        Me.nudTxMixerDiffBiasI.ChangeLarge = 64
        Me.nudTxMixerDiffBiasI.ChangeSmall = 16
        Me.nudTxMixerDiffBiasI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTxMixerDiffBiasI.Location = New System.Drawing.Point(435, 30)
        Me.nudTxMixerDiffBiasI.Margin = New System.Windows.Forms.Padding(0)
        Me.nudTxMixerDiffBiasI.maxValue = 511
        Me.nudTxMixerDiffBiasI.MinimumSize = New System.Drawing.Size(100, 35)
        Me.nudTxMixerDiffBiasI.minValue = 0
        Me.nudTxMixerDiffBiasI.Name = "nudTxMixerDiffBiasI"
        Me.nudTxMixerDiffBiasI.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudTxMixerDiffBiasI.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTxMixerDiffBiasI.Size = New System.Drawing.Size(100, 35)
        Me.nudTxMixerDiffBiasI.TabIndex = 52
        Me.nudTxMixerDiffBiasI.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTxMixerDiffBiasI.textBoxForeColor = System.Drawing.Color.Black
        Me.nudTxMixerDiffBiasI.textBoxformatString = ""
        Me.nudTxMixerDiffBiasI.textBoxName = Nothing
        Me.nudTxMixerDiffBiasI.tickInterval = 64
        Me.nudTxMixerDiffBiasI.Value = 0
        '
        'nudTxMixerDiffBiasQ
        '
        Me.nudTxMixerDiffBiasQ.ChangeLarge = 64
        Me.nudTxMixerDiffBiasQ.ChangeSmall = 16
        Me.nudTxMixerDiffBiasQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudTxMixerDiffBiasQ.Location = New System.Drawing.Point(435, 32)
        Me.nudTxMixerDiffBiasQ.Margin = New System.Windows.Forms.Padding(0)
        Me.nudTxMixerDiffBiasQ.maxValue = 511
        Me.nudTxMixerDiffBiasQ.MinimumSize = New System.Drawing.Size(100, 35)
        Me.nudTxMixerDiffBiasQ.minValue = 0
        Me.nudTxMixerDiffBiasQ.Name = "nudTxMixerDiffBiasQ"
        Me.nudTxMixerDiffBiasQ.OffsetValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudTxMixerDiffBiasQ.ScaleFactor = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTxMixerDiffBiasQ.Size = New System.Drawing.Size(100, 35)
        Me.nudTxMixerDiffBiasQ.TabIndex = 53
        Me.nudTxMixerDiffBiasQ.textBoxAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTxMixerDiffBiasQ.textBoxForeColor = System.Drawing.Color.Black
        Me.nudTxMixerDiffBiasQ.textBoxformatString = ""
        Me.nudTxMixerDiffBiasQ.textBoxName = Nothing
        Me.nudTxMixerDiffBiasQ.tickInterval = 64
        Me.nudTxMixerDiffBiasQ.Value = 0
        '
        'tabPageReceiveControls
        '
        Me.tabPageReceiveControls.BackColor = System.Drawing.Color.White
        Me.tabPageReceiveControls.Controls.Add(Me.tabReceiveControls)
        Me.tabPageReceiveControls.Location = New System.Drawing.Point(4, 22)
        Me.tabPageReceiveControls.Name = "tabPageReceiveControls"
        Me.tabPageReceiveControls.Size = New System.Drawing.Size(192, 74)
        Me.tabPageReceiveControls.TabIndex = 7
        Me.tabPageReceiveControls.Text = "Receive"
        '
        'tabReceiveControls
        '
        Me.tabReceiveControls.Controls.Add(Me.tabRxEnWarmup)
        Me.tabReceiveControls.Controls.Add(Me.tabRxVgaFeSet)
        Me.tabReceiveControls.Controls.Add(Me.tabRxBias)
        Me.tabReceiveControls.Controls.Add(Me.tabRxCal)
        Me.tabReceiveControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabReceiveControls.Location = New System.Drawing.Point(0, 0)
        Me.tabReceiveControls.Margin = New System.Windows.Forms.Padding(0)
        Me.tabReceiveControls.Name = "tabReceiveControls"
        Me.tabReceiveControls.SelectedIndex = 0
        Me.tabReceiveControls.Size = New System.Drawing.Size(192, 74)
        Me.tabReceiveControls.TabIndex = 1
        '
        'tabRxEnWarmup
        '
        Me.tabRxEnWarmup.BackColor = System.Drawing.Color.White
        Me.tabRxEnWarmup.Controls.Add(Me.TableLayoutPanel9)
        Me.tabRxEnWarmup.Location = New System.Drawing.Point(4, 22)
        Me.tabRxEnWarmup.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRxEnWarmup.Name = "tabRxEnWarmup"
        Me.tabRxEnWarmup.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRxEnWarmup.Size = New System.Drawing.Size(184, 48)
        Me.tabRxEnWarmup.TabIndex = 2
        Me.tabRxEnWarmup.Text = "Enable / Warmup"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel9.ColumnCount = 6
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label2, 4, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Label6, 0, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label7, 0, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label9, 3, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label11, 3, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label12, 3, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label13, 3, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Label14, 3, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label15, 3, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.btnRxWarmupAllOn, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.btnRxWarmupAllOff, 1, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.btnRxEnableAllOn, 4, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.btnRxEnableAllOff, 4, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxBiasLoDacWarmupEn, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLoDriverWarmupEn, 1, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxMixerWarmupEn, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxVgaWarmupEn, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLna1WarmupEn, 1, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLna2WarmupEn, 1, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLoDriverEn, 4, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxBiasLoDacEn, 4, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxMixerEn, 4, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxVgaEn, 4, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLna1En, 4, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.chkRxLna2En, 4, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label17, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label18, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label19, 5, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label20, 2, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label21, 2, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Label31, 2, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label32, 2, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label34, 2, 6)
        Me.TableLayoutPanel9.Controls.Add(Me.Label36, 2, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label38, 5, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.Label48, 5, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.Label49, 5, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Label52, 5, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.Label54, 5, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.Label55, 5, 6)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 9
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(178, 42)
        Me.TableLayoutPanel9.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(-97, 3)
        Me.Label1.MinimumSize = New System.Drawing.Size(47, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Warmup"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-9, 3)
        Me.Label2.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enable"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(6, 59)
        Me.Label3.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 52)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "RX Bias  / LO DAC Warmup"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(6, 51)
        Me.Label4.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 52)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "RX LO Driver Warmup"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(6, 43)
        Me.Label5.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 52)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "RX Mixer Warmup"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(6, 35)
        Me.Label6.MinimumSize = New System.Drawing.Size(81, 52)
        Me.Label6.Name = "Label6"
    End Sub
End Class
