''' <summary>
''' Edits a note kept in Form_Main.gv_PostItNote: Load copies it into the box and closing copies the
''' box back. Either attach button passes the text to Form_Main.AttachNote, with 0 or 1 as the kind,
''' then hides the window.
''' </summary>
Public Class Form_PostItNote

    Private Sub Button_Clear_Click(sender As System.Object, e As System.EventArgs) Handles Button_Clear.Click
        Me.TextBox_PostItNote.Text = ""
    End Sub

    Private Sub Button_AttachNote_Click(sender As System.Object, e As System.EventArgs) Handles Button_AttachNote.Click
        ' 0 marks a plain note and 1 a plus-one.
        Call Form_Main.AttachNote(Me.TextBox_PostItNote.Text, 0)
        ' Hiding does not raise FormClosed, so the text is not copied back to gv_PostItNote here.
        Me.Visible = False
    End Sub

    Private Sub Button_Plus1_Click(sender As System.Object, e As System.EventArgs) Handles Button_Plus1.Click
        Call Form_Main.AttachNote(Me.TextBox_PostItNote.Text, 1)
        Me.Visible = False
    End Sub

    Private Sub Form_PostItNote_FormClosed(sender As System.Object, e As System.EventArgs) Handles Me.FormClosed
        Form_Main.gv_PostItNote = TextBox_PostItNote.Text
        Me.Visible = False
        
    End Sub

    Private Sub Form_PostItNote_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.TextBox_PostItNote.Text = Form_Main.gv_PostItNote
    End Sub
End Class
