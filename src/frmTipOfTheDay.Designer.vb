<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTipOfTheDay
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
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblTip = New System.Windows.Forms.Label
        Me.chkShowTips = New System.Windows.Forms.CheckBox
        Me.btnNextTip = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(20, 15)
        Me.lblHeading.Size = New System.Drawing.Size(540, 40)
        Me.lblHeading.Text = "Did you know..."
        Me.lblHeading.Name = "lblHeading"
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.White
        Me.lblTip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTip.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.Location = New System.Drawing.Point(20, 60)
        Me.lblTip.Size = New System.Drawing.Size(540, 170)
        Me.lblTip.Name = "lblTip"
        '
        'chkShowTips
        '
        Me.chkShowTips.AutoSize = True
        Me.chkShowTips.Location = New System.Drawing.Point(20, 245)
        Me.chkShowTips.Text = "Show a tip when the program starts"
        Me.chkShowTips.UseVisualStyleBackColor = True
        Me.chkShowTips.Name = "chkShowTips"
        '
        'btnNextTip
        '
        Me.btnNextTip.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextTip.Location = New System.Drawing.Point(160, 285)
        Me.btnNextTip.Size = New System.Drawing.Size(200, 40)
        Me.btnNextTip.Text = "Next Tip"
        Me.btnNextTip.UseVisualStyleBackColor = True
        Me.btnNextTip.Name = "btnNextTip"
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK_Button.Location = New System.Drawing.Point(370, 285)
        Me.OK_Button.Size = New System.Drawing.Size(200, 40)
        Me.OK_Button.Text = "Close"
        Me.OK_Button.UseVisualStyleBackColor = True
        Me.OK_Button.Name = "OK_Button"
        '
        'frmTipOfTheDay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 340)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnNextTip)
        Me.Controls.Add(Me.chkShowTips)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.lblHeading)
        Me.Name = "frmTipOfTheDay"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tip of the Day"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents chkShowTips As System.Windows.Forms.CheckBox
    Friend WithEvents btnNextTip As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
End Class
