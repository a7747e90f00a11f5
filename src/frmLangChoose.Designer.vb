<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLangChoose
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
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.rbFirst = New System.Windows.Forms.RadioButton
        Me.rbSecond = New System.Windows.Forms.RadioButton
        Me.OK_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblQuestion
        '
        Me.lblQuestion.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuestion.Location = New System.Drawing.Point(20, 15)
        Me.lblQuestion.Size = New System.Drawing.Size(560, 60)
        Me.lblQuestion.Text = "This is a foreign language list. Which should the worksheet use as the words?"
        Me.lblQuestion.Name = "lblQuestion"
        '
        'rbFirst
        '
        Me.rbFirst.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFirst.Location = New System.Drawing.Point(30, 85)
        Me.rbFirst.Size = New System.Drawing.Size(550, 30)
        Me.rbFirst.UseVisualStyleBackColor = True
        Me.rbFirst.Name = "rbFirst"
        '
        'rbSecond
        '
        Me.rbSecond.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSecond.Checked = True
        Me.rbSecond.Location = New System.Drawing.Point(30, 125)
        Me.rbSecond.Size = New System.Drawing.Size(550, 30)
        Me.rbSecond.UseVisualStyleBackColor = True
        Me.rbSecond.Name = "rbSecond"
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(420, 175)
        Me.OK_Button.Size = New System.Drawing.Size(160, 45)
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        Me.OK_Button.Name = "OK_Button"
        '
        'frmLangChoose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 235)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.rbSecond)
        Me.Controls.Add(Me.rbFirst)
        Me.Controls.Add(Me.lblQuestion)
        Me.Name = "frmLangChoose"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Foreign Language List"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents rbFirst As System.Windows.Forms.RadioButton
    Friend WithEvents rbSecond As System.Windows.Forms.RadioButton
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
