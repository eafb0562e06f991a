Module SharedState
    Private itemCount As Integer = 0
    ''' <summary>
    ''' Bounds 0 and 20 give one row of 21 columns.
    ''' </summary>
    Private entries(0, 20) As String
End Module
