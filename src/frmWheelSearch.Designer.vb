<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWheelSearch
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblLabel2 = New System.Windows.Forms.Label
        Me.btnSpin = New System.Windows.Forms.Button
        Me.btnAccept = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Size = New System.Drawing.Size(642, 642)
        Me.PictureBox1.Name = "PictureBox1"
        '
        'lblLabel2
        '
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(670, 12)
        Me.lblLabel2.Size = New System.Drawing.Size(200, 200)
        Me.lblLabel2.Text = "Every word is hidden along a ring or a spoke of the wheel. Spin again for a new wheel, or use this one."
        Me.lblLabel2.Name = "lblLabel2"
        '
        'btnSpin
        '
        Me.btnSpin.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpin.Location = New System.Drawing.Point(670, 520)
        Me.btnSpin.Size = New System.Drawing.Size(200, 53)
        Me.btnSpin.TabIndex = 1
        Me.btnSpin.Text = "Spin Again"
        Me.btnSpin.UseVisualStyleBackColor = True
        Me.btnSpin.Name = "btnSpin"
        '
        'btnAccept
        '
        Me.btnAccept.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccept.Location = New System.Drawing.Point(670, 600)
        Me.btnAccept.Size = New System.Drawing.Size(200, 53)
        Me.btnAccept.TabIndex = 0
        Me.btnAccept.Text = "Use This Wheel"
        Me.btnAccept.UseVisualStyleBackColor = True
        Me.btnAccept.Name = "btnAccept"
        '
        'frmWheelSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 668)
        Me.Controls.Add(Me.btnAccept)
        Me.Controls.Add(Me.btnSpin)
        Me.Controls.Add(Me.lblLabel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "frmWheelSearch"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wheel Search"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents btnSpin As System.Windows.Forms.Button
    Friend WithEvents btnAccept As System.Windows.Forms.Button
End Class
