<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCardPreview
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
        Me.pnlSign = New System.Windows.Forms.Panel
        Me.lblSign = New System.Windows.Forms.Label
        Me.lblDef = New System.Windows.Forms.Label
        Me.btnPrevSign = New System.Windows.Forms.Button
        Me.lblCount = New System.Windows.Forms.Label
        Me.btnNextSign = New System.Windows.Forms.Button
        Me.chkDef = New System.Windows.Forms.CheckBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.pnlSign.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLabel2
        '
        Me.lblLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(25, 9)
        Me.lblLabel2.Size = New System.Drawing.Size(764, 60)
        Me.lblLabel2.Text = "Bulletin board signs: one large sign for each word."
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLabel2.Name = "lblLabel2"
        '
        'pnlSign
        '
        Me.pnlSign.BackColor = System.Drawing.Color.White
        Me.pnlSign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSign.Location = New System.Drawing.Point(60, 80)
        Me.pnlSign.Size = New System.Drawing.Size(704, 420)
        Me.pnlSign.Name = "pnlSign"
        Me.pnlSign.Controls.Add(Me.lblSign)
        Me.pnlSign.Controls.Add(Me.lblDef)
        '
        'lblSign
        '
        Me.lblSign.Font = New System.Drawing.Font("Comic Sans MS", 60.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSign.Location = New System.Drawing.Point(10, 20)
        Me.lblSign.Size = New System.Drawing.Size(680, 240)
        Me.lblSign.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSign.Name = "lblSign"
        '
        'lblDef
        '
        Me.lblDef.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDef.Location = New System.Drawing.Point(10, 270)
        Me.lblDef.Size = New System.Drawing.Size(680, 140)
        Me.lblDef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblDef.Name = "lblDef"
        '
        'btnPrevSign
        '
        Me.btnPrevSign.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevSign.Location = New System.Drawing.Point(60, 515)
        Me.btnPrevSign.Size = New System.Drawing.Size(160, 50)
        Me.btnPrevSign.Text = "< Sign"
        Me.btnPrevSign.UseVisualStyleBackColor = True
        Me.btnPrevSign.Name = "btnPrevSign"
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.Transparent
        Me.lblCount.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(240, 525)
        Me.lblCount.Size = New System.Drawing.Size(340, 30)
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCount.Name = "lblCount"
        '
        'btnNextSign
        '
        Me.btnNextSign.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextSign.Location = New System.Drawing.Point(604, 515)
        Me.btnNextSign.Size = New System.Drawing.Size(160, 50)
        Me.btnNextSign.Text = "Sign >"
        Me.btnNextSign.UseVisualStyleBackColor = True
        Me.btnNextSign.Name = "btnNextSign"
        '
        'chkDef
        '
        Me.chkDef.AutoSize = True
        Me.chkDef.Location = New System.Drawing.Point(60, 590)
        Me.chkDef.Text = "Show the definition on each sign"
        Me.chkDef.UseVisualStyleBackColor = True
        Me.chkDef.Checked = True
        Me.chkDef.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDef.Name = "chkDef"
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
        Me.Button1.Text = "Print Signs >"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        '
        'frmCardPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.chkDef)
        Me.Controls.Add(Me.btnNextSign)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.btnPrevSign)
        Me.Controls.Add(Me.pnlSign)
        Me.Controls.Add(Me.lblLabel2)
        Me.Name = "frmCardPreview"
        Me.Text = "Bulletin Board Signs"
        Me.pnlSign.ResumeLayout(False)
        Me.pnlSign.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents pnlSign As System.Windows.Forms.Panel
    Friend WithEvents lblSign As System.Windows.Forms.Label
    Friend WithEvents lblDef As System.Windows.Forms.Label
    Friend WithEvents btnPrevSign As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnNextSign As System.Windows.Forms.Button
    Friend WithEvents chkDef As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
