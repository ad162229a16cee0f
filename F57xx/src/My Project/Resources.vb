Option Strict On
Option Explicit On

' Images used by the forms through My.Resources.Resources. Every image is a PLACEHOLDER: a blank
' 16x16 light-grey 32-bit RGBA PNG in Resources\, embedded under the logical name
' F57xx.Resources.<Name>.png (see F57xx.vbproj):
'   F57xx_Block_Diagram          (placeholder)
'   elmerex_logo                 (placeholder)
'   InterfaceBoard               (placeholder)
'   F5728_EVB                    (placeholder)
'   StartMenu2                   (placeholder)
'   FtdiDriverInstaller          (placeholder)
'   FtdiDriverInstallerComplete  (placeholder)
Namespace My.Resources

    Friend Module Resources

        ''' <summary>
        ''' Reads an embedded PNG and returns an independent 32-bit copy, so the stream can be
        ''' closed and libgdiplus paints it.
        ''' </summary>
        Private Function LoadBitmap(name As String) As Global.System.Drawing.Bitmap
            Dim asm As Global.System.Reflection.Assembly = GetType(Resources).Assembly
            Using s As Global.System.IO.Stream = asm.GetManifestResourceStream("F57xx.Resources." & name & ".png")
                If s Is Nothing Then Return Nothing
                Using img As New Global.System.Drawing.Bitmap(s)
                    Return New Global.System.Drawing.Bitmap(img)
                End Using
            End Using
        End Function

        Friend ReadOnly Property F57xx_Block_Diagram As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("F57xx_Block_Diagram")
            End Get
        End Property

        Friend ReadOnly Property elmerex_logo As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("elmerex_logo")
            End Get
        End Property

        Friend ReadOnly Property InterfaceBoard As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("InterfaceBoard")
            End Get
        End Property

        Friend ReadOnly Property F5728_EVB As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("F5728_EVB")
            End Get
        End Property

        Friend ReadOnly Property StartMenu2 As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("StartMenu2")
            End Get
        End Property

        Friend ReadOnly Property FtdiDriverInstaller As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("FtdiDriverInstaller")
            End Get
        End Property

        Friend ReadOnly Property FtdiDriverInstallerComplete As Global.System.Drawing.Bitmap
            Get
                Return LoadBitmap("FtdiDriverInstallerComplete")
            End Get
        End Property
    End Module
End Namespace
