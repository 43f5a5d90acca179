Imports System.IO
Imports System.Net
Imports System.ServiceModel

''' <summary>Helpdesk-Ticket anlegen, with the support service stand-in hosted here.</summary>
Public Class SubmitTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test and disposes it afterwards, so every test gets
    ''' its own empty tickets folder.
    ''' </summary>
    Private ReadOnly tickets As String = Path.Combine(Path.GetTempPath(), "garriRen-tickets-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' This stays Nothing in the test that runs without a service.
    ''' </summary>
    Private host As ServiceHost

    ''' <summary>
    ''' Closing the host frees the endpoint's port for the next test, since all tests share it one
    ''' at a time.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If host IsNot Nothing Then host.Close()
        If Directory.Exists(tickets) Then Directory.Delete(tickets, True)
    End Sub

    ''' <summary>
    ''' The one ticket the service stored: its ticket.txt, with line ends as LF (Mono's XML reader drops
    ''' the CR of the body's lines), and its folder.
    ''' </summary>
    Private Function StoredTicket(ByRef folder As String) As String
        ' Single fails when no ticket or more than one ticket was stored.
        folder = Directory.GetDirectories(tickets).Single()
        Return File.ReadAllText(Path.Combine(folder, "ticket.txt")).Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub TicketWithAttachmentReachesTheServiceAndTheFormCloses()
        ' Open takes its address from the client config, so the form's client reaches this host.
        host = SupportService.TicketService.Open(tickets)
        Dim attachment As String = Path.Combine(Path.GetTempPath(), "garriRen-log-" & Guid.NewGuid().ToString("N") & ".txt")
        ' Byte 200 lies above the ASCII range, so the check catches any text conversion on the
        ' way.
        File.WriteAllBytes(attachment, New Byte() {1, 2, 3, 200})
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           ' Adding the path to the list directly skips any file dialog.
                           Find(Of ListBox)(form, "lstDateien").Items.Add(attachment)
                           Dim messages As List(Of String) = ClickThroughMessages(form, "Button1")
                           Assert.StartsWith("Ihr Ticket wurde erfolgreich übermittelt", messages.Single())
                           Assert.False(form.Visible)
                       End Using
                   End Sub)
        Dim folder As String = Nothing
        Dim ticket As String = StoredTicket(folder)
        Assert.Contains("Sender: jo.tester+it@example.support" & vbLf, ticket)
        Assert.Contains("Subject: Jo Tester: Drucker offline - Rechner: " & Dns.GetHostName() & vbLf, ticket)
        Assert.Contains("  Name:            Jo Tester" & vbLf, ticket)
        Assert.Contains("  Telefon:         030 123456-1" & vbLf, ticket)
        ' The body lists the attachment with its full path, while the service stores the file
        ' under its name only, as the next assertion reads it.
        Assert.Contains("Dateien im Anhang: " & vbLf & "  " & attachment & vbLf, ticket)
        Assert.DoesNotContain("Notfallticket", ticket)
        Assert.Equal(New Byte() {1, 2, 3, 200}, File.ReadAllBytes(Path.Combine(folder, Path.GetFileName(attachment))))
        File.Delete(attachment)
    End Sub

    <Fact>
    Public Sub EmergencyTicketIsMarkedInSubjectAndBody()
        host = SupportService.TicketService.Open(tickets)
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           Find(Of CheckBox)(form, "cbNotfall").Checked = True
                           ClickThroughMessages(form, "Button1")
                       End Using
                   End Sub)
        ' Passing Nothing ByRef hands over a temporary, so the folder is discarded.
        Dim ticket As String = StoredTicket(Nothing)
        Assert.Contains("Subject: Notfallticket!! - Jo Tester: Drucker offline - Rechner: ", ticket)
        Assert.Contains("Es wurde ein Notfallticket gewünscht.", ticket)
    End Sub

    <Fact>
    Public Sub WithoutTheServiceTheErrorShowsAndTheFormStaysOpen()
        ' No host is opened, so the send fails and the test expects the error text shown and the
        ' form left open.
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           Dim messages As List(Of String) = ClickThroughMessages(form, "Button1")
                           Assert.Contains("Fehlermeldung: ", messages.Single())
                           Assert.True(form.Visible)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub AttachmentGoneBeforeSubmitShowsTheErrorAndSendsNothing()
        host = SupportService.TicketService.Open(tickets)
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           ' The name carries a fresh GUID and the file is never created, so
                           ' reading it must fail.
                           Find(Of ListBox)(form, "lstDateien").Items.Add(Path.Combine(Path.GetTempPath(), "garriRen-gone-" & Guid.NewGuid().ToString("N") & ".txt"))
                           Dim messages As List(Of String) = ClickThroughMessages(form, "Button1")
                           Assert.StartsWith("Beim Erstellen des Tickets ist leider ein Fehler aufgetreten.", messages.Single())
                           Assert.True(form.Visible)
                           ' After the failure the test expects the cursor back at Default.
                           Assert.Equal(Cursors.Default, form.Cursor)
                       End Using
                   End Sub)
        ' This passes whether the service never created the tickets folder or left it without a
        ' ticket folder.
        Assert.False(Directory.Exists(tickets) AndAlso Directory.GetDirectories(tickets).Any())
    End Sub

    ''' <summary>
    ''' Each row overwrites one valid field, then gives the wizard page expected to be selected and
    ''' the start of the message, for example "jo.tester@example" with no dot after the @ must be
    ''' rejected as a malformed address on page 1.
    ''' </summary>
    <Theory>
    <InlineData("tbName", " ", 1, "Bitte geben Sie Ihren Namen")>
    <InlineData("tbEmail", "", 1, "Bitte geben Sie eine E-Mail-Adresse")>
    <InlineData("tbEmail", "jo.tester(at)example.com", 1, "Die E-Mail-Adresse scheint nicht im richtigen Format")>
    <InlineData("tbEmail", "jo.tester@example", 1, "Die E-Mail-Adresse scheint nicht im richtigen Format")>
    <InlineData("tbTelefon", "", 1, "Bitte geben Sie Ihre Telefonnummer")>
    <InlineData("tbKurzbeschreibung", "12345", 2, "Bitte geben Sie eine Kurzbeschreibung")>
    Public Sub InvalidFieldSelectsItsPageAndSendsNothing(field As String, value As String, page As Integer, message As String)
        host = SupportService.TicketService.Open(tickets)
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           FillRequired(form)
                           Find(Of TextBox)(form, field).Text = value
                           Dim messages As List(Of String) = ClickThroughMessages(form, "Button1")
                           Assert.StartsWith(message, messages.Single())
                           Assert.Equal(page, Find(Of TabControl)(form, "tabWizard").SelectedIndex)
                           Assert.True(form.Visible)
                       End Using
                   End Sub)
        Assert.False(Directory.Exists(tickets) AndAlso Directory.GetDirectories(tickets).Any())
    End Sub

End Class
