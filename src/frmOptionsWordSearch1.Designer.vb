<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptionsWordSearch1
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
        Me.grpSize = New System.Windows.Forms.GroupBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.nudSize = New System.Windows.Forms.NumericUpDown
        Me.lblShape = New System.Windows.Forms.Label
        Me.cmbShape = New System.Windows.Forms.ComboBox
        Me.chkEasy = New System.Windows.Forms.CheckBox
        Me.grpBank = New System.Windows.Forms.GroupBox
        Me.rbBankA = New System.Windows.Forms.RadioButton
        Me.rbBankB = New System.Windows.Forms.RadioButton
        Me.rbBankC = New System.Windows.Forms.RadioButton
        Me.grpChoices = New System.Windows.Forms.GroupBox
        Me.rbChoice1 = New System.Windows.Forms.RadioButton
        Me.rbChoice2 = New System.Windows.Forms.RadioButton
        Me.rbChoice3 = New System.Windows.Forms.RadioButton
        Me.grpOneAway = New System.Windows.Forms.GroupBox
        Me.chkGiveDef = New System.Windows.Forms.CheckBox
        Me.chkHints = New System.Windows.Forms.CheckBox
        Me.grpPicture = New System.Windows.Forms.GroupBox
        Me.lstPictures = New System.Windows.Forms.ListBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.grpSize.SuspendLayout()
        Me.grpBank.SuspendLayout()
        Me.grpChoices.SuspendLayout()
        Me.grpOneAway.SuspendLayout()
        Me.grpPicture.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLabel2
        '
        Me.lblLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(25, 9)
        Me.lblLabel2.Size = New System.Drawing.Size(764, 60)
        Me.lblLabel2.Text = "Choose the options for this activity..."
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLabel2.Name = "lblLabel2"
        '
        'grpSize
        '
        Me.grpSize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpSize.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSize.Location = New System.Drawing.Point(60, 80)
        Me.grpSize.Size = New System.Drawing.Size(704, 150)
        Me.grpSize.TabStop = False
        Me.grpSize.Text = "Puzzle Size and Shape:"
        Me.grpSize.Name = "grpSize"
        Me.grpSize.Controls.Add(Me.lblSize)
        Me.grpSize.Controls.Add(Me.nudSize)
        Me.grpSize.Controls.Add(Me.lblShape)
        Me.grpSize.Controls.Add(Me.cmbShape)
        Me.grpSize.Controls.Add(Me.chkEasy)
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(20, 38)
        Me.lblSize.Text = "Puzzle size:"
        Me.lblSize.Name = "lblSize"
        '
        'nudSize
        '
        Me.nudSize.Location = New System.Drawing.Point(200, 35)
        Me.nudSize.Size = New System.Drawing.Size(80, 29)
        Me.nudSize.Minimum = 10
        Me.nudSize.Maximum = 30
        Me.nudSize.Value = 15
        Me.nudSize.Name = "nudSize"
        '
        'lblShape
        '
        Me.lblShape.AutoSize = True
        Me.lblShape.Location = New System.Drawing.Point(20, 78)
        Me.lblShape.Text = "Shape:"
        Me.lblShape.Name = "lblShape"
        '
        'cmbShape
        '
        Me.cmbShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShape.Items.AddRange(New Object() {"Square", "Circle", "Diamond"})
        Me.cmbShape.Location = New System.Drawing.Point(200, 75)
        Me.cmbShape.Size = New System.Drawing.Size(200, 29)
        Me.cmbShape.Name = "cmbShape"
        '
        'chkEasy
        '
        Me.chkEasy.AutoSize = True
        Me.chkEasy.Location = New System.Drawing.Point(20, 112)
        Me.chkEasy.Text = "Easy puzzle: words run only across and down"
        Me.chkEasy.UseVisualStyleBackColor = True
        Me.chkEasy.Name = "chkEasy"
        '
        'grpBank
        '
        Me.grpBank.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpBank.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBank.Location = New System.Drawing.Point(60, 240)
        Me.grpBank.Size = New System.Drawing.Size(704, 150)
        Me.grpBank.TabStop = False
        Me.grpBank.Text = "Give the Students These as Clues:"
        Me.grpBank.Name = "grpBank"
        Me.grpBank.Controls.Add(Me.rbBankA)
        Me.grpBank.Controls.Add(Me.rbBankB)
        Me.grpBank.Controls.Add(Me.rbBankC)
        '
        'rbBankA
        '
        Me.rbBankA.AutoSize = True
        Me.rbBankA.Location = New System.Drawing.Point(20, 35)
        Me.rbBankA.Text = "The words"
        Me.rbBankA.UseVisualStyleBackColor = True
        Me.rbBankA.Checked = True
        Me.rbBankA.Name = "rbBankA"
        '
        'rbBankB
        '
        Me.rbBankB.AutoSize = True
        Me.rbBankB.Location = New System.Drawing.Point(20, 70)
        Me.rbBankB.Text = "The definitions"
        Me.rbBankB.UseVisualStyleBackColor = True
        Me.rbBankB.Name = "rbBankB"
        '
        'rbBankC
        '
        Me.rbBankC.AutoSize = True
        Me.rbBankC.Location = New System.Drawing.Point(20, 105)
        Me.rbBankC.Text = "The scrambled words"
        Me.rbBankC.UseVisualStyleBackColor = True
        Me.rbBankC.Name = "rbBankC"
        '
        'grpChoices
        '
        Me.grpChoices.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpChoices.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpChoices.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpChoices.Location = New System.Drawing.Point(60, 400)
        Me.grpChoices.Size = New System.Drawing.Size(704, 150)
        Me.grpChoices.TabStop = False
        Me.grpChoices.Text = "Choose One:"
        Me.grpChoices.Name = "grpChoices"
        Me.grpChoices.Controls.Add(Me.rbChoice1)
        Me.grpChoices.Controls.Add(Me.rbChoice2)
        Me.grpChoices.Controls.Add(Me.rbChoice3)
        '
        'rbChoice1
        '
        Me.rbChoice1.AutoSize = True
        Me.rbChoice1.Location = New System.Drawing.Point(20, 35)
        Me.rbChoice1.Text = ""
        Me.rbChoice1.UseVisualStyleBackColor = True
        Me.rbChoice1.Checked = True
        Me.rbChoice1.Name = "rbChoice1"
        '
        'rbChoice2
        '
        Me.rbChoice2.AutoSize = True
        Me.rbChoice2.Location = New System.Drawing.Point(20, 70)
        Me.rbChoice2.Text = ""
        Me.rbChoice2.UseVisualStyleBackColor = True
        Me.rbChoice2.Name = "rbChoice2"
        '
        'rbChoice3
        '
        Me.rbChoice3.AutoSize = True
        Me.rbChoice3.Location = New System.Drawing.Point(20, 105)
        Me.rbChoice3.Text = ""
        Me.rbChoice3.UseVisualStyleBackColor = True
        Me.rbChoice3.Name = "rbChoice3"
        '
        'grpOneAway
        '
        Me.grpOneAway.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpOneAway.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpOneAway.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOneAway.Location = New System.Drawing.Point(60, 400)
        Me.grpOneAway.Size = New System.Drawing.Size(704, 110)
        Me.grpOneAway.TabStop = False
        Me.grpOneAway.Text = "One Away Options:"
        Me.grpOneAway.Name = "grpOneAway"
        Me.grpOneAway.Controls.Add(Me.chkGiveDef)
        Me.grpOneAway.Controls.Add(Me.chkHints)
        '
        'chkGiveDef
        '
        Me.chkGiveDef.AutoSize = True
        Me.chkGiveDef.Location = New System.Drawing.Point(20, 35)
        Me.chkGiveDef.Text = "Give the definition of each word"
        Me.chkGiveDef.UseVisualStyleBackColor = True
        Me.chkGiveDef.Checked = True
        Me.chkGiveDef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGiveDef.Name = "chkGiveDef"
        '
        'chkHints
        '
        Me.chkHints.AutoSize = True
        Me.chkHints.Location = New System.Drawing.Point(20, 70)
        Me.chkHints.Text = "Give hints (Up, Down or Same for each letter)"
        Me.chkHints.UseVisualStyleBackColor = True
        Me.chkHints.Checked = True
        Me.chkHints.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHints.Name = "chkHints"
        '
        'grpPicture
        '
        Me.grpPicture.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpPicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpPicture.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPicture.Location = New System.Drawing.Point(60, 400)
        Me.grpPicture.Size = New System.Drawing.Size(704, 200)
        Me.grpPicture.TabStop = False
        Me.grpPicture.Text = "Choose the Hidden Picture:"
        Me.grpPicture.Name = "grpPicture"
        Me.grpPicture.Controls.Add(Me.lstPictures)
        '
        'lstPictures
        '
        Me.lstPictures.Location = New System.Drawing.Point(20, 35)
        Me.lstPictures.Size = New System.Drawing.Size(660, 150)
        Me.lstPictures.Name = "lstPictures"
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
        'frmOptionsWordSearch1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.grpPicture)
        Me.Controls.Add(Me.grpOneAway)
        Me.Controls.Add(Me.grpChoices)
        Me.Controls.Add(Me.grpBank)
        Me.Controls.Add(Me.grpSize)
        Me.Controls.Add(Me.lblLabel2)
        Me.Name = "frmOptionsWordSearch1"
        Me.Text = "Activity Options"
        Me.grpSize.ResumeLayout(False)
        Me.grpSize.PerformLayout()
        Me.grpBank.ResumeLayout(False)
        Me.grpBank.PerformLayout()
        Me.grpChoices.ResumeLayout(False)
        Me.grpChoices.PerformLayout()
        Me.grpOneAway.ResumeLayout(False)
        Me.grpOneAway.PerformLayout()
        Me.grpPicture.ResumeLayout(False)
        Me.grpPicture.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents grpSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblShape As System.Windows.Forms.Label
    Friend WithEvents cmbShape As System.Windows.Forms.ComboBox
    Friend WithEvents chkEasy As System.Windows.Forms.CheckBox
    Friend WithEvents grpBank As System.Windows.Forms.GroupBox
    Friend WithEvents rbBankA As System.Windows.Forms.RadioButton
    Friend WithEvents rbBankB As System.Windows.Forms.RadioButton
    Friend WithEvents rbBankC As System.Windows.Forms.RadioButton
    Friend WithEvents grpChoices As System.Windows.Forms.GroupBox
    Friend WithEvents rbChoice1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbChoice2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbChoice3 As System.Windows.Forms.RadioButton
    Friend WithEvents grpOneAway As System.Windows.Forms.GroupBox
    Friend WithEvents chkGiveDef As System.Windows.Forms.CheckBox
    Friend WithEvents chkHints As System.Windows.Forms.CheckBox
    Friend WithEvents grpPicture As System.Windows.Forms.GroupBox
    Friend WithEvents lstPictures As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
