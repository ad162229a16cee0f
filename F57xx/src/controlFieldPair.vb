''' <summary>
''' One control name and the device register field it writes.
''' </summary>
Public Structure controlFieldPair
    Public controlNameString As String
    Public dutBitFieldName As String
End Structure
