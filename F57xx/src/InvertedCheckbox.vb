''' <summary>
''' Check box for a register bit whose 1 means off: Checked holds the bit, and the tick is drawn
''' for the opposite state, so a ticked box means the block is on.
''' </summary>
Public Class InvertedCheckbox
    Inherits System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The bit value; True shows an empty box. CheckedChanged is raised as for a plain check box.
    ''' Only code that sees the control as InvertedCheckbox gets this inverted view.
    ''' </summary>
    Public Shadows Property Checked As Boolean
        Get
            Return Not MyBase.Checked
        End Get
        Set(value As Boolean)
            MyBase.Checked = Not value
        End Set
    End Property

End Class
