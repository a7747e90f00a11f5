<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegReminder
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblReminder = New System.Windows.Forms.Label
        Me.OK_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblReminder
        '
        Me.lblReminder.BackColor = System.Drawing.Color.Transparent
        Me.lblReminder.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReminder.Location = New System.Drawing.Point(20, 20)
        Me.lblReminder.Size = New System.Drawing.Size(560, 200)
        Me.lblReminder.Text = "Thank you for trying ActivityMaker Vocabulary Suite! This copy is not registered: it makes every activity from the evaluation lists only. Registering unlocks your own vocabulary lists, the whole riddle database and more. Choose Registration on the title screen to find out how."
        Me.lblReminder.Name = "lblReminder"
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(380, 230)
        Me.OK_Button.Size = New System.Drawing.Size(200, 40)
        Me.OK_Button.Text = "Close"
        Me.OK_Button.UseVisualStyleBackColor = True
        Me.OK_Button.Name = "OK_Button"
        '
        'frmRegReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 285)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.lblReminder)
        Me.Name = "frmRegReminder"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Please Register"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblReminder As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
