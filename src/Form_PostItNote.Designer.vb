<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_PostItNote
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
        Me.TextBox_PostItNote = New System.Windows.Forms.TextBox()
        Me.Button_Clear = New System.Windows.Forms.Button()
        Me.Button_AttachNote = New System.Windows.Forms.Button()
        Me.Button_Plus1 = New System.Windows.Forms.Button()
        Me.Label_Note = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox_PostItNote
        '
        Me.TextBox_PostItNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_PostItNote.Location = New System.Drawing.Point(13, 35)
        Me.TextBox_PostItNote.MaxLength = 50
        Me.TextBox_PostItNote.Multiline = True
        Me.TextBox_PostItNote.Name = "TextBox_PostItNote"
        Me.TextBox_PostItNote.Size = New System.Drawing.Size(309, 22)
        Me.TextBox_PostItNote.TabIndex = 0
        '
        'Button_Clear
        '
        Me.Button_Clear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Clear.Image = My.Resources.Resources.BtnDelete
        Me.Button_Clear.Location = New System.Drawing.Point(12, 63)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(65, 44)
        Me.Button_Clear.TabIndex = 11
        Me.Button_Clear.UseVisualStyleBackColor = True
        '
        'Button_AttachNote
        '
        Me.Button_AttachNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_AttachNote.Image = My.Resources.Resources.BtnTick
        Me.Button_AttachNote.Location = New System.Drawing.Point(258, 63)
        Me.Button_AttachNote.Name = "Button_AttachNote"
        Me.Button_AttachNote.Size = New System.Drawing.Size(65, 44)
        Me.Button_AttachNote.TabIndex = 10
        Me.Button_AttachNote.UseVisualStyleBackColor = True
        '
        'Button_Plus1
        '
        Me.Button_Plus1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Plus1.Image = My.Resources.Resources.BtnPlus
        Me.Button_Plus1.Location = New System.Drawing.Point(187, 63)
        Me.Button_Plus1.Name = "Button_Plus1"
        Me.Button_Plus1.Size = New System.Drawing.Size(65, 44)
        Me.Button_Plus1.TabIndex = 33
        Me.Button_Plus1.UseVisualStyleBackColor = True
        '
        'Label_Note
        '
        Me.Label_Note.AutoSize = True
        Me.Label_Note.Location = New System.Drawing.Point(13, 13)
        Me.Label_Note.Name = "Label_Note"
        Me.Label_Note.Size = New System.Drawing.Size(0, 13)
        Me.Label_Note.TabIndex = 34
        '
        'Form_PostItNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 109)
        Me.Controls.Add(Me.Label_Note)
        Me.Controls.Add(Me.Button_Plus1)
        Me.Controls.Add(Me.Button_Clear)
        Me.Controls.Add(Me.Button_AttachNote)
        Me.Controls.Add(Me.TextBox_PostItNote)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(350, 223)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(350, 123)
        Me.Name = "Form_PostItNote"
        Me.Text = "CTClick Note"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_PostItNote As System.Windows.Forms.TextBox
    Friend WithEvents Button_AttachNote As System.Windows.Forms.Button
    Friend WithEvents Button_Clear As System.Windows.Forms.Button
    Friend WithEvents Button_Plus1 As System.Windows.Forms.Button
    Friend WithEvents Label_Note As System.Windows.Forms.Label
End Class
