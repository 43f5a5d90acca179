' Stand-in for Windows' Notepad, which the program starts as "notepad.exe <file>": a window that shows
' the text file it is given.
Imports System.IO
Imports System.Windows.Forms

Module Notepad

    Sub Main(args As String())
        Dim file As String = String.Join(" ", args)
        Dim window As New Form()
        window.Text = Path.GetFileName(file) & " - Editor"
        window.Size = New Drawing.Size(700, 500)
        Dim text As New TextBox()
        text.Multiline = True
        text.ScrollBars = ScrollBars.Both
        text.Dock = DockStyle.Fill
        text.Font = New Drawing.Font(Drawing.FontFamily.GenericMonospace, 9)
        text.Text = IO.File.ReadAllText(file)
        window.Controls.Add(text)
        Application.Run(window)
    End Sub

End Module
