Imports System.IO
Imports System.Net

''' <summary>Kundendaten prefilled from the directory stand-in, Infos from the machine.</summary>
Public Class DirectoryTests

    ''' <summary>
    ''' This is the same path DirectoryEntry.ReadAll builds from the program folder, so rewriting
    ''' the file changes what ADSystemInfo.UserName and GetObject return.
    ''' </summary>
    Private Shared ReadOnly directoryFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "directory.ldif")

    ''' <summary>Shows Form1 while the directory holds only the given data, and hands it to check.</summary>
    Private Shared Sub WithDirectory(data As String, check As Action(Of Form1))
        ' The file is saved first so that Finally restores it even when check throws; otherwise
        ' later tests would read the test entry.
        Dim shipped As String = File.ReadAllText(directoryFile)
        Try
            File.WriteAllText(directoryFile, data)
            ' The file is written before the form is created because ShowForm runs the Shown
            ' handler, which the first test expects to fill the Kundendaten fields from the
            ' directory.
            OnUiThread(Sub()
                           Using form As Form1 = ShowForm()
                               check(form)
                           End Using
                       End Sub)
        Finally
            File.WriteAllText(directoryFile, shipped)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one LDIF entry, dn first, then "name: value" lines ended by LF, for example
    ''' Entry("jo", "cn: X") gives dn, "sAMAccountName: jo" and "cn: X". The dn is fixed, so
    ''' GetObject finds whichever account matched.
    ''' </summary>
    Private Shared Function Entry(account As String, ParamArray attributes As String()) As String
        Return "dn: CN=Test User,OU=Benutzer,DC=kunde,DC=local" & vbLf & "sAMAccountName: " & account & vbLf & String.Join(vbLf, attributes) & vbLf
    End Function

    Private Shared Function Text(form As Form1, name As String) As String
        Return Find(Of TextBox)(form, name).Text
    End Function

    <Fact>
    Public Sub KundendatenComeFromTheDirectoryAndInfosFromTheMachine()
        ' The expected tbDomäne value is set here so the assertion below doesn't depend on the
        ' test machine.
        Environment.SetEnvironmentVariable("userdnsdomain", "KUNDE.LOCAL")
        WithDirectory(Entry(Environment.UserName, "cn: Test User", "mail: test.user@kunde.example", "company: Kunde GmbH", "telephoneNumber: +49 30 5550199"),
                      Sub(form)
                          Assert.Equal("Test User", Text(form, "tbName"))
                          Assert.Equal("test.user@kunde.example", Text(form, "tbEmail"))
                          Assert.Equal("Kunde GmbH", Text(form, "tbFirma"))
                          Assert.Equal("+49 30 5550199", Text(form, "tbTelefon"))
                          Assert.Equal(Dns.GetHostName(), Text(form, "tbComputername"))
                          Assert.Equal("KUNDE.LOCAL", Text(form, "tbDomäne"))
                          Assert.Equal(Environment.UserName, Text(form, "tbUsername"))
                          ' StartsWith is used because the field may hold more than the first
                          ' address of the host.
                          Assert.StartsWith(Dns.GetHostEntry(Dns.GetHostName()).AddressList(0).ToString(), Text(form, "tbIP"))
                          For Each info As String In {"tbComputername", "tbDomäne", "tbUsername", "tbIP"}
                              Assert.True(Find(Of TextBox)(form, info).ReadOnly, info)
                          Next
                          Assert.False(Find(Of TextBox)(form, "tbName").ReadOnly)
                      End Sub)
    End Sub

    <Fact>
    Public Sub WhatTheDirectoryLacksStaysEmpty()
        ' Without company, Attribute throws for that property only; the test expects tbFirma empty
        ' while tbName is still filled.
        WithDirectory(Entry(Environment.UserName, "cn: Test User", "mail: test.user@kunde.example", "telephoneNumber: +49 30 5550199"),
                      Sub(form)
                          Assert.Equal("", Text(form, "tbFirma"))
                          Assert.Equal("Test User", Text(form, "tbName"))
                      End Sub)
        ' No entry's sAMAccountName matches the logged-on user, so ADSystemInfo.UserName throws
        ' and the test expects all four fields to stay empty.
        WithDirectory(Entry("someone-else", "cn: Test User", "mail: test.user@kunde.example", "company: Kunde GmbH", "telephoneNumber: +49 30 5550199"),
                      Sub(form)
                          For Each field As String In {"tbName", "tbEmail", "tbFirma", "tbTelefon"}
                              Assert.Equal("", Text(form, field))
                          Next
                      End Sub)
    End Sub

End Class
