''' <summary>
''' Checks that Form1 closes from Button1 and from the exit item of its main menu, and that Form3
''' lists what the caller adds to ListBoxName and closes on ButtonExit; closing is read as the form
''' being disposed.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub ExitButtonClosesForm1()
        Using s As New Screen(New VBTest.Form1)
            s.Click("Button1")
            Assert.True(s.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub MainMenuExitClosesForm1()
        Using s As New Screen(New VBTest.Form1)
            ' Menu items are not controls, so the exit item is reached through MenuStrip1's items.
            Dim menu = CType(CType(s.Find("MenuStrip1"), MenuStrip).Items("MenuMain"), ToolStripMenuItem)
            menu.DropDownItems("MenuMainExit").PerformClick()
            Assert.True(s.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Form3ListsWhatTheCallerPutsInAndClosesOnItsButton()
        Using s As New Screen(New VBTest.Form3)
            Dim list = CType(s.Find("ListBoxName"), ListBox)
            list.Items.AddRange({"頭痛", "めまい"})
            Assert.Equal({"頭痛", "めまい"}, list.Items.Cast(Of String)())
            s.Click("ButtonExit")
            Assert.True(s.Form.IsDisposed)
        End Using
    End Sub
End Class
