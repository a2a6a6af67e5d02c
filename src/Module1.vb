''' <summary>
''' Shared values: the chosen page, its country name and the program folder.
''' </summary>
Module Module1
    Public URL As String
    Public NameOfCountry As String
    Public fileS As String = "strani\all.txt"
    Public aPath As String = Application.StartupPath


End Module
