''' <summary>
''' Reads a whole text file into a string, and writes a string to a file, replacing any existing
''' content.
''' </summary>
Module readwrite

    Public Function ReadTextFromFile(ByVal Filename As String) As String
        ' Any failure, such as a missing file, is skipped silently, so the function returns
        ' Nothing.
        On Error Resume Next
        Dim oread As IO.StreamReader
        oread = IO.File.OpenText(Filename)
        ReadTextFromFile = oread.ReadToEnd
        oread.Close()
    End Function
    Public Sub WriteTextToFile(ByVal Filename As String, ByVal Text As String)
        Dim owrite As IO.StreamWriter
        ' CreateText creates or truncates the file, and any error reaches the caller.
        owrite = IO.File.CreateText(Filename)
        owrite.Write(Text)
        owrite.Close()
    End Sub


End Module
