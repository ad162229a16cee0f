Option Strict On
Imports System.ComponentModel

Partial Public Class f57xx
    Implements INotifyPropertyChanged
    'Register 20Ch TXFE_DCOCAPIQ_CFG
    ''' <summary>
    ''' TX PPF Quadrature Tuning
    ''' </summary>
    ''' <value>TX PPF Quadrature Tuning</value>
    ''' <returns>TX PPF Quadrature Tuning</returns>
    ''' <remarks></remarks>
    Public Property TX_PPF_Q As UInt16
        Get
            ' While the interface is open, every get goes to the chip first, including each get a
            ' bound control makes on refresh. While it is closed, the getter returns the last
            ' value set or read, with no access to the chip.
            If IoInterface.IsOpen Then
                read_TX_PPF()
            End If
            ' The value returned relies on read_TX_PPF having refreshed pvt_TX_PPF_Q. If that read
            ' throws, the exception reaches the caller and nothing is returned.
            Return CUShort(pvt_TX_PPF_Q)
        End Get

        Set(ByVal value As UInt16)
            ' The value is stored before write_TX_PPF runs because that routine takes no argument.
            ' The only place this setter leaves the new value is pvt_TX_PPF_Q, so swapping the two
            ' lines would send the previous value to the chip.
            pvt_TX_PPF_Q = value
            ' While the interface is closed, the new value is only cached, and this setter never
            ' writes it later. After opening, the first getter call goes through read_TX_PPF and
            ' can replace the cached value with what the chip holds.
            If IoInterface.IsOpen Then
                write_TX_PPF()
            End If
            ' This notification is raised even when the value did not change and even when nothing
            ' was written. It is skipped if write_TX_PPF throws, which leaves the cache holding a
            ' value the chip never received.
            NotifyPropertyChanged("TX_PPF_Q")
        End Set
    End Property

    'Register 251h TXMXRCFG
    ''' <summary>
    ''' Spare
    ''' </summary>
    ''' <value>Spare</value>
    ''' <returns>Spare</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_SPARE As UInt16
        Get
            ' TX_MXR_SPARE, TX_MXR_TAIL_IBIAS and TX_MXR_TAIL_QBIAS all go through read_TX_MXR_CAL
            ' and write_TX_MXR_CAL. A set through any one of them calls the same write.
            If IoInterface.IsOpen Then
                read_TX_MXR_CAL()
            End If
            Return CUShort(pvt_TX_MXR_SPARE)
        End Get

        Set(ByVal value As UInt16)
            ' write_TX_MXR_CAL is shared by three properties and takes no argument, so the values
            ' it sends for the other two fields come from state this setter does not touch. Read
            ' one of them first if the chip may have changed since the last read.
            pvt_TX_MXR_SPARE = value
            If IoInterface.IsOpen Then
                write_TX_MXR_CAL()
            End If
            ' The string must match the property name exactly. Otherwise bound controls listening
            ' for TX_MXR_SPARE are never told to refresh.
            NotifyPropertyChanged("TX_MXR_SPARE")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Master/Slave Tail I Bias
    ''' </summary>
    ''' <value>TX Mixer Master/Slave Tail I Bias</value>
    ''' <returns>TX Mixer Master/Slave Tail I Bias</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_TAIL_IBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_MXR_CAL()
            End If
            Return CUShort(pvt_TX_MXR_TAIL_IBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_MXR_TAIL_IBIAS = value
            If IoInterface.IsOpen Then
                write_TX_MXR_CAL()
            End If
            NotifyPropertyChanged("TX_MXR_TAIL_IBIAS")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Master/Slave Tail Q Bias
    ''' </summary>
    ''' <value>TX Mixer Master/Slave Tail Q Bias</value>
    ''' <returns>TX Mixer Master/Slave Tail Q Bias</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_TAIL_QBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_MXR_CAL()
            End If
            Return CUShort(pvt_TX_MXR_TAIL_QBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_MXR_TAIL_QBIAS = value
            If IoInterface.IsOpen Then
                write_TX_MXR_CAL()
            End If
            NotifyPropertyChanged("TX_MXR_TAIL_QBIAS")
        End Set
    End Property


    'Register 262h TX_BIAS_RESCTRL
    ''' <summary>
    ''' TXVGA Bias Control
    ''' </summary>
    ''' <value>TXVGA Bias Control</value>
    ''' <returns>TXVGA Bias Control</returns>
    ''' <remarks></remarks>
    Public Property TXVGA_BIAS As UInt16
        Get
            ' TXVGA_BIAS and TX_MXR_DIFF_IBIAS share read_TX_LO_ICAL and write_TX_LO_ICAL, so a
            ' set on either calls the same write.
            If IoInterface.IsOpen Then
                read_TX_LO_ICAL()
            End If
            Return CUShort(pvt_TXVGA_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' With Option Strict On, a caller holding an Integer must convert it explicitly.
            ' CUShort of a value outside 0 to 65535 throws OverflowException before this setter
            ' runs.
            pvt_TXVGA_BIAS = value
            If IoInterface.IsOpen Then
                write_TX_LO_ICAL()
            End If
            ' A bound control that refreshes on this notification gets the value again through the
            ' getter. One set while open therefore costs a write followed by a read of the same
            ' routine.
            NotifyPropertyChanged("TXVGA_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Diff Pair I Bias Adjustment
    ''' </summary>
    ''' <value>TX Mixer Diff Pair I Bias Adjustment</value>
    ''' <returns>TX Mixer Diff Pair I Bias Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_DIFF_IBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_LO_ICAL()
            End If
            Return CUShort(pvt_TX_MXR_DIFF_IBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_MXR_DIFF_IBIAS = value
            If IoInterface.IsOpen Then
                write_TX_LO_ICAL()
            End If
            NotifyPropertyChanged("TX_MXR_DIFF_IBIAS")
        End Set
    End Property


    'Register 264h TX_BIAS_RESCTRL
    ''' <summary>
    ''' TX Mixer Bias Adjustment
    ''' </summary>
    ''' <value>TX Mixer Bias Adjustment</value>
    ''' <returns>TX Mixer Bias Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_BIAS As UInt16
        Get
            ' TX_MXR_BIAS and TX_MXR_DIFF_QBIAS share read_TX_LO_QCAL and write_TX_LO_QCAL.
            If IoInterface.IsOpen Then
                read_TX_LO_QCAL()
            End If
            Return CUShort(pvt_TX_MXR_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' The shared write takes no argument. The value it sends for TX_MXR_DIFF_QBIAS is
            ' whatever this object holds, not something passed from here.
            pvt_TX_MXR_BIAS = value
            If IoInterface.IsOpen Then
                write_TX_LO_QCAL()
            End If
            NotifyPropertyChanged("TX_MXR_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Diff Pair Q Bias Adjustment
    ''' </summary>
    ''' <value>TXMixer Diff Pair Q Bias Adjustment</value>
    ''' <returns>TXMixer Diff Pair Q Bias Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_MXR_DIFF_QBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_LO_QCAL()
            End If
            Return CUShort(pvt_TX_MXR_DIFF_QBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_MXR_DIFF_QBIAS = value
            If IoInterface.IsOpen Then
                write_TX_LO_QCAL()
            End If
            NotifyPropertyChanged("TX_MXR_DIFF_QBIAS")
        End Set
    End Property


    'Register 269h TX_LOBUF_VCM
    ''' <summary>
    ''' TX Mixer Nominal LO Bias Adjustment
    ''' </summary>
    ''' <value>TX Mixer Nominal LO Bias Adjustment</value>
    ''' <returns>TX Mixer Nominal LO Bias Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_LODRV_BIAS As UInt16
        Get
            ' Four properties go through read_TX_LO_VCM: TX_LODRV_BIAS, TX_LO_VCM_CMN, TX_LO_VCM_I
            ' and TX_LO_VCM_Q. A UI showing all four issues four reads per refresh.
            If IoInterface.IsOpen Then
                read_TX_LO_VCM()
            End If
            Return CUShort(pvt_TX_LODRV_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' A set here calls write_TX_LO_VCM, the same write used by the three VCM properties.
            pvt_TX_LODRV_BIAS = value
            If IoInterface.IsOpen Then
                write_TX_LO_VCM()
            End If
            NotifyPropertyChanged("TX_LODRV_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' TX LO Buffer VCM
    ''' </summary>
    ''' <value>TX LO Buffer VCM</value>
    ''' <returns>TX LO Buffer VCM</returns>
    ''' <remarks></remarks>
    Public Property TX_LO_VCM_CMN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_LO_VCM()
            End If
            Return CUShort(pvt_TX_LO_VCM_CMN)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_LO_VCM_CMN = value
            If IoInterface.IsOpen Then
                write_TX_LO_VCM()
            End If
            NotifyPropertyChanged("TX_LO_VCM_CMN")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Master/Slave Ch 1 VCM Adjustment
    ''' </summary>
    ''' <value>TX Mixer Master/Slave Ch 1 VCM Adjustment</value>
    ''' <returns>TX Mixer Master/Slave Ch 1 VCM Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_LO_VCM_I As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_LO_VCM()
            End If
            Return CUShort(pvt_TX_LO_VCM_I)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_LO_VCM_I = value
            If IoInterface.IsOpen Then
                write_TX_LO_VCM()
            End If
            NotifyPropertyChanged("TX_LO_VCM_I")
        End Set
    End Property

    ''' <summary>
    ''' TX Mixer Master/Slave Ch 0 VCM Adjustment
    ''' </summary>
    ''' <value>TX Mixer Master/Slave Ch 0 VCM Adjustment</value>
    ''' <returns>TX Mixer Master/Slave Ch 0 VCM Adjustment</returns>
    ''' <remarks></remarks>
    Public Property TX_LO_VCM_Q As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_LO_VCM()
            End If
            Return CUShort(pvt_TX_LO_VCM_Q)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_LO_VCM_Q = value
            If IoInterface.IsOpen Then
                write_TX_LO_VCM()
            End If
            NotifyPropertyChanged("TX_LO_VCM_Q")
        End Set
    End Property


    'Register 276h TX_SPARE
    ''' <summary>
    ''' BG PTAT TXDRV LDO
    ''' </summary>
    ''' <value>BG PTAT TXDRV LDO</value>
    ''' <returns>BG PTAT TXDRV LDO</returns>
    ''' <remarks></remarks>
    Public Property TX_DRV_BG_PT As UInt16
        Get
            ' Six properties share read_TX_SPARE and write_TX_SPARE, from TX_DRV_BG_PT through
            ' TX_DRV_CASC_BIAS.
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_DRV_BG_PT)
        End Get

        Set(ByVal value As UInt16)
            ' Setting any of the six calls the same write_TX_SPARE. Refresh the others with a get
            ' first if the chip may hold values this object has not read.
            pvt_TX_DRV_BG_PT = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_DRV_BG_PT")
        End Set
    End Property

    ''' <summary>
    ''' Adjust TXDRV Output Capacitance For Cascode
    ''' </summary>
    ''' <value>Adjust TXDRV Output Capacitance For Cascode</value>
    ''' <returns>Adjust TXDRV Output Capacitance For Cascode</returns>
    ''' <remarks></remarks>
    Public Property TX_PA_CASC_CAP As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_PA_CASC_CAP)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_PA_CASC_CAP = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_PA_CASC_CAP")
        End Set
    End Property

    ''' <summary>
    ''' Adjust TXDRV Output Matching
    ''' </summary>
    ''' <value>Adjust TXDRV Output Matching</value>
    ''' <returns>Adjust TXDRV Output Matching</returns>
    ''' <remarks></remarks>
    Public Property TX_PA_OUT_MATCH As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_PA_OUT_MATCH)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_PA_OUT_MATCH = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_PA_OUT_MATCH")
        End Set
    End Property

    ''' <summary>
    ''' Adjust TXDRV Interstage Matching
    ''' </summary>
    ''' <value>Adjust TXDRV Interstage Matching</value>
    ''' <returns>Adjust TXDRV Interstage Matching</returns>
    ''' <remarks></remarks>
    Public Property TX_DRV_INTER_MATCH As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_DRV_INTER_MATCH)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_DRV_INTER_MATCH = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_DRV_INTER_MATCH")
        End Set
    End Property

    ''' <summary>
    ''' Adjust TXDRV Input Matching
    ''' </summary>
    ''' <value>Adjust TXDRV Input Matching</value>
    ''' <returns>Adjust TXDRV Input Matching</returns>
    ''' <remarks></remarks>
    Public Property TX_DRV_IN_MATCH As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_DRV_IN_MATCH)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_DRV_IN_MATCH = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_DRV_IN_MATCH")
        End Set
    End Property

    ''' <summary>
    ''' TXDRV Cascode Bias
    ''' </summary>
    ''' <value>TXDRV Cascode Bias</value>
    ''' <returns>TXDRV Cascode Bias</returns>
    ''' <remarks></remarks>
    Public Property TX_DRV_CASC_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TX_SPARE()
            End If
            Return CUShort(pvt_TX_DRV_CASC_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_TX_DRV_CASC_BIAS = value
            If IoInterface.IsOpen Then
                write_TX_SPARE()
            End If
            NotifyPropertyChanged("TX_DRV_CASC_BIAS")
        End Set
    End Property


    'Register 284h TX_LO_CONTROL
    Public Property RSV_TX_LO_CTRL As UInt16
        Get
            ' RSV_TX_LO_CTRL has no documented meaning but still goes through read_TXLO_CTRL and
            ' write_TXLO_CTRL, the same pair as the five named TXLO control fields.
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_RSV_TX_LO_CTRL)
        End Get

        Set(ByVal value As UInt16)
            ' A set on this reserved field runs the same write_TXLO_CTRL as TXLO_CT_BUF,
            ' TXLO_CT_2X, TXLO_CT_4X, TXLO_BG_PT and TXLO_SEL.
            pvt_RSV_TX_LO_CTRL = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("RSV_TX_LO_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (TXLO Buffer)
    ''' </summary>
    ''' <value>Control Current (TXLO Buffer)</value>
    ''' <returns>Control Current (TXLO Buffer)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_CT_BUF As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_TXLO_CT_BUF)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_CT_BUF = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("TXLO_CT_BUF")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (2X TXLO Driver)
    ''' </summary>
    ''' <value>Control Current (2X TXLO Driver)</value>
    ''' <returns>Control Current (2X TXLO Driver)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_CT_2X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_TXLO_CT_2X)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_CT_2X = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("TXLO_CT_2X")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (4X TXLO Driver)
    ''' </summary>
    ''' <value>Control Current (4X TXLO Driver)</value>
    ''' <returns>Control Current (4X TXLO Driver)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_CT_4X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_TXLO_CT_4X)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_CT_4X = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("TXLO_CT_4X")
        End Set
    End Property

    ''' <summary>
    ''' Disable TXLO Driver BG PTAT LDO
    ''' </summary>
    ''' <value>Disable TXLO Driver BG PTAT LDO</value>
    ''' <returns>Disable TXLO Driver BG PTAT LDO</returns>
    ''' <remarks></remarks>
    Public Property TXLO_BG_PT As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_TXLO_BG_PT)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_BG_PT = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("TXLO_BG_PT")
        End Set
    End Property

    ''' <summary>
    ''' Select 2X in Auto Mode
    ''' </summary>
    ''' <value>Select 2X in Auto Mode</value>
    ''' <returns>Select 2X in Auto Mode</returns>
    ''' <remarks></remarks>
    Public Property TXLO_SEL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_CTRL()
            End If
            Return CUShort(pvt_TXLO_SEL)
        End Get

        Set(ByVal value As UInt16)
            ' Any UInt16 is accepted. No value is rejected or narrowed before write_TXLO_CTRL.
            pvt_TXLO_SEL = value
            If IoInterface.IsOpen Then
                write_TXLO_CTRL()
            End If
            NotifyPropertyChanged("TXLO_SEL")
        End Set
    End Property


    'Register 285h TX_LO_BIASTRIM
    ''' <summary>
    ''' Bias Adjustment (TXLO Buffer)
    ''' </summary>
    ''' <value>Bias Adjustment (TXLO Buffer)</value>
    ''' <returns>Bias Adjustment (TXLO Buffer)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_BIAS_BUF As UInt16
        Get
            ' Four properties share read_TXLO_BIAS and write_TXLO_BIAS, including the separate 10G
            ' buffer value.
            If IoInterface.IsOpen Then
                read_TXLO_BIAS()
            End If
            Return CUShort(pvt_TXLO_BIAS_BUF)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_BIAS_BUF = value
            If IoInterface.IsOpen Then
                write_TXLO_BIAS()
            End If
            NotifyPropertyChanged("TXLO_BIAS_BUF")
        End Set
    End Property

    ''' <summary>
    ''' Bias Adjustment (TXLO Buffer)
    ''' </summary>
    ''' <value>Bias Adjustment (TXLO Buffer) !10 GHz</value>
    ''' <returns>Bias Adjustment (TXLO Buffer)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_BIAS_BUF_10G As UInt16   '< XO10G=1 mode >
        Get
            ' A get here refreshes through the same read_TXLO_BIAS as TXLO_BIAS_BUF, so the two
            ' cached values are updated by one routine.
            If IoInterface.IsOpen Then
                read_TXLO_BIAS()
            End If
            Return CUShort(pvt_TXLO_BIAS_BUF_10G)
        End Get

        Set(ByVal value As UInt16)
            ' TXLO_BIAS_BUF and TXLO_BIAS_BUF_10G keep separate cached values but share
            ' write_TXLO_BIAS. This setter does not choose which of the two reaches the chip; that
            ' is decided inside the write.
            pvt_TXLO_BIAS_BUF_10G = value
            If IoInterface.IsOpen Then
                write_TXLO_BIAS()
            End If
            NotifyPropertyChanged("TXLO_BIAS_BUF_10G")
        End Set
    End Property

    ''' <summary>
    ''' Bias Adjustment (2X TXLO Buffer)
    ''' </summary>
    ''' <value>Bias Adjustment (2X TXLO Buffer)</value>
    ''' <returns>Bias Adjustment (2X TXLO Buffer)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_BIAS_2X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_BIAS()
            End If
            Return CUShort(pvt_TXLO_BIAS_2X)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_BIAS_2X = value
            If IoInterface.IsOpen Then
                write_TXLO_BIAS()
            End If
            NotifyPropertyChanged("TXLO_BIAS_2X")
        End Set
    End Property

    ''' <summary>
    ''' Bias Adjustment (4X TXLO Buffer)
    ''' </summary>
    ''' <value>Bias Adjustment (4X TXLO Buffer)</value>
    ''' <returns>Bias Adjustment (4X TXLO Buffer)</returns>
    ''' <remarks></remarks>
    Public Property TXLO_BIAS_4X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_TXLO_BIAS()
            End If
            Return CUShort(pvt_TXLO_BIAS_4X)
        End Get

        Set(ByVal value As UInt16)
            pvt_TXLO_BIAS_4X = value
            If IoInterface.IsOpen Then
                write_TXLO_BIAS()
            End If
            NotifyPropertyChanged("TXLO_BIAS_4X")
        End Set
    End Property


    'Register 286h TX_LO_CONTROL
    Public Property RSV_TXLO_SPARE As UInt16
        Get
            ' RSV_TXLO_SPARE is the only property here that uses read_TXLO_SPARE and
            ' write_TXLO_SPARE.
            If IoInterface.IsOpen Then
                read_TXLO_SPARE()
            End If
            Return CUShort(pvt_RSV_TXLO_SPARE)
        End Get

        Set(ByVal value As UInt16)
            pvt_RSV_TXLO_SPARE = value
            If IoInterface.IsOpen Then
                write_TXLO_SPARE()
            End If
            NotifyPropertyChanged("RSV_TXLO_SPARE")
        End Set
    End Property


    'Register 364h RX_VGA2_CTRL
    ''' <summary>
    ''' VGA2 Gain Control With Base Gain 20dB
    ''' </summary>
    ''' <value>VGA2 Gain Control With Base Gain 20dB</value>
    ''' <returns>VGA2 Gain Control With Base Gain 20dB</returns>
    ''' <remarks></remarks>
    Public Property RXVGA2_CTRL As UInt16
        Get
            ' Six properties across two register groups use read_RX_VGA_SET. A UI refresh of all
            ' of them calls it six times.
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA2_CTRL)
        End Get

        Set(ByVal value As UInt16)
            ' A set here calls write_RX_VGA_SET, the same write used by the pad-bypass switches
            ' RXVGA_SW_3P5 and RXVGA_SW_0P25.
            pvt_RXVGA2_CTRL = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA2_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' VGA1 Gain Control With Base Gain 5dB(Others 0dB)
    ''' </summary>
    ''' <value>VGA1 Gain Control With Base Gain 5dB(Others 0dB)</value>
    ''' <returns>VGA1 Gain Control With Base Gain 5dB(Others 0dB)</returns>
    ''' <remarks></remarks>
    Public Property RXVGA1_CTRL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA1_CTRL)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXVGA1_CTRL = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA1_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' VAG2 Aux Control =+1dB
    ''' </summary>
    ''' <value>VAG2 Aux Control =+1dB</value>
    ''' <returns>VAG2 Aux Control =+1dB</returns>
    ''' <remarks></remarks>
    Public Property RXVGA2_AUX As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA2_AUX)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXVGA2_AUX = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA2_AUX")
        End Set
    End Property

    ''' <summary>
    ''' VAG1 Aux Control =+1dB
    ''' </summary>
    ''' <value>VAG1 Aux Control =+1dB</value>
    ''' <returns>VAG1 Aux Control =+1dB</returns>
    ''' <remarks></remarks>
    Public Property RXVGA1_AUX As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA1_AUX)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXVGA1_AUX = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA1_AUX")
        End Set
    End Property


    'Register 365h RX_VGA_GAIN
    ''' <summary>
    ''' Bypasses the 3.5dB Pad in Front of VGA1
    ''' </summary>
    ''' <value>Bypasses the 3.5dB Pad in Front of VGA1</value>
    ''' <returns>Bypasses the 3.5dB Pad in Front of VGA1</returns>
    ''' <remarks></remarks>
    Public Property RXVGA_SW_3P5 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA_SW_3P5)
        End Get

        Set(ByVal value As UInt16)
            ' RXVGA_SW_3P5 and RXVGA_SW_0P25 share read_RX_VGA_SET and write_RX_VGA_SET with the
            ' four RXVGA1 and RXVGA2 properties above. A set on any of the six calls the same
            ' write.
            pvt_RXVGA_SW_3P5 = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA_SW_3P5")
        End Set
    End Property

    ''' <summary>
    ''' With RXVGA_SW_3P5(0x1) Bypasses the 0.25dB(other gain 0dB) Pas in Front of VGA2
    ''' </summary>
    ''' <value>With RXVGA_SW_3P5(0x1) Bypasses the 0.25dB(other gain 0dB)Pas in Front of VGA2</value>
    ''' <returns>With RXVGA_SW_3P5(0x1) Bypasses the 0.25dB(other gain 0dB)Pas in Front of VGA2</returns>
    ''' <remarks></remarks>
    Public Property RXVGA_SW_0P25 As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_VGA_SET()
            End If
            Return CUShort(pvt_RXVGA_SW_0P25)
        End Get

        Set(ByVal value As UInt16)
            ' This setter does not look at RXVGA_SW_3P5. Any dependency between the two switches
            ' is left to write_RX_VGA_SET and the chip.
            pvt_RXVGA_SW_0P25 = value
            If IoInterface.IsOpen Then
                write_RX_VGA_SET()
            End If
            NotifyPropertyChanged("RXVGA_SW_0P25")
        End Set
    End Property


    'Register 367h RX_FE_CTRL
    ''' <summary>
    ''' LNA1 Gain Control 0Ah=14dB, 09h=9.8dB,
    ''' 08h=5.4dB, 02h=1.3dB, 00h=0dB, With OK theBase 0dB 
    ''' </summary>
    ''' <value>LNA1 Gain Control 0Ah=14dB, 09h=9.8dB, </value>
    ''' <returns>LNA1 Gain Control 0Ah=14dB, 09h=9.8dB, </returns>
    ''' <remarks></remarks>
    Public Property RX_LNA1_CTRL As UInt16
        Get
            ' RX_LNA1_CTRL and RX_LNA2_CTRL share read_RX_FE_SET with RXVGA2_BIAS and RXVGA1_BIAS.
            If IoInterface.IsOpen Then
                read_RX_FE_SET()
            End If
            Return CUShort(pvt_RX_LNA1_CTRL)
        End Get

        Set(ByVal value As UInt16)
            ' The setter stores the code as given. Codes missing from the listed gain table are
            ' not rejected here.
            pvt_RX_LNA1_CTRL = value
            If IoInterface.IsOpen Then
                write_RX_FE_SET()
            End If
            NotifyPropertyChanged("RX_LNA1_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' LNA2 Gain Control (0ah=13.5dB, 08h=12dB, 02h=13.4dB, 00h=0dB, withe OK theBass 180dB)
    ''' </summary>
    ''' <value>LNA2 Gain Control (0ah=13.5dB, 08h=12dB, 02h=13.4d</value>
    ''' <returns>LNA2 Gain Control (0ah=13.5dB, 08h=12dB, 02h=13.4dB, 00h=0dB, withe OK theBass 180dB)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA2_CTRL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_FE_SET()
            End If
            Return CUShort(pvt_RX_LNA2_CTRL)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LNA2_CTRL = value
            If IoInterface.IsOpen Then
                write_RX_FE_SET()
            End If
            NotifyPropertyChanged("RX_LNA2_CTRL")
        End Set
    End Property


    'Register 369h RXFE_CFG
    ''' <summary>
    ''' RX RXVGA2 Gain Bias Current Adjusment
    ''' </summary>
    ''' <value>RX RXVGA2 Gain Bias Current Adjusment</value>
    ''' <returns>RX RXVGA2 Gain Bias Current Adjusment</returns>
    ''' <remarks></remarks>
    Public Property RXVGA2_BIAS As UInt16
        Get
            ' The read here is the same read_RX_FE_SET the LNA gain getters call, so showing all
            ' four values costs four reads of one routine.
            If IoInterface.IsOpen Then
                read_RX_FE_SET()
            End If
            Return CUShort(pvt_RXVGA2_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' RXVGA2_BIAS and RXVGA1_BIAS use read_RX_FE_SET and write_RX_FE_SET, the same pair as
            ' RX_LNA1_CTRL and RX_LNA2_CTRL. A bias change therefore goes through the same write
            ' as an LNA gain change.
            pvt_RXVGA2_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_FE_SET()
            End If
            NotifyPropertyChanged("RXVGA2_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' RX RXVGA1 Gain Bias Current Adjusment
    ''' </summary>
    ''' <value>RX RXVGA1 Gain Bias Current Adjusment</value>
    ''' <returns>RX RXVGA1 Gain Bias Current Adjusment</returns>
    ''' <remarks></remarks>
    Public Property RXVGA1_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_FE_SET()
            End If
            Return CUShort(pvt_RXVGA1_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXVGA1_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_FE_SET()
            End If
            NotifyPropertyChanged("RXVGA1_BIAS")
        End Set
    End Property


    'Register 370h RXVGA_SET1
    ''' <summary>
    ''' Bias Adjustment (MXR_RVGA0_BIAS)
    ''' </summary>
    ''' <value>Bias Adjustment (MXR_RVGA0_BIAS)</value>
    ''' <returns>Bias Adjustment (MXR_RVGA0_BIAS)</returns>
    ''' <remarks></remarks>
    Public Property RXVGA0_BIAS As UInt16
        Get
            ' RXVGA0_BIAS, RXVGA_BIAS, RX_SW_BIAS and RX_LNA1_BIAS share read_RX_BIAS1 and
            ' write_RX_BIAS1.
            If IoInterface.IsOpen Then
                read_RX_BIAS1()
            End If
            Return CUShort(pvt_RXVGA0_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' A set on any of the four calls write_RX_BIAS1, which takes no argument.
            pvt_RXVGA0_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS1()
            End If
            NotifyPropertyChanged("RXVGA0_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' The Bias Should be 00(100 uA),01(150uA, default),10(200uA),11(250 uA)
    ''' </summary>
    ''' <value>The Bias Should be 00(100 uA),01(150uA, default),10(200uA),11(250 uA)</value>
    ''' <returns>The Bias Should be 00(100 uA),01(150uA, default),10(200uA),11(250 uA)</returns>
    ''' <remarks></remarks>
    Public Property RXVGA_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS1()
            End If
            Return CUShort(pvt_RXVGA_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' The setter does not limit the value to the four listed codes 0 to 3. Any UInt16 is
            ' stored and passed on through write_RX_BIAS1.
            pvt_RXVGA_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS1()
            End If
            NotifyPropertyChanged("RXVGA_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' Bias Adjustment (RX Switch)
    ''' </summary>
    ''' <value>Bias Adjustment (RX Switch)</value>
    ''' <returns>Bias Adjustment (RX Switch)</returns>
    ''' <remarks></remarks>
    Public Property RX_SW_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS1()
            End If
            Return CUShort(pvt_RX_SW_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_SW_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS1()
            End If
            NotifyPropertyChanged("RX_SW_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' LNA1 Bias Control Ioff = 27.3uA, Iage = 455 uA, Imin = 100 uA, Imax = 368.9 uA
    ''' </summary>
    ''' <value>LNA1 Bias Control Ioff = 27.3uA, Iage = 455 uA, Imin = 100 uA, Imax = 368.9 uA</value>
    ''' <returns>LNA1 Bias Control Ioff = 27.3uA, Iage = 455 uA, Imin = 100 uA, Imax = 368.9 uA</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA1_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS1()
            End If
            Return CUShort(pvt_RX_LNA1_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LNA1_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS1()
            End If
            NotifyPropertyChanged("RX_LNA1_BIAS")
        End Set
    End Property


    'Register 371h RXVGA_SET2
    ''' <summary>
    ''' LNA2 Bias Control (0x03=250uA, 0x02=150uA, 0x01=100uA, 0x00=50uA)
    ''' </summary>
    ''' <value>LNA2 Bias Control (0x03=250uA, 0x02=150uA, 0x01=100uA, 0x00=50uA)</value>
    ''' <returns>LNA2 Bias Control (0x03=250uA, 0x02=150uA, 0x01=100uA, 0x00=50uA)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA2_BIAS As UInt16
        Get
            ' RX_LNA2_BIAS, RX_MXR_BIAS, RX_LODRV_TAIL_IBIAS and RX_LODRV_TAIL_QBIAS share
            ' read_RX_BIAS2 and write_RX_BIAS2.
            If IoInterface.IsOpen Then
                read_RX_BIAS2()
            End If
            Return CUShort(pvt_RX_LNA2_BIAS)
        End Get

        Set(ByVal value As UInt16)
            ' The stored code is passed on unchanged. No range check against the four listed bias
            ' codes is made here.
            pvt_RX_LNA2_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS2()
            End If
            NotifyPropertyChanged("RX_LNA2_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' Mixer Gilbert Cell Gm Control (Imin=166 uA, Imax=364.5 uA, IBIAS=166 uA*256/RDAC7bits)
    ''' </summary>
    ''' <value>Mixer Gilbert Cell Gm Control (Imin=166 uA, Imax=364.5 uA, IBIAS=166 uA*256/RDAC7bits)</value>
    ''' <returns>Mixer Gilbert Cell Gm Control (Imin=166 uA, Imax=364.5 uA, IBIAS=166 uA*256/RDAC7bits)</returns>
    ''' <remarks></remarks>
    Public Property RX_MXR_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS2()
            End If
            Return CUShort(pvt_RX_MXR_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_MXR_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS2()
            End If
            NotifyPropertyChanged("RX_MXR_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' RX LO-path Driver Buffer Master/Slave I Tail Bias Adjustment (Imin=145.5 uA,Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)
    ''' </summary>
    ''' <value>RX LO-path Driver Buffer Master/Slave I Tail Bias Adjustment (Imin=145.5 uA,Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)</value>
    ''' <returns>RX LO-path Driver Buffer Master/Slave I Tail Bias Adjustment (Imin=145.5 uA,Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)</returns>
    ''' <remarks></remarks>
    Public Property RX_LODRV_TAIL_IBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS2()
            End If
            Return CUShort(pvt_RX_LODRV_TAIL_IBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LODRV_TAIL_IBIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS2()
            End If
            NotifyPropertyChanged("RX_LODRV_TAIL_IBIAS")
        End Set
    End Property

    ''' <summary>
    ''' RX LO-path Driver Buffer Master/Slave Q Tail Bias Adjustment (Imin=145.5 uA, Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)
    ''' </summary>
    ''' <value>RX LO-path Driver Buffer Master/Slave Q Tail Bias Adjustment (Imin=145.5 uA, Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)</value>
    ''' <returns>RX LO-path Driver Buffer Master/Slave Q Tail Bias Adjustment (Imin=145.5 uA, Imax=330.9 uA),(IBIAS=166 uA*256/RDAC8bits)</returns>
    ''' <remarks></remarks>
    Public Property RX_LODRV_TAIL_QBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_BIAS2()
            End If
            Return CUShort(pvt_RX_LODRV_TAIL_QBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LODRV_TAIL_QBIAS = value
            If IoInterface.IsOpen Then
                write_RX_BIAS2()
            End If
            NotifyPropertyChanged("RX_LODRV_TAIL_QBIAS")
        End Set
    End Property


    'Register 37Ch RXFE_PPF_CFG
    ''' <summary>
    ''' LNA2 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)
    ''' </summary>
    ''' <value>LNA2 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)</value>
    ''' <returns>LNA2 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA2_RTUNE As UInt16
        Get
            ' RX_LNA2_RTUNE, RX_LNA1_RTUNE, RX_PPF_I and RX_PPF_Q share read_RX_PPF and
            ' write_RX_PPF.
            If IoInterface.IsOpen Then
                read_RX_PPF()
            End If
            Return CUShort(pvt_RX_LNA2_RTUNE)
        End Get

        Set(ByVal value As UInt16)
            ' A set on any of the four calls the same write_RX_PPF.
            pvt_RX_LNA2_RTUNE = value
            If IoInterface.IsOpen Then
                write_RX_PPF()
            End If
            NotifyPropertyChanged("RX_LNA2_RTUNE")
        End Set
    End Property

    ''' <summary>
    ''' LNA1 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)
    ''' </summary>
    ''' <value>LNA1 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)</value>
    ''' <returns>LNA1 Input Impedance Tuning( Default 1700hm, 00=175, 01=150, 02=185, 03=200 ohm)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA1_RTUNE As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_PPF()
            End If
            Return CUShort(pvt_RX_LNA1_RTUNE)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LNA1_RTUNE = value
            If IoInterface.IsOpen Then
                write_RX_PPF()
            End If
            NotifyPropertyChanged("RX_LNA1_RTUNE")
        End Set
    End Property

    ''' <summary>
    ''' RX ch-I PPF Tuning (110=500ohm default)[Gain, R]
    ''' </summary>
    ''' <value>RX ch-I PPF Tuning (110=500ohm default)[Gain, R]</value>
    ''' <returns>RX ch-I PPF Tuning (110=500ohm default)[Gain, R]</returns>
    ''' <remarks></remarks>
    Public Property RX_PPF_I As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_PPF()
            End If
            Return CUShort(pvt_RX_PPF_I)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_PPF_I = value
            If IoInterface.IsOpen Then
                write_RX_PPF()
            End If
            NotifyPropertyChanged("RX_PPF_I")
        End Set
    End Property

    ''' <summary>
    ''' RX ch-Q PPF Tuning (110=500ohm default)[Gain, R]
    ''' </summary>
    ''' <value>RX ch-Q PPF Tuning (110=500ohm default)[Gain, R]</value>
    ''' <returns>RX ch-Q PPF Tuning (110=500ohm default)[Gain, R]</returns>
    ''' <remarks></remarks>
    Public Property RX_PPF_Q As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_PPF()
            End If
            Return CUShort(pvt_RX_PPF_Q)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_PPF_Q = value
            If IoInterface.IsOpen Then
                write_RX_PPF()
            End If
            NotifyPropertyChanged("RX_PPF_Q")
        End Set
    End Property


    'Register 380h RXMXRCFG
    ''' <summary>
    ''' TBD
    ''' </summary>
    ''' <value>TBD</value>
    ''' <returns>TBD</returns>
    ''' <remarks></remarks>
    Public Property RSV_RX_MXR_CAL As UInt16
        Get
            ' RSV_RX_MXR_CAL and four named fields share read_RX_MXR_CAL and write_RX_MXR_CAL, so
            ' this reserved value is read and written with them.
            If IoInterface.IsOpen Then
                read_RX_MXR_CAL()
            End If
            Return CUShort(pvt_RSV_RX_MXR_CAL)
        End Get

        Set(ByVal value As UInt16)
            ' A set on this reserved field runs the same write as the mixer and LNA1 cascode
            ' fields of this group.
            pvt_RSV_RX_MXR_CAL = value
            If IoInterface.IsOpen Then
                write_RX_MXR_CAL()
            End If
            NotifyPropertyChanged("RSV_RX_MXR_CAL")
        End Set
    End Property

    ''' <summary>
    ''' RX LNA1 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)
    ''' </summary>
    ''' <value>RX LNA1 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)</value>
    ''' <returns>RX LNA1 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA1_CASC_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_MXR_CAL()
            End If
            Return CUShort(pvt_RX_LNA1_CASC_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LNA1_CASC_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_MXR_CAL()
            End If
            NotifyPropertyChanged("RX_LNA1_CASC_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' LODRV Gm output Matching Tuning  000 (Min) ~ 111(Max),Step=20 pF
    ''' </summary>
    ''' <value>LODRV Gm output Matching Tuning  000 (Min) ~ 111(Max),Step=20 pF</value>
    ''' <returns>LODRV Gm output Matching Tuning  000 (Min) ~ 111(Max),Step=20 pF</returns>
    ''' <remarks></remarks>
    Public Property RX_LODRV_CTUNE As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_MXR_CAL()
            End If
            Return CUShort(pvt_RX_LODRV_CTUNE)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LODRV_CTUNE = value
            If IoInterface.IsOpen Then
                write_RX_MXR_CAL()
            End If
            NotifyPropertyChanged("RX_LODRV_CTUNE")
        End Set
    End Property

    ''' <summary>
    ''' RX Mixer ch-I Output Resistance Control  [18.5, 55, 90, 150] ohm
    ''' </summary>
    ''' <value>RX Mixer ch-I Output Resistance Control  [18.5, 55, 90, 150] ohm</value>
    ''' <returns>RX Mixer ch-I Output Resistance Control  [18.5, 55, 90, 150] ohm</returns>
    ''' <remarks></remarks>
    Public Property RX_MIX_RTUNE_I As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_MXR_CAL()
            End If
            Return CUShort(pvt_RX_MIX_RTUNE_I)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_MIX_RTUNE_I = value
            If IoInterface.IsOpen Then
                write_RX_MXR_CAL()
            End If
            NotifyPropertyChanged("RX_MIX_RTUNE_I")
        End Set
    End Property

    ''' <summary>
    ''' RX Mixer ch-Q Output Resistance Control  [18.5, 55, 90, 150] ohm
    ''' </summary>
    ''' <value>RX Mixer ch-Q Output Resistance Control  [18.5, 55, 90, 150] ohm</value>
    ''' <returns>RX Mixer ch-Q Output Resistance Control  [18.5, 55, 90, 150] ohm</returns>
    ''' <remarks></remarks>
    Public Property RX_MIX_RTUNE_Q As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_MXR_CAL()
            End If
            Return CUShort(pvt_RX_MIX_RTUNE_Q)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_MIX_RTUNE_Q = value
            If IoInterface.IsOpen Then
                write_RX_MXR_CAL()
            End If
            NotifyPropertyChanged("RX_MIX_RTUNE_Q")
        End Set
    End Property


    'Register 382h RXLO_ICAL
    ''' <summary>
    ''' TBD
    ''' </summary>
    ''' <value>TBD</value>
    ''' <returns>TBD</returns>
    ''' <remarks></remarks>
    Public Property RSV_RX_LO_ICAL As UInt16
        Get
            ' RSV_RX_LO_ICAL, RX_LNA2_CASC_BIAS and RX_MXR_DIFF_IBIAS share read_RX_LO_ICAL and
            ' write_RX_LO_ICAL.
            If IoInterface.IsOpen Then
                read_RX_LO_ICAL()
            End If
            Return CUShort(pvt_RSV_RX_LO_ICAL)
        End Get

        Set(ByVal value As UInt16)
            pvt_RSV_RX_LO_ICAL = value
            If IoInterface.IsOpen Then
                write_RX_LO_ICAL()
            End If
            NotifyPropertyChanged("RSV_RX_LO_ICAL")
        End Set
    End Property

    ''' <summary>
    ''' RX LNA2 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)
    ''' </summary>
    ''' <value> RX LNA2 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)</value>
    ''' <returns> RX LNA2 Cascode Bias Control [15:13] ,111=4.3uA, 000=16.6 uA(Def)</returns>
    ''' <remarks></remarks>
    Public Property RX_LNA2_CASC_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_ICAL()
            End If
            Return CUShort(pvt_RX_LNA2_CASC_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LNA2_CASC_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_LO_ICAL()
            End If
            NotifyPropertyChanged("RX_LNA2_CASC_BIAS")
        End Set
    End Property

    ''' <summary>
    ''' RX Mixer Diff-Pair I-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]
    ''' </summary>
    ''' <value>RX Mixer Diff-Pair I-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]</value>
    ''' <returns>RX Mixer Diff-Pair I-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]</returns>
    ''' <remarks></remarks>
    Public Property RX_MXR_DIFF_IBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_ICAL()
            End If
            Return CUShort(pvt_RX_MXR_DIFF_IBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_MXR_DIFF_IBIAS = value
            If IoInterface.IsOpen Then
                write_RX_LO_ICAL()
            End If
            NotifyPropertyChanged("RX_MXR_DIFF_IBIAS")
        End Set
    End Property


    'Register 384h RXLO_QCAL
    ''' <summary>
    ''' TBD
    ''' </summary>
    ''' <value>TBD</value>
    ''' <returns>TBD</returns>
    ''' <remarks></remarks>
    Public Property RSV_RX_LO_QCAL As UInt16
        Get
            ' RSV_RX_LO_QCAL and RX_MXR_DIFF_QBIAS share read_RX_LO_QCAL and write_RX_LO_QCAL.
            If IoInterface.IsOpen Then
                read_RX_LO_QCAL()
            End If
            Return CUShort(pvt_RSV_RX_LO_QCAL)
        End Get

        Set(ByVal value As UInt16)
            pvt_RSV_RX_LO_QCAL = value
            If IoInterface.IsOpen Then
                write_RX_LO_QCAL()
            End If
            NotifyPropertyChanged("RSV_RX_LO_QCAL")
        End Set
    End Property

    ''' <summary>
    ''' RX Mixer Diffe-Pair Q-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]
    ''' </summary>
    ''' <value>RX Mixer Diffe-Pair Q-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]</value>
    ''' <returns>RX Mixer Diffe-Pair Q-Channel Bias Control [Imin=31.5 uA, Imax=56.9 uA]</returns>
    ''' <remarks></remarks>
    Public Property RX_MXR_DIFF_QBIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_QCAL()
            End If
            Return CUShort(pvt_RX_MXR_DIFF_QBIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_MXR_DIFF_QBIAS = value
            If IoInterface.IsOpen Then
                write_RX_LO_QCAL()
            End If
            NotifyPropertyChanged("RX_MXR_DIFF_QBIAS")
        End Set
    End Property


    'Register 385h RXLOBUF_VCM
    ''' <summary>
    ''' TBD
    ''' </summary>
    ''' <value>TBD</value>
    ''' <returns>TBD</returns>
    ''' <remarks></remarks>
    Public Property RSV_RX_LO_VCM As UInt16
        Get
            ' Five properties share read_RX_LO_VCM and write_RX_LO_VCM, from RSV_RX_LO_VCM through
            ' RX_LO_VCM_Q.
            If IoInterface.IsOpen Then
                read_RX_LO_VCM()
            End If
            Return CUShort(pvt_RSV_RX_LO_VCM)
        End Get

        Set(ByVal value As UInt16)
            ' A set on this reserved field runs the same write_RX_LO_VCM as the four named fields.
            pvt_RSV_RX_LO_VCM = value
            If IoInterface.IsOpen Then
                write_RX_LO_VCM()
            End If
            NotifyPropertyChanged("RSV_RX_LO_VCM")
        End Set
    End Property

    ''' <summary>
    ''' Mixer Pre-Amp Gilbert Cell Gilbert Cell Main Bias Current Adjustment [15:13],101=93.9uA, 000=133 uA
    ''' </summary>
    ''' <value>Mixer Pre-Amp Gilbert Cell Gilbert Cell Main Bias Current Adjustment [15:13],101=93.9uA, 000=133 uA</value>
    ''' <returns>Mixer Pre-Amp Gilbert Cell Gilbert Cell Main Bias Current Adjustment [15:13],101=93.9uA, 000=133 uA</returns>
    ''' <remarks></remarks>
    Public Property RX_LO_RDAC_ICTRL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_VCM()
            End If
            Return CUShort(pvt_RX_LO_RDAC_ICTRL)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LO_RDAC_ICTRL = value
            If IoInterface.IsOpen Then
                write_RX_LO_VCM()
            End If
            NotifyPropertyChanged("RX_LO_RDAC_ICTRL")
        End Set
    End Property

    ''' <summary>
    ''' RX Mixer LO Buffer Common-Mode Voltage  Control [111=2.1V, 010=1.85V(default)]
    ''' </summary>
    ''' <value>RX Mixer LO Buffer Common-Mode Voltage  Control [111=2.1V, 010=1.85V(default)]</value>
    ''' <returns>RX Mixer LO Buffer Common-Mode Voltage  Control [111=2.1V, 010=1.85V(default)]</returns>
    ''' <remarks></remarks>
    Public Property RX_LO_VCM_CMN As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_VCM()
            End If
            Return CUShort(pvt_RX_LO_VCM_CMN)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LO_VCM_CMN = value
            If IoInterface.IsOpen Then
                write_RX_LO_VCM()
            End If
            NotifyPropertyChanged("RX_LO_VCM_CMN")
        End Set
    End Property

    ''' <summary>
    ''' RX ch-I LO Bias Current Control [111=2.1V, 010=1.85V(default)]
    ''' </summary>
    ''' <value>RX ch-I LO Bias Current Control [111=2.1V, 010=1.85V(default)]</value>
    ''' <returns>RX ch-I LO Bias Current Control [111=2.1V, 010=1.85V(default)]</returns>
    ''' <remarks></remarks>
    Public Property RX_LO_VCM_I As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_VCM()
            End If
            Return CUShort(pvt_RX_LO_VCM_I)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LO_VCM_I = value
            If IoInterface.IsOpen Then
                write_RX_LO_VCM()
            End If
            NotifyPropertyChanged("RX_LO_VCM_I")
        End Set
    End Property

    ''' <summary>
    ''' RX ch-Q LO Bias Current Control [111=2.1V, 010=1.85V(default)]
    ''' </summary>
    ''' <value>RX ch-Q LO Bias Current Control [111=2.1V, 010=1.85V(default)]</value>
    ''' <returns>RX ch-Q LO Bias Current Control [111=2.1V, 010=1.85V(default)]</returns>
    ''' <remarks></remarks>
    Public Property RX_LO_VCM_Q As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_LO_VCM()
            End If
            Return CUShort(pvt_RX_LO_VCM_Q)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_LO_VCM_Q = value
            If IoInterface.IsOpen Then
                write_RX_LO_VCM()
            End If
            NotifyPropertyChanged("RX_LO_VCM_Q")
        End Set
    End Property


    'Register 390h RX_SPARE
    ''' <summary>
    ''' TBD
    ''' </summary>
    ''' <value>TBD</value>
    ''' <returns>TBD</returns>
    ''' <remarks></remarks>
    Public Property RSV_RX_SPARE As UInt16
        Get
            ' RSV_RX_SPARE and RX_CH_BIAS share read_RX_SPARE and write_RX_SPARE.
            If IoInterface.IsOpen Then
                read_RX_SPARE()
            End If
            Return CUShort(pvt_RSV_RX_SPARE)
        End Get

        Set(ByVal value As UInt16)
            pvt_RSV_RX_SPARE = value
            If IoInterface.IsOpen Then
                write_RX_SPARE()
            End If
            NotifyPropertyChanged("RSV_RX_SPARE")
        End Set
    End Property

    ''' <summary>
    ''' RX Channel Bias  [15:13],111=4.3uA, 000=16.6 uA(Def)
    ''' </summary>
    ''' <value>RX Channel Bias  [15:13],111=4.3uA, 000=16.6 uA(Def)</value>
    ''' <returns>RX Channel Bias  [15:13],111=4.3uA, 000=16.6 uA(Def)</returns>
    ''' <remarks></remarks>
    Public Property RX_CH_BIAS As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RX_SPARE()
            End If
            Return CUShort(pvt_RX_CH_BIAS)
        End Get

        Set(ByVal value As UInt16)
            pvt_RX_CH_BIAS = value
            If IoInterface.IsOpen Then
                write_RX_SPARE()
            End If
            NotifyPropertyChanged("RX_CH_BIAS")
        End Set
    End Property


    'Register 394h RXLO_CONTROL
    Public Property RSV_RX_LO_CTRL As UInt16
        Get
            ' RSV_RX_LO_CTRL and five named RXLO fields share read_RXLO_CTRL and write_RXLO_CTRL.
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RSV_RX_LO_CTRL)
        End Get

        Set(ByVal value As UInt16)
            ' A set on this reserved field runs the same write as RXLO_BUF_CT, RXLO_CT_2X,
            ' RXLO_CT_4X, RXLO_BG_PT and RXLO_SEL.
            pvt_RSV_RX_LO_CTRL = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            NotifyPropertyChanged("RSV_RX_LO_CTRL")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (RXLO Buffer )   [0.285, 1] x range, step=0.012915, default 0.258 mA
    ''' </summary>
    ''' <value>Control Current (RXLO Buffer )   [0.285, 1] x range, step=0.012915, default 0.258 mA</value>
    ''' <returns>Control Current (RXLO Buffer )   [0.285, 1] x range, step=0.012915, default 0.258 mA</returns>
    ''' <remarks></remarks>
    Public Property RXLO_BUF_CT As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RXLO_BUF_CT)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXLO_BUF_CT = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            ' If write_RXLO_CTRL throws, this line is skipped, and pvt_RXLO_BUF_CT keeps the new
            ' value the chip did not take.
            NotifyPropertyChanged("RXLO_BUF_CT")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (2X RXLO Driver) [0.5, 1] x range, step=0.0833, default 0.75 mA
    ''' </summary>
    ''' <value> Control Current (2X RXLO Driver) [0.5, 1] x range, step=0.0833, default 0.75 mA</value>
    ''' <returns> Control Current (2X RXLO Driver) [0.5, 1] x range, step=0.0833, default 0.75 mA</returns>
    ''' <remarks></remarks>
    Public Property RXLO_CT_2X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RXLO_CT_2X)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXLO_CT_2X = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            NotifyPropertyChanged("RXLO_CT_2X")
        End Set
    End Property

    ''' <summary>
    ''' Control Current (4X RXLO Driver) [0.5, 1] x range, step=0.1, default 1.25 mA
    ''' </summary>
    ''' <value> Control Current (4X RXLO Driver) [0.5, 1] x range, step=0.1, default 1.25 mA</value>
    ''' <returns> Control Current (4X RXLO Driver) [0.5, 1] x range, step=0.1, default 1.25 mA</returns>
    ''' <remarks></remarks>
    Public Property RXLO_CT_4X As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RXLO_CT_4X)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXLO_CT_4X = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            NotifyPropertyChanged("RXLO_CT_4X")
        End Set
    End Property

    ''' <summary>
    ''' Disable RXLO Driver BG PTAT LDO
    ''' </summary>
    ''' <value>Disable RXLO Driver BG PTAT LDO</value>
    ''' <returns>Disable RXLO Driver BG PTAT LDO</returns>
    ''' <remarks></remarks>
    Public Property RXLO_BG_PT As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RXLO_BG_PT)
        End Get

        Set(ByVal value As UInt16)
            pvt_RXLO_BG_PT = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            NotifyPropertyChanged("RXLO_BG_PT")
        End Set
    End Property

    ''' <summary>
    ''' Select 2X in Auto Mode,0: 4X, 1: 2X
    ''' </summary>
    ''' <value>Select 2X in Auto Mode,0: 4X, 1: 2X</value>
    ''' <returns>Select 2X in Auto Mode,0: 4X, 1: 2X</returns>
    ''' <remarks></remarks>
    Public Property RXLO_SEL As UInt16
        Get
            If IoInterface.IsOpen Then
                read_RXLO_CTRL()
            End If
            Return CUShort(pvt_RXLO_SEL)
        End Get

        Set(ByVal value As UInt16)
            ' Any UInt16 is accepted and stored as is. Values other than 0 and 1 are handed to
            ' write_RXLO_CTRL without any check here.
            pvt_RXLO_SEL = value
            If IoInterface.IsOpen Then
                write_RXLO_CTRL()
            End If
            ' The notification is raised even when the interface is closed and nothing reached the
            ' chip.
            NotifyPropertyChanged("RXLO_SEL")
        End Set
    End Property


    'Register 395h RXLO_BIASTRIM
    ''' <summary>
    ''' Bias Adjustment (RXLO Buffer) Current default 300 uA
    ''' </summary>
    ''' <value>Bias Adjustment (RXLO Buffer) Current default 300 uA</value>
    ''' <returns>Bias Adjustment (RXLO Buffer) Current default 300 uA</returns>
    ''' <remarks></remarks>
    Public Property RXLO_BIAS_BUF As UInt16
        Get
            ' RXLO_BIAS_BUF is the only property here that uses read_RXLO_BIAS and
            ' write_RXLO_BIAS.
            If IoInterface.IsOpen Then
                read_RXLO_BIAS()
            End If
            Return CUShort(pvt_RXLO_BIAS_BUF)
        End Get

        Set(ByVal value As UInt16)
            ' Any UInt16 is stored. The setter does no scaling from the current named above; it
            ' stores a raw code.
            pvt_RXLO_BIAS_BUF = value
            If IoInterface.IsOpen Then
                write_RXLO_BIAS()
            End If
            NotifyPropertyChanged("RXLO_BIAS_BUF")
        End Set
    End Property

End Class
