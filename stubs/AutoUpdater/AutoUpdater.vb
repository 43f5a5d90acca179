' Stand-in for the AutoUpdater.NET library (AutoUpdaterDotNET.AutoUpdater), which no registry here
' serves. It holds the one member the program calls and does the library's default check: read the
' update information (XML: an item with version and url), and when that version is newer than the
' running program's, ask the user and open the url. A file that can't be fetched or read ends quietly.
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Xml

Public Class AutoUpdater

    Public Shared Sub Start(appCast As String)
        Dim program As Assembly = Assembly.GetEntryAssembly()
        If program Is Nothing Then Return
        Dim installed As Version = program.GetName().Version
        ' The form's context, so the question is asked on the form's thread.
        Dim ui As SynchronizationContext = SynchronizationContext.Current
        Dim worker As New Thread(Sub() Check(appCast, installed, ui))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Shared Sub Check(appCast As String, installed As Version, ui As SynchronizationContext)
        Dim available As Version
        Dim downloadUrl As String
        Try
            Dim info As New XmlDocument()
            Using client As New WebClient()
                info.LoadXml(client.DownloadString(appCast))
            End Using
            Dim item As XmlNode = info.SelectSingleNode("item")
            available = New Version(item.SelectSingleNode("version").InnerText.Trim())
            downloadUrl = item.SelectSingleNode("url").InnerText.Trim()
        Catch
            Return
        End Try
        If available <= installed Then Return

        Dim ask As SendOrPostCallback =
            Sub(state)
                If MsgBox("Version " & available.ToString() & " is available; this is version " & installed.ToString() & "." & vbCrLf &
                          "Get the update now?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Update") = MsgBoxResult.Yes Then
                    Process.Start(downloadUrl)
                End If
            End Sub
        If ui Is Nothing Then ask(Nothing) Else ui.Post(ask, Nothing)
    End Sub

End Class
