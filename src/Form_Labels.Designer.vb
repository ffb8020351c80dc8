<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Labels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Labels))
        Me.CheckedListBox_Labels = New System.Windows.Forms.CheckedListBox()
        Me.TextBoxLabel = New System.Windows.Forms.TextBox()
        Me.Label_NewLabel = New System.Windows.Forms.Label()
        Me.Button_Up = New System.Windows.Forms.Button()
        Me.Button_Remove = New System.Windows.Forms.Button()
        Me.Button_Add = New System.Windows.Forms.Button()
        Me.Button_Down = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label_Ticked = New System.Windows.Forms.Label()
        Me.Label_Maximum = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckedListBox_Labels
        '
        Me.CheckedListBox_Labels.FormattingEnabled = True
        Me.CheckedListBox_Labels.Location = New System.Drawing.Point(12, 54)
        Me.CheckedListBox_Labels.Name = "CheckedListBox_Labels"
        Me.CheckedListBox_Labels.Size = New System.Drawing.Size(216, 304)
        Me.CheckedListBox_Labels.TabIndex = 0
        '
        'TextBoxLabel
        '
        Me.TextBoxLabel.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxLabel.Name = "TextBoxLabel"
        Me.TextBoxLabel.Size = New System.Drawing.Size(286, 20)
        Me.TextBoxLabel.TabIndex = 3
        '
        'Label_NewLabel
        '
        Me.Label_NewLabel.AutoSize = True
        Me.Label_NewLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NewLabel.Location = New System.Drawing.Point(13, 6)
        Me.Label_NewLabel.Name = "Label_NewLabel"
        Me.Label_NewLabel.Size = New System.Drawing.Size(110, 13)
        Me.Label_NewLabel.TabIndex = 24
        Me.Label_NewLabel.Text = "Enter a new label:"
        '
        'Button_Up
        '
        Me.Button_Up.Image = My.Resources.Resources.BtnUp
        Me.Button_Up.Location = New System.Drawing.Point(234, 178)
        Me.Button_Up.Name = "Button_Up"
        Me.Button_Up.Size = New System.Drawing.Size(65, 55)
        Me.Button_Up.TabIndex = 27
        Me.Button_Up.UseVisualStyleBackColor = True
        '
        'Button_Remove
        '
        Me.Button_Remove.Image = My.Resources.Resources.BtnMinus
        Me.Button_Remove.Location = New System.Drawing.Point(234, 116)
        Me.Button_Remove.Name = "Button_Remove"
        Me.Button_Remove.Size = New System.Drawing.Size(65, 55)
        Me.Button_Remove.TabIndex = 26
        Me.Button_Remove.UseVisualStyleBackColor = True
        Me.Button_Remove.Visible = False
        '
        'Button_Add
        '
        Me.Button_Add.Image = My.Resources.Resources.BtnPlus
        Me.Button_Add.Location = New System.Drawing.Point(234, 54)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(65, 55)
        Me.Button_Add.TabIndex = 25
        Me.Button_Add.UseVisualStyleBackColor = True
        '
        'Button_Down
        '
        Me.Button_Down.Image = My.Resources.Resources.BtnDown
        Me.Button_Down.Location = New System.Drawing.Point(234, 241)
        Me.Button_Down.Name = "Button_Down"
        Me.Button_Down.Size = New System.Drawing.Size(65, 55)
        Me.Button_Down.TabIndex = 28
        Me.Button_Down.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Image = My.Resources.Resources.BtnTick
        Me.Button_Save.Location = New System.Drawing.Point(234, 303)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(65, 55)
        Me.Button_Save.TabIndex = 29
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label_Ticked
        '
        Me.Label_Ticked.AutoSize = True
        Me.Label_Ticked.Location = New System.Drawing.Point(14, 365)
        Me.Label_Ticked.Name = "Label_Ticked"
        Me.Label_Ticked.Size = New System.Drawing.Size(0, 13)
        Me.Label_Ticked.TabIndex = 30
        '
        'Label_Maximum
        '
        Me.Label_Maximum.AutoSize = True
        Me.Label_Maximum.Location = New System.Drawing.Point(14, 382)
        Me.Label_Maximum.Name = "Label_Maximum"
        Me.Label_Maximum.Size = New System.Drawing.Size(257, 13)
        Me.Label_Maximum.TabIndex = 31
        Me.Label_Maximum.Text = "Note: a maximum of 20 ticked items can be displayed"
        '
        'Form_Labels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 404)
        Me.Controls.Add(Me.Label_Maximum)
        Me.Controls.Add(Me.Label_Ticked)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Down)
        Me.Controls.Add(Me.Button_Up)
        Me.Controls.Add(Me.Button_Remove)
        Me.Controls.Add(Me.Button_Add)
        Me.Controls.Add(Me.Label_NewLabel)
        Me.Controls.Add(Me.TextBoxLabel)
        Me.Controls.Add(Me.CheckedListBox_Labels)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(326, 442)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(326, 442)
        Me.Name = "Form_Labels"
        Me.Text = "CTClick Labels"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckedListBox_Labels As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBoxLabel As System.Windows.Forms.TextBox
    Friend WithEvents Label_NewLabel As System.Windows.Forms.Label
    Friend WithEvents Button_Add As System.Windows.Forms.Button
    Friend WithEvents Button_Remove As System.Windows.Forms.Button
    Friend WithEvents Button_Up As System.Windows.Forms.Button
    Friend WithEvents Button_Down As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Label_Ticked As System.Windows.Forms.Label
    Friend WithEvents Label_Maximum As System.Windows.Forms.Label
End Class
