<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbComputername = New System.Windows.Forms.TextBox()
        Me.tbDomäne = New System.Windows.Forms.TextBox()
        Me.tbUsername = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbIP = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbFehlerauftritt = New System.Windows.Forms.ComboBox()
        Me.tbFehlerhäufigkeit = New System.Windows.Forms.ComboBox()
        Me.tbProgramm = New System.Windows.Forms.TextBox()
        Me.tbFehlerSeit = New System.Windows.Forms.TextBox()
        Me.tbUpdates = New System.Windows.Forms.ComboBox()
        Me.tbKonfigurationsänderung = New System.Windows.Forms.ComboBox()
        Me.cbScreenshot = New System.Windows.Forms.CheckBox()
        Me.cbNotfall = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbKurzbeschreibung = New System.Windows.Forms.TextBox()
        Me.tbDetails = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnAttachFile = New System.Windows.Forms.Button()
        Me.tbAttachmentPath = New System.Windows.Forms.TextBox()
        Me.OpenAttachmentDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tabWizard = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbTelefon = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbFirma = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmdDateiHinzufuegen = New System.Windows.Forms.Button()
        Me.cmdDeleteDatei = New System.Windows.Forms.Button()
        Me.lstDateien = New System.Windows.Forms.ListBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.cmdScreenshot = New System.Windows.Forms.Button()
        Me.cmdDeleteScreenshot = New System.Windows.Forms.Button()
        Me.lstScreenshots = New System.Windows.Forms.ListBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdWeiter = New System.Windows.Forms.Button()
        Me.cmdZurueck = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWizard.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Computername:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Domäne:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Benutzername:"
        '
        'tbComputername
        '
        Me.tbComputername.AccessibleName = "tbComputername"
        Me.tbComputername.Location = New System.Drawing.Point(105, 14)
        Me.tbComputername.Name = "tbComputername"
        Me.tbComputername.Size = New System.Drawing.Size(464, 20)
        Me.tbComputername.TabIndex = 13
        '
        'tbDomäne
        '
        Me.tbDomäne.AccessibleName = "tbDomäne"
        Me.tbDomäne.Location = New System.Drawing.Point(105, 39)
        Me.tbDomäne.Name = "tbDomäne"
        Me.tbDomäne.Size = New System.Drawing.Size(464, 20)
        Me.tbDomäne.TabIndex = 14
        '
        'tbUsername
        '
        Me.tbUsername.AccessibleName = "tbBenutzername"
        Me.tbUsername.Location = New System.Drawing.Point(105, 63)
        Me.tbUsername.Name = "tbUsername"
        Me.tbUsername.Size = New System.Drawing.Size(464, 20)
        Me.tbUsername.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "IP-Adresse:"
        '
        'tbIP
        '
        Me.tbIP.AccessibleName = "tbIPAdresse"
        Me.tbIP.Location = New System.Drawing.Point(105, 88)
        Me.tbIP.Name = "tbIP"
        Me.tbIP.Size = New System.Drawing.Size(464, 20)
        Me.tbIP.TabIndex = 16
        '
        'Button1
        '
        Me.Button1.AccessibleName = "btnOK"
        Me.Button1.Location = New System.Drawing.Point(421, 321)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 23)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Helpdesk-Ticket anlegen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.AccessibleName = "btnCancel"
        Me.Button2.Location = New System.Drawing.Point(226, 499)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 99
        Me.Button2.Text = "Abbrechen"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Tritt der Fehler an diesem PC/Server auf?"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(222, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Ist der Fehler reproduzierbar oder sporadisch?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(224, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Welches Anwendungsprogramm ist betroffen?"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 189)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Seit wann besteht der Fehler?"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(288, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Wurden kürzlich Updates am PC / Programm durchgeführt?"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 238)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Wurden kürzlich Konfigurationsänderungen durchgeführt?"
        '
        'tbFehlerauftritt
        '
        Me.tbFehlerauftritt.AccessibleName = "ddFehlerauftritt"
        Me.tbFehlerauftritt.FormattingEnabled = True
        Me.tbFehlerauftritt.Items.AddRange(New Object() {"Ja", "Nein"})
        Me.tbFehlerauftritt.Location = New System.Drawing.Point(314, 116)
        Me.tbFehlerauftritt.Name = "tbFehlerauftritt"
        Me.tbFehlerauftritt.Size = New System.Drawing.Size(254, 21)
        Me.tbFehlerauftritt.TabIndex = 7
        '
        'tbFehlerhäufigkeit
        '
        Me.tbFehlerhäufigkeit.AccessibleName = "ddFehlerauftritt"
        Me.tbFehlerhäufigkeit.FormattingEnabled = True
        Me.tbFehlerhäufigkeit.Items.AddRange(New Object() {"reproduzierbar", "sporadisch"})
        Me.tbFehlerhäufigkeit.Location = New System.Drawing.Point(314, 140)
        Me.tbFehlerhäufigkeit.Name = "tbFehlerhäufigkeit"
        Me.tbFehlerhäufigkeit.Size = New System.Drawing.Size(254, 21)
        Me.tbFehlerhäufigkeit.TabIndex = 8
        '
        'tbProgramm
        '
        Me.tbProgramm.Location = New System.Drawing.Point(314, 164)
        Me.tbProgramm.Name = "tbProgramm"
        Me.tbProgramm.Size = New System.Drawing.Size(254, 20)
        Me.tbProgramm.TabIndex = 9
        '
        'tbFehlerSeit
        '
        Me.tbFehlerSeit.Location = New System.Drawing.Point(314, 187)
        Me.tbFehlerSeit.Name = "tbFehlerSeit"
        Me.tbFehlerSeit.Size = New System.Drawing.Size(254, 20)
        Me.tbFehlerSeit.TabIndex = 10
        '
        'tbUpdates
        '
        Me.tbUpdates.AccessibleName = "ddFehlerauftritt"
        Me.tbUpdates.FormattingEnabled = True
        Me.tbUpdates.Items.AddRange(New Object() {"Ja", "Nein"})
        Me.tbUpdates.Location = New System.Drawing.Point(314, 210)
        Me.tbUpdates.Name = "tbUpdates"
        Me.tbUpdates.Size = New System.Drawing.Size(254, 21)
        Me.tbUpdates.TabIndex = 11
        '
        'tbKonfigurationsänderung
        '
        Me.tbKonfigurationsänderung.AccessibleName = "ddFehlerauftritt"
        Me.tbKonfigurationsänderung.FormattingEnabled = True
        Me.tbKonfigurationsänderung.Items.AddRange(New Object() {"Ja", "Nein"})
        Me.tbKonfigurationsänderung.Location = New System.Drawing.Point(314, 235)
        Me.tbKonfigurationsänderung.Name = "tbKonfigurationsänderung"
        Me.tbKonfigurationsänderung.Size = New System.Drawing.Size(254, 21)
        Me.tbKonfigurationsänderung.TabIndex = 12
        '
        'cbScreenshot
        '
        Me.cbScreenshot.AccessibleName = "cbScreenshot"
        Me.cbScreenshot.AutoSize = True
        Me.cbScreenshot.Checked = True
        Me.cbScreenshot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbScreenshot.Location = New System.Drawing.Point(30, 657)
        Me.cbScreenshot.Name = "cbScreenshot"
        Me.cbScreenshot.Size = New System.Drawing.Size(624, 17)
        Me.cbScreenshot.TabIndex = 15
        Me.cbScreenshot.Text = "Screenshot des Desktops anfügen? (Bitte minimieren Sie ggf. Fenster, welche nicht " & _
    "auf dem Screenshot ersichtlich sein sollen!)"
        Me.cbScreenshot.UseVisualStyleBackColor = True
        Me.cbScreenshot.Visible = False
        '
        'cbNotfall
        '
        Me.cbNotfall.AccessibleName = "cbNotfall"
        Me.cbNotfall.AutoSize = True
        Me.cbNotfall.Location = New System.Drawing.Point(22, 18)
        Me.cbNotfall.Name = "cbNotfall"
        Me.cbNotfall.Size = New System.Drawing.Size(256, 17)
        Me.cbNotfall.TabIndex = 16
        Me.cbNotfall.Text = "Dieses Support-Ticket als Notfallticket absenden"
        Me.cbNotfall.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(16, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Kurzbeschreibung Ihres Anliegens:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Weitere Informationen bzw. Details:"
        '
        'tbKurzbeschreibung
        '
        Me.tbKurzbeschreibung.AccessibleName = "tbKurzbeschreibung"
        Me.tbKurzbeschreibung.BackColor = System.Drawing.Color.White
        Me.tbKurzbeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbKurzbeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tbKurzbeschreibung.Location = New System.Drawing.Point(195, 14)
        Me.tbKurzbeschreibung.MaxLength = 50
        Me.tbKurzbeschreibung.Name = "tbKurzbeschreibung"
        Me.tbKurzbeschreibung.Size = New System.Drawing.Size(373, 20)
        Me.tbKurzbeschreibung.TabIndex = 5
        '
        'tbDetails
        '
        Me.tbDetails.AcceptsReturn = True
        Me.tbDetails.AccessibleName = "tbIPAdresse"
        Me.tbDetails.Location = New System.Drawing.Point(195, 39)
        Me.tbDetails.Multiline = True
        Me.tbDetails.Name = "tbDetails"
        Me.tbDetails.Size = New System.Drawing.Size(373, 70)
        Me.tbDetails.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(17, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Name:"
        '
        'tbName
        '
        Me.tbName.AccessibleName = "tbName"
        Me.tbName.Location = New System.Drawing.Point(97, 14)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(470, 20)
        Me.tbName.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(17, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "E-Mail:"
        '
        'tbEmail
        '
        Me.tbEmail.AccessibleName = "tbName"
        Me.tbEmail.Location = New System.Drawing.Point(97, 66)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(470, 20)
        Me.tbEmail.TabIndex = 3
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleName = "btnPrint"
        Me.btnPrint.Location = New System.Drawing.Point(31, 434)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(181, 23)
        Me.btnPrint.TabIndex = 101
        Me.btnPrint.Text = "In Datei speichern..."
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleName = "tbLogo"
        Me.PictureBox1.Image = My.Resources.Resources.BRIVIVEL
        Me.PictureBox1.Location = New System.Drawing.Point(394, 163)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(174, 113)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'btnAttachFile
        '
        Me.btnAttachFile.AccessibleName = "btnAttachFile"
        Me.btnAttachFile.Location = New System.Drawing.Point(329, 499)
        Me.btnAttachFile.Name = "btnAttachFile"
        Me.btnAttachFile.Size = New System.Drawing.Size(181, 23)
        Me.btnAttachFile.TabIndex = 102
        Me.btnAttachFile.Text = "Datei anhängen..."
        Me.btnAttachFile.UseVisualStyleBackColor = True
        Me.btnAttachFile.Visible = False
        '
        'tbAttachmentPath
        '
        Me.tbAttachmentPath.AccessibleName = "tbAttachmentPath"
        Me.tbAttachmentPath.Location = New System.Drawing.Point(271, 716)
        Me.tbAttachmentPath.Name = "tbAttachmentPath"
        Me.tbAttachmentPath.Size = New System.Drawing.Size(194, 20)
        Me.tbAttachmentPath.TabIndex = 999
        Me.tbAttachmentPath.TabStop = False
        Me.tbAttachmentPath.Visible = False
        '
        'OpenAttachmentDialog
        '
        Me.OpenAttachmentDialog.FileName = "OpenAttachmentDialog"
        '
        'Button3
        '
        Me.Button3.AccessibleName = "btnAttachFile"
        Me.Button3.Location = New System.Drawing.Point(329, 578)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(181, 23)
        Me.Button3.TabIndex = 1000
        Me.Button3.Text = "Contact Webservice"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.AccessibleName = "btnAttachFile"
        Me.Button4.Location = New System.Drawing.Point(329, 607)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(181, 23)
        Me.Button4.TabIndex = 1001
        Me.Button4.Text = "Send Testmail"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'tabWizard
        '
        Me.tabWizard.Controls.Add(Me.TabPage7)
        Me.tabWizard.Controls.Add(Me.TabPage1)
        Me.tabWizard.Controls.Add(Me.TabPage2)
        Me.tabWizard.Controls.Add(Me.TabPage3)
        Me.tabWizard.Controls.Add(Me.TabPage4)
        Me.tabWizard.Controls.Add(Me.TabPage5)
        Me.tabWizard.Controls.Add(Me.TabPage6)
        Me.tabWizard.Location = New System.Drawing.Point(6, 7)
        Me.tabWizard.Name = "tabWizard"
        Me.tabWizard.SelectedIndex = 0
        Me.tabWizard.Size = New System.Drawing.Size(600, 309)
        Me.tabWizard.TabIndex = 1002
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.WebBrowser1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(592, 283)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "News"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(592, 283)
        Me.WebBrowser1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.tbTelefon)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.tbFirma)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.tbName)
        Me.TabPage1.Controls.Add(Me.tbEmail)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(592, 283)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Kundendaten"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(45, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(343, 71)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Sie erreichen unsere Supportmitarbeiter " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "während der verein" & _
    "barten Servicezeiten " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Montag bis Freitag zwischen 8.00 und 17.00 Uhr) " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unter de" & _
    "r Telefonnummer 030/123456-0."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(17, 94)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "Telefon:"
        '
        'tbTelefon
        '
        Me.tbTelefon.AccessibleName = "tbName"
        Me.tbTelefon.Location = New System.Drawing.Point(97, 92)
        Me.tbTelefon.Name = "tbTelefon"
        Me.tbTelefon.Size = New System.Drawing.Size(470, 20)
        Me.tbTelefon.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "Firma:"
        '
        'tbFirma
        '
        Me.tbFirma.AccessibleName = "tbName"
        Me.tbFirma.Location = New System.Drawing.Point(97, 40)
        Me.tbFirma.Name = "tbFirma"
        Me.tbFirma.Size = New System.Drawing.Size(470, 20)
        Me.tbFirma.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tbFehlerauftritt)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.tbDetails)
        Me.TabPage2.Controls.Add(Me.tbFehlerhäufigkeit)
        Me.TabPage2.Controls.Add(Me.tbKurzbeschreibung)
        Me.TabPage2.Controls.Add(Me.tbProgramm)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.tbFehlerSeit)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.tbUpdates)
        Me.TabPage2.Controls.Add(Me.tbKonfigurationsänderung)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(592, 283)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Fragen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.tbIP)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.tbComputername)
        Me.TabPage3.Controls.Add(Me.tbDomäne)
        Me.TabPage3.Controls.Add(Me.tbUsername)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(592, 283)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Infos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmdDateiHinzufuegen)
        Me.TabPage4.Controls.Add(Me.cmdDeleteDatei)
        Me.TabPage4.Controls.Add(Me.lstDateien)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(592, 283)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Dateien"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdDateiHinzufuegen
        '
        Me.cmdDateiHinzufuegen.AccessibleName = ""
        Me.cmdDateiHinzufuegen.Location = New System.Drawing.Point(413, 236)
        Me.cmdDateiHinzufuegen.Name = "cmdDateiHinzufuegen"
        Me.cmdDateiHinzufuegen.Size = New System.Drawing.Size(157, 23)
        Me.cmdDateiHinzufuegen.TabIndex = 1005
        Me.cmdDateiHinzufuegen.Text = "Datei hinzufügen"
        Me.cmdDateiHinzufuegen.UseVisualStyleBackColor = True
        '
        'cmdDeleteDatei
        '
        Me.cmdDeleteDatei.AccessibleName = ""
        Me.cmdDeleteDatei.Enabled = False
        Me.cmdDeleteDatei.Location = New System.Drawing.Point(18, 236)
        Me.cmdDeleteDatei.Name = "cmdDeleteDatei"
        Me.cmdDeleteDatei.Size = New System.Drawing.Size(157, 23)
        Me.cmdDeleteDatei.TabIndex = 1004
        Me.cmdDeleteDatei.Text = "ausgewählte Datei löschen"
        Me.cmdDeleteDatei.UseVisualStyleBackColor = True
        '
        'lstDateien
        '
        Me.lstDateien.FormattingEnabled = True
        Me.lstDateien.Location = New System.Drawing.Point(16, 14)
        Me.lstDateien.Name = "lstDateien"
        Me.lstDateien.Size = New System.Drawing.Size(554, 212)
        Me.lstDateien.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cmdScreenshot)
        Me.TabPage5.Controls.Add(Me.cmdDeleteScreenshot)
        Me.TabPage5.Controls.Add(Me.lstScreenshots)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(592, 283)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Screenshots"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmdScreenshot
        '
        Me.cmdScreenshot.AccessibleName = ""
        Me.cmdScreenshot.Location = New System.Drawing.Point(413, 236)
        Me.cmdScreenshot.Name = "cmdScreenshot"
        Me.cmdScreenshot.Size = New System.Drawing.Size(157, 23)
        Me.cmdScreenshot.TabIndex = 1008
        Me.cmdScreenshot.Text = "Screenshot hinzufügen"
        Me.cmdScreenshot.UseVisualStyleBackColor = True
        '
        'cmdDeleteScreenshot
        '
        Me.cmdDeleteScreenshot.AccessibleName = ""
        Me.cmdDeleteScreenshot.Enabled = False
        Me.cmdDeleteScreenshot.Location = New System.Drawing.Point(18, 236)
        Me.cmdDeleteScreenshot.Name = "cmdDeleteScreenshot"
        Me.cmdDeleteScreenshot.Size = New System.Drawing.Size(207, 23)
        Me.cmdDeleteScreenshot.TabIndex = 1007
        Me.cmdDeleteScreenshot.Text = "ausgewählten Screenshot löschen"
        Me.cmdDeleteScreenshot.UseVisualStyleBackColor = True
        '
        'lstScreenshots
        '
        Me.lstScreenshots.FormattingEnabled = True
        Me.lstScreenshots.Location = New System.Drawing.Point(16, 14)
        Me.lstScreenshots.Name = "lstScreenshots"
        Me.lstScreenshots.Size = New System.Drawing.Size(554, 212)
        Me.lstScreenshots.TabIndex = 1006
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cbNotfall)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(592, 283)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Notfall"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(37, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(463, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "(Hinweis: Die Erstellung eines Notfalltickets wird Ihnen mit einer Pauschale in R" & _
    "echnung gestellt!)"
        '
        'cmdWeiter
        '
        Me.cmdWeiter.AccessibleName = "btnAttachFile"
        Me.cmdWeiter.Location = New System.Drawing.Point(129, 322)
        Me.cmdWeiter.Name = "cmdWeiter"
        Me.cmdWeiter.Size = New System.Drawing.Size(116, 23)
        Me.cmdWeiter.TabIndex = 1003
        Me.cmdWeiter.Text = "weiter"
        Me.cmdWeiter.UseVisualStyleBackColor = True
        '
        'cmdZurueck
        '
        Me.cmdZurueck.AccessibleName = "btnAttachFile"
        Me.cmdZurueck.Enabled = False
        Me.cmdZurueck.Location = New System.Drawing.Point(7, 322)
        Me.cmdZurueck.Name = "cmdZurueck"
        Me.cmdZurueck.Size = New System.Drawing.Size(116, 23)
        Me.cmdZurueck.TabIndex = 1004
        Me.cmdZurueck.Text = "zurück"
        Me.cmdZurueck.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 352)
        Me.Controls.Add(Me.cmdZurueck)
        Me.Controls.Add(Me.cmdWeiter)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tabWizard)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.tbAttachmentPath)
        Me.Controls.Add(Me.btnAttachFile)
        Me.Controls.Add(Me.cbScreenshot)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obvozo IT Support Tool"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWizard.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbComputername As System.Windows.Forms.TextBox
    Friend WithEvents tbDomäne As System.Windows.Forms.TextBox
    Friend WithEvents tbUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbIP As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbFehlerauftritt As System.Windows.Forms.ComboBox
    Friend WithEvents tbFehlerhäufigkeit As System.Windows.Forms.ComboBox
    Friend WithEvents tbProgramm As System.Windows.Forms.TextBox
    Friend WithEvents tbFehlerSeit As System.Windows.Forms.TextBox
    Friend WithEvents tbUpdates As System.Windows.Forms.ComboBox
    Friend WithEvents tbKonfigurationsänderung As System.Windows.Forms.ComboBox
    Friend WithEvents cbScreenshot As System.Windows.Forms.CheckBox
    Friend WithEvents cbNotfall As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbKurzbeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents tbDetails As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnAttachFile As System.Windows.Forms.Button
    Friend WithEvents tbAttachmentPath As System.Windows.Forms.TextBox
    Friend WithEvents OpenAttachmentDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tabWizard As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbFirma As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbTelefon As System.Windows.Forms.TextBox
    Friend WithEvents cmdWeiter As System.Windows.Forms.Button
    Friend WithEvents cmdZurueck As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lstDateien As System.Windows.Forms.ListBox
    Friend WithEvents cmdDeleteDatei As System.Windows.Forms.Button
    Friend WithEvents cmdDateiHinzufuegen As System.Windows.Forms.Button
    Friend WithEvents cmdScreenshot As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteScreenshot As System.Windows.Forms.Button
    Friend WithEvents lstScreenshots As System.Windows.Forms.ListBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
