Imports System.Threading

''' <summary>
''' Runs a test's body on a UI thread of its own, and answers the modal forms (message boxes,
''' input boxes, file dialogs) that a click opens, from that thread, as Mono shows them.
''' </summary>
Public Module UI

    Public Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                End Try
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(120000) Then Throw New TimeoutException("the UI thread did not end")
        If err IsNot Nothing Then Throw New Exception(err.ToString)
    End Sub

    ''' <summary>
    ''' Runs click; each modal form that opens meanwhile is handed to the next answer in turn.
    ''' </summary>
    Public Sub Answer(ByVal click As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim tm As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                    If f.Visible AndAlso f.Modal AndAlso seen.Add(f) Then
                                        If pending.Count > 0 Then pending.Dequeue()(f) Else f.Close()
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            click()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.Empty(pending)
    End Sub

    Public Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Dim all As New List(Of Control)
        For Each c As Control In parent.Controls
            all.Add(c)
            all.AddRange(Controls(c))
        Next
        Return all
    End Function

    ''' <summary>
    ''' Answers a message box or input box with OK, typing text first when given.
    ''' </summary>
    Public Function Ok(Optional ByVal text As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   If text IsNot Nothing Then Controls(f).OfType(Of TextBox).First.Text = text
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    Public Function Cancel() As Action(Of Form)
        Return Sub(f) f.CancelButton.PerformClick()
    End Function

    ''' <summary>
    ''' Answers a file dialog with path (Mono shows it as a form with a file name box). The click
    ''' is posted, so that a question it asks (replace the existing file?) comes to the next answer.
    ''' </summary>
    Public Function Pick(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Controls(f).OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.BeginInvoke(New Action(AddressOf f.AcceptButton.PerformClick))
               End Sub
    End Function

    ''' <summary>
    ''' Keeps the text of a message box, then answers it with OK.
    ''' </summary>
    Public Function Read(ByVal said As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   ' Mono's message box draws its text itself, from a field of the form.
                   said.Add(String.Join(" ", f.GetType.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Waits up to 10 s for the stand-in's log to hold a line with text.
    ''' </summary>
    Public Function Logged(ByVal text As String) As Boolean
        Dim log As String = IO.Path.Combine(IO.Path.GetTempPath(), "winprog.log")
        For i As Integer = 1 To 100
            If IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains(text) Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

End Module
