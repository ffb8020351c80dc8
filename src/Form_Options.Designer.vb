<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Options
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Options))
        Me.Label_FlashAlertDelay1 = New System.Windows.Forms.Label()
        Me.NumericUpDown_FlashAlertMinutes = New System.Windows.Forms.NumericUpDown()
        Me.Label_FlashAlertDelay2 = New System.Windows.Forms.Label()
        Me.Button_Save = New System.Windows.Forms.Button()
        CType(Me.NumericUpDown_FlashAlertMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_FlashAlertDelay1
        '
        Me.Label_FlashAlertDelay1.AutoSize = True
        Me.Label_FlashAlertDelay1.Location = New System.Drawing.Point(13, 13)
        Me.Label_FlashAlertDelay1.Name = "Label_FlashAlertDelay1"
        Me.Label_FlashAlertDelay1.Size = New System.Drawing.Size(79, 13)
        Me.Label_FlashAlertDelay1.TabIndex = 0
        Me.Label_FlashAlertDelay1.Text = "Flash alert after"
        '
        'NumericUpDown_FlashAlertMinutes
        '
        Me.NumericUpDown_FlashAlertMinutes.Location = New System.Drawing.Point(95, 11)
        Me.NumericUpDown_FlashAlertMinutes.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown_FlashAlertMinutes.Name = "NumericUpDown_FlashAlertMinutes"
        Me.NumericUpDown_FlashAlertMinutes.Size = New System.Drawing.Size(44, 20)
        Me.NumericUpDown_FlashAlertMinutes.TabIndex = 1
        '
        'Label_FlashAlertDelay2
        '
        Me.Label_FlashAlertDelay2.AutoSize = True
        Me.Label_FlashAlertDelay2.Location = New System.Drawing.Point(145, 13)
        Me.Label_FlashAlertDelay2.Name = "Label_FlashAlertDelay2"
        Me.Label_FlashAlertDelay2.Size = New System.Drawing.Size(99, 13)
        Me.Label_FlashAlertDelay2.TabIndex = 2
        Me.Label_FlashAlertDelay2.Text = "minutes of inactivity"
        '
        'Button_Save
        '
        Me.Button_Save.Image = My.Resources.Resources.BtnTick
        Me.Button_Save.Location = New System.Drawing.Point(457, 195)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(65, 55)
        Me.Button_Save.TabIndex = 30
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Form_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 262)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Label_FlashAlertDelay2)
        Me.Controls.Add(Me.NumericUpDown_FlashAlertMinutes)
        Me.Controls.Add(Me.Label_FlashAlertDelay1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_Options"
        Me.Text = "CTClick Options and Settings"
        CType(Me.NumericUpDown_FlashAlertMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_FlashAlertDelay1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_FlashAlertMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_FlashAlertDelay2 As System.Windows.Forms.Label
    Friend WithEvents Button_Save As System.Windows.Forms.Button
End Class
