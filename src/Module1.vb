''' <summary>
''' Global paths and flags shared across forms; the password form reads toziru to choose between
''' closing Form1 and opening setup.
''' </summary>
Module Module1
    Public file_path As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\garvotro\"
    Public exepas As String = My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
    Public toziru As Integer = 0
    Public zenkaizikan As String
    Public timerstart As Boolean = False
End Module
