Public Class Toolbox

    Public Shared Sub WriteAndOpenInNotepad(pContent As String)

        ' GetTempFileName already creates an empty file; appending .txt gives a second, new path.
        Dim fileName As String = IO.Path.GetTempFileName & ".txt"

        IO.File.WriteAllText(fileName, pContent, System.Text.Encoding.Default)

        Process.Start("notepad.exe", fileName)

    End Sub

    Public Shared Sub OpenInNotepad(filePath As String)

        Process.Start("notepad.exe", filePath)

    End Sub

End Class
