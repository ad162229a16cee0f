' Exposes the f57xx device's register fields as bindable UInt16 properties, with one region per
' register. Every getter first calls that register's read routine when IoInterface.IsOpen is true,
' then returns its private backing field. On an open link, each access therefore costs one device
' read; on a closed link, the field is returned as it stands. Every setter stores the value in the
' backing field, calls the register's write routine only on an open link, and then raises
' PropertyChanged with the property's name. All fields of one register share one read routine and,
' if writable, one write routine.
Imports System.ComponentModel
Imports System.Net.Sockets
Imports F57XX_DLL.f57xx_IO

Partial Public Class f57xx
    Implements INotifyPropertyChanged

#Region "REG3 TMUX_CTRL"
    ''' <summary>
    ''' The TMUX channel properties are read-only and pass their channel number to
    ''' read_ADC_DATA_TMUX. Each property of a channel repeats that read, so ADC_DONE and DATA read
    ''' one after the other come from two separate transactions, not one snapshot.
    ''' </summary>
    Public ReadOnly Property ADC_DONE_TMUX_6 As UInt16
        Get
            ' There is no setter, so nothing here writes the device or raises PropertyChanged; a
            ' bound view sees a new value only when it reads the property again.
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(6)
            ' On a closed link the field is returned as it stands, with no device access.
            Return pvt_ADC_DONE_TMUX_6
        End Get
    End Property

    Public ReadOnly Property DATA_TMUX_6 As UInt16
        Get
            ' Checking ADC_DONE_TMUX_6 and then reading DATA_TMUX_6 issues a second
            ' read_ADC_DATA_TMUX(6) call; the value returned is pvt_DATA_TMUX_6 after that second
            ' call.
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(6)
            Return pvt_DATA_TMUX_6
        End Get
    End Property

    ''' <summary>
    ''' Both the argument to read_ADC_DATA_TMUX and the backing field name carry the channel number.
    ''' When copying a block for another channel, change both, or the property reads one channel and
    ''' returns another channel's field.
    ''' </summary>
    Public ReadOnly Property RSV_TMUX_7 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(7)
            Return pvt_RSV_TMUX_7
        End Get
    End Property

    Public ReadOnly Property ADC_DONE_TMUX_7 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(7)
            Return pvt_ADC_DONE_TMUX_7
        End Get
    End Property

    Public ReadOnly Property DATA_TMUX_7 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(7)
            Return pvt_DATA_TMUX_7
        End Get
    End Property

    Public ReadOnly Property RSV_TMUX_8 As UInt16
        Get
            ' Channel 8 follows the same pattern: three read-only views, each making its own
            ' read_ADC_DATA_TMUX(8) call.
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(8)
            Return pvt_RSV_TMUX_8
        End Get
    End Property

    Public ReadOnly Property ADC_DONE_TMUX_8 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(8)
            Return pvt_ADC_DONE_TMUX_8
        End Get
    End Property

    Public ReadOnly Property DATA_TMUX_8 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(8)
            Return pvt_DATA_TMUX_8
        End Get
    End Property

    Public ReadOnly Property RSV_TMUX_9 As UInt16
        Get
            ' Channel 9 uses the same three-property pattern, with 9 as the argument to every
            ' read.
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(9)
            Return pvt_RSV_TMUX_9
        End Get
    End Property

    Public ReadOnly Property ADC_DONE_TMUX_9 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(9)
            Return pvt_ADC_DONE_TMUX_9
        End Get
    End Property

    Public ReadOnly Property DATA_TMUX_9 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(9)
            Return pvt_DATA_TMUX_9
        End Get
    End Property

    Public ReadOnly Property RSV_TMUX_10 As UInt16
        Get
            ' Channel 10 repeats the pattern; reading all three of its properties makes three
            ' reads of channel 10.
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(10)
            Return pvt_RSV_TMUX_10
        End Get
    End Property

    Public ReadOnly Property ADC_DONE_TMUX_10 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(10)
            Return pvt_ADC_DONE_TMUX_10
        End Get
    End Property

    Public ReadOnly Property DATA_TMUX_10 As UInt16
        Get
            If IoInterface.IsOpen Then read_ADC_DATA_TMUX(10)
            Return pvt_DATA_TMUX_10
        End Get
    End Property
#End Region

