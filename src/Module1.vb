''' <summary>
''' Exposes one shared String field, readable and writable project-wide, initially Nothing.
''' </summary>
Module Module1
    Public User As String
End Module
