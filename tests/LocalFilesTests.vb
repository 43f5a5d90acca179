Imports System.IO
Imports System.Net

''' <summary>Screenshots in Temp, and the ticket saved as a text file on the desktop.</summary>
Public Class LocalFilesTests

    <Fact>
    Public Sub ScreenshotIsAJpegInTempAndTheListDeletesIt()
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           ' The test switches to page index 5 before clicking.
                           Find(Of TabControl)(form, "tabWizard").SelectedIndex = 5
                           Dim shots As ListBox = Find(Of ListBox)(form, "lstScreenshots")
                           Dim delete As Button = Find(Of Button)(form, "cmdDeleteScreenshot")
                           ' Any message box the click opens is closed; its text isn't checked.
                           ClickThroughMessages(form, "cmdScreenshot")
                           Dim shot As String = CStr(shots.Items.Cast(Of Object)().Single())
                           ' The shot must sit directly in the folder named by the Temp variable,
                           ' not in a subfolder.
                           Assert.Equal(Path.Combine(Environment.GetEnvironmentVariable("Temp"), Path.GetFileName(shot)), shot)
                           Assert.StartsWith("ticket_screenshot-", Path.GetFileName(shot))
                           ' FF D8 is the JPEG start-of-image marker.
                           Assert.Equal(New Byte() {&HFF, &HD8}, File.ReadAllBytes(shot).Take(2).ToArray())
                           Assert.True(form.Visible)
                           Assert.True(delete.Enabled)
                           shots.SelectedIndex = 0
                           delete.PerformClick()
                           Assert.Empty(shots.Items)
                           Assert.False(delete.Enabled)
                           ' File.Delete doesn't throw for a missing file, so this cleanup holds
                           ' whether or not the delete button already removed the file.
                           File.Delete(shot)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrintWritesTheTicketToTheDesktopFile()
        ' The desktop folder may not exist on a headless machine; CreateDirectory does nothing if
        ' it does.
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Directory.CreateDirectory(desktop)
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           ' The button is hidden in the designer; its handler is wired.
                           Find(Of Button)(form, "btnPrint").Visible = True
                           Dim messages As List(Of String) = ClickThroughMessages(form, "btnPrint")
                           Assert.StartsWith("Die Ticketinformationen wurden auf Ihrem Desktop als obvozoIT_Ticket.txt gespeichert.", messages.Single())
                       End Using
                   End Sub)
        ' The file is read after the form is disposed and the UI thread has ended.
        Dim text As String = File.ReadAllText(Path.Combine(desktop, "obvozoIT_Ticket.txt"))
        Assert.StartsWith("Jo Tester: Drucker offline - Rechner: " & Dns.GetHostName() & vbCrLf, text)
        Assert.Contains("Faxnummer obvozo IT: +49 30 123456-299" & vbCrLf, text)
        Assert.Contains("Details & weitere Informationen:", text)
        Assert.Contains("  Telefon:         030 123456-1", text)
    End Sub

End Class
