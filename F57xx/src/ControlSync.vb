' Holds one master control name with its DUT field name, plus an ordered list of child control and
' field name pairs. AddControlFieldPair appends to that list, and the getters turn it into
' separate name and field lists in insertion order, so position i in both lists refers to the same
' pair.
Option Strict On
Public Class controlSync
    Dim masterControl As String
    Dim masterDutFieldName As String
    ''' <summary>
    ''' Filled only through AddControlFieldPair, which keeps duplicates and does no checks.
    ''' </summary>
    Dim childControls As List(Of controlFieldPair)

    Public Sub New(ByRef masterControl As String, ByRef masterDutFieldName As String)
        Me.masterControl = masterControl
        Me.masterDutFieldName = masterDutFieldName
        childControls = New List(Of controlFieldPair)
    End Sub

    Public Sub AddControlFieldPair(ByRef controlNameString As String, ByRef dutBitFieldName As String)
        Dim newControlFieldPair As controlFieldPair
        newControlFieldPair.controlNameString = controlNameString
        newControlFieldPair.dutBitFieldName = dutBitFieldName
        childControls.Add(newControlFieldPair)
    End Sub

    Public Function GetChildControlNames() As List(Of String)
        Dim childControlNames As New List(Of String)

        For Each cField As controlFieldPair In childControls
            childControlNames.Add(cField.controlNameString)
        Next

        Return childControlNames
    End Function

    Public Function GetChildControlFields() As List(Of String)
        Dim childControlFields As New List(Of String)

        For Each cField As controlFieldPair In childControls
            childControlFields.Add(cField.dutBitFieldName)
        Next

        Return childControlFields
    End Function

    Public Function GetMasterControl() As String
        Return masterControl
    End Function

    Public Function GetMasterFieldName() As String
        Return masterDutFieldName
    End Function

    ''' <summary>
    ''' Returns the internal list itself, so a caller that adds or removes items changes this
    ''' instance.
    ''' </summary>
    Public Function GetChildControlFieldPairs() As List(Of controlFieldPair)
        Return childControls
    End Function
End Class
