''' <summary>
''' The shown picture's path and the file info texts, shared by MainWindow and its dialogs.
''' </summary>
Public Class GlobalVariables
    Public Shared path1 As String
    Public Shared deleted As Boolean
    Public Shared extensiondescription As String
    Public Shared fifiletype As String
    Public Shared datecreated As String
    Public Shared datemodified As String
    Public Shared fisize As String
End Class
