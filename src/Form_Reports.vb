' Builds reports from the click log, a pipe-separated file where each line holds a label, a plus
' count, a timestamp and an optional note. Preset buttons fill four pickers: start date, end date,
' start time and end time. The run button reads the whole log and keeps only lines whose timestamp
' lies between the start date plus start time and the end date plus end time. The checkbox decides
' whether the grid lists every click with its note or shows one row per checked label with summed
' time and plus counts; both paths fill the three total labels. The Notepad button writes whatever
' the grid and totals show to a text file and opens it.
Imports System.IO

Public Class Form_Reports
    ''' <summary>
    ''' Folder that holds both the click log read by the reports and the text report written by the
    ''' Notepad button.
    ''' </summary>
    Dim gv_Path As String = "C:\CTClick\"
    Dim gv_TimeStampLogFile As String = "ClickLogs.csv"
    Dim gv_ReportName As String = "Report.txt"

    Private Sub Form_Reports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call JustToday()
    End Sub

    ''' <summary>
    ''' Sets the range from midnight today up to the current moment. When a report runs, only the
    ''' short date of the date pickers and the Text of the time pickers are used, so the time
    ''' pickers only need the right clock time.
    ''' </summary>
    Private Sub JustToday()
        'Show a summary of today
        DateTimePicker_ReportDateStart.Value = Date.Now
        DateTimePicker_ReportDateEnd.Value = Date.Now
        With DateTimePicker_ReportDateStart.Value
            DateTimePicker_ReportTimeStart.Value = New DateTime(.Year, .Month, .Day, 0, 0, 0)
        End With
        DateTimePicker_ReportTimeEnd.Value = Date.Now
    End Sub

    ''' <summary>
    ''' Covers yesterday as one whole day, from 00:00:00 to 23:59:59 on the same date.
    ''' </summary>
    Private Sub OneDay()
        'Show a summary of yesterday
        DateTimePicker_ReportDateStart.Value = Date.Now.AddDays(-1)
        DateTimePicker_ReportDateEnd.Value = DateTimePicker_ReportDateStart.Value
        With DateTimePicker_ReportDateStart.Value
            DateTimePicker_ReportTimeStart.Value = New DateTime(.Year, .Month, .Day, 0, 0, 0)
            DateTimePicker_ReportTimeEnd.Value = New DateTime(.Year, .Month, .Day, 23, 59, 59)
        End With
    End Sub

    ''' <summary>
    ''' Covers seven whole days that end yesterday, leaving today out. Run on the 10th, the range is
    ''' the 3rd at 00:00:00 to the 9th at 23:59:59.
    ''' </summary>
    Private Sub OneWeek()
        'Show a summary of the last seven days
        DateTimePicker_ReportDateStart.Value = Date.Now.AddDays(-7)
        DateTimePicker_ReportDateEnd.Value = Date.Now.AddDays(-1)
        With DateTimePicker_ReportDateStart.Value
            DateTimePicker_ReportTimeStart.Value = New DateTime(.Year, .Month, .Day, 0, 0, 0)
            DateTimePicker_ReportTimeEnd.Value = New DateTime(.Year, .Month, .Day, 23, 59, 59)
        End With
    End Sub

    ''' <summary>
    ''' Follows the week pattern but starts 31 days back, so the range is 31 whole days that end
    ''' yesterday.
    ''' </summary>
    Private Sub OneMonth()
        DateTimePicker_ReportDateStart.Value = Date.Now.AddDays(-31)
        DateTimePicker_ReportDateEnd.Value = Date.Now.AddDays(-1)
        With DateTimePicker_ReportDateStart.Value
            DateTimePicker_ReportTimeStart.Value = New DateTime(.Year, .Month, .Day, 0, 0, 0)
            DateTimePicker_ReportTimeEnd.Value = New DateTime(.Year, .Month, .Day, 23, 59, 59)
        End With
    End Sub

    ''' <summary>
    ''' Changes only the start time picker; the date pickers keep their values. The picker is first
    ''' set to now so that the With block reads today's date before the time becomes 00:00:00.
    ''' </summary>
    Private Sub SetStartOfDay()
        'Set start of day in Start Time field
        DateTimePicker_ReportTimeStart.Value = Date.Now
        With DateTimePicker_ReportTimeStart.Value
            DateTimePicker_ReportTimeStart.Value = New DateTime(.Year, .Month, .Day, 0, 0, 0)
        End With

    End Sub

    ''' <summary>
    ''' Same approach as SetStartOfDay, but the end time picker ends up at 23:59:59.
    ''' </summary>
    Private Sub SetEndOfDay()
        'Set end of day into End Time field
        DateTimePicker_ReportTimeEnd.Value = Date.Now
        With DateTimePicker_ReportTimeEnd.Value
            DateTimePicker_ReportTimeEnd.Value = New DateTime(.Year, .Month, .Day, 23, 59, 59)
        End With
    End Sub

    ''' <summary>
    ''' Both branches clear and refill the same grid and set the same total labels.
    ''' </summary>
    Private Sub Button_ReportRun_Click(sender As Object, e As EventArgs) Handles Button_ReportRun.Click
        If CheckBox_ListAllClicks.Checked = False Then
            Call ReportSummary()
        Else
            Call ReportAll()
        End If
    End Sub

    ''' <summary>
    ''' Lists each in-range click with its note, adds up the plus counts and sums the time between
    ''' consecutive listed clicks.
    ''' </summary>
    Private Sub ReportAll()
        'Display all clicks in the specified dates
        Dim TS1 As TimeSpan
        Dim DiffTime As Long
        Dim OpenToClose As Boolean
        Dim Date2 As Date
        Dim PrevEventTime As Date
        Dim ClickCount As Integer
        Dim CurrentEventTime As Date
        Dim PlusCount As Integer
        Dim TotalTime As Long
        Dim TSV_Line() As String
        Dim LogFile As String
        Dim Report_DateStart As Date
        Dim Report_DateEnd As Date
        LogFile = gv_Path & gv_TimeStampLogFile
        PlusCount = 0
        TotalTime = 0
        TS1 = Nothing
        ' The short date of the date picker and the text of the time picker are joined and
        ' converted implicitly to a Date, so both must be in formats the current culture can
        ' parse.
        Report_DateStart = "#" & DateTimePicker_ReportDateStart.Value.ToShortDateString & " " & DateTimePicker_ReportTimeStart.Text & "#"
        Report_DateEnd = "#" & DateTimePicker_ReportDateEnd.Value.ToShortDateString & " " & DateTimePicker_ReportTimeEnd.Text & "#"
        OpenToClose = False
        If System.IO.File.Exists(LogFile) Then
            ' Column 3 holds the notes. This listing shows it, the summary hides it, and the
            ' Notepad export checks its visibility to choose a layout.
            DataGridView_Report.Columns(3).Visible = True
            Dim str As StreamReader = New StreamReader(LogFile)
            DataGridView_Report.Rows.Clear()

            ' Each line is read before EndOfStream is tested, so the last line is still processed.
            ' Every line needs at least three fields: label, plus count and timestamp.
            Do
                Dim Aline As String = str.ReadLine()
                TSV_Line = Aline.Split("|"c)
                Date2 = "#" & TSV_Line(2) & "#"
                ' A "CTClick open" line is never listed. When the previous line was an open line,
                ' the current line's own time becomes PrevEventTime, so the first click after a
                ' restart adds a gap of zero and the time the program was closed is not counted.
                If OpenToClose = True Then
                    PrevEventTime = Date2 'At the startup, this will be the last time before the closure
                End If
                If TSV_Line(0) = "CTClick open" Then
                    OpenToClose = True
                Else
                    OpenToClose = False
                End If
                If OpenToClose = False Then
                    CurrentEventTime = Date2
                    If CurrentEventTime >= Report_DateStart And CurrentEventTime <= Report_DateEnd Then
                        ' Time is measured only between consecutive in-range clicks; the first
                        ' click in range starts the clock. For example, clicks at 09:00, 09:20 and
                        ' 10:05 give 20 + 45 = 65 minutes.
                        ClickCount = ClickCount + 1
                        If ClickCount > 1 Then 'Not the first click, ergo work out the DiffTime from the previous click
                            DiffTime = CurrentEventTime.Ticks - PrevEventTime.Ticks  'work this out only on the second click onwards
                            TotalTime = TotalTime + DiffTime
                        End If
                        ' The plus field is parsed with CDbl and added to an Integer, so it must
                        ' be numeric text.
                        PlusCount = PlusCount + CDbl(TSV_Line(1))
                        PrevEventTime = CurrentEventTime
                        'Add row to the grid
                        If TSV_Line.Count > 3 Then
                            DataGridView_Report.Rows.Add(TSV_Line(0), TSV_Line(1), TSV_Line(2), TSV_Line(3))
                        Else
                            DataGridView_Report.Rows.Add(TSV_Line(0), TSV_Line(1), TSV_Line(2))
                        End If
                    End If
                End If
                If str.EndOfStream Then
                    Exit Do
                End If
            Loop
            str.Close()
            str.Dispose()
            ' Days are shown apart from hours, minutes and seconds, so 26.5 hours reads as 1 day
            ' and 02:30:00. The totals change only when the log file exists.
            TS1 = TimeSpan.FromTicks(TotalTime)
            Label_ReportTotalPlus.Text = "Total +   : " & PlusCount
            With Label_ReportTotalDays
                .Text = "Total days: " & TS1.Days.ToString
            End With
            With Label_ReportTotalTime
                .Text = "Total time: " & TS1.Hours.ToString.PadLeft(2, "0") & ":" & TS1.Minutes.ToString.PadLeft(2, "0") & ":" & TS1.Seconds.ToString.PadLeft(2, "0")
            End With
        End If

    End Sub

    ''' <summary>
    ''' Adds up, for each label, the plus counts and the time until the next in-range line, then
    ''' shows one row for each label that is checked on Form_Labels.
    ''' </summary>
    Private Sub ReportSummary()
        'Produces a summary of each label in the data grid

        Dim TS1 As TimeSpan
        Dim DiffTime As Long
        Dim Date1 As Date
        Dim LabelIndex As Short = 0
        Dim CurrentLabelIndex As Short
        ' Labels are stored from index 1 to 100. Index 0 means the label has not been found yet
        ' during lookup.
        Dim LabelNames(100) As String
        Dim LabelPlus(100) As Short
        Dim LabelTime(100) As Long
        Dim LineCount As Integer = 0
        Dim PreviousLabelIndex As Short
        Dim PrevEventTime As Date
        Dim TotalPlus As Integer
        Dim TotalTime As Long
        Dim TSV_Line() As String
        CurrentLabelIndex = 0
        'AStr is used as a workplace for parts of the string
        Dim AStr As String
        Dim LogFile As String
        Dim Report_DateStart As Date
        Dim Report_DateEnd As Date
        LogFile = gv_Path & gv_TimeStampLogFile
        Report_DateStart = "#" & DateTimePicker_ReportDateStart.Value.ToShortDateString & " " & DateTimePicker_ReportTimeStart.Text & "#"
        Report_DateEnd = "#" & DateTimePicker_ReportDateEnd.Value.ToShortDateString & " " & DateTimePicker_ReportTimeEnd.Text & "#"
        Dim LineStr As String = ""
        If System.IO.File.Exists(LogFile) Then
            DataGridView_Report.Columns(3).Visible = False
            Dim str As StreamReader = New StreamReader(LogFile)
            DataGridView_Report.Rows.Clear()

            Do
                Dim Aline As String = str.ReadLine()
                TSV_Line = Aline.Split("|"c)
                LineCount = LineCount + 1
                Date1 = "#" & TSV_Line(2) & "#"
                ' Only in-range lines count. A label seen for the first time is appended after a
                ' linear search through the names stored so far.
                If Date1 >= Report_DateStart And Date1 <= Report_DateEnd Then
                    'TSV_Line(0) = label, TSV_Line(1) = +/-, TSV_Line(2) = Time & Date, TSV_Line(3) = Note
                    If LabelIndex > 0 Then
                        CurrentLabelIndex = 0
                        For i = 1 To LabelIndex
                            If TSV_Line(0) = LabelNames(i) Then
                                CurrentLabelIndex = i
                                Exit For
                            End If
                        Next
                    End If
                    If CurrentLabelIndex = 0 Then
                        LabelIndex = LabelIndex + 1
                        LabelNames(LabelIndex) = TSV_Line(0)
                        CurrentLabelIndex = LabelIndex
                    End If
                    ' A "CTClick open" line adds no time, so time while the program was closed is
                    ' not counted, as in the full listing.
                    If LineCount > 1 And TSV_Line(0) <> "CTClick open" Then
                        ' Each gap is charged to the label of the previous in-range line, so time
                        ' counts as spent on a label until the next line. PreviousLabelIndex
                        ' starts at 0, so if the first in-range line is not the file's first line,
                        ' its gap from the default Date goes to slot 0, which is never reported.
                        DiffTime = Date1.Ticks - PrevEventTime.Ticks  'work this out only on the second click onwards
                        LabelTime(PreviousLabelIndex) = LabelTime(PreviousLabelIndex) + DiffTime
                        ' The plus count goes to the current line's label, not the previous one.
                        ' LineCount counts every line read, so only the very first line of the
                        ' file has its plus skipped.
                        If CDbl(TSV_Line(1)) <> 0 Then
                            LabelPlus(CurrentLabelIndex) = LabelPlus(CurrentLabelIndex) + CDbl(TSV_Line(1))
                        End If
                    End If
                    PrevEventTime = Date1
                    PreviousLabelIndex = CurrentLabelIndex
                End If
                If str.EndOfStream Then
                    Exit Do
                End If
            Loop
            str.Close()
            str.Dispose()

            'Compose the report period date string
            AStr = "From: " & Report_DateStart.ToString.Trim("#") & " To: " & Report_DateEnd.ToString.Trim("#")
            LineStr = AStr
            'Add the summary row for each label
            Dim ShowLabel As Boolean

            ' If no line was in range, the grid stays empty and the range and total labels keep
            ' their earlier text.
            If LabelIndex > 0 Then
                Label_ReportRange.Text = LineStr

                For i = 1 To LabelIndex
                    ShowLabel = False
                    ' A label gets a row only when it appears in the Form_Labels list and is
                    ' checked there. Labels missing from that list are left out of both the rows
                    ' and the totals.
                    For j = 0 To Form_Labels.CheckedListBox_Labels.Items.Count - 1
                        If Form_Labels.CheckedListBox_Labels.Items(j) = LabelNames(i) Then
                            If Not (Form_Labels.CheckedListBox_Labels.GetItemCheckState(j) = CheckState.Checked) Then
                                Exit For 'The current label is not checked so out of the j loop
                            Else
                                ShowLabel = True 'The current label is set to be displayed
                                Exit For
                            End If
                        End If
                    Next

                    If ShowLabel Then
                        TS1 = TimeSpan.FromTicks(LabelTime(i))
                        TotalTime = TotalTime + LabelTime(i)
                        TotalPlus = TotalPlus + LabelPlus(i)
                        ' Time is written as days padded to four characters, then HH:MM:SS; 1 day
                        ' and 2.5 hours gives "   1 02:30:00".
                        DataGridView_Report.Rows.Add(LabelNames(i), LabelPlus(i), TS1.Days.ToString.PadLeft(4, " ") & " " & TS1.Hours.ToString.PadLeft(2, "0") & ":" & TS1.Minutes.ToString.PadLeft(2, "0") & ":" & TS1.Seconds.ToString.PadLeft(2, "0"))
                    End If
                Next
                ' Sorts by the text in the Time column, longest first. Because every value has the
                ' same width, text order matches duration order.
                DataGridView_Report.Sort(DataGridView_Report.Columns("Time"), System.ComponentModel.ListSortDirection.Descending)
                TS1 = TimeSpan.FromTicks(TotalTime)
                Label_ReportTotalPlus.Text = "Total +   : " & TotalPlus
                With Label_ReportTotalDays
                    .Text = "Total days: " & TS1.Days.ToString
                End With
                With Label_ReportTotalTime
                    .Text = "Total time: " & TS1.Hours.ToString.PadLeft(2, "0") & ":" & TS1.Minutes.ToString.PadLeft(2, "0") & ":" & TS1.Seconds.ToString.PadLeft(2, "0")
                End With
            End If
        End If
    End Sub

    Private Sub Button_7Days_Click(sender As Object, e As EventArgs) Handles Button_7Days.Click
        Call OneWeek()
    End Sub

    Private Sub Button_1Day_Click(sender As Object, e As EventArgs) Handles Button_1Day.Click
        Call OneDay()
    End Sub

    Private Sub Button_OneMonth_Click(sender As Object, e As EventArgs) Handles Button_OneMonth.Click
        Call OneMonth()
    End Sub

    Private Sub Button_Today_Click(sender As Object, e As EventArgs) Handles Button_Today.Click
        Call JustToday()
    End Sub

    ''' <summary>
    ''' Writes the rows and totals now on screen to the report file and opens it. The report is not
    ''' run again, so the range line comes from the pickers as they stand at the moment of the
    ''' click.
    ''' </summary>
    Private Sub Button_Notepad_Click(sender As Object, e As EventArgs) Handles Button_Notepad.Click
        Dim Report_DateStart As Date
        Dim Report_DateEnd As Date
        Dim LineString As String
        Report_DateStart = "#" & DateTimePicker_ReportDateStart.Value.ToShortDateString & " " & DateTimePicker_ReportTimeStart.Text & "#"
        Report_DateEnd = "#" & DateTimePicker_ReportDateEnd.Value.ToShortDateString & " " & DateTimePicker_ReportTimeEnd.Text & "#"
        LineString = "From: " & Report_DateStart.ToString.Trim("#") & " To: " & Report_DateEnd.ToString.Trim("#")
        Dim FileName As String = gv_Path & gv_ReportName
        Dim NoteText As String
        Dim PlusText As String
        Dim LabelText As String
        Dim TimeText As String
        If DataGridView_Report.RowCount > -1 Then
            Try
                Dim sw As StreamWriter
                sw = New StreamWriter(FileName)
                sw.WriteLine("Computer: " & Environment.MachineName & "    User: " & Environment.UserName)
                sw.WriteLine()
                sw.WriteLine(LineString)
                sw.WriteLine()
                ' The note column's visibility shows which report filled the grid and picks the
                ' header and row layout.
                If DataGridView_Report.Columns(3).Visible Then
                    sw.WriteLine("Label                             +    Days HH:MM:SS         Note")
                Else
                    sw.WriteLine("Label                             +    Days HH:MM:SS")
                End If
                For i = 0 To DataGridView_Report.RowCount - 1
                    ' The label is padded to 30 characters and the plus count right-aligned in 5,
                    ' so rows line up under the header.
                    LabelText = DataGridView_Report(0, i).Value.ToString.PadRight(30)
                    PlusText = DataGridView_Report(1, i).Value.ToString.PadLeft(5)
                    TimeText = DataGridView_Report(2, i).Value.ToString
                    If DataGridView_Report.Columns(3).Visible Then
                        ' Rows added with only three fields have no note value, so an empty note
                        ' is written for them.
                        If DataGridView_Report(3, i).Value IsNot Nothing Then
                            NoteText = DataGridView_Report(3, i).Value.ToString
                        Else
                            NoteText = ""
                        End If
                        sw.WriteLine(LabelText & PlusText & "    " & TimeText & "   " & NoteText)
                    Else
                        sw.WriteLine(LabelText & PlusText & "    " & TimeText)
                    End If
                Next
                sw.WriteLine()
                sw.WriteLine(Label_ReportTotalPlus.Text)
                sw.WriteLine(Label_ReportTotalDays.Text)
                sw.WriteLine(Label_ReportTotalTime.Text)
                sw.Close()
                sw.Dispose()
                If System.IO.File.Exists(FileName) Then
                    ' The file goes to Process.Start only once it exists. Any failure while
                    ' writing or starting ends in the Catch and is shown in a message box.
                    Call Process.Start(FileName, "Notepad.EXE")
                End If
            Catch ex As Exception
                MsgBox("The report could not be written or opened." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "CTClick report")
            End Try
        End If
    End Sub

    Private Sub Button_StartOfDay_Click(sender As Object, e As EventArgs) Handles Button_StartOfDay.Click
        Call SetStartOfDay()
    End Sub

    Private Sub Button_EndOfDay_Click(sender As Object, e As EventArgs) Handles Button_EndOfDay.Click
        Call SetEndOfDay()
    End Sub

End Class
