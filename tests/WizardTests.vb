''' <summary>
''' Drives Form1 on its own UI thread to check the version in the title shown and the wizard's page
''' navigation. The navigation test walks forward to the last page and back again, checking the
''' selected index after every click and the enabled state of each button at both ends.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub ShownTitleCarriesTheVersion()
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           Dim version As Version = GetType(Form1).Assembly.GetName().Version
                           ' Only Major and Minor appear, followed by " - " and further text.
                           Assert.StartsWith("obvozo IT Support Tool - Version " & version.Major & "." & version.Minor & " - ", form.Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub WeiterAndZurueckWalkThePages()
        OnUiThread(Sub()
                       Using form As Form1 = ShowForm()
                           Dim pages As TabControl = Find(Of TabControl)(form, "tabWizard")
                           Dim weiter As Button = Find(Of Button)(form, "cmdWeiter")
                           Dim zurueck As Button = Find(Of Button)(form, "cmdZurueck")
                           Assert.False(zurueck.Enabled)
                           ' Each Weiter click advances one page; after the last page Weiter must
                           ' be disabled, and the walk back ends with Zurück disabled.
                           For page As Integer = 1 To pages.TabPages.Count - 1
                               weiter.PerformClick()
                               Assert.Equal(page, pages.SelectedIndex)
                           Next
                           Assert.False(weiter.Enabled)
                           For page As Integer = pages.TabPages.Count - 2 To 0 Step -1
                               zurueck.PerformClick()
                               Assert.Equal(page, pages.SelectedIndex)
                           Next
                           Assert.False(zurueck.Enabled)
                           Assert.True(weiter.Enabled)
                       End Using
                   End Sub)
    End Sub

End Class
