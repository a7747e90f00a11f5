<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorksheetForm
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
        Me.ActivityBox = New System.Windows.Forms.RichTextBox
        Me.AnswerBox = New System.Windows.Forms.RichTextBox
        Me.btnShowKey = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnMainMenu = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'ActivityBox
        '
        Me.ActivityBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ActivityBox.BackColor = System.Drawing.Color.White
        Me.ActivityBox.Location = New System.Drawing.Point(4, 70)
        Me.ActivityBox.Name = "ActivityBox"
        Me.ActivityBox.Size = New System.Drawing.Size(816, 700)
        Me.ActivityBox.TabIndex = 0
        Me.ActivityBox.Text = ""
        '
        'AnswerBox
        '
        Me.AnswerBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.AnswerBox.BackColor = System.Drawing.Color.White
        Me.AnswerBox.Location = New System.Drawing.Point(4, 70)
        Me.AnswerBox.Name = "AnswerBox"
        Me.AnswerBox.Size = New System.Drawing.Size(816, 700)
        Me.AnswerBox.TabIndex = 1
        Me.AnswerBox.Text = ""
        Me.AnswerBox.Visible = False
        '
        'btnShowKey
        '
        Me.btnShowKey.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowKey.Location = New System.Drawing.Point(284, 8)
        Me.btnShowKey.Name = "btnShowKey"
        Me.btnShowKey.Size = New System.Drawing.Size(256, 53)
        Me.btnShowKey.TabIndex = 3
        Me.btnShowKey.Text = "Show Answer Key"
        Me.btnShowKey.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(552, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(256, 53)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save Worksheet"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnMainMenu
        '
        Me.btnMainMenu.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMainMenu.Location = New System.Drawing.Point(16, 8)
        Me.btnMainMenu.Name = "btnMainMenu"
        Me.btnMainMenu.Size = New System.Drawing.Size(256, 53)
        Me.btnMainMenu.TabIndex = 2
        Me.btnMainMenu.Text = "< Main Menu"
        Me.btnMainMenu.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "rtf"
        Me.SaveFileDialog1.Filter = "Rich Text Format (*.rtf) | *.rtf"
        Me.SaveFileDialog1.Title = "Save this Activity"
        '
        'frmWorksheetForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.btnMainMenu)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnShowKey)
        Me.Controls.Add(Me.AnswerBox)
        Me.Controls.Add(Me.ActivityBox)
        Me.Name = "frmWorksheetForm"
        Me.Text = "Your Worksheet"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ActivityBox As System.Windows.Forms.RichTextBox
    Friend WithEvents AnswerBox As System.Windows.Forms.RichTextBox
    Friend WithEvents btnShowKey As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnMainMenu As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
