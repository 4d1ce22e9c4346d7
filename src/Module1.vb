Module Module1
    Public indata As String
    Public app_data_path As String
    ''' <summary>
    ''' Emptied by Form1_Load; set to the pasted text by the paste window's OK button.
    ''' </summary>
    Public pastedtxt As String

End Module
