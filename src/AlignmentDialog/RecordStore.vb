Namespace AlignmentDialog
Module RecordStore

    Public Structure Record
        ''' <summary>
        ''' Title takes a fixed 100 characters in FilePut and FileGet record layouts.
        ''' </summary>
        <VBFixedString(100)> _
        Public Title As String              ' 超過文字は切り捨てられる
        Public Left As Single
        Public Rank As Integer
        Public Width As Single
        Public Height As Single
        Public Margin As Single
        Public Spacing As Single
        Public Ratio As Single
    End Structure
    Public Records() As Record

End Module
End Namespace
