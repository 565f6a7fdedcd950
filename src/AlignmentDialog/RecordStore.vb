Namespace AlignmentDialog
Module RecordStore

    Public Structure Record
        ''' <summary>
        ''' Text takes a fixed 100 characters in FilePut and FileGet record layouts.
        ''' </summary>
        <VBFixedString(100)> _
        Public Text As String              ' 超過文字は切り捨てられる
        Public LeftX As Single
        Public RowIndex As Integer
        Public Width As Single
        Public StartX As Single
        Public EndX As Single
        Public RightX As Single
        Public CenterX As Single
    End Structure
    Public Records() As Record

End Module
End Namespace
