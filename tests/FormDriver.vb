' Test helper shared by both parts' tests: it makes a Form1 as the program does and shows it on a
' UI thread of its own, and answers every message box and file dialog that a user's action opens,
' from a timer on that thread, keeping the texts of the message boxes.
Public NotInheritable Class FormDriver

    Private Sub New()
    End Sub

    Private Shared Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim ui As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ' A calculation that never ends fails the test instead of holding the run.
        If Not ui.Join(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The window did not finish within a minute.")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Shared Sub Run(Of TForm As {Form, New})(body As Action(Of TForm))
        OnUiThread(
            Sub()
                Using form As New TForm()
                    form.Show()
                    Application.DoEvents()
                    body(form)
                End Using
            End Sub)
    End Sub

    ''' <summary>Starts the program by its own entry point and runs the body with the window that
    ''' it opens; closing the window then ends the program.</summary>
    Public Shared Sub Start(program As Assembly, body As Action(Of Form))
        Dim failure As Exception = Nothing
        OnUiThread(
            Sub()
                Using timer As New Timer With {.Interval = 50}
                    AddHandler timer.Tick,
                        Sub()
                            Dim window = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(open) open.Visible)
                            If window Is Nothing Then Return
                            timer.Stop()
                            Try
                                body(window)
                            Catch ex As Exception
                                failure = ex
                            End Try
                            window.Close()
                        End Sub
                    timer.Start()
                    program.EntryPoint.Invoke(Nothing, Nothing)
                End Using
            End Sub)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Runs the action while each dialog it opens is answered with its accept button
    ''' (OK, Open); returns the texts of the message boxes in the order they were shown. A file
    ''' dialog is answered once it has had time to list its folder, as a user would wait.</summary>
    Public Shared Function Answering(action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New Dictionary(Of Form, Date)
        ' The windows open before the action, and the dialogs already answered, are left alone.
        Dim handled As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    For Each open As Form In New ArrayList(Application.OpenForms)
                        If handled.Contains(open) OrElse Not open.Visible Then Continue For
                        If Not seen.ContainsKey(open) Then seen(open) = Date.Now
                        ' Mono's message box keeps its message in this field; a file dialog has none.
                        Dim text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text Is Nothing AndAlso Date.Now < seen(open).AddSeconds(0.5) Then Continue For
                        handled.Add(open)
                        If text IsNot Nothing Then messages.Add(CStr(text.GetValue(open)))
                        If open.AcceptButton IsNot Nothing Then open.AcceptButton.PerformClick() Else open.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return messages
    End Function

End Class
