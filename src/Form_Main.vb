''' <summary>
''' A small window docked at the bottom-right of the screen records which task the user is on. Each
''' labelled radio button, plus or minus click or attached note appends a Label|Quantity|Time|Note
''' line to ClickLogs.csv under gv_Path, and once that write succeeds it also adds a line to the
''' on-screen history. LoadLabels builds the buttons from Labels.csv, sizes the form to the number
''' of shown buttons and sets MaximumSize and MinimumSize, which the mouse enter and leave handlers
''' switch between to expand and collapse the window. On load the log is written before its creation
''' time is read, because that time plus 14 days decides whether the trial is still open, and
''' gv_ProVersion then decides whether more than three buttons are filled. Timer1 flashes the window
''' red once no mouse enter or leave has reset gv_LastSelectedTicks for the configured number of
''' minutes.
''' </summary>
Public Class Form_Main

    'Program Information Publishing Guidance - Milestone compile version naming system; Version starts at 1, when compiling: Quality.Milestone.Characteristic.Revision
    'Global Variables 
    Public Property gv_Path As String = "C:\CTClick\"
    Public Property gv_CustomerVersion As Boolean = True  'Identifies whether this is a user version (demo or standard); only set to false if you are providing a user license to project work (see variable gv_Customer) 
    Public Property gv_ProgramName As String = "CTClick"
    ''' <summary>
    ''' Starts False. Form_Main_Load sets it True while the trial window is open, and LoadLabels
    ''' fills buttons 4 to 20 only when it is True.
    ''' </summary>
    Public Property gv_ProVersion As Boolean = False '14 days
    ''' <summary>
    ''' Replaced in Form_Main_Load by the log file's creation time plus 14 days, so this initial
    ''' value only stands until the form loads.
    ''' </summary>
    Public Property gv_Expiry_Date As Date = #4/10/2013 11:59:59 PM#
    Public Property gv_DateLastUsed As Date = Date.Now
    ''' <summary>
    ''' Form_Main_Load tests whether this plus 14 days is earlier than Date.Now. While it still
    ''' holds its initial Date.Now, that test is false and expiry rests on the log's creation time
    ''' alone.
    ''' </summary>
    Public Property gv_DateFirstUsed As Date = Date.Now
    Public Property gv_Info_Version = "CTClick v1.0.0.5 - Released 16th April 2013"
    Public Property gv_Info_Version2 = ""

    ''' <summary>
    ''' Joined to gv_Path to give the log's full path. The file's creation time is also taken as the
    ''' start of the trial period.
    ''' </summary>
    Public Property gv_TimeStampLogFile As String = "ClickLogs.csv"
    Public Property gv_PostItNote As String = ""
    ''' <summary>
    ''' Set by the mouse enter and leave handlers through SetLastSelectedTicks. Timer1_Tick measures
    ''' idle time from this tick count.
    ''' </summary>
    Private gv_LastSelectedTicks As Long = Date.Now.Ticks
    Dim gv_InBox As Boolean = False 'this value was to stop the problem of controls flashing when the mouse passes over the controls.

    '*Main Form Functions

    Private Sub Form_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Test to see if the program folder exists
        If Not System.IO.Directory.Exists(gv_Path) Then
            ' The folder must exist before the first TimeStamp, since the log writer and
            ' LoadLabels open files by full path inside it.
            System.IO.Directory.CreateDirectory(gv_Path)
        End If

        ' RadioButtonBlank is not among the buttons scanned by ReturnSelectedRadioButton, so until
        ' a labelled button is picked, plus, minus and notes log nothing.
        RadioButtonBlank.Checked = True
        ' Written before the log's creation time is read below, so on a first run the file already
        ' exists when its creation time is taken.
        TimeStamp("CTClick open", 0, " ", "")

        Form_Licence.Label_Version.Text = gv_Info_Version
        Dim v_Expiry_Date = System.IO.File.GetCreationTime(gv_Path & gv_TimeStampLogFile)
        gv_Expiry_Date = v_Expiry_Date.AddDays(14)

        'Set these off initially.
        Form_Labels.Visible = False
        Form_Reports.Visible = False
        Form_Licence.Visible = False
        Form_PostItNote.Visible = False

        ' LoadSettings and LicenceCheck run before the trial test below, which reads
        ' gv_CustomerVersion and gv_ProVersion.
        Form_Options.LoadSettings()
        Form_Licence.LicenceCheck()

        If gv_CustomerVersion = True Then 'CustomerVersion refers to the use of stand-alone software for the customers, as against custom programming/scripting.
            Form_Licence.LicenceExpiredCheck()

            If gv_ProVersion = False Then 'default all "Show" controls to "True" under the Form_Main Designer control. (May have to alter during Form development)
                ' Worked example with the log created on day 0 and gv_DateFirstUsed unchanged: on
                ' day 10 both tests are false, so gv_ProVersion becomes True; on day 15 the
                ' creation time plus 14 is day 14, which is earlier than now, so the message shows
                ' and gv_ProVersion stays False.
                If v_Expiry_Date.AddDays(14) < Date.Now Or gv_DateFirstUsed.AddDays(14) < Date.Now Then
                    MsgBox("Thank you for trialing CTClick." & vbCrLf & "The trial period has now expired." & vbCrLf & "Please purchase a licence to restore full functionality.", MsgBoxStyle.OkOnly, "CTClick Trial Expired")
                Else
                    gv_ProVersion = True
                End If
            End If
        End If

        ' Called last because the number of buttons it fills depends on the gv_ProVersion value
        ' settled above.
        LoadLabels()

    End Sub

    Private Sub Form_Main_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        ' Logged with quantity 0 and a blank marker, the same as the open entry.
        TimeStamp("CTClick close", 0, " ", "")
        Form_Licence.SaveLastUsed()
    End Sub

    Private Sub Form_Main_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter 'Show the full form and redock
        ' MaximumSize holds the expanded size that LoadLabels stored, so this restores full
        ' height. DockMain afterwards keeps the bottom-right corner fixed, so the form grows
        ' upward and leftward.
        Me.Size = Me.MaximumSize
        SetLastSelectedTicks()
        DockMain()
    End Sub

    Private Sub Form_Main_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave
        Dim v_rect As New Rectangle(Me.PointToScreen(Me.Location), Me.Size) 'hide the tool strip hide it and redock
        Dim v_MouseLocation = Cursor.Position
        SetLastSelectedTicks()

        ' Location is in screen coordinates. With the form at X 1757, the cursor at X 1760 or less
        ' collapses it, while leaving across the top at X 1800 keeps it expanded.
        If v_MouseLocation.X <= Me.Location.X + 7 Then
            Me.Size = Me.MinimumSize
            DockMain()
        End If
    End Sub

    Private Sub SetLastSelectedTicks()

        gv_LastSelectedTicks = Date.Now.Ticks
        ' Restoring the normal colour here also ends any red flash started by Timer1_Tick.
        Me.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)

    End Sub

    Private Sub DockMain() 'Set the windows position to the lower right corner of the working area (the screen excluding the tool bar)
        ' The position is worked out from the current Width and Height, so this must run again
        ' after every size change, as the mouse handlers and LoadLabels do.
        Dim v_Rect = Screen.PrimaryScreen.WorkingArea
        ' The form's bottom-right corner is put at the working area's bottom-right corner.
        Me.Location = New Point(v_Rect.Right - Me.Width, v_Rect.Bottom - Me.Height)
    End Sub

    'Handles the ability to click the text as well. The text will not automatically *check* the corresponding radio button
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' All twenty handlers follow this rule: only the button becoming checked logs its text,
        ' with quantity 0 and a blank history marker. The event raised for the button being
        ' unchecked is ignored.
        If RadioButton1.Checked Then
            TimeStamp(RadioButton1.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            TimeStamp(RadioButton2.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            TimeStamp(RadioButton3.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            TimeStamp(RadioButton4.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            TimeStamp(RadioButton5.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked Then
            TimeStamp(RadioButton6.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked Then
            TimeStamp(RadioButton7.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then
            TimeStamp(RadioButton8.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked Then
            TimeStamp(RadioButton9.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then
            TimeStamp(RadioButton10.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked Then
            TimeStamp(RadioButton11.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton12.CheckedChanged
        If RadioButton12.Checked Then
            TimeStamp(RadioButton12.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged
        If RadioButton13.Checked Then
            TimeStamp(RadioButton13.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If RadioButton14.Checked Then
            TimeStamp(RadioButton14.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If RadioButton15.Checked Then
            TimeStamp(RadioButton15.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If RadioButton16.Checked Then
            TimeStamp(RadioButton16.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked Then
            TimeStamp(RadioButton17.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged
        If RadioButton18.Checked Then
            TimeStamp(RadioButton18.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            TimeStamp(RadioButton19.Text, 0, " ", "")
        End If
    End Sub

    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            TimeStamp(RadioButton20.Text, 0, " ", "")
        End If
    End Sub

    ''' <summary>
    ''' v_Quantity is 0 for selections, open, close and plain notes, 1 for plus and -1 for minus.
    ''' v_Type is the single character shown at the start of the history line.
    ''' </summary>
    Private Sub TimeStamp(ByVal v_Button As String, ByVal v_Quantity As Int16, ByVal v_Type As Char, ByVal v_PostItNote As String)

        Dim fileExists As Boolean = True
        Dim path As String = gv_Path & gv_TimeStampLogFile
        ' fileExists is passed as the append flag, so an existing log is added to and a missing
        ' one is started fresh.
        If Not System.IO.File.Exists(path) Then
            fileExists = False
        End If

        Dim objWriter As System.IO.StreamWriter
        Try
            objWriter = New System.IO.StreamWriter(path, fileExists)
        Catch ex As System.IO.IOException
            ' A log held open by another program is not written, so the entry is not shown either.
            MsgBox("This entry could not be written to the log." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "CTClick log")
            Exit Sub
        End Try
        ' For example, a plus on a label named Email writes Email|1|<current date and time>|
        ' followed by a line break. The time text follows the machine's date format.
        objWriter.Write(v_Button & "|" & v_Quantity & "|" & Date.Now & "|" & v_PostItNote)
        objWriter.WriteLine()
        objWriter.Close()
        objWriter.Dispose()

        Label_CurrentTask.Text = v_Button
        HistoryAdd(v_Type, v_Button)
    End Sub

    Private Sub HistoryAdd(ByVal v_Type As Char, ByVal v_SelectedButton As String)
        ' Inserting at index 0 keeps the newest entry at the top, for example "+", then the time
        ' of day, then " Email".
        ListBox_History.Items.Insert(0, v_Type & TimeOfDay & " " & v_SelectedButton)
    End Sub

    Private Sub Button_Plus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Plus.Click
        Dim v_SelectedRadioButton As String = ReturnSelectedRadioButton()

        ' An empty string means no labelled button is checked, as right after load, and nothing is
        ' logged.
        If v_SelectedRadioButton = "" Then Exit Sub

        TimeStamp(v_SelectedRadioButton, 1, "+", "")

    End Sub

    Private Sub Button_Minus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Minus.Click
        Dim v_SelectedRadioButton As String = ReturnSelectedRadioButton()

        If v_SelectedRadioButton = "" Then Exit Sub

        ' Minus uses quantity -1, so a plus and a minus on the same label add up to zero in the
        ' log's quantity column.
        TimeStamp(v_SelectedRadioButton, -1, "-", "")

    End Sub

    Private Sub PictureBox_Dock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DockMain()
    End Sub

    ''' <summary>
    ''' Each check overwrites the last, so if several buttons were checked the highest-numbered
    ''' would win. The result is "" when none of the twenty is checked.
    ''' </summary>
    Private Function ReturnSelectedRadioButton()
        Dim v_SelectedRadioButton As String = ""
        If RadioButton1.Checked Then v_SelectedRadioButton = RadioButton1.Text
        If RadioButton2.Checked Then v_SelectedRadioButton = RadioButton2.Text
        If RadioButton3.Checked Then v_SelectedRadioButton = RadioButton3.Text
        If RadioButton4.Checked Then v_SelectedRadioButton = RadioButton4.Text
        If RadioButton5.Checked Then v_SelectedRadioButton = RadioButton5.Text
        If RadioButton6.Checked Then v_SelectedRadioButton = RadioButton6.Text
        If RadioButton7.Checked Then v_SelectedRadioButton = RadioButton7.Text
        If RadioButton8.Checked Then v_SelectedRadioButton = RadioButton8.Text
        If RadioButton9.Checked Then v_SelectedRadioButton = RadioButton9.Text
        If RadioButton10.Checked Then v_SelectedRadioButton = RadioButton10.Text
        If RadioButton11.Checked Then v_SelectedRadioButton = RadioButton11.Text
        If RadioButton12.Checked Then v_SelectedRadioButton = RadioButton12.Text
        If RadioButton13.Checked Then v_SelectedRadioButton = RadioButton13.Text
        If RadioButton14.Checked Then v_SelectedRadioButton = RadioButton14.Text
        If RadioButton15.Checked Then v_SelectedRadioButton = RadioButton15.Text
        If RadioButton16.Checked Then v_SelectedRadioButton = RadioButton16.Text
        If RadioButton17.Checked Then v_SelectedRadioButton = RadioButton17.Text
        If RadioButton18.Checked Then v_SelectedRadioButton = RadioButton18.Text
        If RadioButton19.Checked Then v_SelectedRadioButton = RadioButton19.Text
        If RadioButton20.Checked Then v_SelectedRadioButton = RadioButton20.Text
        Return v_SelectedRadioButton
    End Function

    Private Sub CheckBox_Refresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Refresh.CheckedChanged
        ' The checkbox acts as a one-shot button. Unchecking it raises this event again, but
        ' Checked is then False, so labels are not reloaded twice.
        If CheckBox_Refresh.Checked = True Then
            LoadLabels()
            CheckBox_Refresh.Checked = False
        End If

    End Sub

    Private Sub LabelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelsToolStripMenuItem.Click
        LoadLabels()
        ' Reloading first makes the labels form show the current contents of Labels.csv.
        Form_Labels.Visible = True
    End Sub

    Private Sub RadioButtonsClear() 'Radio button values to empty on form load cleanup.
        ' Every button is emptied and hidden so that only labels still listed in the file reappear
        ' when LoadLabels refills them.
        RadioButton1.Text = "" : RadioButton1.Visible = False
        RadioButton2.Text = "" : RadioButton2.Visible = False
        RadioButton3.Text = "" : RadioButton3.Visible = False
        RadioButton4.Text = "" : RadioButton4.Visible = False
        RadioButton5.Text = "" : RadioButton5.Visible = False
        RadioButton6.Text = "" : RadioButton6.Visible = False
        RadioButton7.Text = "" : RadioButton7.Visible = False
        RadioButton8.Text = "" : RadioButton8.Visible = False
        RadioButton9.Text = "" : RadioButton9.Visible = False
        RadioButton10.Text = "" : RadioButton10.Visible = False
        RadioButton11.Text = "" : RadioButton11.Visible = False
        RadioButton12.Text = "" : RadioButton12.Visible = False
        RadioButton13.Text = "" : RadioButton13.Visible = False
        RadioButton14.Text = "" : RadioButton14.Visible = False
        RadioButton15.Text = "" : RadioButton15.Visible = False
        RadioButton16.Text = "" : RadioButton16.Visible = False
        RadioButton17.Text = "" : RadioButton17.Visible = False
        RadioButton18.Text = "" : RadioButton18.Visible = False
        RadioButton19.Text = "" : RadioButton19.Visible = False
        RadioButton20.Text = "" : RadioButton20.Visible = False
    End Sub

    Public Sub LoadLabels()
        ' Each line holds a label, "|" and a check state number. Every such line goes into the
        ' labels list, and only lines with a state above 0 become radio buttons.
        Dim v_Label_File = gv_Path & "Labels.csv"
        Dim v_x As Int16 = 0
        Dim v_y As Int16 = 0
        If System.IO.File.Exists(v_Label_File) Then 'load the list labels if available from external file
            Dim v_objReader As New System.IO.StreamReader(v_Label_File)
            Form_Labels.CheckedListBox_Labels.Items.Clear()
            Dim v_Vals() As String
            ' Clearing happens only when the file exists. When it is absent, the buttons keep
            ' their current state and v_x stays 0, so the layout is sized for no rows.
            RadioButtonsClear()
            ' EndOfStream is tested before each line is read, so an empty file gives no labels.
            Do Until v_objReader.EndOfStream
                Dim v_Line = v_objReader.ReadLine
                v_Vals = v_Line.Split("|")
                ' A blank line, or one without "|", holds no label.
                If v_Vals.Length < 2 Then Continue Do
                Form_Labels.CheckedListBox_Labels.Items.Add(v_Vals(0))
                ' v_y is the index of the item just added. The second field is used as its
                ' CheckState, where 0 is unchecked, 1 checked and 2 indeterminate.
                Form_Labels.CheckedListBox_Labels.SetItemCheckState(v_y, v_Vals(1))
                v_y = v_y + 1
                ' Example: the lines A|1, B|0, C|1 give a list of A, B and C, but RadioButton1
                ' becomes A, RadioButton2 becomes C, and v_x ends at 2.
                If v_Vals(1) > 0 Then
                    v_x = v_x + 1
                    If v_x = 1 Then RadioButton1.Text = v_Vals(0) : RadioButton1.Visible = True
                    If v_x = 2 Then RadioButton2.Text = v_Vals(0) : RadioButton2.Visible = True
                    If v_x = 3 Then RadioButton3.Text = v_Vals(0) : RadioButton3.Visible = True

                    If gv_ProVersion = True Then
                        If v_x = 4 Then RadioButton4.Text = v_Vals(0) : RadioButton4.Visible = True
                        If v_x = 5 Then RadioButton5.Text = v_Vals(0) : RadioButton5.Visible = True
                        If v_x = 6 Then RadioButton6.Text = v_Vals(0) : RadioButton6.Visible = True
                        If v_x = 7 Then RadioButton7.Text = v_Vals(0) : RadioButton7.Visible = True
                        If v_x = 8 Then RadioButton8.Text = v_Vals(0) : RadioButton8.Visible = True
                        If v_x = 9 Then RadioButton9.Text = v_Vals(0) : RadioButton9.Visible = True
                        If v_x = 10 Then RadioButton10.Text = v_Vals(0) : RadioButton10.Visible = True
                        If v_x = 11 Then RadioButton11.Text = v_Vals(0) : RadioButton11.Visible = True
                        If v_x = 12 Then RadioButton12.Text = v_Vals(0) : RadioButton12.Visible = True
                        If v_x = 13 Then RadioButton13.Text = v_Vals(0) : RadioButton13.Visible = True
                        If v_x = 14 Then RadioButton14.Text = v_Vals(0) : RadioButton14.Visible = True
                        If v_x = 15 Then RadioButton15.Text = v_Vals(0) : RadioButton15.Visible = True
                        If v_x = 16 Then RadioButton16.Text = v_Vals(0) : RadioButton16.Visible = True
                        If v_x = 17 Then RadioButton17.Text = v_Vals(0) : RadioButton17.Visible = True
                        If v_x = 18 Then RadioButton18.Text = v_Vals(0) : RadioButton18.Visible = True
                        If v_x = 19 Then RadioButton19.Text = v_Vals(0) : RadioButton19.Visible = True
                        If v_x = 20 Then RadioButton20.Text = v_Vals(0) : RadioButton20.Visible = True
                    End If
                End If

            Loop
            ' Five enabled labels in the limited version show the message and are laid out as 3
            ' rows. Four or more are needed to trigger it.
            If gv_ProVersion = False Then If v_x > 3 Then MsgBox("This version is limited to display only 3 items." & vbCrLf & "Please purchase a licence to remove this limitation.", MsgBoxStyle.OkOnly, "CTClick licence limitation") : v_x = 3
            v_objReader.Close()
            v_objReader.Dispose()
        End If

        ' Size is clamped to MaximumSize, so the maximum is raised first. Otherwise a smaller
        ' maximum from an earlier load would stop the form from growing.
        Me.MaximumSize = New Size(163, 1200)
        ' Each row takes 22 pixels. With v_x = 3 the form is 216 high, the history list starts at
        ' Y 111, and the three buttons sit at Y 141.
        Me.Size = New Size(163, v_x * 22 + 150)
        ListBox_History.Location = New Point(4, v_x * 22 + 45)
        Button_Plus.Location = New Point(7, v_x * 22 + 75)
        Button_PostItNote.Location = New Point(52, v_x * 22 + 75)
        Button_Minus.Location = New Point(98, v_x * 22 + 75)

        'force min/max sizes
        Me.MinimumSize = New Size(163, 82)
        ' The expanded size is stored as the maximum for Form_Main_MouseEnter to restore.
        ' MinimumSize is the collapsed size used by Form_Main_MouseLeave.
        Me.MaximumSize = Me.Size

        ' Docking after resizing keeps the new height anchored to the bottom-right of the working
        ' area.
        DockMain()
    End Sub

    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportToolStripMenuItem.Click
        ' Labels are reloaded before the reports form is shown, the same as for the labels menu
        ' item.
        LoadLabels()
        Form_Reports.Visible = True
    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Form_SplashScreen.Visible = True
    End Sub

    Private Sub Licence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Licence.Click
        Form_Licence.Visible = True
        Form_Licence.AllowTransparency = False
    End Sub

    Private Sub Button_PostItNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PostItNote.Click
        ' Label_CurrentTask changes only after a log write succeeds, so the note form shows the
        ' last task actually logged.
        Form_PostItNote.Label_Note.Text = Label_CurrentTask.Text
        Dim v_Rect = Screen.PrimaryScreen.WorkingArea
        Form_PostItNote.Visible = True
        ' The note form is placed just left of the main form at the bottom. With a working-area
        ' right edge of 1920, a note form 200 wide and a main form 163 wide, X is 1557.
        Form_PostItNote.Location = New Point(v_Rect.Right - Form_PostItNote.Width - Me.Width, v_Rect.Bottom - Form_PostItNote.Height)

    End Sub

    Public Sub AttachNote(ByVal v_PostItNote As String, ByVal v_Type As Int16)
        ' A note is logged only if the note form's text box, the v_PostItNote argument and the
        ' selected label are all non-empty.
        If Form_PostItNote.TextBox_PostItNote.Text = "" Then Exit Sub
        Dim v_SelectedRadioButton As String = ReturnSelectedRadioButton()
        If v_SelectedRadioButton = "" Or v_PostItNote = "" Then Exit Sub

        ' Type 1 logs the note as a +1 count on the selected label. Any other type logs it with
        ' quantity 0 and a blank marker.
        If v_Type = 1 Then
            TimeStamp(v_SelectedRadioButton, 1, "+", v_PostItNote)
        Else
            TimeStamp(v_SelectedRadioButton, 0, " ", v_PostItNote)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' A value of 0 turns the alert off and leaves the back colour as it is.
        If Form_Options.NumericUpDown_FlashAlertMinutes.Value > 0 Then 'greater than zero turn on
            ' With 5 minutes the limit is 5 × 600,000,000 = 3,000,000,000 ticks of idle time since
            ' the last mouse enter or leave.
            If (Date.Now.Ticks - gv_LastSelectedTicks) > Form_Options.NumericUpDown_FlashAlertMinutes.Value * TimeSpan.TicksPerMinute Then 'convert minutes to ticks
                ' The colour swaps between normal and red on each tick, so the window flashes at
                ' the timer's interval until the mouse enters or leaves.
                If Me.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control) Then
                    Me.BackColor = Color.Red
                Else
                    Me.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
                End If
            Else
                ' While the idle limit has not been reached, the normal colour is kept.
                Me.BackColor = Color.FromKnownColor(System.Drawing.KnownColor.Control)
            End If

        End If

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Form_Options.Visible = True
    End Sub
End Class
