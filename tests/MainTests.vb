Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Panel tests: start-up logging, task switching, plus and minus, closing, docking and the trial
''' limit.
''' </summary>
Public Class MainTests
    <Fact>
    Public Sub Start_LogsOpenAndShowsItInHistory()
        Run(Sub()
                Dim before = Date.Now.AddSeconds(-1)
                Start()
                ' Start writes exactly one log line with the fields label, quantity, time and
                ' note. Here it is the open marker with quantity 0 and no note; fields(2) is
                ' compared with itself, so the time is checked on its own below.
                Dim fields = Assert.Single(LogLines()).Split("|"c)
                Assert.Equal({"CTClick open", "0", fields(2), ""}, fields)
                ' The logged time must fall between one second before Start and now.
                Assert.InRange(CDate(fields(2)), before, Date.Now)
                Assert.EndsWith(" CTClick open", App.Forms.Form_Main.ListBox_History.Items(0).ToString())
                Dim notice = App.Forms.Form_SplashScreen
                ' The splash screen is up after start-up and shows the trial expiry text.
                Assert.True(notice.Visible)
                Assert.StartsWith("CTClick - www.clickapp.example" & vbCrLf & vbCrLf & "Trial version expiry date: ", notice.TextBox_Info_Download.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckingATaskButton_LogsTheSwitchOnce()
        Run(Sub()
                Start("Alpha|1", "Beta|1", "Gamma|0", "Delta|1")
                Dim main = App.Forms.Form_Main
                ' Only ticked labels become buttons, in file order, so Gamma is skipped and Delta
                ' takes the third button.
                Assert.Equal({"Alpha", "Beta", "Delta"}, {main.RadioButton1.Text, main.RadioButton2.Text, main.RadioButton3.Text})
                ' Each newly checked button logs one line: open, Delta and Beta make three, so the
                ' unchecked button logs nothing.
                main.RadioButton3.Checked = True
                main.RadioButton2.Checked = True
                Assert.Equal(3, LogLines().Length)
                Dim fields = LastFields()
                Assert.Equal({"Beta", "0", fields(2), ""}, fields)
                Assert.Equal("Beta", main.Label_CurrentTask.Text)
                ' A switch entry in history starts with a space, where plus and minus entries
                ' start with their sign, and ends with the task name.
                Assert.StartsWith(" ", main.ListBox_History.Items(0).ToString())
                Assert.EndsWith(" Beta", main.ListBox_History.Items(0).ToString())
                ' Holding the log open with no sharing makes the write fail. The panel shows one
                ' message box, adds no line and keeps Beta as the current task.
                Using File.Open(Folder & "ClickLogs.csv", FileMode.Open, FileAccess.Read, FileShare.None)
                    main.RadioButton1.Checked = True
                End Using
                Assert.Equal({"CTClick log"}, Captions)
                Assert.Equal(3, LogLines().Length)
                Assert.Equal("Beta", main.Label_CurrentTask.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlusAndMinus_CountForTheCheckedTaskOnly()
        Run(Sub()
                Start("Alpha|1")
                Dim main = App.Forms.Form_Main
                ' With no task checked, plus and minus log nothing, leaving only the open line.
                main.Button_Plus.PerformClick()
                main.Button_Minus.PerformClick()
                Assert.Single(LogLines())
                main.RadioButton1.Checked = True
                main.Button_Plus.PerformClick()
                Assert.Equal({"Alpha", "1"}, LastFields().Take(2))
                Assert.StartsWith("+", main.ListBox_History.Items(0).ToString())
                main.Button_Minus.PerformClick()
                Assert.Equal({"Alpha", "-1"}, LastFields().Take(2))
                Assert.StartsWith("-", main.ListBox_History.Items(0).ToString())
                Assert.Equal(4, LogLines().Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub Closing_LogsCloseAndStoresLastUsed()
        Run(Sub()
                Start()
                ' Closing logs a close marker and stores the last-used time in the registry under
                ' LK, Dlu.
                Dim before = Date.Now.AddSeconds(-1)
                App.Forms.Form_Main.Close()
                Dim fields = LastFields()
                Assert.Equal({"CTClick close", "0", fields(2), ""}, fields)
                Assert.InRange(CDate(Stored("LK", "Dlu")), before, Date.Now)
            End Sub)
    End Sub

    <Fact>
    Public Sub MouseEnterExpands_LeavingByTheLeftEdgeCollapses()
        Run(Sub()
                Start("Alpha|1", "Beta|1")
                Dim main = App.Forms.Form_Main
                Dim area = Screen.PrimaryScreen.WorkingArea
                ' Expanded height is 22 per visible task plus 150, so two tasks give 163 × 194,
                ' docked to the bottom-right of the working area.
                Dim docked = Sub(size As Size)
                                 Assert.Equal(size, main.Size)
                                 Assert.Equal(New Point(area.Width - size.Width, area.Height - size.Height), main.Location)
                             End Sub
                Dim leave = Sub(x As Integer)
                                Cursor.Position = New Point(x, main.Top + 5)
                                Raise(main, "OnMouseLeave")
                            End Sub
                ' Leaving away from the left edge keeps the panel expanded. Leaving within a few
                ' pixels of the left edge collapses it to its minimum size, and entering expands
                ' it again.
                leave(main.Right - 5)
                docked(New Size(163, 2 * 22 + 150))
                leave(main.Left + 3)
                docked(main.MinimumSize)
                Raise(main, "OnMouseEnter")
                docked(New Size(163, 2 * 22 + 150))
            End Sub)
    End Sub

    ''' <summary>Raises a mouse event of the form as the pointer would.</summary>
    Private Shared Sub Raise(form As Form, method As String)
        ' Calls the protected OnMouseEnter or OnMouseLeave of Control by reflection, which raises
        ' the form's handlers as real pointer movement would.
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub AfterTheTrial_AtMostThreeTasksAreShown()
        Run(Sub()
                ' Sets the first-use date 15 days back so the trial has ended. The Finally block
                ' restores the old value for later tests.
                Dim firstUsed = Swap("LK", "Dfu", Date.Now.AddDays(-15))
                Try
                    Start("A|1", "B|1", "C|1", "D|1", "E|1")
                    Dim main = App.Forms.Form_Main
                    ' Two message boxes appear, trial expired first, then the limitation notice.
                    Assert.Equal({"CTClick Trial Expired", "CTClick licence limitation"}, Captions)
                    ' Of five ticked labels only A, B and C get buttons; the fourth stays blank
                    ' and hidden, and the height is 3×22+150 = 216.
                    Assert.Equal({"A", "B", "C"}, {main.RadioButton1.Text, main.RadioButton2.Text, main.RadioButton3.Text})
                    Assert.True(main.RadioButton3.Visible)
                    Assert.False(main.RadioButton4.Visible)
                    Assert.Equal("", main.RadioButton4.Text)
                    Assert.Equal(3 * 22 + 150, main.Height)
                Finally
                    Swap("LK", "Dfu", firstUsed)
                End Try
            End Sub)
    End Sub
End Class
