''' <summary>
''' Slider with a read-only text box beside it that shows the scaled value,
''' Value * ScaleFactor + OffsetValue.
''' </summary>
Public Class idtGTRackBar
    Inherits System.Windows.Forms.UserControl

    Private Const TEXT_BOX_WIDTH As Integer = 45

    Private WithEvents slider As TrackBar
    Private valueBox As TextBox
    Private _scaleFactor As Decimal = 1D
    Private _offsetValue As Decimal = 0D
    Private _formatString As String = ""

    ''' <summary>
    ''' Raised once each time Value changes, whether moved by the user or set in code. The sender is
    ''' this control, not the inner slider.
    ''' </summary>
    Public Event ValueChanged As EventHandler

    Public Sub New()
        slider = New TrackBar()
        slider.AutoSize = False

        valueBox = New TextBox()
        valueBox.ReadOnly = True
        valueBox.TabStop = False
        valueBox.BackColor = SystemColors.Window
        valueBox.TextAlign = HorizontalAlignment.Center

        Controls.Add(slider)
        Controls.Add(valueBox)
        UpdateValueText()
    End Sub

    ''' <summary>
    ''' The slider position. Like a TrackBar, a value outside minValue..maxValue throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Property Value As Integer
        Get
            Return slider.Value
        End Get
        Set(value As Integer)
            slider.Value = value
        End Set
    End Property

    Public Property minValue As Integer
        Get
            Return slider.Minimum
        End Get
        Set(value As Integer)
            slider.Minimum = value
        End Set
    End Property

    Public Property maxValue As Integer
        Get
            Return slider.Maximum
        End Get
        Set(value As Integer)
            slider.Maximum = value
        End Set
    End Property

    ''' <summary>
    ''' Step for Page Up/Down and clicks beside the thumb.
    ''' </summary>
    Public Property ChangeLarge As Integer
        Get
            Return slider.LargeChange
        End Get
        Set(value As Integer)
            slider.LargeChange = value
        End Set
    End Property

    ''' <summary>
    ''' Step for the arrow keys.
    ''' </summary>
    Public Property ChangeSmall As Integer
        Get
            Return slider.SmallChange
        End Get
        Set(value As Integer)
            slider.SmallChange = value
        End Set
    End Property

    ''' <summary>
    ''' Distance between tick marks, in Value units.
    ''' </summary>
    Public Property tickInterval As Integer
        Get
            Return slider.TickFrequency
        End Get
        Set(value As Integer)
            slider.TickFrequency = value
        End Set
    End Property

    ''' <summary>
    ''' Multiplier applied to Value for the text box only; Value itself is not scaled.
    ''' </summary>
    Public Property ScaleFactor As Decimal
        Get
            Return _scaleFactor
        End Get
        Set(value As Decimal)
            _scaleFactor = value
            UpdateValueText()
        End Set
    End Property

    ''' <summary>
    ''' Added to the scaled value in the text box.
    ''' </summary>
    Public Property OffsetValue As Decimal
        Get
            Return _offsetValue
        End Get
        Set(value As Decimal)
            _offsetValue = value
            UpdateValueText()
        End Set
    End Property

    ''' <summary>
    ''' Format string for the text box, as for Decimal.ToString; empty gives the general format.
    ''' </summary>
    Public Property textBoxformatString As String
        Get
            Return _formatString
        End Get
        Set(value As String)
            _formatString = value
            UpdateValueText()
        End Set
    End Property

    Public Property textBoxAlignment As HorizontalAlignment
        Get
            Return valueBox.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            valueBox.TextAlign = value
        End Set
    End Property

    Public Property textBoxForeColor As Color
        Get
            Return valueBox.ForeColor
        End Get
        Set(value As Color)
            valueBox.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the inner text box.
    ''' </summary>
    Public Property textBoxName As String
        Get
            Return valueBox.Name
        End Get
        Set(value As String)
            valueBox.Name = If(value, String.Empty) ' Mono keeps Nothing, where .NET reads it back as ""
        End Set
    End Property

    Private Sub slider_ValueChanged(sender As Object, e As EventArgs) Handles slider.ValueChanged
        UpdateValueText()
        RaiseEvent ValueChanged(Me, e)
    End Sub

    Private Sub UpdateValueText()
        If valueBox Is Nothing Then Return
        Dim shown As Decimal = slider.Value * _scaleFactor + _offsetValue
        valueBox.Text = shown.ToString(_formatString)
    End Sub

    ''' <summary>
    ''' The slider fills the left part; the text box sits at the right, centred vertically.
    ''' </summary>
    Protected Overrides Sub OnLayout(e As LayoutEventArgs)
        MyBase.OnLayout(e)
        If slider Is Nothing OrElse valueBox Is Nothing Then Return
        Dim area As Rectangle = ClientRectangle
        Dim boxWidth As Integer = Math.Min(TEXT_BOX_WIDTH, area.Width \ 2)
        valueBox.SetBounds(area.Right - boxWidth, area.Top + Math.Max(0, (area.Height - valueBox.Height) \ 2), boxWidth, valueBox.Height)
        slider.SetBounds(area.Left, area.Top, area.Width - boxWidth, area.Height)
    End Sub

End Class
