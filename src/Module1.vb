Module Module1
    Public indata As String
    Public app_data_path As String
    ''' <summary>
    ''' Set only by the paste window's OK button; stays Nothing until then.
    ''' </summary>
    Public pastedtxt As String

End Module
