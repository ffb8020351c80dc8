<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SplashScreen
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
        Me.TextBox_Info_Download = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox_Info_Download
        '
        Me.TextBox_Info_Download.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_Info_Download.Multiline = True
        Me.TextBox_Info_Download.Name = "TextBox_Info_Download"
        Me.TextBox_Info_Download.ReadOnly = True
        Me.TextBox_Info_Download.TabIndex = 0
        Me.TextBox_Info_Download.Text = "CTClick - www.clickapp.example"
        '
        'Form_SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 109)
        Me.Controls.Add(Me.TextBox_Info_Download)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_SplashScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CTClick"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Info_Download As System.Windows.Forms.TextBox
End Class
