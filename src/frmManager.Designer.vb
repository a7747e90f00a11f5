<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManager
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
        Me.grpLists = New System.Windows.Forms.GroupBox
        Me.btnNewList = New System.Windows.Forms.Button
        Me.btnEditList = New System.Windows.Forms.Button
        Me.btnDeleteList = New System.Windows.Forms.Button
        Me.grpOptions = New System.Windows.Forms.GroupBox
        Me.lblFont = New System.Windows.Forms.Label
        Me.cmbFont = New System.Windows.Forms.ComboBox
        Me.chkClipArt = New System.Windows.Forms.CheckBox
        Me.rbPencil = New System.Windows.Forms.RadioButton
        Me.rbOwnArt = New System.Windows.Forms.RadioButton
        Me.chkTips = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.grpLists.SuspendLayout()
        Me.grpOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLabel2
        '
        Me.lblLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(25, 9)
        Me.lblLabel2.Size = New System.Drawing.Size(764, 60)
        Me.lblLabel2.Text = "Vocabulary Lists and Options"
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLabel2.Name = "lblLabel2"
        '
        'grpLists
        '
        Me.grpLists.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpLists.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpLists.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLists.Location = New System.Drawing.Point(60, 80)
        Me.grpLists.Size = New System.Drawing.Size(704, 210)
        Me.grpLists.TabStop = False
        Me.grpLists.Text = "Vocabulary Lists:"
        Me.grpLists.Name = "grpLists"
        Me.grpLists.Controls.Add(Me.btnNewList)
        Me.grpLists.Controls.Add(Me.btnEditList)
        Me.grpLists.Controls.Add(Me.btnDeleteList)
        '
        'btnNewList
        '
        Me.btnNewList.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewList.Location = New System.Drawing.Point(20, 35)
        Me.btnNewList.Size = New System.Drawing.Size(660, 45)
        Me.btnNewList.Text = "Create a New List"
        Me.btnNewList.UseVisualStyleBackColor = True
        Me.btnNewList.Name = "btnNewList"
        '
        'btnEditList
        '
        Me.btnEditList.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditList.Location = New System.Drawing.Point(20, 90)
        Me.btnEditList.Size = New System.Drawing.Size(660, 45)
        Me.btnEditList.Text = "View or Edit a List"
        Me.btnEditList.UseVisualStyleBackColor = True
        Me.btnEditList.Name = "btnEditList"
        '
        'btnDeleteList
        '
        Me.btnDeleteList.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteList.Location = New System.Drawing.Point(20, 145)
        Me.btnDeleteList.Size = New System.Drawing.Size(660, 45)
        Me.btnDeleteList.Text = "Delete a List"
        Me.btnDeleteList.UseVisualStyleBackColor = True
        Me.btnDeleteList.Name = "btnDeleteList"
        '
        'grpOptions
        '
        Me.grpOptions.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.grpOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpOptions.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOptions.Location = New System.Drawing.Point(60, 310)
        Me.grpOptions.Size = New System.Drawing.Size(704, 260)
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Options:"
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Controls.Add(Me.lblFont)
        Me.grpOptions.Controls.Add(Me.cmbFont)
        Me.grpOptions.Controls.Add(Me.chkClipArt)
        Me.grpOptions.Controls.Add(Me.rbPencil)
        Me.grpOptions.Controls.Add(Me.rbOwnArt)
        Me.grpOptions.Controls.Add(Me.chkTips)
        '
        'lblFont
        '
        Me.lblFont.AutoSize = True
        Me.lblFont.Location = New System.Drawing.Point(20, 40)
        Me.lblFont.Text = "Worksheet font:"
        Me.lblFont.Name = "lblFont"
        '
        'cmbFont
        '
        Me.cmbFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFont.Location = New System.Drawing.Point(200, 37)
        Me.cmbFont.Size = New System.Drawing.Size(400, 29)
        Me.cmbFont.Name = "cmbFont"
        '
        'chkClipArt
        '
        Me.chkClipArt.AutoSize = True
        Me.chkClipArt.Location = New System.Drawing.Point(20, 85)
        Me.chkClipArt.Text = "Put clip art beside each worksheet title"
        Me.chkClipArt.UseVisualStyleBackColor = True
        Me.chkClipArt.Name = "chkClipArt"
        '
        'rbPencil
        '
        Me.rbPencil.AutoSize = True
        Me.rbPencil.Location = New System.Drawing.Point(50, 120)
        Me.rbPencil.Text = "The pencil"
        Me.rbPencil.UseVisualStyleBackColor = True
        Me.rbPencil.Checked = True
        Me.rbPencil.Name = "rbPencil"
        '
        'rbOwnArt
        '
        Me.rbOwnArt.AutoSize = True
        Me.rbOwnArt.Location = New System.Drawing.Point(50, 155)
        Me.rbOwnArt.Text = "My own picture (images\autoclipart.png)"
        Me.rbOwnArt.UseVisualStyleBackColor = True
        Me.rbOwnArt.Name = "rbOwnArt"
        '
        'chkTips
        '
        Me.chkTips.AutoSize = True
        Me.chkTips.Location = New System.Drawing.Point(20, 200)
        Me.chkTips.Text = "Show a tip of the day when the program starts"
        Me.chkTips.UseVisualStyleBackColor = True
        Me.chkTips.Name = "chkTips"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(30, 697)
        Me.Button2.Size = New System.Drawing.Size(256, 53)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "< Main Menu"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        '
        'frmManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.grpLists)
        Me.Controls.Add(Me.lblLabel2)
        Me.Name = "frmManager"
        Me.Text = "Vocabulary Lists and Options"
        Me.grpLists.ResumeLayout(False)
        Me.grpLists.PerformLayout()
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents grpLists As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewList As System.Windows.Forms.Button
    Friend WithEvents btnEditList As System.Windows.Forms.Button
    Friend WithEvents btnDeleteList As System.Windows.Forms.Button
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents cmbFont As System.Windows.Forms.ComboBox
    Friend WithEvents chkClipArt As System.Windows.Forms.CheckBox
    Friend WithEvents rbPencil As System.Windows.Forms.RadioButton
    Friend WithEvents rbOwnArt As System.Windows.Forms.RadioButton
    Friend WithEvents chkTips As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
