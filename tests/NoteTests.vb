Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Note tests: attaching a note logs it against the checked task.
''' </summary>
Public Class NoteTests
    <Fact>
    Public Sub Note_IsLoggedWithTheCheckedTask()
        Run(Sub()
                Start("Alpha|1")
                Dim main = App.Forms.Form_Main
                ' Checking Alpha logs the second line, so the note lines come third and fourth.
                main.RadioButton1.Checked = True
                Dim note = App.Forms.Form_PostItNote
                ' Each attach opens the note from the panel, types the text and presses the given
                ' button.
                Dim attach = Sub(text As String, button As Button)
                                 main.Button_PostItNote.PerformClick()
                                 note.TextBox_PostItNote.Text = text
                                 button.PerformClick()
                             End Sub
                ' Attach logs quantity 0 with the note text and shows the checked task's name on
                ' the note.
                attach("first", note.Button_AttachNote)
                Assert.Equal("Alpha", note.Label_Note.Text)
                Dim fields = LastFields()
                Assert.Equal({"Alpha", "0", fields(2), "first"}, fields)
                ' Plus1 logs the same kind of line with quantity 1.
                attach("second", note.Button_Plus1)
                fields = LastFields()
                Assert.Equal({"Alpha", "1", fields(2), "second"}, fields)
                ' An empty note writes nothing: the log stays at open, Alpha, first and second.
                attach("", note.Button_AttachNote)
                Assert.Equal(4, LogLines().Length)
                main.Button_PostItNote.PerformClick()
                note.TextBox_PostItNote.Text = "third"
                ' Clear empties the note text box.
                note.Button_Clear.PerformClick()
                Assert.Equal("", note.TextBox_PostItNote.Text)
            End Sub)
    End Sub
End Class
