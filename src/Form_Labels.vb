Imports System.IO
Public Class Form_Labels

#Region "BUTTON CLICKS"
    Private Sub Button_Up_Click(sender As Object, e As EventArgs) Handles Button_Up.Click
        Dim ThisSelected As Int16
        Dim ThisItem As String
        Dim ThisItemCheckState As Int16

        ThisSelected = CheckedListBox_Labels.SelectedIndex

        Dim MoveTo As Int16
        ' With nothing selected this gives -2, and with the top item selected it gives -1, so the
        ' check below skips the move in both cases.
        MoveTo = ThisSelected - 1

        'has to be > -1 because the checkbox index starts at 0
        If MoveTo > -1 Then
            'store the string
            ThisItem = CheckedListBox_Labels.Items(ThisSelected)

            'store the check state
            ThisItemCheckState = CheckedListBox_Labels.GetItemCheckState(ThisSelected)

            'swap the strings
            CheckedListBox_Labels.Items(ThisSelected) = CheckedListBox_Labels.Items(MoveTo)

            'swap the check state
            CheckedListBox_Labels.SetItemCheckState(ThisSelected, CheckedListBox_Labels.GetItemCheckState(MoveTo))

            'insert the stored string into the item being moved
            CheckedListBox_Labels.Items(MoveTo) = ThisItem

            'insert the stored check state into the item moved
            CheckedListBox_Labels.SetItemCheckState(MoveTo, ThisItemCheckState)

            ' Reselecting raises SelectedIndexChanged, which copies the moved label into the text
            ' box and recounts the ticks.
            CheckedListBox_Labels.SelectedIndex = MoveTo
        End If

    End Sub

    Private Sub Button_Down_Click(sender As Object, e As EventArgs) Handles Button_Down.Click
        Dim ThisSelected As Int16
        Dim ThisItem As String
        Dim ThisItemCheckState As Int16

        ThisSelected = CheckedListBox_Labels.SelectedIndex

        Dim MoveTo As Int16
        MoveTo = ThisSelected + 1

        ' SelectedIndex is -1 when nothing is selected, so MoveTo would be 0 and pass the count
        ' test; that is why ThisSelected is checked as well.
        If ThisSelected > -1 AndAlso MoveTo < CheckedListBox_Labels.Items.Count Then
            'store the string
            ThisItem = CheckedListBox_Labels.Items(ThisSelected)

            'store the checkstate
            ThisItemCheckState = CheckedListBox_Labels.GetItemCheckState(ThisSelected)

            'swap the strings
            CheckedListBox_Labels.Items(ThisSelected) = CheckedListBox_Labels.Items(MoveTo)

            'swap the checkstate
            CheckedListBox_Labels.SetItemCheckState(ThisSelected, CheckedListBox_Labels.GetItemCheckState(MoveTo))

            'insert the stored string into the item being moved
            CheckedListBox_Labels.Items(MoveTo) = ThisItem

            'insert the stored checkstate into item being moved
            CheckedListBox_Labels.SetItemCheckState(MoveTo, ThisItemCheckState)

            CheckedListBox_Labels.SelectedIndex = MoveTo
        End If

    End Sub

    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        Dim CanAdd As Boolean
        CanAdd = True

        'check that the label is not the same as an already existing label
        If CheckedListBox_Labels.Items.Count > 0 Then
            For counter As Integer = 0 To CheckedListBox_Labels.Items.Count - 1
                ' An empty text box is added as an empty label unless one is already in the list.
                If CheckedListBox_Labels.Items(counter) = TextBoxLabel.Text Then
                    CanAdd = False
                    Exit For
                End If
            Next
        End If

        'unless it is, add it
        If CanAdd Then
            CheckedListBox_Labels.Items.Add(TextBoxLabel.Text)
            ' New labels always start ticked.
            CheckedListBox_Labels.SetItemCheckState(CheckedListBox_Labels.Items.Count - 1, CheckState.Checked)
            CountTicked()
            TextBoxLabel.Text = ""
            TextBoxLabel.Select()
        End If


    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        'save the labels
        Dim myFile As String
        Dim myWrite As StreamWriter

        myFile = Form_Main.gv_Path & "Labels.csv"
        ' False overwrites any earlier Labels.csv rather than adding to it. With every label
        ' removed nothing is written, so the file is left empty and the labels do not come back.
        myWrite = New StreamWriter(myFile, False)

        For counter As Integer = 0 To CheckedListBox_Labels.Items.Count - 1
            ' Each line is the label, a "|", then the check state as a number, which is what a
            ' later read of Labels.csv has to split on.
            myWrite.Write(CheckedListBox_Labels.Items(counter) & "|" & CheckedListBox_Labels.GetItemCheckState(counter))
            myWrite.WriteLine()
        Next

        myWrite.Close()
        myWrite.Dispose()
        ' This runs even when the list is empty, so the main window refreshes to no task buttons.
        Form_Main.CheckBox_Refresh.Checked = True
        Me.Close()
    End Sub

    Private Sub Button_Remove_Click(sender As Object, e As EventArgs) Handles Button_Remove.Click
        Dim ThisSelected As Int16
        ThisSelected = CheckedListBox_Labels.SelectedIndex
        If ThisSelected > -1 Then
            CheckedListBox_Labels.Items.RemoveAt(ThisSelected)
        End If
    End Sub
#End Region

#Region "LIST SELECTED INDEX CHANGE"
    Private Sub CheckedListBox_Labels_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox_Labels.SelectedIndexChanged
        ' This fills the text box with the selected label, so pressing Add straight away is
        ' refused as a duplicate.
        TextBoxLabel.Text = CheckedListBox_Labels.SelectedItem
        Button_Remove.Visible = True
        CountTicked()
    End Sub
#End Region

    Private Sub CountTicked()
        Dim Ticked As Int16 = 0
        ' An empty list leaves the last count on screen.
        If CheckedListBox_Labels.Items.Count > 0 Then
            For counter As Integer = 0 To CheckedListBox_Labels.Items.Count - 1
                If CheckedListBox_Labels.GetItemCheckState(counter) = CheckState.Checked Then Ticked = Ticked + 1
            Next
            ' For example, 3 of 5 ticked shows "3 selected out of 5".
            Label_Ticked.Text = Ticked & " selected out of " & CheckedListBox_Labels.Items.Count
        End If
    End Sub

    Private Sub Form_Labels_Load(sender As Object, e As EventArgs) Handles Me.Load
        CountTicked()
    End Sub
End Class
