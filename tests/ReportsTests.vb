Imports App = WindowsApplication1.My.MyProject

''' <summary>
''' Report tests over a fixed one-day range: summary rows, listing every click, export layout and
''' the period buttons.
''' </summary>
Public Class ReportsTests
    ''' <summary>The range line of a report run for the whole of 2 December.</summary>
    Private Shared ReadOnly Range As String = "From: " & New Date(2026, 12, 2).ToString() & " To: " & New Date(2026, 12, 2, 23, 59, 59)

    ''' <summary>A log line as the panel writes it, on the given day of December 2026.</summary>
    Private Shared Function Click(label As String, quantity As Integer, day As Integer, hour As Integer, minute As Integer, Optional note As String = "") As String
        ' Fields joined by "|", with the time written in the current culture's date format.
        Return label & "|" & quantity & "|" & New Date(2026, 12, day, hour, minute, 0) & "|" & note
    End Function

    ''' <summary>Opens the report from the panel's menu on the given log, for the whole of 2 December.</summary>
    Private Shared Function OpenReport(ParamArray log() As String) As WindowsApplication1.Form_Reports
        ' Replaces the log with the given lines before the report opens.
        File.WriteAllLines(Folder & "C:\CTClick\ClickLogs.csv", log)
        App.Forms.Form_Main.ReportToolStripMenuItem.PerformClick()
        Dim report = App.Forms.Form_Reports
        report.DateTimePicker_ReportDateStart.Value = New Date(2026, 12, 2)
        report.DateTimePicker_ReportDateEnd.Value = New Date(2026, 12, 2)
        ' Sets the start time to 00:00:00 and the end time to 23:59:59, so the range covers the
        ' whole day.
        report.Button_StartOfDay.PerformClick()
        report.Button_EndOfDay.PerformClick()
        Return report
    End Function

    Private Shared Function Rows(report As WindowsApplication1.Form_Reports) As String()
        ' Flattens each grid row into its cell values joined by "|".
        Return report.DataGridView_Report.Rows.Cast(Of DataGridViewRow).Select(Function(row) String.Join("|", row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) cell.Value))).ToArray()
    End Function

    Private Shared Function Totals(report As WindowsApplication1.Form_Reports) As String()
        Return {report.Label_ReportTotalPlus.Text, report.Label_ReportTotalDays.Text, report.Label_ReportTotalTime.Text}
    End Function

    <Fact>
    Public Sub Summary_GivesEachGapToTheEarlierLabel_AndShowsTickedLabelsOnly()
        Run(Sub()
                ' C is unticked, and lines from the day before and after fall outside the range.
                Start("A|1", "B|1", "C|0")
                ' Each gap goes to the earlier line's label. A: 9:00→9:10 plus 9:10→9:30 = 30 min.
                ' B: 9:30→10:30 plus 10:30→11:00 = 90 min. C's 30 min is not shown. A's last line
                ' has no later line in range, so it adds nothing.
                Dim report = OpenReport(Click("A", 1, 1, 23, 0), Click("CTClick open", 0, 2, 8, 0), Click("A", 0, 2, 9, 0),
                                        Click("A", 1, 2, 9, 10), Click("B", 0, 2, 9, 30), Click("B", -1, 2, 10, 30),
                                        Click("C", 1, 2, 11, 0), Click("A", 1, 2, 11, 30), Click("B", 1, 3, 9, 0))
                report.Button_ReportRun.PerformClick()
                ' Quantities sum per label (A 0+1+1 = 2, B 0-1 = -1). The rows list B first, the
                ' longer time.
                Assert.Equal({"B|-1|   0 01:30:00|", "A|2|   0 00:30:00|"}, Rows(report))
                ' Totals cover shown rows only: + is 2-1 = 1 and time is 1:30+0:30 = 2:00.
                Assert.Equal({"Total +   : 1", "Total days: 0", "Total time: 02:00:00"}, Totals(report))
                Assert.Equal(Range, report.Label_ReportRange.Text)
                Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                Try
                    ' Under en-US, with the date pickers holding 17:00, the rows are unchanged, so
                    ' the range's times come from the time pickers.
                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                    ' The date pickers keep a time of day, as the period buttons leave them.
                    report.DateTimePicker_ReportDateStart.Value = New Date(2026, 12, 2, 17, 0, 0)
                    report.DateTimePicker_ReportDateEnd.Value = New Date(2026, 12, 2, 17, 0, 0)
                    report.Button_ReportRun.PerformClick()
                    Assert.Equal({"B|-1|   0 01:30:00|", "A|2|   0 00:30:00|"}, Rows(report))
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
                ' A line followed by an open marker earns no time: A's 9:00→10:00 counts 0, and
                ' the gap from the open to B does not count. Only B's 10:30→11:00 gives 30 min.
                report = OpenReport(Click("A", 0, 2, 9, 0), Click("CTClick open", 0, 2, 10, 0), Click("B", 1, 2, 10, 30), Click("A", 0, 2, 11, 0))
                report.Button_ReportRun.PerformClick()
                Assert.Equal({"B|1|   0 00:30:00|", "A|0|   0 00:00:00|"}, Rows(report))
                Assert.Equal({"Total +   : 1", "Total days: 0", "Total time: 00:30:00"}, Totals(report))
            End Sub)
    End Sub

    <Fact>
    Public Sub ListAllClicks_SkipsOpenLines_AndTheTimeWhileClosed()
        Run(Sub()
                Start("A|1", "B|1")
                ' Listing every click drops lines outside the range and open markers but keeps the
                ' close line.
                Dim report = OpenReport(Click("A", 1, 1, 23, 0), Click("CTClick open", 0, 2, 8, 0), Click("A", 0, 2, 9, 0),
                                        Click("A", 1, 2, 9, 10, "first"), Click("CTClick close", 0, 2, 11, 0),
                                        Click("CTClick open", 0, 2, 13, 0), Click("B", 1, 2, 13, 30, "second"), Click("B", 1, 3, 9, 0))
                report.CheckBox_ListAllClicks.Checked = True
                report.Button_ReportRun.PerformClick()
                Assert.Equal({"A|0|" & New Date(2026, 12, 2, 9, 0, 0) & "|", "A|1|" & New Date(2026, 12, 2, 9, 10, 0) & "|first",
                              "CTClick close|0|" & New Date(2026, 12, 2, 11, 0, 0) & "|", "B|1|" & New Date(2026, 12, 2, 13, 30, 0) & "|second"}, Rows(report))
                ' Time is A's 9:00→11:00 = 2:00. The closed gap 11:00→13:00 and B's last line add
                ' nothing, and + is 1+1 = 2.
                Assert.Equal({"Total +   : 2", "Total days: 0", "Total time: 02:00:00"}, Totals(report))
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_WritesTheLayoutLastRun()
        Run(Sub()
                Start("A|1")
                Dim report = OpenReport(Click("A", 0, 2, 9, 0), Click("A", 1, 2, 9, 30, "done"))
                Dim export = Function()
                                 report.Button_Notepad.PerformClick()
                                 Return File.ReadAllLines(Folder & "C:\CTClick\Report.txt")
                             End Function
                Dim head = {"Computer: " & Environment.MachineName & "    User: " & Environment.UserName, "",
                            Range, ""}
                Dim tail = {"", "Total +   : 1", "Total days: 0", "Total time: 00:30:00"}
                report.Button_ReportRun.PerformClick()
                ' The summary layout pads the label to 30 characters, right-aligns + in 5 and days
                ' in 8, then the time.
                Assert.Equal(head.Concat({"Label                             +    Days HH:MM:SS",
                                          "A".PadRight(30) & "    1" & "       0 00:30:00"}).Concat(tail), export())
                report.CheckBox_ListAllClicks.Checked = True
                report.Button_ReportRun.PerformClick()
                ' With every click listed, the time column holds the line's time and the note
                ' follows.
                Assert.Equal(head.Concat({"Label                             +    Days HH:MM:SS         Note",
                                          "A".PadRight(30) & "    0    " & New Date(2026, 12, 2, 9, 0, 0) & "   ",
                                          "A".PadRight(30) & "    1    " & New Date(2026, 12, 2, 9, 30, 0) & "   done"}).Concat(tail), export())
            End Sub)
    End Sub

    <Fact>
    Public Sub PeriodButtons_SetThePickers()
        Run(Sub()
                Start()
                App.Forms.Form_Main.ReportToolStripMenuItem.PerformClick()
                Dim report = App.Forms.Form_Reports
                Dim today = Date.Today
                ' Each period ends yesterday and spans from 00:00:00 to 23:59:59: one day, seven
                ' days or 31 days back.
                Dim period = Sub(button As Button, startDay As Integer, endDay As Integer, endTime As TimeSpan)
                                 button.PerformClick()
                                 Assert.Equal(today.AddDays(startDay), report.DateTimePicker_ReportDateStart.Value.Date)
                                 Assert.Equal(today.AddDays(endDay), report.DateTimePicker_ReportDateEnd.Value.Date)
                                 Assert.Equal(TimeSpan.Zero, report.DateTimePicker_ReportTimeStart.Value.TimeOfDay)
                                 Assert.Equal(endTime, report.DateTimePicker_ReportTimeEnd.Value.TimeOfDay)
                             End Sub
                Dim endOfDay = New TimeSpan(23, 59, 59)
                period(report.Button_1Day, -1, -1, endOfDay)
                period(report.Button_7Days, -7, -1, endOfDay)
                period(report.Button_OneMonth, -31, -1, endOfDay)
                ' Today starts at midnight today and ends at the current time.
                report.Button_Today.PerformClick()
                Assert.Equal(today, report.DateTimePicker_ReportDateStart.Value.Date)
                Assert.Equal(today, report.DateTimePicker_ReportDateEnd.Value.Date)
                Assert.Equal(TimeSpan.Zero, report.DateTimePicker_ReportTimeStart.Value.TimeOfDay)
                Assert.InRange(report.DateTimePicker_ReportTimeEnd.Value, Date.Now.AddMinutes(-1), Date.Now)
                ' Start of Day resets a start time that is not midnight back to 00:00:00.
                report.DateTimePicker_ReportTimeStart.Value = Date.Now
                report.Button_StartOfDay.PerformClick()
                Assert.Equal(TimeSpan.Zero, report.DateTimePicker_ReportTimeStart.Value.TimeOfDay)
                report.Button_EndOfDay.PerformClick()
                Assert.Equal(endOfDay, report.DateTimePicker_ReportTimeEnd.Value.TimeOfDay)
            End Sub)
    End Sub
End Class
