<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Reports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Reports))
        Me.DateTimePicker_ReportTimeStart = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_ReportDateStart = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_ReportDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_ReportTimeEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label_ReportStartDate = New System.Windows.Forms.Label()
        Me.Label_ReportEndDate = New System.Windows.Forms.Label()
        Me.Button_7Days = New System.Windows.Forms.Button()
        Me.Button_1Day = New System.Windows.Forms.Button()
        Me.Button_OneMonth = New System.Windows.Forms.Button()
        Me.DataGridView_Report = New System.Windows.Forms.DataGridView()
        Me.Label = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Plus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Time = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label_ReportRange = New System.Windows.Forms.Label()
        Me.Button_Today = New System.Windows.Forms.Button()
        Me.Button_StartOfDay = New System.Windows.Forms.Button()
        Me.Button_EndOfDay = New System.Windows.Forms.Button()
        Me.CheckBox_ListAllClicks = New System.Windows.Forms.CheckBox()
        Me.Button_ReportRun = New System.Windows.Forms.Button()
        Me.Button_Notepad = New System.Windows.Forms.Button()
        Me.Label_ReportTotalPlus = New System.Windows.Forms.Label()
        Me.Label_ReportTotalTime = New System.Windows.Forms.Label()
        Me.Label_ReportTotalDays = New System.Windows.Forms.Label()
        CType(Me.DataGridView_Report, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateTimePicker_ReportTimeStart
        '
        Me.DateTimePicker_ReportTimeStart.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_ReportTimeStart.Location = New System.Drawing.Point(12, 48)
        Me.DateTimePicker_ReportTimeStart.Name = "DateTimePicker_ReportTimeStart"
        Me.DateTimePicker_ReportTimeStart.ShowUpDown = True
        Me.DateTimePicker_ReportTimeStart.Size = New System.Drawing.Size(69, 20)
        Me.DateTimePicker_ReportTimeStart.TabIndex = 7
        '
        'DateTimePicker_ReportDateStart
        '
        Me.DateTimePicker_ReportDateStart.Location = New System.Drawing.Point(12, 24)
        Me.DateTimePicker_ReportDateStart.Name = "DateTimePicker_ReportDateStart"
        Me.DateTimePicker_ReportDateStart.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker_ReportDateStart.TabIndex = 5
        '
        'DateTimePicker_ReportDateEnd
        '
        Me.DateTimePicker_ReportDateEnd.Location = New System.Drawing.Point(230, 24)
        Me.DateTimePicker_ReportDateEnd.Name = "DateTimePicker_ReportDateEnd"
        Me.DateTimePicker_ReportDateEnd.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker_ReportDateEnd.TabIndex = 6
        '
        'DateTimePicker_ReportTimeEnd
        '
        Me.DateTimePicker_ReportTimeEnd.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker_ReportTimeEnd.Location = New System.Drawing.Point(230, 48)
        Me.DateTimePicker_ReportTimeEnd.Name = "DateTimePicker_ReportTimeEnd"
        Me.DateTimePicker_ReportTimeEnd.ShowUpDown = True
        Me.DateTimePicker_ReportTimeEnd.Size = New System.Drawing.Size(69, 20)
        Me.DateTimePicker_ReportTimeEnd.TabIndex = 8
        '
        'Label_ReportStartDate
        '
        Me.Label_ReportStartDate.AutoSize = True
        Me.Label_ReportStartDate.Location = New System.Drawing.Point(13, 5)
        Me.Label_ReportStartDate.Name = "Label_ReportStartDate"
        Me.Label_ReportStartDate.Size = New System.Drawing.Size(53, 13)
        Me.Label_ReportStartDate.TabIndex = 6
        Me.Label_ReportStartDate.Text = "Start date"
        '
        'Label_ReportEndDate
        '
        Me.Label_ReportEndDate.AutoSize = True
        Me.Label_ReportEndDate.Location = New System.Drawing.Point(227, 5)
        Me.Label_ReportEndDate.Name = "Label_ReportEndDate"
        Me.Label_ReportEndDate.Size = New System.Drawing.Size(50, 13)
        Me.Label_ReportEndDate.TabIndex = 7
        Me.Label_ReportEndDate.Text = "End date"
        '
        'Button_7Days
        '
        Me.Button_7Days.Location = New System.Drawing.Point(156, 0)
        Me.Button_7Days.Name = "Button_7Days"
        Me.Button_7Days.Size = New System.Drawing.Size(30, 23)
        Me.Button_7Days.TabIndex = 3
        Me.Button_7Days.Text = "7"
        Me.Button_7Days.UseVisualStyleBackColor = True
        '
        'Button_1Day
        '
        Me.Button_1Day.Location = New System.Drawing.Point(126, 0)
        Me.Button_1Day.Name = "Button_1Day"
        Me.Button_1Day.Size = New System.Drawing.Size(30, 23)
        Me.Button_1Day.TabIndex = 2
        Me.Button_1Day.Text = "1"
        Me.Button_1Day.UseVisualStyleBackColor = True
        '
        'Button_OneMonth
        '
        Me.Button_OneMonth.Location = New System.Drawing.Point(186, 0)
        Me.Button_OneMonth.Name = "Button_OneMonth"
        Me.Button_OneMonth.Size = New System.Drawing.Size(30, 23)
        Me.Button_OneMonth.TabIndex = 4
        Me.Button_OneMonth.Text = "31"
        Me.Button_OneMonth.UseVisualStyleBackColor = True
        '
        'DataGridView_Report
        '
        Me.DataGridView_Report.AllowUserToAddRows = False
        Me.DataGridView_Report.AllowUserToDeleteRows = False
        Me.DataGridView_Report.AllowUserToResizeColumns = False
        Me.DataGridView_Report.AllowUserToResizeRows = False
        Me.DataGridView_Report.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_Report.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Report.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Label, Me.Plus, Me.Time, Me.Note})
        Me.DataGridView_Report.Location = New System.Drawing.Point(12, 94)
        Me.DataGridView_Report.Name = "DataGridView_Report"
        Me.DataGridView_Report.ReadOnly = True
        Me.DataGridView_Report.Size = New System.Drawing.Size(421, 234)
        Me.DataGridView_Report.TabIndex = 11
        '
        'Label
        '
        Me.Label.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Label.HeaderText = "Activity"
        Me.Label.Name = "Label"
        Me.Label.ReadOnly = True
        Me.Label.Width = 5
        '
        'Plus
        '
        Me.Plus.HeaderText = "+"
        Me.Plus.Name = "Plus"
        Me.Plus.ReadOnly = True
        Me.Plus.Width = 30
        '
        'Time
        '
        Me.Time.HeaderText = "Days HH:MM:SS"
        Me.Time.Name = "Time"
        Me.Time.ReadOnly = True
        Me.Time.Width = 120
        '
        'Note
        '
        Me.Note.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Note.HeaderText = "Note"
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        '
        'Label_ReportRange
        '
        Me.Label_ReportRange.AutoSize = True
        Me.Label_ReportRange.Location = New System.Drawing.Point(12, 78)
        Me.Label_ReportRange.Name = "Label_ReportRange"
        Me.Label_ReportRange.Size = New System.Drawing.Size(0, 13)
        Me.Label_ReportRange.TabIndex = 12
        '
        'Button_Today
        '
        Me.Button_Today.Location = New System.Drawing.Point(72, 0)
        Me.Button_Today.Name = "Button_Today"
        Me.Button_Today.Size = New System.Drawing.Size(53, 23)
        Me.Button_Today.TabIndex = 1
        Me.Button_Today.Text = "Today"
        Me.Button_Today.UseVisualStyleBackColor = True
        '
        'Button_StartOfDay
        '
        Me.Button_StartOfDay.Location = New System.Drawing.Point(87, 45)
        Me.Button_StartOfDay.Name = "Button_StartOfDay"
        Me.Button_StartOfDay.Size = New System.Drawing.Size(75, 23)
        Me.Button_StartOfDay.TabIndex = 13
        Me.Button_StartOfDay.Text = "00:00:00"
        Me.Button_StartOfDay.UseVisualStyleBackColor = True
        '
        'Button_EndOfDay
        '
        Me.Button_EndOfDay.Location = New System.Drawing.Point(305, 45)
        Me.Button_EndOfDay.Name = "Button_EndOfDay"
        Me.Button_EndOfDay.Size = New System.Drawing.Size(75, 23)
        Me.Button_EndOfDay.TabIndex = 14
        Me.Button_EndOfDay.Text = "23:59:59"
        Me.Button_EndOfDay.UseVisualStyleBackColor = True
        '
        'CheckBox_ListAllClicks
        '
        Me.CheckBox_ListAllClicks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox_ListAllClicks.AutoSize = True
        Me.CheckBox_ListAllClicks.Location = New System.Drawing.Point(345, 334)
        Me.CheckBox_ListAllClicks.Name = "CheckBox_ListAllClicks"
        Me.CheckBox_ListAllClicks.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox_ListAllClicks.TabIndex = 15
        Me.CheckBox_ListAllClicks.Text = "List all clicks"
        Me.CheckBox_ListAllClicks.UseVisualStyleBackColor = True
        '
        'Button_ReportRun
        '
        Me.Button_ReportRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ReportRun.Image = My.Resources.Resources.BtnTick
        Me.Button_ReportRun.Location = New System.Drawing.Point(368, 354)
        Me.Button_ReportRun.Name = "Button_ReportRun"
        Me.Button_ReportRun.Size = New System.Drawing.Size(65, 44)
        Me.Button_ReportRun.TabIndex = 9
        Me.Button_ReportRun.UseVisualStyleBackColor = True
        '
        'Button_Notepad
        '
        Me.Button_Notepad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Notepad.Image = My.Resources.Resources.BtnNoteBook
        Me.Button_Notepad.Location = New System.Drawing.Point(295, 354)
        Me.Button_Notepad.Name = "Button_Notepad"
        Me.Button_Notepad.Size = New System.Drawing.Size(65, 44)
        Me.Button_Notepad.TabIndex = 10
        Me.Button_Notepad.UseVisualStyleBackColor = True
        '
        'Label_ReportTotalPlus
        '
        Me.Label_ReportTotalPlus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_ReportTotalPlus.AutoSize = True
        Me.Label_ReportTotalPlus.Location = New System.Drawing.Point(16, 336)
        Me.Label_ReportTotalPlus.Name = "Label_ReportTotalPlus"
        Me.Label_ReportTotalPlus.Size = New System.Drawing.Size(46, 13)
        Me.Label_ReportTotalPlus.TabIndex = 16
        Me.Label_ReportTotalPlus.Text = "Total + :"
        '
        'Label_ReportTotalTime
        '
        Me.Label_ReportTotalTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_ReportTotalTime.AutoSize = True
        Me.Label_ReportTotalTime.Location = New System.Drawing.Point(16, 370)
        Me.Label_ReportTotalTime.Name = "Label_ReportTotalTime"
        Me.Label_ReportTotalTime.Size = New System.Drawing.Size(59, 13)
        Me.Label_ReportTotalTime.TabIndex = 17
        Me.Label_ReportTotalTime.Text = "Total time: "
        '
        'Label_ReportTotalDays
        '
        Me.Label_ReportTotalDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_ReportTotalDays.AutoSize = True
        Me.Label_ReportTotalDays.Location = New System.Drawing.Point(16, 353)
        Me.Label_ReportTotalDays.Name = "Label_ReportTotalDays"
        Me.Label_ReportTotalDays.Size = New System.Drawing.Size(62, 13)
        Me.Label_ReportTotalDays.TabIndex = 18
        Me.Label_ReportTotalDays.Text = "Total days: "
        '
        'Form_Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 399)
        Me.Controls.Add(Me.Label_ReportTotalDays)
        Me.Controls.Add(Me.Label_ReportTotalTime)
        Me.Controls.Add(Me.Label_ReportTotalPlus)
        Me.Controls.Add(Me.CheckBox_ListAllClicks)
        Me.Controls.Add(Me.Button_EndOfDay)
        Me.Controls.Add(Me.Button_StartOfDay)
        Me.Controls.Add(Me.Button_ReportRun)
        Me.Controls.Add(Me.Button_Notepad)
        Me.Controls.Add(Me.Button_Today)
        Me.Controls.Add(Me.Label_ReportRange)
        Me.Controls.Add(Me.DataGridView_Report)
        Me.Controls.Add(Me.Button_OneMonth)
        Me.Controls.Add(Me.Button_1Day)
        Me.Controls.Add(Me.Button_7Days)
        Me.Controls.Add(Me.Label_ReportEndDate)
        Me.Controls.Add(Me.Label_ReportStartDate)
        Me.Controls.Add(Me.DateTimePicker_ReportDateEnd)
        Me.Controls.Add(Me.DateTimePicker_ReportTimeEnd)
        Me.Controls.Add(Me.DateTimePicker_ReportDateStart)
        Me.Controls.Add(Me.DateTimePicker_ReportTimeStart)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(461, 411)
        Me.Name = "Form_Reports"
        Me.Text = "CTClick Report"
        Me.TopMost = True
        CType(Me.DataGridView_Report, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DateTimePicker_ReportTimeStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_ReportDateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_ReportDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_ReportTimeEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label_ReportStartDate As System.Windows.Forms.Label
    Friend WithEvents Label_ReportEndDate As System.Windows.Forms.Label
    Friend WithEvents Button_7Days As System.Windows.Forms.Button
    Friend WithEvents Button_1Day As System.Windows.Forms.Button
    Friend WithEvents Button_OneMonth As System.Windows.Forms.Button
    Friend WithEvents DataGridView_Report As System.Windows.Forms.DataGridView
    Friend WithEvents Label_ReportRange As System.Windows.Forms.Label
    Friend WithEvents Button_Today As System.Windows.Forms.Button
    Friend WithEvents Button_Notepad As System.Windows.Forms.Button
    Friend WithEvents Button_ReportRun As System.Windows.Forms.Button
    Friend WithEvents Button_StartOfDay As System.Windows.Forms.Button
    Friend WithEvents Button_EndOfDay As System.Windows.Forms.Button
    Friend WithEvents CheckBox_ListAllClicks As System.Windows.Forms.CheckBox
    Friend WithEvents Label_ReportTotalPlus As System.Windows.Forms.Label
    Friend WithEvents Label_ReportTotalTime As System.Windows.Forms.Label
    Friend WithEvents Label_ReportTotalDays As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Plus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Time As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
