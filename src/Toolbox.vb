Public Class Toolbox

    Public Shared Sub WriteAndOpenInNotepad(pContent As String)

        ' A random name in the temp folder; unlike GetTempFileName it leaves no empty file behind.
        Dim fileName As String = IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName & ".txt")

        IO.File.WriteAllText(fileName, pContent, System.Text.Encoding.Default)

        Process.Start("notepad.exe", fileName)

    End Sub

    Public Shared Sub OpenInNotepad(filePath As String)

        Process.Start("notepad.exe", filePath)

    End Sub

End Class
