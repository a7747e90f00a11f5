<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRansomOptions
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
        Me.lblLabel2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkGiveDef = New System.Windows.Forms.CheckBox
        Me.chkGiveWord = New System.Windows.Forms.CheckBox
        Me.chkCutOut = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLabel2
        '
        Me.lblLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(25, 9)
        Me.lblLabel2.Size = New System.Drawing.Size(764, 60)
        Me.lblLabel2.Text = "Choose the options for the ransom notes worksheet..."
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLabel2.Name = "lblLabel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(60, 90)
        Me.GroupBox1.Size = New System.Drawing.Size(704, 180)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ransom Notes Options:"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Controls.Add(Me.chkGiveDef)
        Me.GroupBox1.Controls.Add(Me.chkGiveWord)
        Me.GroupBox1.Controls.Add(Me.chkCutOut)
        '
        'chkGiveDef
        '
        Me.chkGiveDef.AutoSize = True
        Me.chkGiveDef.Location = New System.Drawing.Point(20, 35)
        Me.chkGiveDef.Text = "Print the definitions in ransom letters"
        Me.chkGiveDef.UseVisualStyleBackColor = True
        Me.chkGiveDef.Checked = True
        Me.chkGiveDef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGiveDef.Name = "chkGiveDef"
        '
        'chkGiveWord
        '
        Me.chkGiveWord.AutoSize = True
        Me.chkGiveWord.Location = New System.Drawing.Point(20, 75)
        Me.chkGiveWord.Text = "Print the directions in ransom letters"
        Me.chkGiveWord.UseVisualStyleBackColor = True
        Me.chkGiveWord.Name = "chkGiveWord"
        '
        'chkCutOut
        '
        Me.chkCutOut.AutoSize = True
        Me.chkCutOut.Location = New System.Drawing.Point(20, 115)
        Me.chkCutOut.Text = "Add a page of the words' letters to cut out"
        Me.chkCutOut.UseVisualStyleBackColor = True
        Me.chkCutOut.Checked = True
        Me.chkCutOut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCutOut.Name = "chkCutOut"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(30, 697)
        Me.Button2.Size = New System.Drawing.Size(256, 53)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "< Back"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(555, 697)
        Me.Button1.Size = New System.Drawing.Size(256, 53)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Next >"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        '
        'frmRansomOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblLabel2)
        Me.Name = "frmRansomOptions"
        Me.Text = "Ransom Notes Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkGiveDef As System.Windows.Forms.CheckBox
    Friend WithEvents chkGiveWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkCutOut As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
