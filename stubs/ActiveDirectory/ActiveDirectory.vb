' Stand-in for the customer's Active Directory, which can't be had here. It answers the two calls the
' program makes: CreateObject("ADSystemInfo"), whose UserName is the distinguished name of the
' logged-on account, and GetObject("LDAP://<dn>"), which binds that entry. The entries come from
' directory.ldif in the program's folder.
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Found before Microsoft.VisualBasic's Interaction.GetObject, as a module of the global namespace.
''' </summary>
Public Module LdapBinding

    ''' <summary>Binds the directory entry of an LDAP://dn path; an unknown dn fails as the directory's does.</summary>
    Public Function GetObject(PathName As String) As Object
        Dim dn As String = PathName.Substring("LDAP://".Length)
        For Each entry As DirectoryEntry In DirectoryEntry.ReadAll()
            If String.Equals(entry.DistinguishedName, dn, StringComparison.OrdinalIgnoreCase) Then Return entry
        Next
        Throw New COMException("There is no such object on the server.", &H80072030)
    End Function

End Module

<ProgId("ADSystemInfo")>
Public Class ADSystemInfo

    ''' <summary>The distinguished name of the logged-on account (Environment.UserName).</summary>
    Public ReadOnly Property UserName As String
        Get
            For Each entry As DirectoryEntry In DirectoryEntry.ReadAll()
                If String.Equals(entry.Attribute("sAMAccountName"), Environment.UserName, StringComparison.OrdinalIgnoreCase) Then
                    Return entry.DistinguishedName
                End If
            Next
            Throw New COMException("The specified domain either does not exist or could not be contacted.", &H8007054B)
        End Get
    End Property

End Class

''' <summary>A user entry of the directory; an attribute it lacks fails as the directory's does.</summary>
Public Class DirectoryEntry

    Private ReadOnly attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Friend ReadOnly Property DistinguishedName As String
        Get
            Return Attribute("dn")
        End Get
    End Property

    Public ReadOnly Property cn As String
        Get
            Return Attribute("cn")
        End Get
    End Property

    Public ReadOnly Property mail As String
        Get
            Return Attribute("mail")
        End Get
    End Property

    Public ReadOnly Property company As String
        Get
            Return Attribute("company")
        End Get
    End Property

    Public ReadOnly Property telephoneNumber As String
        Get
            Return Attribute("telephoneNumber")
        End Get
    End Property

    Friend Function Attribute(name As String) As String
        Dim value As String = Nothing
        If Not attributes.TryGetValue(name, value) Then
            Throw New COMException("The directory property cannot be found in the cache.", &H8000500D)
        End If
        Return value
    End Function

    ''' <summary>
    ''' Reads directory.ldif: entries of "name: value" lines, each starting with its dn and ended by a
    ''' blank line; lines starting with # are comments.
    ''' </summary>
    Friend Shared Function ReadAll() As List(Of DirectoryEntry)
        Dim entries As New List(Of DirectoryEntry)
        Dim current As DirectoryEntry = Nothing
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "directory.ldif")
        For Each line As String In IO.File.ReadAllLines(file)
            If line.Trim() = "" Then
                current = Nothing
            ElseIf Not line.StartsWith("#") AndAlso line.Contains(":") Then
                If current Is Nothing Then
                    current = New DirectoryEntry()
                    entries.Add(current)
                End If
                Dim colon As Integer = line.IndexOf(":"c)
                current.attributes(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
            End If
        Next
        Return entries
    End Function

End Class
