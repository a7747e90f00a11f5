<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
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
        Me.lblIntro = New System.Windows.Forms.Label
        Me.lblLicensed = New System.Windows.Forms.Label
        Me.grpSuite = New System.Windows.Forms.GroupBox
        Me.lblSuiteName = New System.Windows.Forms.Label
        Me.txtSuiteName = New System.Windows.Forms.TextBox
        Me.lblSuiteCode = New System.Windows.Forms.Label
        Me.txtSuiteCode = New System.Windows.Forms.TextBox
        Me.btnSuite = New System.Windows.Forms.Button
        Me.grpActivity = New System.Windows.Forms.GroupBox
        Me.lblActivity = New System.Windows.Forms.Label
        Me.cmbActivity = New System.Windows.Forms.ComboBox
        Me.lblActivityName = New System.Windows.Forms.Label
        Me.txtActivityName = New System.Windows.Forms.TextBox
        Me.lblActivityCode = New System.Windows.Forms.Label
        Me.txtActivityCode = New System.Windows.Forms.TextBox
        Me.btnActivity = New System.Windows.Forms.Button
        Me.Close_Button = New System.Windows.Forms.Button
        Me.grpSuite.SuspendLayout()
        Me.grpActivity.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblIntro
        '
        Me.lblIntro.BackColor = System.Drawing.Color.Transparent
        Me.lblIntro.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.Location = New System.Drawing.Point(20, 15)
        Me.lblIntro.Size = New System.Drawing.Size(640, 55)
        Me.lblIntro.Text = "Type your name and registration code exactly as they were sent to you."
        Me.lblIntro.Name = "lblIntro"
        '
        'lblLicensed
        '
        Me.lblLicensed.BackColor = System.Drawing.Color.Transparent
        Me.lblLicensed.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensed.Location = New System.Drawing.Point(20, 80)
        Me.lblLicensed.Size = New System.Drawing.Size(640, 200)
        Me.lblLicensed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLicensed.Visible = False
        Me.lblLicensed.Name = "lblLicensed"
        '
        'grpSuite
        '
        Me.grpSuite.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpSuite.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSuite.Location = New System.Drawing.Point(20, 80)
        Me.grpSuite.Size = New System.Drawing.Size(640, 170)
        Me.grpSuite.Text = "The Complete Suite"
        Me.grpSuite.Name = "grpSuite"
        Me.grpSuite.Controls.Add(Me.lblSuiteName)
        Me.grpSuite.Controls.Add(Me.txtSuiteName)
        Me.grpSuite.Controls.Add(Me.lblSuiteCode)
        Me.grpSuite.Controls.Add(Me.txtSuiteCode)
        Me.grpSuite.Controls.Add(Me.btnSuite)
        '
        'lblSuiteName
        '
        Me.lblSuiteName.BackColor = System.Drawing.Color.Transparent
        Me.lblSuiteName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuiteName.Location = New System.Drawing.Point(15, 35)
        Me.lblSuiteName.Size = New System.Drawing.Size(170, 28)
        Me.lblSuiteName.Text = "Name:"
        Me.lblSuiteName.Name = "lblSuiteName"
        '
        'txtSuiteName
        '
        Me.txtSuiteName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuiteName.Location = New System.Drawing.Point(200, 32)
        Me.txtSuiteName.Size = New System.Drawing.Size(400, 29)
        Me.txtSuiteName.Name = "txtSuiteName"
        '
        'lblSuiteCode
        '
        Me.lblSuiteCode.BackColor = System.Drawing.Color.Transparent
        Me.lblSuiteCode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuiteCode.Location = New System.Drawing.Point(15, 75)
        Me.lblSuiteCode.Size = New System.Drawing.Size(170, 28)
        Me.lblSuiteCode.Text = "Code:"
        Me.lblSuiteCode.Name = "lblSuiteCode"
        '
        'txtSuiteCode
        '
        Me.txtSuiteCode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuiteCode.Location = New System.Drawing.Point(200, 72)
        Me.txtSuiteCode.Size = New System.Drawing.Size(400, 29)
        Me.txtSuiteCode.Name = "txtSuiteCode"
        '
        'btnSuite
        '
        Me.btnSuite.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuite.Location = New System.Drawing.Point(200, 115)
        Me.btnSuite.Size = New System.Drawing.Size(250, 40)
        Me.btnSuite.Text = "Register the Suite"
        Me.btnSuite.UseVisualStyleBackColor = True
        Me.btnSuite.Name = "btnSuite"
        '
        'grpActivity
        '
        Me.grpActivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpActivity.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpActivity.Location = New System.Drawing.Point(20, 265)
        Me.grpActivity.Size = New System.Drawing.Size(640, 210)
        Me.grpActivity.Text = "A Single Activity"
        Me.grpActivity.Name = "grpActivity"
        Me.grpActivity.Controls.Add(Me.lblActivity)
        Me.grpActivity.Controls.Add(Me.cmbActivity)
        Me.grpActivity.Controls.Add(Me.lblActivityName)
        Me.grpActivity.Controls.Add(Me.txtActivityName)
        Me.grpActivity.Controls.Add(Me.lblActivityCode)
        Me.grpActivity.Controls.Add(Me.txtActivityCode)
        Me.grpActivity.Controls.Add(Me.btnActivity)
        '
        'lblActivity
        '
        Me.lblActivity.BackColor = System.Drawing.Color.Transparent
        Me.lblActivity.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivity.Location = New System.Drawing.Point(15, 35)
        Me.lblActivity.Size = New System.Drawing.Size(170, 28)
        Me.lblActivity.Text = "Activity:"
        Me.lblActivity.Name = "lblActivity"
        '
        'cmbActivity
        '
        Me.cmbActivity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActivity.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbActivity.Location = New System.Drawing.Point(200, 32)
        Me.cmbActivity.Size = New System.Drawing.Size(400, 29)
        Me.cmbActivity.Name = "cmbActivity"
        '
        'lblActivityName
        '
        Me.lblActivityName.BackColor = System.Drawing.Color.Transparent
        Me.lblActivityName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityName.Location = New System.Drawing.Point(15, 75)
        Me.lblActivityName.Size = New System.Drawing.Size(170, 28)
        Me.lblActivityName.Text = "Name:"
        Me.lblActivityName.Name = "lblActivityName"
        '
        'txtActivityName
        '
        Me.txtActivityName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivityName.Location = New System.Drawing.Point(200, 72)
        Me.txtActivityName.Size = New System.Drawing.Size(400, 29)
        Me.txtActivityName.Name = "txtActivityName"
        '
        'lblActivityCode
        '
        Me.lblActivityCode.BackColor = System.Drawing.Color.Transparent
        Me.lblActivityCode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivityCode.Location = New System.Drawing.Point(15, 115)
        Me.lblActivityCode.Size = New System.Drawing.Size(170, 28)
        Me.lblActivityCode.Text = "Code:"
        Me.lblActivityCode.Name = "lblActivityCode"
        '
        'txtActivityCode
        '
        Me.txtActivityCode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivityCode.Location = New System.Drawing.Point(200, 112)
        Me.txtActivityCode.Size = New System.Drawing.Size(400, 29)
        Me.txtActivityCode.Name = "txtActivityCode"
        '
        'btnActivity
        '
        Me.btnActivity.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivity.Location = New System.Drawing.Point(200, 155)
        Me.btnActivity.Size = New System.Drawing.Size(250, 40)
        Me.btnActivity.Text = "Register the Activity"
        Me.btnActivity.UseVisualStyleBackColor = True
        Me.btnActivity.Name = "btnActivity"
        '
        'Close_Button
        '
        Me.Close_Button.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Close_Button.Location = New System.Drawing.Point(460, 490)
        Me.Close_Button.Size = New System.Drawing.Size(200, 40)
        Me.Close_Button.Text = "Close"
        Me.Close_Button.UseVisualStyleBackColor = True
        Me.Close_Button.Name = "Close_Button"
        '
        'frmRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 545)
        Me.Controls.Add(Me.Close_Button)
        Me.Controls.Add(Me.grpActivity)
        Me.Controls.Add(Me.grpSuite)
        Me.Controls.Add(Me.lblLicensed)
        Me.Controls.Add(Me.lblIntro)
        Me.Name = "frmRegistration"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Registration Code(s)"
        Me.grpSuite.ResumeLayout(False)
        Me.grpSuite.PerformLayout()
        Me.grpActivity.ResumeLayout(False)
        Me.grpActivity.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblIntro As System.Windows.Forms.Label
    Friend WithEvents lblLicensed As System.Windows.Forms.Label
    Friend WithEvents grpSuite As System.Windows.Forms.GroupBox
    Friend WithEvents lblSuiteName As System.Windows.Forms.Label
    Friend WithEvents txtSuiteName As System.Windows.Forms.TextBox
    Friend WithEvents lblSuiteCode As System.Windows.Forms.Label
    Friend WithEvents txtSuiteCode As System.Windows.Forms.TextBox
    Friend WithEvents btnSuite As System.Windows.Forms.Button
    Friend WithEvents grpActivity As System.Windows.Forms.GroupBox
    Friend WithEvents lblActivity As System.Windows.Forms.Label
    Friend WithEvents cmbActivity As System.Windows.Forms.ComboBox
    Friend WithEvents lblActivityName As System.Windows.Forms.Label
    Friend WithEvents txtActivityName As System.Windows.Forms.TextBox
    Friend WithEvents lblActivityCode As System.Windows.Forms.Label
    Friend WithEvents txtActivityCode As System.Windows.Forms.TextBox
    Friend WithEvents btnActivity As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
End Class