#Region "REG4 BIST_CTRL"
    ''' <summary>
    ''' The CRC result is split across two registers. This MSB part comes through
    ''' read_BIST_TEST_CTRL, while CRC_RESULT_LSB comes through read_BIST_CRC_RESULT, so the two
    ''' halves come from separate reads taken at different moments.
    ''' </summary>
    Public ReadOnly Property CRC_RESULT_MSB As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_CRC_RESULT_MSB
        End Get
    End Property

    ''' <summary>
    ''' SRAM_DONE and SRAM_ERR are read-only status fields sharing one register with the writable
    ''' SRAM_CRC, SRAM_BIST and SRAM_INIT controls. Polling them calls read_BIST_TEST_CTRL on every
    ''' access.
    ''' </summary>
    Public ReadOnly Property SRAM_DONE As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_SRAM_DONE
        End Get
    End Property

    ''' <summary>
    ''' Reading SRAM_DONE and then SRAM_ERR makes two reads, so the error flag is sampled after the
    ''' done flag, not together with it.
    ''' </summary>
    Public ReadOnly Property SRAM_ERR As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_SRAM_ERR
        End Get
    End Property

    ''' <summary>
    ''' follow to device doc.
    ''' </summary>
    Public Property RSV_TEST_CTRL As UInt16
        Get
            ' A writable field's getter also reads the device first. On an open link the value
            ' returned is the field after read_BIST_TEST_CTRL has run, not necessarily the value
            ' last assigned.
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_RSV_TEST_CTRL
        End Get
        Set(value As UInt16)
            ' The field is assigned before the write call and the notification, so on a closed
            ' link the new value is still kept locally and still announced to bindings.
            pvt_RSV_TEST_CTRL = value
            ' Every BIST_TEST_CTRL setter calls write_BIST_TEST_CTRL. Assigning RSV_TEST_CTRL,
            ' SRAM_CRC, SRAM_BIST and SRAM_INIT one after another therefore issues four writes, in
            ' assignment order.
            If IoInterface.IsOpen Then write_BIST_TEST_CTRL()
            ' The string must match the property name exactly; if the property is renamed and the
            ' string is not, bound views stop learning of changes. The event fires even when the
            ' new value equals the old one, since no comparison is made.
            NotifyPropertyChanged("RSV_TEST_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' enable SRAM CRC
    ''' </summary>
    Public Property SRAM_CRC As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_SRAM_CRC
        End Get
        Set(value As UInt16)
            ' As with every setter here, there is no range check; a value wider than the field's
            ' bit width is stored as given.
            pvt_SRAM_CRC = value
            If IoInterface.IsOpen Then write_BIST_TEST_CTRL()
            NotifyPropertyChanged("SRAM_CRC")
        End Set
    End Property

    ''' <summary>
    ''' enable SRAM BIST
    ''' </summary>
    Public Property SRAM_BIST As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_SRAM_BIST
        End Get
        Set(value As UInt16)
            ' On an open link each assignment is written immediately, so the order in which
            ' SRAM_INIT, SRAM_BIST and SRAM_CRC are set is the order in which the device receives
            ' the writes.
            pvt_SRAM_BIST = value
            If IoInterface.IsOpen Then write_BIST_TEST_CTRL()
            NotifyPropertyChanged("SRAM_BIST")
        End Set
    End Property

    ''' <summary>
    ''' enable SRAM Initialization
    ''' </summary>
    Public Property SRAM_INIT As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_TEST_CTRL()
            Return pvt_SRAM_INIT
        End Get
        Set(value As UInt16)
            pvt_SRAM_INIT = value
            If IoInterface.IsOpen Then write_BIST_TEST_CTRL()
            NotifyPropertyChanged("SRAM_INIT")
        End Set
    End Property
#End Region

#Region "REG6 "
    ''' <summary>
    ''' This is the lower part of the CRC result. Pair it with CRC_RESULT_MSB, which comes from a
    ''' different register read at a different moment.
    ''' </summary>
    Public ReadOnly Property CRC_RESULT_LSB As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_CRC_RESULT()
            Return pvt_CRC_RESULT_LSB
        End Get
    End Property
#End Region

#Region "REG7 BIST_ID"
    ''' <summary>
    ''' output frequency: LMS0=40MHz, LMS1=35MHz
    ''' </summary>
    Public ReadOnly Property ID_FREQ As UInt16
        Get
            ' ID_FREQ, ID_MAJOR_REV and ID_METAL_REV each call read_BIST_CHIP_ID, so showing all
            ' three identification fields costs three reads of the same register.
            If IoInterface.IsOpen Then read_BIST_CHIP_ID()
            Return pvt_ID_FREQ
        End Get
    End Property

    ''' <summary>
    ''' 0x01
    ''' </summary>
    Public ReadOnly Property ID_MAJOR_REV As UInt16
        Get
            If IoInterface.IsOpen Then read_BIST_CHIP_ID()
            Return pvt_ID_MAJOR_REV
        End Get
    End Property

    Public ReadOnly Property ID_METAL_REV As UInt16
        Get
            ' Although the chip identification is read-only, it is not cached beyond the backing
            ' field; every access on an open link reads it again.
            If IoInterface.IsOpen Then read_BIST_CHIP_ID()
            Return pvt_ID_METAL_REV
        End Get
    End Property
