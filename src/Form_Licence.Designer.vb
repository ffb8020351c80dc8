<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Licence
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Licence))
        Me.GroupBox_ProLicence = New System.Windows.Forms.GroupBox()
        Me.Button_Settings_Clear = New System.Windows.Forms.Button()
        Me.TextBox_CodePt5 = New System.Windows.Forms.TextBox()
        Me.Label_CodePt5 = New System.Windows.Forms.Label()
        Me.Label_Info_Version3 = New System.Windows.Forms.Label()
        Me.Button_GoToWebSite = New System.Windows.Forms.Button()
        Me.Label_PCIDCodeNote = New System.Windows.Forms.Label()
        Me.Button_Settings_Authorise = New System.Windows.Forms.Button()
        Me.Label_Settings_PCIdentityCode = New System.Windows.Forms.Label()
        Me.TextBox_CodePt4 = New System.Windows.Forms.TextBox()
        Me.Label_CodePt3 = New System.Windows.Forms.Label()
        Me.Label_ThisPc = New System.Windows.Forms.Label()
        Me.TextBox_CodePt3 = New System.Windows.Forms.TextBox()
        Me.TextBox_CodePt1 = New System.Windows.Forms.TextBox()
        Me.Label_CodePt2 = New System.Windows.Forms.Label()
        Me.Label_CodePt1 = New System.Windows.Forms.Label()
        Me.TextBox_CodePt2 = New System.Windows.Forms.TextBox()
        Me.Button_PelriLio_Website = New System.Windows.Forms.Button()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.GroupBox_ProLicence.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_ProLicence
        '
        Me.GroupBox_ProLicence.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_ProLicence.Controls.Add(Me.Button_Settings_Clear)
        Me.GroupBox_ProLicence.Controls.Add(Me.TextBox_CodePt5)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_CodePt5)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_Info_Version3)
        Me.GroupBox_ProLicence.Controls.Add(Me.Button_GoToWebSite)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_PCIDCodeNote)
        Me.GroupBox_ProLicence.Controls.Add(Me.Button_Settings_Authorise)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_Settings_PCIdentityCode)
        Me.GroupBox_ProLicence.Controls.Add(Me.TextBox_CodePt4)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_CodePt3)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_ThisPc)
        Me.GroupBox_ProLicence.Controls.Add(Me.TextBox_CodePt3)
        Me.GroupBox_ProLicence.Controls.Add(Me.TextBox_CodePt1)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_CodePt2)
        Me.GroupBox_ProLicence.Controls.Add(Me.Label_CodePt1)
        Me.GroupBox_ProLicence.Controls.Add(Me.TextBox_CodePt2)
        Me.GroupBox_ProLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_ProLicence.Location = New System.Drawing.Point(12, 71)
        Me.GroupBox_ProLicence.Name = "GroupBox_ProLicence"
        Me.GroupBox_ProLicence.Size = New System.Drawing.Size(507, 142)
        Me.GroupBox_ProLicence.TabIndex = 11
        Me.GroupBox_ProLicence.TabStop = False
        Me.GroupBox_ProLicence.Text = "CTClick Licence"
        '
        'Button_Settings_Clear
        '
        Me.Button_Settings_Clear.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Settings_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Settings_Clear.Location = New System.Drawing.Point(436, 75)
        Me.Button_Settings_Clear.Name = "Button_Settings_Clear"
        Me.Button_Settings_Clear.Size = New System.Drawing.Size(50, 25)
        Me.Button_Settings_Clear.TabIndex = 81
        Me.Button_Settings_Clear.Text = "Clear"
        Me.Button_Settings_Clear.UseVisualStyleBackColor = False
        '
        'TextBox_CodePt5
        '
        Me.TextBox_CodePt5.Location = New System.Drawing.Point(280, 76)
        Me.TextBox_CodePt5.MaxLength = 4
        Me.TextBox_CodePt5.Name = "TextBox_CodePt5"
        Me.TextBox_CodePt5.Size = New System.Drawing.Size(45, 22)
        Me.TextBox_CodePt5.TabIndex = 9
        '
        'Label_CodePt5
        '
        Me.Label_CodePt5.AutoSize = True
        Me.Label_CodePt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CodePt5.Location = New System.Drawing.Point(262, 77)
        Me.Label_CodePt5.Name = "Label_CodePt5"
        Me.Label_CodePt5.Size = New System.Drawing.Size(15, 20)
        Me.Label_CodePt5.TabIndex = 79
        Me.Label_CodePt5.Text = "-"
        '
        'Label_Info_Version3
        '
        Me.Label_Info_Version3.AutoSize = True
        Me.Label_Info_Version3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Info_Version3.Location = New System.Drawing.Point(19, 106)
        Me.Label_Info_Version3.Name = "Label_Info_Version3"
        Me.Label_Info_Version3.Size = New System.Drawing.Size(0, 16)
        Me.Label_Info_Version3.TabIndex = 78
        '
        'Button_GoToWebSite
        '
        Me.Button_GoToWebSite.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GoToWebSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GoToWebSite.Location = New System.Drawing.Point(333, 45)
        Me.Button_GoToWebSite.Name = "Button_GoToWebSite"
        Me.Button_GoToWebSite.Size = New System.Drawing.Size(97, 25)
        Me.Button_GoToWebSite.TabIndex = 77
        Me.Button_GoToWebSite.Text = "Buy licence"
        Me.Button_GoToWebSite.UseVisualStyleBackColor = False
        '
        'Label_PCIDCodeNote
        '
        Me.Label_PCIDCodeNote.AutoSize = True
        Me.Label_PCIDCodeNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PCIDCodeNote.Location = New System.Drawing.Point(19, 25)
        Me.Label_PCIDCodeNote.Name = "Label_PCIDCodeNote"
        Me.Label_PCIDCodeNote.Size = New System.Drawing.Size(465, 16)
        Me.Label_PCIDCodeNote.TabIndex = 76
        Me.Label_PCIDCodeNote.Text = "Please quote the code shown in the red box below when purchasing a licence"
        '
        'Button_Settings_Authorise
        '
        Me.Button_Settings_Authorise.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Settings_Authorise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Settings_Authorise.Location = New System.Drawing.Point(333, 75)
        Me.Button_Settings_Authorise.Name = "Button_Settings_Authorise"
        Me.Button_Settings_Authorise.Size = New System.Drawing.Size(97, 25)
        Me.Button_Settings_Authorise.TabIndex = 75
        Me.Button_Settings_Authorise.Text = "Authorise"
        Me.Button_Settings_Authorise.UseVisualStyleBackColor = False
        '
        'Label_Settings_PCIdentityCode
        '
        Me.Label_Settings_PCIdentityCode.AutoSize = True
        Me.Label_Settings_PCIdentityCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Settings_PCIdentityCode.Location = New System.Drawing.Point(18, 45)
        Me.Label_Settings_PCIdentityCode.Name = "Label_Settings_PCIdentityCode"
        Me.Label_Settings_PCIdentityCode.Size = New System.Drawing.Size(105, 20)
        Me.Label_Settings_PCIdentityCode.TabIndex = 8
        Me.Label_Settings_PCIdentityCode.Text = "PC ID code:"
        '
        'TextBox_CodePt4
        '
        Me.TextBox_CodePt4.Location = New System.Drawing.Point(215, 76)
        Me.TextBox_CodePt4.MaxLength = 4
        Me.TextBox_CodePt4.Name = "TextBox_CodePt4"
        Me.TextBox_CodePt4.Size = New System.Drawing.Size(45, 22)
        Me.TextBox_CodePt4.TabIndex = 7
        '
        'Label_CodePt3
        '
        Me.Label_CodePt3.AutoSize = True
        Me.Label_CodePt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CodePt3.Location = New System.Drawing.Point(197, 77)
        Me.Label_CodePt3.Name = "Label_CodePt3"
        Me.Label_CodePt3.Size = New System.Drawing.Size(15, 20)
        Me.Label_CodePt3.TabIndex = 6
        Me.Label_CodePt3.Text = "-"
        '
        'Label_ThisPc
        '
        Me.Label_ThisPc.AutoSize = True
        Me.Label_ThisPc.BackColor = System.Drawing.Color.Red
        Me.Label_ThisPc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ThisPc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ThisPc.ForeColor = System.Drawing.Color.White
        Me.Label_ThisPc.Location = New System.Drawing.Point(128, 45)
        Me.Label_ThisPc.Name = "Label_ThisPc"
        Me.Label_ThisPc.Size = New System.Drawing.Size(2, 22)
        Me.Label_ThisPc.TabIndex = 9
        '
        'TextBox_CodePt3
        '
        Me.TextBox_CodePt3.Location = New System.Drawing.Point(150, 76)
        Me.TextBox_CodePt3.MaxLength = 4
        Me.TextBox_CodePt3.Name = "TextBox_CodePt3"
        Me.TextBox_CodePt3.Size = New System.Drawing.Size(45, 22)
        Me.TextBox_CodePt3.TabIndex = 5
        '
        'TextBox_CodePt1
        '
        Me.TextBox_CodePt1.Location = New System.Drawing.Point(19, 76)
        Me.TextBox_CodePt1.MaxLength = 4
        Me.TextBox_CodePt1.Name = "TextBox_CodePt1"
        Me.TextBox_CodePt1.Size = New System.Drawing.Size(45, 22)
        Me.TextBox_CodePt1.TabIndex = 1
        '
        'Label_CodePt2
        '
        Me.Label_CodePt2.AutoSize = True
        Me.Label_CodePt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CodePt2.Location = New System.Drawing.Point(131, 77)
        Me.Label_CodePt2.Name = "Label_CodePt2"
        Me.Label_CodePt2.Size = New System.Drawing.Size(15, 20)
        Me.Label_CodePt2.TabIndex = 4
        Me.Label_CodePt2.Text = "-"
        '
        'Label_CodePt1
        '
        Me.Label_CodePt1.AutoSize = True
        Me.Label_CodePt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CodePt1.Location = New System.Drawing.Point(66, 77)
        Me.Label_CodePt1.Name = "Label_CodePt1"
        Me.Label_CodePt1.Size = New System.Drawing.Size(15, 20)
        Me.Label_CodePt1.TabIndex = 2
        Me.Label_CodePt1.Text = "-"
        '
        'TextBox_CodePt2
        '
        Me.TextBox_CodePt2.Location = New System.Drawing.Point(84, 76)
        Me.TextBox_CodePt2.MaxLength = 4
        Me.TextBox_CodePt2.Name = "TextBox_CodePt2"
        Me.TextBox_CodePt2.Size = New System.Drawing.Size(45, 22)
        Me.TextBox_CodePt2.TabIndex = 3
        '
        'Button_PelriLio_Website
        '
        Me.Button_PelriLio_Website.BackColor = System.Drawing.Color.Gold
        Me.Button_PelriLio_Website.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_PelriLio_Website.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button_PelriLio_Website.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_PelriLio_Website.Location = New System.Drawing.Point(0, 0)
        Me.Button_PelriLio_Website.Name = "Button_PelriLio_Website"
        Me.Button_PelriLio_Website.Size = New System.Drawing.Size(532, 38)
        Me.Button_PelriLio_Website.TabIndex = 12
        Me.Button_PelriLio_Website.Text = "Click here to check for a newer version of CTClick"
        Me.Button_PelriLio_Website.UseVisualStyleBackColor = False
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Version.Location = New System.Drawing.Point(13, 45)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(0, 16)
        Me.Label_Version.TabIndex = 13
        '
        'Form_Licence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 218)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.Button_PelriLio_Website)
        Me.Controls.Add(Me.GroupBox_ProLicence)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(548, 256)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(548, 256)
        Me.Name = "Form_Licence"
        Me.Text = "CTClick Licence"
        Me.TopMost = True
        Me.GroupBox_ProLicence.ResumeLayout(False)
        Me.GroupBox_ProLicence.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox_ProLicence As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Settings_Clear As System.Windows.Forms.Button
    Friend WithEvents TextBox_CodePt5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_CodePt5 As System.Windows.Forms.Label
    Friend WithEvents Label_Info_Version3 As System.Windows.Forms.Label
    Friend WithEvents Button_GoToWebSite As System.Windows.Forms.Button
    Friend WithEvents Label_PCIDCodeNote As System.Windows.Forms.Label
    Friend WithEvents Button_Settings_Authorise As System.Windows.Forms.Button
    Friend WithEvents Label_Settings_PCIdentityCode As System.Windows.Forms.Label
    Friend WithEvents TextBox_CodePt4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_CodePt3 As System.Windows.Forms.Label
    Friend WithEvents Label_ThisPc As System.Windows.Forms.Label
    Friend WithEvents TextBox_CodePt3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CodePt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_CodePt2 As System.Windows.Forms.Label
    Friend WithEvents Label_CodePt1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CodePt2 As System.Windows.Forms.TextBox
    Friend WithEvents Button_PelriLio_Website As System.Windows.Forms.Button
    Friend WithEvents Label_Version As System.Windows.Forms.Label
End Class
