Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on an STA thread of their own and answers the dialogs they open, as
''' a user would: a message box by its button, a file dialog by typing a file name and pressing
''' its Open or Save button.
''' </summary>
Public Module UI
    ''' <summary>Answers for the next dialogs, in order: a button's text, or "file:" and a path.</summary>
    Public ReadOnly Answers As New Queue(Of String)
    ''' <summary>Each message box answered, as "caption: message".</summary>
    Public ReadOnly Seen As New List(Of String)

    Public Sub Run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                Dim answerer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler answerer.Tick, AddressOf Answer
                answerer.Start()
                Try
                    test()
                Catch ex As Exception
                    failure = ex
                End Try
                answerer.Stop()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    open.Dispose()
                Next
            End Sub)
        Seen.Clear()
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        Answers.Clear()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>Lets the forms run for a while.</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Public Function NewForm() As LandeVel.Form1
        Dim form As New LandeVel.Form1()
        form.Show()
        Pump(50)
        Return form
    End Function

    ''' <summary>A private member of the form: a field's value, or the result of a method called.</summary>
    Public Function Inside(ByVal form As Object, ByVal name As String) As Object
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim field As FieldInfo = form.GetType().GetField(name, flags)
        If field IsNot Nothing Then Return field.GetValue(form)
        Return form.GetType().GetMethod(name, flags).Invoke(form, Nothing)
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
            Dim reply As String = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If message IsNot Nothing Then Seen.Add(dialog.Text & ": " & CStr(message.GetValue(dialog)))
            If reply.StartsWith("file:") Then
                dialog.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = reply.Substring(5)
                reply = If(dialog.Text = "Open", "Open", "Save")
            End If
            Dim buttons = dialog.Controls.OfType(Of Button)()
            Dim target As Button = If(buttons.FirstOrDefault(Function(b) b.Text = reply), buttons.FirstOrDefault(Function(b) b.Text = "Cancel"))
            target.PerformClick()
        Next
    End Sub
End Module