#End Region

#Region "REG8 PCM_CTRL"
    ''' <summary>
    ''' follow to device doc.
    ''' </summary>
    Public Property RSV_PCM_CTRL As UInt16
        Get
            ' The four PCM_CTRL fields share read_PCM_CTRL and write_PCM_CTRL, so any of them
            ' reads or writes through the same register routines.
            If IoInterface.IsOpen Then read_PCM_CTRL()
            Return pvt_RSV_PCM_CTRL
        End Get
        Set(value As UInt16)
            pvt_RSV_PCM_CTRL = value
            If IoInterface.IsOpen Then write_PCM_CTRL()
            NotifyPropertyChanged("RSV_PCM_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' PCM clock division, fPCM = spi_sclk/(16 x (pcm_clkdiv + 1)
    ''' </summary>
    Public Property PCM_CLK_DIV As UInt16
        Get
            ' By the summary formula, the SPI clock is divided by 16 times (PCM_CLK_DIV + 1). A
            ' value of 0 gives spi_sclk/16 and a value of 3 gives spi_sclk/64, so larger settings
            ' give a slower PCM clock.
            If IoInterface.IsOpen Then read_PCM_CTRL()
            Return pvt_PCM_CLK_DIV
        End Get
        Set(value As UInt16)
            ' The setter accepts any UInt16 and does not limit the value to the register field's
            ' width.
            pvt_PCM_CLK_DIV = value
            If IoInterface.IsOpen Then write_PCM_CTRL()
            NotifyPropertyChanged("PCM_CLK_DIV")
        End Set
    End Property

    Public Property PCM_CH_SEL As UInt16
        Get
            If IoInterface.IsOpen Then read_PCM_CTRL()
            Return pvt_PCM_CH_SEL
        End Get
        Set(value As UInt16)
            ' PCM_CH_SEL is written as soon as it is assigned. Assign it, along with PCM_CLK_DIV,
            ' before PCM_START, because each assignment reaches the device as its own write in
            ' program order.
            pvt_PCM_CH_SEL = value
            If IoInterface.IsOpen Then write_PCM_CTRL()
            NotifyPropertyChanged("PCM_CH_SEL")
        End Set
    End Property

    ''' <summary>
    ''' PCM starts to read the selected channel
    ''' </summary>
    Public Property PCM_START As UInt16
        Get
            If IoInterface.IsOpen Then read_PCM_CTRL()
            Return pvt_PCM_START
        End Get
        Set(value As UInt16)
            ' Setting PCM_START calls write_PCM_CTRL immediately on an open link. Any later change
            ' of channel or divider arrives as a separate, later write.
            pvt_PCM_START = value
            If IoInterface.IsOpen Then write_PCM_CTRL()
            NotifyPropertyChanged("PCM_START")
        End Set
    End Property
#End Region

#Region "REG9, REGa, REGb, REGe PCM_DATA"
    ''' <summary>
    ''' PCM_DATA1: 12 bit PCM data channel 1
    ''' </summary>
    Public ReadOnly Property PCM_DATA_1 As UInt16
        Get
            ' Each PCM data channel is read through read_PCM_DATA with its channel number, 1 to 4.
            ' Per the summary the data is 12 bits, so the expected values run from 0 to 4095
            ' inside the UInt16.
            If IoInterface.IsOpen Then read_PCM_DATA(1)
            Return pvt_PCM_DATA_1
        End Get
    End Property

    ''' <summary>
    ''' PCM_DATA2: 12 bit PCM data channel 2
    ''' </summary>
    Public ReadOnly Property PCM_DATA_2 As UInt16
        Get
            ' Reading channels 1 to 4 in turn makes four separate reads, so the four samples are
            ' not taken at the same instant.
            If IoInterface.IsOpen Then read_PCM_DATA(2)
            Return pvt_PCM_DATA_2
        End Get
    End Property

    ''' <summary>
    ''' PCM_DATA3: 12 bit PCM data channel 3
    ''' </summary>
    Public ReadOnly Property PCM_DATA_3 As UInt16
        Get
            If IoInterface.IsOpen Then read_PCM_DATA(3)
            Return pvt_PCM_DATA_3
        End Get
    End Property

    ''' <summary>
    ''' PCM_DATA4: 12 bit PCM data channel 4
    ''' </summary>
    Public ReadOnly Property PCM_DATA_4 As UInt16
        Get
            If IoInterface.IsOpen Then read_PCM_DATA(4)
            Return pvt_PCM_DATA_4
        End Get
    End Property
#End Region

#Region "REG10 TRX_ENABLE"
    ''' <summary>
    ''' enable ltebuff5, tx_bias_pt, tx_bias_res
    ''' </summary>
    Public Property TX_BIAS_EN As UInt16
        Get
            ' Twelve enable fields share read_TRX_ENABLE and write_TRX_ENABLE. Each getter
            ' re-reads the register, so refreshing all twelve in a view issues twelve reads.
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TX_BIAS_EN
        End Get
        Set(value As UInt16)
            ' Turning on a transmit chain field by field issues one write_TRX_ENABLE per
            ' assignment, in the order the properties are set. The chain is switched on in
            ' separate steps, not in one write.
            pvt_TX_BIAS_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TX_BIAS_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable ltebuff10, biasbuff2
    ''' </summary>
    Public Property TX_PA_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TX_PA_EN
        End Get
        Set(value As UInt16)
            pvt_TX_PA_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TX_PA_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable ltebuff6, biastuff3, bg
    ''' </summary>
    Public Property TX_DRV_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TX_DRV_EN
        End Get
        Set(value As UInt16)
            pvt_TX_DRV_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TX_DRV_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable txmxr, lodrv_ioffset, biastuff2
    ''' </summary>
    Public Property TX_MXR_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TX_MXR_EN
        End Get
        Set(value As UInt16)
            pvt_TX_MXR_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TX_MXR_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable lodrv_tx
    ''' </summary>
    Public Property TX_LODRV_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TX_LODRV_EN
        End Get
        Set(value As UInt16)
            pvt_TX_LODRV_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TX_LODRV_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable biastuff, bg, amp3, amp4
    ''' </summary>
    Public Property TXVGA_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_TXVGA_EN
        End Get
        Set(value As UInt16)
            pvt_TXVGA_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("TXVGA_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable biastuff1, bg_rx
    ''' </summary>
    Public Property RX_BIAS_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RX_BIAS_EN
        End Get
        Set(value As UInt16)
            ' The receive enables follow the same pattern as the transmit ones; each assignment is
            ' its own write_TRX_ENABLE call.
            pvt_RX_BIAS_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RX_BIAS_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable ltebuff3, ltbuff4
    ''' </summary>
    Public Property RX_LNA1_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RX_LNA1_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LNA1_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RX_LNA1_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable ltebuff1, biasbuff1
    ''' </summary>
    Public Property RX_LNA2_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RX_LNA2_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LNA2_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RX_LNA2_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable rxmxr_vcm, biastuff_rx, lodrv_ioffset_rx, lodrv_rx
    ''' </summary>
    Public Property RX_MXR_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RX_MXR_EN
        End Get
        Set(value As UInt16)
            pvt_RX_MXR_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RX_MXR_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable lodrv_rx, lodrv_ioffset_rx
    ''' </summary>
    Public Property RX_LODRV_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RX_LODRV_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LODRV_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RX_LODRV_EN")
        End Set
    End Property

    ''' <summary>
    ''' enable biastuff_fe, bg
    ''' </summary>
    Public Property RXVGA_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_ENABLE()
            Return pvt_RXVGA_EN
        End Get
        Set(value As UInt16)
            pvt_RXVGA_EN = value
            If IoInterface.IsOpen Then write_TRX_ENABLE()
            NotifyPropertyChanged("RXVGA_EN")
        End Set
    End Property
#End Region

#Region "REG11 TRX_WARMUP"
    ''' <summary>
    ''' warm-up tx_bias_pt, tx_bias_res
    ''' </summary>
    Public Property TX_BIAS_WU_EN As UInt16
        Get
            ' The warm-up register has one property per TRX_ENABLE property, twelve in all,
            ' sharing read_TRX_WARMUP and write_TRX_WARMUP. Warm-up and enable bits sit in
            ' different registers, so setting both for one block takes two writes to two
            ' registers.
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TX_BIAS_WU_EN
        End Get
        Set(value As UInt16)
            ' On a closed link the field is updated but nothing is sent; this setter never sends
            ' the value later on its own.
            pvt_TX_BIAS_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TX_BIAS_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up ltebuff5, biasbuff2
    ''' </summary>
    Public Property TX_PA_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TX_PA_WU_EN
        End Get
        Set(value As UInt16)
            pvt_TX_PA_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TX_PA_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up ltebuff6, biastuff3
    ''' </summary>
    Public Property TX_DRV_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TX_DRV_WU_EN
        End Get
        Set(value As UInt16)
            pvt_TX_DRV_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TX_DRV_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up biastuff2
    ''' </summary>
    Public Property TX_MXR_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TX_MXR_WU_EN
        End Get
        Set(value As UInt16)
            pvt_TX_MXR_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TX_MXR_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up lodrv_tx
    ''' </summary>
    Public Property TX_LODRV_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TX_LODRV_WU_EN
        End Get
        Set(value As UInt16)
            pvt_TX_LODRV_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TX_LODRV_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up biastuff2, amp3, amp4
    ''' </summary>
    Public Property TXVGA_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_TXVGA_WU_EN
        End Get
        Set(value As UInt16)
            pvt_TXVGA_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("TXVGA_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up biastuff1
    ''' </summary>
    Public Property RX_BIAS_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RX_BIAS_WU_EN
        End Get
        Set(value As UInt16)
            ' The receive warm-up setters behave like the transmit ones: one write_TRX_WARMUP call
            ' per assignment on an open link.
            pvt_RX_BIAS_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RX_BIAS_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up ltebuff3, ltebuff4
    ''' </summary>
    Public Property RX_LNA1_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RX_LNA1_WU_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LNA1_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RX_LNA1_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up ltebuff1, biasbuff1
    ''' </summary>
    Public Property RX_LNA2_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RX_LNA2_WU_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LNA2_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RX_LNA2_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up biastuff_rx, lodrv_ioffset_rx, lodrv_rx
    ''' </summary>
    Public Property RX_MXR_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RX_MXR_WU_EN
        End Get
        Set(value As UInt16)
            pvt_RX_MXR_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RX_MXR_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up lodrv_rx, lodrv_ioffset_rx
    ''' </summary>
    Public Property RX_LODRV_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RX_LODRV_WU_EN
        End Get
        Set(value As UInt16)
            pvt_RX_LODRV_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RX_LODRV_WU_EN")
        End Set
    End Property

    ''' <summary>
    ''' warm-up biastuff_fe
    ''' </summary>
    Public Property RXVGA_WU_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_WARMUP()
            Return pvt_RXVGA_WU_EN
        End Get
        Set(value As UInt16)
            pvt_RXVGA_WU_EN = value
            If IoInterface.IsOpen Then write_TRX_WARMUP()
            NotifyPropertyChanged("RXVGA_WU_EN")
        End Set
    End Property
#End Region

#Region "REG12 TRX_SPARE"
    ''' <summary>
    ''' 5 bit tx_lodrv_ctune[4:0], at reset, XO output on for lodriver with ctune of 0x1f to setup frequency
    ''' </summary>
    Public Property TX_LODRV_CTUNE As UInt16
        Get
            ' The 5-bit field spans 0 to 31, and the 0x1f named in the summary is 31, the top of
            ' that range. The setter does not clamp, so a value such as 40 is stored as given.
            If IoInterface.IsOpen Then read_TRX_SPARE()
            Return pvt_TX_LODRV_CTUNE
        End Get
        Set(value As UInt16)
            pvt_TX_LODRV_CTUNE = value
            If IoInterface.IsOpen Then write_TRX_SPARE()
            NotifyPropertyChanged("TX_LODRV_CTUNE")
        End Set
    End Property

    ''' <summary>
    ''' 3 bit tx_lodrv_tailibias
    ''' </summary>
    Public Property TX_LODRV_TAIL_IBIAS As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_SPARE()
            Return pvt_TX_LODRV_TAIL_IBIAS
        End Get
        Set(value As UInt16)
            pvt_TX_LODRV_TAIL_IBIAS = value
            If IoInterface.IsOpen Then write_TRX_SPARE()
            NotifyPropertyChanged("TX_LODRV_TAIL_IBIAS")
        End Set
    End Property

    ''' <summary>
    ''' 3 bit tx_lodrv_tailqbias
    ''' </summary>
    Public Property TX_LODRV_TAIL_QBIAS As UInt16
        Get
            If IoInterface.IsOpen Then read_TRX_SPARE()
            Return pvt_TX_LODRV_TAIL_QBIAS
        End Get
        Set(value As UInt16)
            pvt_TX_LODRV_TAIL_QBIAS = value
            If IoInterface.IsOpen Then write_TRX_SPARE()
            NotifyPropertyChanged("TX_LODRV_TAIL_QBIAS")
        End Set
    End Property
