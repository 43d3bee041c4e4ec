''' <summary>
''' Declares an empty module that adds no members or behavior.
''' </summary>
Module Antes
End Module
