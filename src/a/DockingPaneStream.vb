' Builds a shared byte array once, in the static constructor, from an embedded string, then reads
' values or length-prefixed byte runs from it at caller-given offsets.
Namespace a
Friend NotInheritable Class DockingPaneStream
    Friend Shared ReadOnly nextOptions() As Byte

    Friend ReadOnly reservedValue As Integer

    ''' <summary>
    ''' Each result feeds the next call: string to bytes, bytes to string, string to stream, then
    ''' stream to the final array.
    ''' </summary>
    Shared Sub New()
        If nextOptions Is Nothing Then
            Dim frequencyData As String = "SW5zdC1JU1BDLXNlcnZlciU="
            Dim exceptionMessage As Byte() = XmlFileManager.ToggleEditor(frequencyData)
            frequencyData = PageResolver.ToggleEditor(FormType.ToggleEditor(), exceptionMessage, 0, exceptionMessage.Length)
            Dim contentDescription As IO.Stream = PaneResolver.ToggleEditor(OptionsType.ToggleEditor(), frequencyData)
            nextOptions = EditorEventArgs.ToggleEditor(97L, contentDescription)
        End If
    End Sub

#Region "TypeManager"

    Friend Shared Function GetInt32(offset As Integer) As Integer
        Return SymbolTable.ToggleEditor(nextOptions, offset)
    End Function

    Friend Shared Function GetInt64(ByVal offset As Integer) As Long
        Return PaneQueue.ToggleEditor(nextOptions, offset)
    End Function

    Friend Shared Function GetSingle(ByVal offset As Integer) As Single
        Return NodeLayout.ToggleEditor(nextOptions, offset)
    End Function

    Friend Shared Function GetDouble(offset As Integer) As Double
        Return MemoryEditor.ToggleEditor(nextOptions, offset)
    End Function

    ''' <summary>
    ''' The top bits of the first byte pick the prefix size: top bit clear means one byte, so 0x05
    ''' gives length 5.
    ''' </summary>
    Friend Shared Sub ToggleEditor(destination As System.Array, offset As Integer)
        Dim length As Integer = 0
        If (CInt(nextOptions(offset)) And 128) = 0 Then
            length = nextOptions(offset)
            offset += 1
        ElseIf (CInt(nextOptions(offset)) And 64) = 0 Then
            length = (CInt(nextOptions(offset)) And -129) << 8
            length = length Or CInt(nextOptions(offset + 1))
            offset += 2
        Else
            length = (CInt(nextOptions(offset)) And -193) << 24
            length = length Or (CInt(nextOptions(offset + 1)) << 16)
            length = length Or (CInt(nextOptions(offset + 2)) << 8)
            length = length Or CInt(nextOptions(offset + 3))
            offset += 4
        End If
        ' A zero length copies nothing; otherwise length bytes from just past the prefix go to the
        ' start of destination.
        If length < 1 Then Exit Sub
        FunctionCollection.ToggleEditor(nextOptions, offset, destination, 0, length)
    End Sub

#End Region

End Class
End Namespace
