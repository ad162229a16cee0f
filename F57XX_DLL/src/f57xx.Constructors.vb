Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel  ' added to support INotifyPropertyChanged

Partial Public Class f57xx
    Implements INotifyPropertyChanged  ' added to support INotifyPropertyChanged

#Region "Constructors and Descructors"
    ''' <summary>
    '''  Create driver object
    ''' </summary>
    Public Sub New(ByRef ftdiObject As FtdiMpsseSpi, ByRef ftdiLevShifterObject As FtdiMpsseSpi)
        ' Device structures are built first, before either adapter is attached or any default is
        ' loaded.
        defineDeviceStructures()
        IoInterface = ftdiObject
        IoInterfaceLevShift = ftdiLevShifterObject

        ' Runs last, after both adapter references are stored.
        SetDefaultValue()
    End Sub

#End Region

End Class
