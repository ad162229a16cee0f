Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label396 As Label
    Friend WithEvents Label397 As Label
    Friend WithEvents Label398 As Label
    Friend WithEvents chkDirectVga2Aux As checkBoxWithLabel
    Friend WithEvents chkDirectVga1Aux As checkBoxWithLabel
    Friend WithEvents chkDirectVgaSw3p5 As checkBoxWithLabel
    Friend WithEvents chkDirectVgaSw0p25 As checkBoxWithLabel
    Friend WithEvents chkDirectLna1Ctrl As checkBoxWithLabel
    Friend WithEvents nudDirectVga2Ctrl As NumericUpDown
    Friend WithEvents nudDirectVga1Ctrl As NumericUpDown
    Friend WithEvents nudDirect_Vga_Lna_Ctrl As NumericUpDown
    Friend WithEvents nudDirectVga2Bias As NumericUpDown
    Friend WithEvents nudDirectVga1Bias As NumericUpDown
    Friend WithEvents lblDirectTxRx As Label
    Friend WithEvents TableLayoutPanel31 As TableLayoutPanel
    Friend WithEvents trkRegisterLutIndex As idtGTRackBar
    Friend WithEvents Label403 As Label

    Private Structure biasSettings
        Public chanBias As Byte
        Public attBias As Byte
        Public vgaBias As Byte
        Public psBias As Byte
        Public lnaBias As Byte
    End Structure
End Class
