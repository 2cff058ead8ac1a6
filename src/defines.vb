''' <summary>
''' Declares one shared string that code anywhere in the project can read.
''' </summary>
Module defines
    ''' <summary>
    ''' Is Nothing until some code assigns it.
    ''' </summary>
    Public g_appPath As String
End Module
