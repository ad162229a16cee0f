''' <summary>
''' Check box with a label beside it that reads TextChecked or TextUnchecked, following Checked.
''' </summary>
Public Class checkBoxWithLabel
    Inherits System.Windows.Forms.UserControl

    Private WithEvents box As CheckBox
    Private stateLabel As Label
    Private hint As ToolTip
    Private components As System.ComponentModel.IContainer
    Private _textChecked As String = ""
    Private _textUnchecked As String = ""

    ''' <summary>
    ''' Raised once each time Checked changes, by a click or in code. The sender is this control,
    ''' not the inner check box.
    ''' </summary>
    Public Event CheckedChanged As EventHandler

    Public Sub New()
        components = New System.ComponentModel.Container()
        hint = New ToolTip(components)

        box = New CheckBox()
        box.AutoSize = True
        box.Dock = DockStyle.Left
        box.Text = ""

        stateLabel = New Label()
        stateLabel.AutoSize = False
        stateLabel.Dock = DockStyle.Fill
        stateLabel.TextAlign = ContentAlignment.MiddleLeft

        ' The fill label is added first, so the check box is docked left before the label takes
        ' the rest.
        Controls.Add(stateLabel)
        Controls.Add(box)
        UpdateStateLabel()
    End Sub

    Public Property Checked As Boolean
        Get
            Return box.Checked
        End Get
        Set(value As Boolean)
            box.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Text of the check box itself, shown right of the tick.
    ''' </summary>
    Public Property TextCheckbox As String
        Get
            Return box.Text
        End Get
        Set(value As String)
            box.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Label text while Checked is True.
    ''' </summary>
    Public Property TextChecked As String
        Get
            Return _textChecked
        End Get
        Set(value As String)
            _textChecked = value
            UpdateStateLabel()
        End Set
    End Property

    ''' <summary>
    ''' Label text while Checked is False.
    ''' </summary>
    Public Property TextUnchecked As String
        Get
            Return _textUnchecked
        End Get
        Set(value As String)
            _textUnchecked = value
            UpdateStateLabel()
        End Set
    End Property

    ''' <summary>
    ''' Tool tip shown over the check box; empty removes it.
    ''' </summary>
    Public Property ToolTipCheckBoxHint As String
        Get
            Return hint.GetToolTip(box)
        End Get
        Set(value As String)
            hint.SetToolTip(box, value)
        End Set
    End Property

    Private Sub box_CheckedChanged(sender As Object, e As EventArgs) Handles box.CheckedChanged
        UpdateStateLabel()
        RaiseEvent CheckedChanged(Me, e)
    End Sub

    Private Sub UpdateStateLabel()
        stateLabel.Text = If(box.Checked, _textChecked, _textUnchecked)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