#End Region

#Region "REG1000 CONTROL_REG0"
    Public Property RSV_OTP_CTRL As UInt16
        Get
            ' OTP_CTRL holds seven properties sharing read_OTP_CTRL and write_OTP_CTRL; every one
            ' of them reads or writes the same register.
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_RSV_OTP_CTRL
        End Get
        Set(value As UInt16)
            pvt_RSV_OTP_CTRL = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("RSV_OTP_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' Row address for programming OTP
    ''' </summary>
    Public Property OTP_ADDRESS As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_ADDRESS
        End Get
        Set(value As UInt16)
            ' The row address is written as soon as it is assigned. Set it, and OTP_PROG_DATA in
            ' the separate OTP_PROG register, before OTP_PROG, since each assignment is its own
            ' write in program order.
            pvt_OTP_ADDRESS = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_ADDRESS")
        End Set
    End Property

    ''' <summary>
    ''' Programming enable
    ''' </summary>
    Public Property OTP_PROG As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_PROG
        End Get
        Set(value As UInt16)
            ' On an open link, assigning OTP_PROG calls write_OTP_CTRL at once, with no
            ' confirmation step here. One-time programmable bits cannot be returned to their
            ' unprogrammed state, so the address and data must already be correct.
            pvt_OTP_PROG = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_PROG")
        End Set
    End Property

    ''' <summary>
    ''' Power-on-Reset(POR) setting
    ''' </summary>
    Public Property OTP_POR As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_POR
        End Get
        Set(value As UInt16)
            pvt_OTP_POR = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_POR")
        End Set
    End Property

    ''' <summary>
    ''' Current setting to achieve 0.5A (50mohm bias) between XOID2 and XOIDH
    ''' </summary>
    Public Property OTP_CUR As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_CUR
        End Get
        Set(value As UInt16)
            pvt_OTP_CUR = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_CUR")
        End Set
    End Property

    ''' <summary>
    ''' Verify OTP write, set read register when set to read, default 0
    ''' </summary>
    Public Property OTP_READ As UInt16
        Get
            ' Per the summary this is used to verify a programmed row; its value comes back
            ' through the same read_OTP_CTRL call as the other OTP control fields.
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_READ
        End Get
        Set(value As UInt16)
            pvt_OTP_READ = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_READ")
        End Set
    End Property

    Public Property OTP_EN As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_CTRL()
            Return pvt_OTP_EN
        End Get
        Set(value As UInt16)
            pvt_OTP_EN = value
            If IoInterface.IsOpen Then write_OTP_CTRL()
            NotifyPropertyChanged("OTP_EN")
        End Set
    End Property
#End Region

#Region "REG1001 CONTROL_REG1"
    Public Property RSV_PROG As UInt16
        Get
            If IoInterface.IsOpen Then read_OTP_PROG()
            Return pvt_RSV_PROG
        End Get
        Set(value As UInt16)
            ' REG1001 has its own read_OTP_PROG and write_OTP_PROG, separate from the OTP_CTRL
            ' routines.
            pvt_RSV_PROG = value
            If IoInterface.IsOpen Then write_OTP_PROG()
            NotifyPropertyChanged("RSV_PROG")
        End Set
    End Property

    ''' <summary>
    ''' Row data for programming OTP
    ''' </summary>
    Public Property OTP_PROG_DATA As UInt16
        Get
            ' The row data lives in a different register from the row address and the programming
            ' enable, so a full programming step touches both registers.
            If IoInterface.IsOpen Then read_OTP_PROG()
            Return pvt_OTP_PROG_DATA
        End Get
        Set(value As UInt16)
            pvt_OTP_PROG_DATA = value
            If IoInterface.IsOpen Then write_OTP_PROG()
            NotifyPropertyChanged("OTP_PROG_DATA")
        End Set
    End Property
#End Region

#Region "REG1008 TX_VGA_SET"
    ''' <summary>
    ''' 5 bit TX VGA gain control, default 11, [dB]=1.5*[reg]
    ''' </summary>
    Public Property TXVGA2_CTRL As UInt16
        Get
            ' Gain in dB is 1.5 times the register value. The default of 11 gives 16.5 dB, and the
            ' 5-bit maximum of 31 gives 46.5 dB, in 1.5 dB steps.
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA2_CTRL
        End Get
        Set(value As UInt16)
            pvt_TXVGA2_CTRL = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA2_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' 5 bit TX VGA gain control, default 20, [dB]=-1*[reg]+35
    ''' </summary>
    Public Property TXVGA1_CTRL As UInt16
        Get
            ' Here the gain falls as the value rises, dB = 35 minus the value. The default of 20
            ' gives 15 dB, 0 gives 35 dB and 31 gives 4 dB.
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA1_CTRL
        End Get
        Set(value As UInt16)
            pvt_TXVGA1_CTRL = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA1_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit tx_vga2_aux, add 10n or 5n cfly to amp3 and amp4 output, only for PMU testing, default 0
    ''' </summary>
    Public Property TXVGA2_AUX As UInt16
        Get
            ' TX_VGA_SET carries six properties sharing read_TX_VGA_SET and write_TX_VGA_SET. The
            ' 2-bit auxiliary fields span 0 to 3.
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA2_AUX
        End Get
        Set(value As UInt16)
            pvt_TXVGA2_AUX = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA2_AUX")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit tx_vga1_aux, set RDAMP resistance of amp1, only for PMU testing
    ''' </summary>
    Public Property TXVGA1_AUX As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA1_AUX
        End Get
        Set(value As UInt16)
            pvt_TXVGA1_AUX = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA1_AUX")
        End Set
    End Property

    ''' <summary>
    ''' TXVGA_SW_3P5 and TXVGA_SW_0P25 have no summary. They follow the same read-before-return and
    ''' write-on-set pattern as the rest of TX_VGA_SET.
    ''' </summary>
    Public Property TXVGA_SW_3P5 As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA_SW_3P5
        End Get
        Set(value As UInt16)
            pvt_TXVGA_SW_3P5 = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA_SW_3P5")
        End Set
    End Property

    Public Property TXVGA_SW_0P25 As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_VGA_SET()
            Return pvt_TXVGA_SW_0P25
        End Get
        Set(value As UInt16)
            pvt_TXVGA_SW_0P25 = value
            If IoInterface.IsOpen Then write_TX_VGA_SET()
            NotifyPropertyChanged("TXVGA_SW_0P25")
        End Set
    End Property
#End Region

#Region "REG100a TX_FE_SET"
    ''' <summary>
    ''' Follow the device doc.
    ''' </summary>
    Public Property RSV_TX_FE_SET As UInt16
        Get
            ' The four TX_FE_SET fields share read_TX_FE_SET and write_TX_FE_SET.
            If IoInterface.IsOpen Then read_TX_FE_SET()
            Return pvt_RSV_TX_FE_SET
        End Get
        Set(value As UInt16)
            pvt_RSV_TX_FE_SET = value
            If IoInterface.IsOpen Then write_TX_FE_SET()
            NotifyPropertyChanged("RSV_TX_FE_SET")
        End Set
    End Property

    ''' <summary>
    ''' 9 bit tx_rfvga_ctrl, default 111111111
    ''' </summary>
    Public Property TX_RFVGA_CTRL As UInt16
        Get
            ' The default 111111111 in binary has all nine bits set: 511 decimal, or &H1FF, the
            ' top of the 9-bit range 0 to 511.
            If IoInterface.IsOpen Then read_TX_FE_SET()
            Return pvt_TX_RFVGA_CTRL
        End Get
        Set(value As UInt16)
            pvt_TX_RFVGA_CTRL = value
            If IoInterface.IsOpen Then write_TX_FE_SET()
            NotifyPropertyChanged("TX_RFVGA_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' 3 bit txvga2_bias[2:0], set tx vga2 output DC bias current
    ''' </summary>
    Public Property TXVGA2_BIAS As UInt16
        Get
            ' The 3-bit field spans 0 to 7; TXVGA1_BIAS below is 2 bits, spanning 0 to 3.
            If IoInterface.IsOpen Then read_TX_FE_SET()
            Return pvt_TXVGA2_BIAS
        End Get
        Set(value As UInt16)
            pvt_TXVGA2_BIAS = value
            If IoInterface.IsOpen Then write_TX_FE_SET()
            NotifyPropertyChanged("TXVGA2_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit txvga_bias[1:0], set tx vga2, vga1, devM, devH output DC bias current
    ''' </summary>
    Public Property TXVGA1_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_FE_SET()
            Return pvt_TXVGA1_BIAS
        End Get
        Set(value As UInt16)
            pvt_TXVGA1_BIAS = value
            If IoInterface.IsOpen Then write_TX_FE_SET()
            NotifyPropertyChanged("TXVGA1_BIAS")
        End Set
    End Property
#End Region

#Region "REG100b TX_BIAS1"
    ''' <summary>
    ''' 2 bit tx_pa_bias_r[1:0], set resistance value for setting class A/B/C bias
    ''' </summary>
    Public Property TX_PA_BIAS_R As UInt16
        Get
            ' TX_BIAS1 holds five properties sharing read_TX_BIAS1 and write_TX_BIAS1. This 2-bit
            ' field spans 0 to 3.
            If IoInterface.IsOpen Then read_TX_BIAS1()
            Return pvt_TX_PA_BIAS_R
        End Get
        Set(value As UInt16)
            pvt_TX_PA_BIAS_R = value
            If IoInterface.IsOpen Then write_TX_BIAS1()
            NotifyPropertyChanged("TX_PA_BIAS_R")
        End Set
    End Property

    ''' <summary>
    ''' 3 bit tx_rfvga_bias[2:0], control bias current of recursive external opamp driving Wilkson power divider
    ''' </summary>
    Public Property TX_RFVGA_BIAS As UInt16
        Get
            ' The 3-bit field spans 0 to 7; values above that are stored here unchanged.
            If IoInterface.IsOpen Then read_TX_BIAS1()
            Return pvt_TX_RFVGA_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_RFVGA_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS1()
            NotifyPropertyChanged("TX_RFVGA_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' 1 bit tx_sw_bias trim, A1 works with ca, A2 works with ca
    ''' </summary>
    Public Property TX_SW_BIAS As UInt16
        Get
            ' As a 1-bit trim this expects 0 or 1; the setter stores any other UInt16 as given.
            If IoInterface.IsOpen Then read_TX_BIAS1()
            Return pvt_TX_SW_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_SW_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS1()
            NotifyPropertyChanged("TX_SW_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit tx_rfvga_rdamp[1:0], control polarity of recursive opamp
    ''' </summary>
    Public Property TX_RFVGA_RDAMP As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_BIAS1()
            Return pvt_TX_RFVGA_RDAMP
        End Get
        Set(value As UInt16)
            pvt_TX_RFVGA_RDAMP = value
            If IoInterface.IsOpen Then write_TX_BIAS1()
            NotifyPropertyChanged("TX_RFVGA_RDAMP")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit tx_ch_bias[1:0], set bias current reference for transceiver, TX/RX frontend
    ''' </summary>
    Public Property TX_CH_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_BIAS1()
            Return pvt_TX_CH_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_CH_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS1()
            NotifyPropertyChanged("TX_CH_BIAS")
        End Set
    End Property
#End Region

#Region "REG100c TX_BIAS2"
    ''' <summary>
    ''' 3 bits tx_pa_bg_pt[2:0], trim PA return voltage, should be same as device id
    ''' </summary>
    Public Property TX_PA_BG_PT As UInt16
        Get
            ' TX_BIAS2 holds four properties sharing read_TX_BIAS2 and write_TX_BIAS2. This 3-bit
            ' field spans 0 to 7.
            If IoInterface.IsOpen Then read_TX_BIAS2()
            Return pvt_TX_PA_BG_PT
        End Get
        Set(value As UInt16)
            pvt_TX_PA_BG_PT = value
            If IoInterface.IsOpen Then write_TX_BIAS2()
            NotifyPropertyChanged("TX_PA_BG_PT")
        End Set
    End Property

    ''' <summary>
    ''' 4 bit tx_pa_casc_bias[3:0], control bias current of cascode FET
    ''' </summary>
    Public Property TX_PA_CASC_BIAS As UInt16
        Get
            ' The 4-bit field spans 0 to 15.
            If IoInterface.IsOpen Then read_TX_BIAS2()
            Return pvt_TX_PA_CASC_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_PA_CASC_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS2()
            NotifyPropertyChanged("TX_PA_CASC_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' 3 bit tx_drv_bias[2:0], control bias current for drive stage
    ''' </summary>
    Public Property TX_DRV_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then read_TX_BIAS2()
            Return pvt_TX_DRV_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_DRV_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS2()
            NotifyPropertyChanged("TX_DRV_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' 4 bit tx_pa_bias[3:0], control bias current of PA
    ''' </summary>
    Public Property TX_PA_BIAS As UInt16
        Get
            ' This is also 4 bits, 0 to 15. Changing both PA bias and cascode bias takes two
            ' separate write_TX_BIAS2 calls.
            If IoInterface.IsOpen Then read_TX_BIAS2()
            Return pvt_TX_PA_BIAS
        End Get
        Set(value As UInt16)
            pvt_TX_PA_BIAS = value
            If IoInterface.IsOpen Then write_TX_BIAS2()
            NotifyPropertyChanged("TX_PA_BIAS")
        End Set
    End Property
#End Region

#Region "REG100f TX_PPF"
    ''' <summary>
    ''' spare signal for obs1
    ''' </summary>
    Public Property TXVGA_SPARE As UInt16
        Get
            ' TX_PPF holds two properties sharing read_TX_PPF and write_TX_PPF.
            If IoInterface.IsOpen Then read_TX_PPF()
            Return pvt_TXVGA_SPARE
        End Get
        Set(value As UInt16)
            pvt_TXVGA_SPARE = value
            If IoInterface.IsOpen Then write_TX_PPF()
            NotifyPropertyChanged("TXVGA_SPARE")
        End Set
    End Property

    ''' <summary>
    ''' 2 bit tx_ppf_i, tx polyphase filter current for I channel
    ''' </summary>
    Public Property TX_PPF_I As UInt16
        Get
            ' The 2-bit field spans 0 to 3. Like every setter here, it writes on an open link and
            ' notifies even on a closed one.
            If IoInterface.IsOpen Then read_TX_PPF()
            Return pvt_TX_PPF_I
        End Get
        Set(value As UInt16)
            pvt_TX_PPF_I = value
            If IoInterface.IsOpen Then write_TX_PPF()
            NotifyPropertyChanged("TX_PPF_I")
        End Set
    End Property
#End Region

End Class
