' One Form1 at a time: the forms, their timers and the lookup library's inputs are shared.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a form as a user does: fills its boxes, picks combo entries, clicks its buttons and
''' presses keys, closing each message box that opens meanwhile.
''' </summary>
Public Class Screen
    Implements IDisposable
    Public ReadOnly Form As Form

    Public Sub New(ByVal form As Form)
        Me.Form = form
        form.Show()
    End Sub

    Public Function Find(ByVal name As String) As Control
        Return Form.Controls.Find(name, True).Single()
    End Function

    Public Sub Fill(ByVal name As String, ByVal text As String)
        Find(name).Text = text
    End Sub

    Public Sub Pick(ByVal name As String, ByVal index As Integer)
        CType(Find(name), ComboBox).SelectedIndex = index
    End Sub

    ''' <summary>What TextBox4, 6 and 8 show, joined by "|".</summary>
    Public Function Shown() As String
        Return Find("TextBox4").Text & "|" & Find("TextBox6").Text & "|" & Find("TextBox8").Text
    End Function

    Public Function Click(ByVal name As String) As List(Of String)
        Return Act(Sub() CType(Find(name), Button).PerformClick())
    End Function

    Public Function Key(ByVal name As String, ByVal code As Keys) As List(Of String)
        Dim onKeyUp = GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return Act(Sub() onKeyUp.Invoke(Find(name), {New KeyEventArgs(code)}))
    End Function

    ''' <summary>
    ''' Runs action and returns one line for each message box it opened: the message, then what
    ''' Shown gave while the box was open.
    ''' </summary>
    Public Function Act(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim message = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm").
            GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is message.DeclaringType).ToList()
                        seen.Add(message.GetValue(box) & "|" & Shown())
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
