' Holds the shared state and control references of the main form Form1. This includes status
' strings for the USB board search, reflection binding flags, and dictionaries that tie GUI
' controls to dut fields, to duplicate copies, to sync partners and to All On/Off buttons. It also
' holds cached Type values, a list of f57xx duts, three log windows and a gain LUT. These are
' instance fields of the partial class, so every part of Form1 reads and writes the same
' dictionaries, dut list and slider-delay fields. Option Explicit On requires every variable to be
' declared, and Option Infer Off stops locals from taking their type from their initializer.
Option Explicit On
Option Infer Off

Imports F57XX_DLL.f57xx
Imports F57xx.Enumerations
Imports System.ComponentModel
Imports System.Reflection

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status strings for the states of the USB board search: searching, connected, none found and
    ''' driver missing. The driver message sends the user to the Help menu's Install Drivers item.
    ''' </summary>
    Const MESSAGE_SEARCHING_USB_BOARDS As String = "Searching for connected USB interface boards.  Please wait..."
    Const MESSAGE_CONNECTED_USB_BOARDS As String = "USB interface board connected."
    Const MESSAGE_NO_USB_BOARDS_DETECTED As String = "Please connect USB interface board."
    Const MESSAGE_NO_USB_DRIVER_DETECTED As String = "FTDI Drivers not found.  Please click the Help menu then select Install Drivers."

    ''' <summary>
    ''' Reflection lookups made with these flags match public and non-public instance members but
    ''' skip Shared ones. A lookup needs Instance or Static together with Public or NonPublic to
    ''' return anything at all.
    ''' </summary>
    Const bindingFlag As BindingFlags = BindingFlags.Instance Or
                                           BindingFlags.Public Or
                                           BindingFlags.NonPublic

    ''' <summary>
    ''' These are single fields, so they hold only the latest slider event's sender and arguments. A
    ''' timer tick sees whichever pair was stored last, and earlier slider events are overwritten.
    ''' </summary>
    Dim SliderDelaySender As Object          'passes the sender object from the slider events to the timer events
    Dim sliderDelayEvent As EventArgs        'passes the EventArgs object from the slider events to the timer events

#Region "Initialization before dut object created"

#End Region

#Region "Initialization after f57xx dut object created (Form Load)"

#End Region

#Region "Class Fields"

    ''' <summary>
    ''' Each key maps to a List(Of String), so one key can fan out to several names. A field
    ''' declared with Dim and no New is Nothing until assigned, so these dictionaries must be
    ''' created before any lookup or Add.
    ''' </summary>
    Dim controlDictionaryToField As Dictionary(Of String, List(Of String))      'Dictionary of GUI controls that map to the same dut field
    Dim controlDictionaryDuplicates As Dictionary(Of String, List(Of String))   'Dictionary of GUI controls that are identical (e.g. same control on different tabs)
    ''' <summary>
    ''' Unlike the other dictionaries, each key here maps to a single controlSync value rather than
    ''' a list.
    ''' </summary>
    Dim controlDictionarySyncs As Dictionary(Of String, controlSync)            'Dictionary of GUI controls that sync gain and named controls
    Dim controlDictionaryAllOnOffButtons As Dictionary(Of String, List(Of String))      'Dictionary for buttons that complete a certain function such as "All On" for TX Enable Warmup Controls
    ''' <summary>
    ''' Cached System.Type values, each Nothing until assigned. Holding them lets type checks and
    ''' reflection calls with bindingFlag reuse one Type object instead of looking it up each time.
    ''' </summary>
    Dim ME_TYPE As Type
    Dim TRACKBAR_TYPE As Type
    Dim CHECKBOX_TYPE As Type
    Dim NUMERIC_UPDOWN_TYPE As Type
    Dim INVERTED_CHECKBOX_TYPE As Type
    Dim MENUITEM_TYPE As Type
    Dim CHECKBOX_LABEL_TYPE As Type
    Dim DUT_TYPE As Type

    ''' <summary>
    ''' A list rather than a single object, so more than one f57xx dut can be held at once. Like the
    ''' dictionaries, it is Nothing until created.
    ''' </summary>
    Dim dutList As List(Of F57XX_DLL.f57xx)                       'For support of multiple dut's

    ''' <summary>
    ''' Three separate logWindow objects for the Log tab, each Nothing until assigned. The
    ''' misspelled logDegugRegisterObj name must be used as it stands wherever it is referenced.
    ''' </summary>
    Dim logBitFieldObj As logWindow                 'Log Tab
    Dim logRegisterObj As logWindow                 'Log Tab
    Dim logDegugRegisterObj As logWindow            'Log Tab

    'gain LUT category
    Dim gainLut As f57xx_GainLut

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on Form1 methods attach to these controls. Friend makes them
    ''' reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents nudTxPaDriverCascBias As NumericUpDown
    Friend WithEvents nudTxVgaBias As NumericUpDown
    Friend WithEvents nudTxRfVgaBias As NumericUpDown
    ''' <summary>
    ''' chkTxPaBgPtSelect uses the custom checkBoxWithLabel type rather than a plain CheckBox, so
    ''' code that checks control types must allow for both.
    ''' </summary>
    Friend WithEvents chkTxPaBgPtSelect As checkBoxWithLabel
    Friend WithEvents nudTxPaCascBias As NumericUpDown
    Friend WithEvents nudTxPaBiasRes As NumericUpDown
    Friend WithEvents nudRfPaBias As NumericUpDown
    Friend WithEvents nudTxSwitchBias As NumericUpDown
    Friend WithEvents Label89 As Label
    Friend WithEvents Label262 As Label
    Friend WithEvents Label271 As Label
    Friend WithEvents Label272 As Label
    Friend WithEvents Label273 As Label
    Friend WithEvents Label274 As Label
    Friend WithEvents Label275 As Label
    Friend WithEvents Label276 As Label
    Friend WithEvents Label277 As Label
    Friend WithEvents Label278 As Label
    Friend WithEvents Label279 As Label
    Friend WithEvents Label280 As Label
    Friend WithEvents Label281 As Label
    Friend WithEvents Label282 As Label
    Friend WithEvents Label283 As Label
    Friend WithEvents Label284 As Label
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents label1000 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label259 As Label
    Friend WithEvents Label285 As Label
    Friend WithEvents Label286 As Label
    Friend WithEvents Label287 As Label
    Friend WithEvents Label288 As Label
    Friend WithEvents Label289 As Label
    Friend WithEvents Label290 As Label
    Friend WithEvents Label291 As Label
    Friend WithEvents Label292 As Label
    Friend WithEvents Label293 As Label
    Friend WithEvents Label294 As Label
    Friend WithEvents Label295 As Label
    Friend WithEvents Label296 As Label
    Friend WithEvents Label297 As Label
    Friend WithEvents Label298 As Label
    Friend WithEvents Label299 As Label
    Friend WithEvents Label300 As Label
    Friend WithEvents Label301 As Label
    Friend WithEvents Label302 As Label
    Friend WithEvents Label303 As Label
    Friend WithEvents Label304 As Label
    Friend WithEvents Label305 As Label
    Friend WithEvents Label306 As Label
    Friend WithEvents Label307 As Label
    Friend WithEvents Label308 As Label
    Friend WithEvents Label309 As Label
    Friend WithEvents Label310 As Label
    Friend WithEvents Label311 As Label
    Friend WithEvents Label312 As Label
    Friend WithEvents Label313 As Label
    Friend WithEvents Label314 As Label
    Friend WithEvents Label315 As Label
    Friend WithEvents Label316 As Label
    ''' <summary>
    ''' The Rx All On/All Off buttons sit beside the Rx enable and warmup check boxes declared
    ''' below. The controlDictionaryAllOnOffButtons comment describes this kind of button.
    ''' </summary>
    Friend WithEvents btnRxWarmupAllOff As Button
    Friend WithEvents btnRxEnableAllOn As Button
    Friend WithEvents btnRxEnableAllOff As Button
    Friend WithEvents chkRxBiasLoDacWarmupEn As CheckBox
    Friend WithEvents chkRxLoDriverWarmupEn As CheckBox
    Friend WithEvents chkRxMixerWarmupEn As CheckBox
    Friend WithEvents chkRxVgaWarmupEn As CheckBox
    Friend WithEvents chkRxLna1WarmupEn As CheckBox
    Friend WithEvents chkRxLna2WarmupEn As CheckBox
    Friend WithEvents chkRxLoDriverEn As CheckBox
    Friend WithEvents chkRxBiasLoDacEn As CheckBox
    Friend WithEvents chkRxMixerEn As CheckBox
    Friend WithEvents chkRxVgaEn As CheckBox
    Friend WithEvents chkRxLna1En As CheckBox
    Friend WithEvents chkRxLna2En As CheckBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents tabRxVgaFeSet As TabPage
    Friend WithEvents TableLayoutPanel17 As TableLayoutPanel
    ''' <summary>
    ''' These sliders use the custom idtGTRackBar type rather than the standard TrackBar.
    ''' </summary>
    Friend WithEvents trkRxVga1GainCtrl As idtGTRackBar
    Friend WithEvents trkRxVga2GainCtrl As idtGTRackBar
    Friend WithEvents trkRxLna2GainCtrl As idtGTRackBar
    Friend WithEvents trkRxVga1Bias As idtGTRackBar
    Friend WithEvents trkRxVga2Bias As idtGTRackBar
    Friend WithEvents Label57 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents tabRxBias As TabPage
    Friend WithEvents tabRxCal As TabPage
    Friend WithEvents TableLayoutPanel24 As TableLayoutPanel
    ''' <summary>
    ''' The Rx Cal tuning values are NumericUpDown controls, so their entries are limited by each
    ''' control's Minimum, Maximum and Increment.
    ''' </summary>
    Friend WithEvents nudRxMixerRtuneQ As NumericUpDown
    Friend WithEvents nudRxMixerRtuneI As NumericUpDown
    Friend WithEvents nudRxLna2RTune As NumericUpDown
    Friend WithEvents nudRxLna1RTune As NumericUpDown
    Friend WithEvents Label344 As Label
    Friend WithEvents Label345 As Label
    Friend WithEvents Label346 As Label

End Class
