Imports System.Reflection
Imports System.Threading

' One Form1 at a time: the tests share the display and the service port.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real Form1 as a user would: on a thread of its own with a message loop, clicking its
''' buttons and closing the message boxes it opens.
''' </summary>
Friend Module FormDriver

    ''' <summary>Runs body on an STA thread and rethrows what failed there.</summary>
    Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    ''' <summary>Shows a new Form1 as the program does, with its Shown handler run.</summary>
    Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Fills the fields the form requires with valid values.</summary>
    Sub FillRequired(form As Form1)
        Find(Of TextBox)(form, "tbName").Text = "Jo Tester"
        Find(Of TextBox)(form, "tbEmail").Text = "jo.tester+it@example.support"
        Find(Of TextBox)(form, "tbTelefon").Text = "030 123456-1"
        Find(Of TextBox)(form, "tbKurzbeschreibung").Text = "Drucker offline"
    End Sub

    Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks the button and answers the message boxes it opens with OK, in order;
    ''' returns their texts.
    ''' </summary>
    Function ClickThroughMessages(form As Form, buttonName As String) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New System.Windows.Forms.Timer()
        closer.Interval = 100
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open.GetType().Name = "MessageBoxForm" Then
                                            texts.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                                            open.DialogResult = DialogResult.OK
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Find(Of Button)(form, buttonName).PerformClick()
        closer.Stop()
        Return texts
    End Function

End Module
