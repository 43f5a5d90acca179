' Collects a support request in a tabbed wizard form and either submits it as a ticket to a web
' service client or saves it as a text file on the desktop. The constructor prefills machine and
' user fields from DNS, environment variables and Active Directory lookups. Shown loads a news
' page, writes version and build date into the title and starts the update check. Attachments and
' screenshots are kept only as file paths in two list boxes and are read into byte arrays at
' submit time. Both submit paths run validateForm first and then build the same text with
' createSubject and createBody.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Reflection
Imports garriRen.msitsupporttoollive
Imports System.Drawing.Imaging
Imports System.ServiceModel
Imports AutoUpdaterDotNET
Public Class Form1
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Must follow InitializeComponent because it writes into the text boxes that call creates;
        ' its Active Directory and DNS lookups run synchronously before the window appears.
        Me.presetTextBoxes()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs after Load once the window is visible, which is when Focus on the name box can take
    ''' effect.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        Me.tbName.Focus()

        ' show news in browser panel
        Me.WebBrowser1.Navigate("https://supportservice.example/SupportToolService/info.html")

        ' check for update and add version
        Me.Text = Me.Text & " - Version " & Assembly.GetExecutingAssembly().GetName().Version.Major & "." & Assembly.GetExecutingAssembly().GetName().Version.Minor
        ' Appends the creation time of the executable file itself, in the current culture's short
        ' date format.
        Me.Text = Me.Text & " - " & File.GetCreationTime(System.Reflection.Assembly.GetExecutingAssembly.Location).ToShortDateString

        ' Started last, after the title is complete; the AutoUpdater library reads the feed and
        ' handles any update prompt itself.
        AutoUpdater.Start("https://supportservice.example/SupportToolService/download/version.txt")
    End Sub
    ''' <summary>
    ''' Validates, reads all listed files, fills the ticket from the form, sends it through the
    ''' service client and reports the result; success closes the form.
    ''' </summary>
    Private Sub cmdTicketAnlegen(sender As Object, e As EventArgs) Handles Button1.Click

        If Me.validateForm() Then

            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor paint before the blocking file reads and the service call.
            Application.DoEvents()

            ' Variablen anlegen
            Dim attachmentList As List(Of Imsit_supporttoolFileTransferRequest) = New List(Of Imsit_supporttoolFileTransferRequest)
            Dim screenshotList As List(Of Imsit_supporttoolFileTransferRequest) = New List(Of Imsit_supporttoolFileTransferRequest)
            Dim tickethandler As Imsit_supporttoolTicketParameters = New Imsit_supporttoolTicketParameters
            Dim ticketrequest As SendTicketRequest = New SendTicketRequest

            ' Both lists are read inside one Try, so a failure on any file aborts before the
            ' service is contacted; the cursor is reset here because the reset at the end is not
            ' reached.
            Try
                ' Add attachment-files to List(of ...)
                For Each sFile As String In Me.lstDateien.Items
                    Dim ft As New Imsit_supporttoolFileTransferRequest
                    ft.FileName = sFile
                    ' Files are read whole at submit time, not when added. A file moved, deleted
                    ' or locked since then shows the error below, and nothing is sent.
                    ft.Content = File.ReadAllBytes(sFile)
                    attachmentList.Add(ft)
                Next

                ' Add Screenshots-files to List (of ...)
                For Each sFile As String In Me.lstScreenshots.Items
                    Dim ft As New Imsit_supporttoolFileTransferRequest
                    ft.FileName = sFile
                    ft.Content = File.ReadAllBytes(sFile)
                    screenshotList.Add(ft)
                Next
            Catch ex As Exception
                MsgBox("Beim Erstellen des Tickets ist leider ein Fehler aufgetreten." + vbCrLf + "Fehlermeldung: " & ex.Message)
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ' Prepare Ticket handling
            ticketrequest.Ticket = tickethandler
            ticketrequest.Ticket.Sender = Me.tbEmail.Text
            ticketrequest.Ticket.Subject = Me.createSubject()
            ticketrequest.Ticket.Body = Me.createBody()
            ticketrequest.Ticket.Files = attachmentList
            ticketrequest.Ticket.Snapshots = screenshotList

            ' Aufruf Ticketgenerator via Web Service
            Dim sTicketState As String = ""
            Dim wsClient As Imsit_supporttoolClient = Nothing
            Try
                wsClient = New Imsit_supporttoolClient
                ' The result is turned into a string and compared literally with "OK"; on an
                ' exception the message takes its place, so one branch below reports both service
                ' refusals and transport errors.
                sTicketState = wsClient.SendTicket(ticketrequest).SendTicketResult.ToString
            Catch ex As Exception
                sTicketState = ex.Message
            End Try

            ' Return-Values via WebService handling
            If sTicketState = "OK" Then
                MsgBox("Ihr Ticket wurde erfolgreich übermittelt" + vbCrLf + "Wir melden uns schnellstmöglich." + vbCrLf + "Diese Applikation wird beendet." + vbCrLf + "Bitte starten Sie für ein weiteres Ticket die Applikation erneut.")
                ' Closing the form does not end this handler, so the client cleanup and cursor
                ' reset below still run.
                Me.Close()
            Else
                MsgBox("Beim Erstellen des Tickets ist leider ein Fehler aufgetreten." + vbCrLf + "Fehlermeldung: " & sTicketState)
            End If

            ' wsClient stays Nothing if its constructor threw, so this check guards the Close. A failed
            ' call can leave the client faulted, where Close throws and only Abort releases it.
            If wsClient IsNot Nothing Then
                If wsClient.State = CommunicationState.Faulted Then wsClient.Abort() Else wsClient.Close()
            End If

            Me.Cursor = Cursors.Default

        End If

    End Sub
    ''' <summary>
    ''' Declared without a type, so it returns Object holding a String. Example: name "Meier",
    ''' summary "Drucker", computer "PC1" gives "Meier: Drucker - Rechner: PC1", with
    ''' "Notfallticket!! - " in front when the emergency box is checked.
    ''' </summary>
    Private Function createSubject()

        Dim subject As String = Me.tbName.Text & ": " & Me.tbKurzbeschreibung.Text & " - Rechner: " & Me.tbComputername.Text
        If Me.cbNotfall.Checked Then
            subject = "Notfallticket!! - " & subject
        End If

        Return subject

    End Function
    ''' <summary>
    ''' Builds a fixed-layout text: labels are padded with spaces so the values line up in a
    ''' monospaced view, and each block ends with an empty line.
    ''' </summary>
    Private Function createBody()

        Dim body As String = "Details & weitere Informationen:" & vbCrLf
        body = body & Me.tbDetails.Text & vbCrLf & vbCrLf

        body = body & "Kundendaten: " & vbCrLf
        body = body & "  Name:            " & Me.tbName.Text & vbCrLf
        body = body & "  Firma:           " & Me.tbFirma.Text & vbCrLf
        body = body & "  E-Mail:          " & Me.tbEmail.Text & vbCrLf
        body = body & "  Telefon:         " & Me.tbTelefon.Text & vbCrLf & vbCrLf

        body = body & "Infos: " & vbCrLf
        body = body & "  Computername:    " & Me.tbComputername.Text & vbCrLf
        body = body & "  Domäne:          " & Me.tbDomäne.Text & vbCrLf
        body = body & "  Benutzername:    " & Me.tbUsername.Text & vbCrLf
        body = body & "  IP-Adressen:     " & Me.tbIP.Text & vbCrLf & vbCrLf

        body = body & "Fragen: " & vbCrLf
        body = body & "  Tritt der Fehler an diesem PC/Server auf?              " & Me.tbFehlerauftritt.Text & vbCrLf
        body = body & "  Ist der Fehler reproduzierbar oder sporadisch?         " & Me.tbFehlerhäufigkeit.Text & vbCrLf
        body = body & "  Welches Anwendungsprogramm ist betroffen?              " & Me.tbProgramm.Text & vbCrLf
        body = body & "  Seit wann besteht der Fehler?                          " & Me.tbFehlerSeit.Text & vbCrLf
        body = body & "  Wurden kürzlich Updates am PC / Programm durchgeführt? " & Me.tbUpdates.Text & vbCrLf
        body = body & "  Wurden kürzlich Konfigurationsänderungen durchgeführt? " & Me.tbKonfigurationsänderung.Text & vbCrLf & vbCrLf

        body = body & "Dateien im Anhang: " & vbCrLf
        ' Lists the full paths as stored in the list boxes; an empty list leaves just the header
        ' line.
        For Each fileItem As Object In Me.lstDateien.Items
            body = body & "  " & fileItem + vbCrLf
        Next
        body = body & vbCrLf

        body = body & "Screenshots im Anhang: " & vbCrLf
        For Each fileItem As Object In Me.lstScreenshots.Items
            body = body & "  " & fileItem + vbCrLf
        Next
        body = body & vbCrLf

        ' Added only when the emergency box is checked, matching the prefix createSubject adds to
        ' the subject.
        If Me.cbNotfall.Checked Then
            body = body & vbCrLf & vbCrLf
            body = body & "Es wurde ein Notfallticket gewünscht. Ich bestätige hiermit nochmals die Beauftragung eines sofort zu bearbeitenden Tickets und akzeptiere ausdrücklich die hierfür anfallenden Zusatzkosten!" & vbCrLf
            body = body & "Die Bearbeitung eines Notfalltickets findet nur während der normalen Servicezeiten von obvozo IT statt, das Ticket wird jedoch vom nächsten freien Mitarbeiter sofort übernommen!"
        End If
        body = body & vbCrLf

        body = body & vbCrLf
        ' The timestamp is taken on each call in the current culture's format, so the desktop file
        ' and the ticket each carry the time of their own click.
        body = body & "Erstellt am " & DateTime.Now.ToString()
        body = body & vbCrLf
        body = body & vbCrLf

        Return body

    End Function
    ''' <summary>
    ''' Builds a mail through the mail application's COM automation object, attaching the given
    ''' screenshot and the semicolon-separated paths in tbAttachmentPath.
    ''' </summary>
    Private Sub sendEmail(ByVal subject As String, ByVal body As String, ByVal screenshotPath As String, ByVal notfallTicket As Boolean)

        ' The Catch is empty, so any failure in starting the client, building or sending the mail
        ' ends the method with no sign to the caller.
        Try

            ' Starts the mail client only when no such process is running; DoEvents returns at
            ' once and does not wait for the client to finish starting.
            If (Process.GetProcessesByName("outlook").Count <= 0) Then
                Process.Start("outlook")
                Application.DoEvents()
            End If


            ' Create reference to Outlook

            Dim outlookObject

            Dim oNewMail

            outlookObject = CreateObject("Outlook.Application")

            'Wir bauen eine neue Mail zusammen

            oNewMail = outlookObject.CreateItem(0)
            oNewMail.Recipients.Add("helpdesk@support.example").type = 1
            oNewMail.Subject = subject
            oNewMail.Body = body

            ' Add screenshot
            If screenshotPath <> "Datei als Anhang" And screenshotPath.Length > 0 Then
                oNewMail.Attachments.add(screenshotPath)
            End If

            ' Add attachments
            If (Me.tbAttachmentPath.Text.Split(";").Length) > 0 Then
                ' Each part between semicolons is passed to Attachments.add as a separate file
                ' path.
                Dim files As String() = Me.tbAttachmentPath.Text.Split(";")
                For i As Integer = 0 To files.Length - 1
                    oNewMail.Attachments.add(files(i))
                Next
            End If

            ' High Priority
            If notfallTicket Then
                oNewMail.Importance = 1
            End If

            'Die Mail abschicken
            oNewMail.Send()

            'Aufforderung, verwendete Variablen zu löschen

            oNewMail = Nothing
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which switches to the tab holding
    ''' that field, focuses it and shows a message; returns True only when all pass.
    ''' </summary>
    Private Function validateForm()

        If Me.tbName.Text.Trim = "" Then
            Me.tabWizard.SelectedIndex = 1
            Me.tbName.Focus()
            MsgBox("Bitte geben Sie Ihren Namen für das Tickets an.")
            Return False

        ElseIf Me.tbEmail.Text.Trim = "" Then
            Me.tabWizard.SelectedIndex = 1
            Me.tbEmail.Focus()
            MsgBox("Bitte geben Sie eine E-Mail-Adresse für das Tickets an.")
            Return False

        ElseIf Not IsEmail(Me.tbEmail.Text.Trim) Then
            Me.tabWizard.SelectedIndex = 1
            Me.tbEmail.Focus()
            MsgBox("Die E-Mail-Adresse scheint nicht im richtigen Format zu sein. Bitte überprüfen Sie diese erneut.")
            Return False

        ElseIf Me.tbTelefon.Text.Trim = "" Then
            Me.tabWizard.SelectedIndex = 1
            Me.tbTelefon.Focus()
            MsgBox("Bitte geben Sie Ihre Telefonnummer für das Tickets an.")
            Return False

        ElseIf Me.tbKurzbeschreibung.Text.Length <= 5 Then
            Me.tabWizard.SelectedIndex = 2
            Me.tbKurzbeschreibung.Focus()
            MsgBox("Bitte geben Sie eine Kurzbeschreibung des Tickets ein mit mehr als 5 Zeichen.")
            Return False

        Else
            Return True

        End If
    End Function
    Public Function IsEmail(ByVal email As String) As Boolean
        ' A Static local is built once per form instance and reused on later calls.
        Static emailExpression As New Regex("^[_a-z0-9+-]+(\.[_a-z0-9+-]+)*@[a-z0-9-]+(\.[a-z0-9-]+)*(\.[a-z]{2,})$")
        Return emailExpression.IsMatch(email.ToLower())
    End Function

    ''' <summary>
    ''' Offline fallback: writes the subject, a fax line and the body to a text file on the desktop
    ''' and then opens that file.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If Me.validateForm() Then

            Dim desktopFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            Dim sSubject As String = Me.createSubject()
            Dim sBody As String = Me.createBody()

            Dim TextFilePath As String = IO.Path.Combine(desktopFolder, "obvozoIT_Ticket.txt")

            ' This StreamWriter constructor creates the file or overwrites an existing one, so
            ' each click replaces the previous ticket file.
            Dim sw As StreamWriter = New StreamWriter(TextFilePath)
            sw.WriteLine(sSubject + vbCrLf)
            sw.WriteLine("Faxnummer obvozo IT: +49 30 123456-299" + vbCrLf)
            sw.WriteLine(sBody)
            sw.Flush()
            sw.Close()

            ' Datei öffnen
            MsgBox("Die Ticketinformationen wurden auf Ihrem Desktop als obvozoIT_Ticket.txt gespeichert." & _
                   "Sollte ein Versand via Email nicht möglich sein, so faxen Sie und die Informationen bitte zu! " & _
                   "Die Datei wird nun automatisch geöffnet!")
            garriRen.Toolbox.OpenInNotepad(TextFilePath)

        End If

    End Sub
    ''' <summary>
    ''' Each helper returns an empty string on any lookup error, so on a machine outside a domain
    ''' the name, e-mail, company and phone boxes start empty and stay editable.
    ''' </summary>
    Private Sub presetTextBoxes()

        ' Get system-related informations
        Dim strIPAddresses As String = ""
        Dim strComputername As String = Dns.GetHostName
        Dim sUsername As String = Environment.UserName
        Dim strUsername As String = Me.getFullUserName()
        Dim strCompany As String = Me.getCompany()
        Dim strTelephone As String = Me.getTelephone()
        Dim strEmail As String = Me.getEmail2User()
        ' Outside a domain this variable is unset, which leaves the domain box empty.
        Dim strDomain As String = Environment.GetEnvironmentVariable("userdnsdomain")
        ' The host entry is resolved again on each pass; addresses are joined in AddressList
        ' order, IPv6 included, so two addresses give "a, b".
        For i As Integer = 0 To Dns.GetHostEntry(Dns.GetHostName).AddressList.Length - 1
            If strIPAddresses.Length = 0 Then
                strIPAddresses = Dns.GetHostEntry(Dns.GetHostName).AddressList.GetValue(i).ToString
            Else
                strIPAddresses = strIPAddresses & ", " & Dns.GetHostEntry(Dns.GetHostName).AddressList.GetValue(i).ToString
            End If
        Next i

        ' Preset textbox-contents
        Me.tbComputername.Text = strComputername
        Me.tbDomäne.Text = strDomain
        Me.tbUsername.Text = sUsername
        Me.tbIP.Text = strIPAddresses
        Me.tbName.Text = strUsername
        Me.tbEmail.Text = strEmail
        Me.tbFirma.Text = strCompany
        Me.tbTelefon.Text = strTelephone

        ' Only the machine-derived fields are locked; the user's contact fields stay editable.
        Me.tbComputername.ReadOnly = True
        Me.tbDomäne.ReadOnly = True
        Me.tbUsername.ReadOnly = True
        Me.tbIP.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Reads the current user's mail attribute from Active Directory; any error in creating the COM
    ''' object, binding or reading the attribute jumps to end3 and yields "".
    ''' </summary>
    Private Function getEmail2User()

        On Error GoTo end3

        Dim objInfo As Object
        objInfo = CreateObject("ADSystemInfo")

        Dim strUsername As String = objInfo.UserName

        ' Use ADSI to find current User in active directory

        Dim mUser As Object
        ' ADSystemInfo.UserName gives the user's distinguished name, which is bound directly
        ' through an LDAP path.
        mUser = GetObject("LDAP://" & strUsername)

        Dim strEmail As String
        Dim strFullUsername As String

        strEmail = mUser.mail
        strFullUsername = mUser.cn

        Return strEmail

end3:
        Return ""

    End Function
    ''' <summary>
    ''' Same lookup pattern as getEmail2User, returning the cn attribute, or "" on any error.
    ''' </summary>
    Private Function getFullUserName()

        On Error GoTo end3

        Dim objInfo As Object
        objInfo = CreateObject("ADSystemInfo")

        Dim strUsername As String = objInfo.UserName

        ' Use ADSI to find current User in active directory

        Dim mUser As Object
        mUser = GetObject("LDAP://" & strUsername)

        Dim strEmail As String

        strEmail = mUser.mail

        Return CStr(mUser.cn)

