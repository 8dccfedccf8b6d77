''' <summary>
''' Fixed values of the program.
''' </summary>
Public Module Costanti

    ''' <summary>
    ''' The file in the current directory that keeps the language, customer and reference.
    ''' </summary>
    Public Const FileConfigurazione As String = "Configuration.xml"

End Module