end3:
        Return ""

    End Function
    ''' <summary>
    ''' Binds to the user object separately from the other helpers and returns its company
    ''' attribute, or "" on any error.
    ''' </summary>
    Private Function getCompany()

        On Error GoTo end3

        Dim objInfo As Object
        objInfo = CreateObject("ADSystemInfo")

        Dim strUsername As String = objInfo.UserName

        ' Use ADSI to find current User in active directory

        Dim mUser As Object
        mUser = GetObject("LDAP://" & strUsername)

        Return CStr(mUser.company)

end3:
        Return ""

    End Function

    ''' <summary>
    ''' Same pattern again for telephonenumber; presetTextBoxes therefore makes four separate
    ''' directory binds.
    ''' </summary>
    Private Function getTelephone()

        On Error GoTo end3

        Dim objInfo As Object
        objInfo = CreateObject("ADSystemInfo")

        Dim strUsername As String = objInfo.UserName

        ' Use ADSI to find current User in active directory

        Dim mUser As Object
        mUser = GetObject("LDAP://" & strUsername)

        Return CStr(mUser.telephonenumber)

end3:
        Return ""

    End Function
    ''' <summary>
    ''' Also fires when validateForm jumps to a tab, so the Back and Next buttons stay in step. With
    ''' three pages, index 0 disables Back and index 2 disables Next.
    ''' </summary>
    Private Sub tabWizard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabWizard.SelectedIndexChanged
        Me.cmdZurueck.Enabled = Me.tabWizard.SelectedIndex <> 0
        Me.cmdWeiter.Enabled = Me.tabWizard.SelectedIndex < (Me.tabWizard.TabPages.Count - 1)
    End Sub

    Private Sub cmdWeiter_Click(sender As Object, e As EventArgs) Handles cmdWeiter.Click
        ' Stays in range only because Next is disabled on the last page; Back likewise relies on
        ' being disabled on the first.
        Me.tabWizard.SelectedIndex = Me.tabWizard.SelectedIndex + 1
    End Sub

    Private Sub cmdZurueck_Click(sender As Object, e As EventArgs) Handles cmdZurueck.Click
        Me.tabWizard.SelectedIndex = Me.tabWizard.SelectedIndex - 1
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Removes just the selected entry, then enables the delete button only while entries remain.
    ''' </summary>
    Private Sub cmdDeleteDatei_Click(sender As Object, e As EventArgs) Handles cmdDeleteDatei.Click
        If Me.lstDateien.SelectedItem IsNot Nothing Then
            Me.lstDateien.Items.Remove(Me.lstDateien.SelectedItem)
        End If
        Me.cmdDeleteDatei.Enabled = (Me.lstDateien.Items.Count > 0)
    End Sub

    ''' <summary>
    ''' The dialog yields one path per use; the same path can be added twice and would then be read
    ''' and sent twice.
    ''' </summary>
    Private Sub cmdDateiHinzufuegen_Click(sender As Object, e As EventArgs) Handles cmdDateiHinzufuegen.Click

        Dim result As DialogResult = Me.OpenAttachmentDialog.ShowDialog()
        If (result = DialogResult.OK) Then
            Dim filename As String = Me.OpenAttachmentDialog.FileName
            Me.lstDateien.Items.Add(filename)
        End If
        Me.cmdDeleteDatei.Enabled = (Me.lstDateien.Items.Count > 0)
    End Sub

    Private Sub cmdDeleteScreenshot_Click(sender As Object, e As EventArgs) Handles cmdDeleteScreenshot.Click
        If Me.lstScreenshots.SelectedItem IsNot Nothing Then
            Me.lstScreenshots.Items.Remove(Me.lstScreenshots.SelectedItem)
        End If
        Me.cmdDeleteScreenshot.Enabled = (Me.lstScreenshots.Items.Count > 0)
    End Sub

    ''' <summary>
    ''' Hides the form, captures the screen to a JPEG in the temp folder, puts the image on the
    ''' clipboard and lists the file path for submission.
    ''' </summary>
    Private Sub cmdScreenshot_Click(sender As Object, e As EventArgs) Handles cmdScreenshot.Click
        Dim result As MsgBoxResult = MsgBox("Zum Erstellen eines Screenshots klicken Sie bitte OK." & vbCrLf & _
                                            "Per Doppelklick in der Liste können Sie den neu dazu gekommen Screenshot überprüfen.", MsgBoxStyle.OkCancel)

        If (result = MsgBoxResult.Ok) Then

            Me.Visible = False

            Dim screenSize As Rectangle = My.Computer.Screen.Bounds
            ' With dual monitor use second monitor size because Me.Bounds is just on first monitor
            If Screen.AllScreens.Length > 1 Then
                Dim c As Screen = Screen.AllScreens(1)
                screenSize = Rectangle.Union(screenSize, c.Bounds)
            End If

            Dim bmp As New Bitmap(screenSize.Width, screenSize.Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' Copies the whole union rectangle, starting at its top-left corner, into the
                ' bitmap at 0,0.
                g.CopyFromScreen(screenSize.Left, screenSize.Top, 0, 0, New Size(screenSize.Width, screenSize.Height))
            End Using

            Dim ScreenshotPath As String
            ' Fields are padded to two digits, so month 3 becomes "03"; two captures within the
            ' same second share one file name.
            Dim Filename As String = Today.Year & "-" & Format(Today.Month, "##00") & "-" & Format(Today.Day, "##00") & "-" & Format(Now.Hour, "##00") & "-" & Format(Now.Minute, "##00") & "-" & Format(Now.Second, "##00")

            ' The file is written to the folder named by the TEMP variable and stays there after
            ' the tool ends.
            ScreenshotPath = IO.Path.Combine(System.Environment.GetEnvironmentVariable("Temp"), "ticket_screenshot-" & Filename & ".jpg")

            ' Save screenshot to file
            bmp.Save(ScreenshotPath, ImageFormat.Jpeg)

            ' In the clipboard speichern
            Clipboard.SetImage(bmp.Clone())
            ' The form is shown again only after saving, so the capture never includes it.
            Me.Visible = True

            ' Dispose the bmp object to free resources.
            bmp.Dispose()

            ' Only the path is stored; the bytes are read again from disk when the ticket is sent.
            Me.lstScreenshots.Items.Add(ScreenshotPath)
            Me.cmdDeleteScreenshot.Enabled = (Me.lstScreenshots.Items.Count > 0)

        End If
    End Sub

    ''' <summary>
    ''' Opens the selected screenshot with the system's default application so the user can check
    ''' it.
    ''' </summary>
    Private Sub lstScreenshots_DoubleClick(sender As Object, e As EventArgs) Handles lstScreenshots.DoubleClick

        If Me.lstScreenshots.SelectedItem IsNot Nothing Then
            Dim filename As String = Me.lstScreenshots.SelectedItem.ToString()

            Dim proc As New Process()
            Dim startInfo As New ProcessStartInfo(filename)
            ' Mono hands no document to the desktop's opener through shell execute, so on Unix the
            ' opener is started by name.
            If Environment.OSVersion.Platform = PlatformID.Unix Then startInfo = New ProcessStartInfo("xdg-open", """" & filename & """")
            startInfo.UseShellExecute = True
            startInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.StartInfo = startInfo
            ' A listed file that was moved or deleted since shows the error instead of ending the tool.
            Try
                proc.Start()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A single click on an attachment entry opens that file with its default application.
    ''' </summary>
    Private Sub lstDateien_Click(sender As Object, e As EventArgs) Handles lstDateien.Click

        If Me.lstDateien.SelectedItem IsNot Nothing Then

            Dim filename As String = Me.lstDateien.SelectedItem.ToString()

            Dim proc As New Process()
            Dim startInfo As New ProcessStartInfo(filename)
            If Environment.OSVersion.Platform = PlatformID.Unix Then startInfo = New ProcessStartInfo("xdg-open", """" & filename & """")
            startInfo.UseShellExecute = True
            startInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.StartInfo = startInfo
            ' A listed file that was moved or deleted since shows the error instead of ending the tool.
            Try
                proc.Start()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If


    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
End Class
