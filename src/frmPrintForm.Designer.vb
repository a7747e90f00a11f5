<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintForm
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
        Me.Button2 = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnPrevPage = New System.Windows.Forms.Button
        Me.btnNextPage = New System.Windows.Forms.Button
        Me.lblCards = New System.Windows.Forms.Label
        Me.nudCards = New System.Windows.Forms.NumericUpDown
        Me.lblPages = New System.Windows.Forms.Label
        Me.ppcCards = New System.Windows.Forms.PrintPreviewControl
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(10, 10)
        Me.Button2.Size = New System.Drawing.Size(160, 50)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "< Back"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Name = "Button2"
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(180, 10)
        Me.btnPrint.Size = New System.Drawing.Size(160, 50)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print..."
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Name = "btnPrint"
        '
        'btnPrevPage
        '
        Me.btnPrevPage.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevPage.Location = New System.Drawing.Point(350, 10)
        Me.btnPrevPage.Size = New System.Drawing.Size(130, 50)
        Me.btnPrevPage.TabIndex = 1
        Me.btnPrevPage.Text = "< Page"
        Me.btnPrevPage.UseVisualStyleBackColor = True
        Me.btnPrevPage.Name = "btnPrevPage"
        '
        'btnNextPage
        '
        Me.btnNextPage.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextPage.Location = New System.Drawing.Point(490, 10)
        Me.btnNextPage.Size = New System.Drawing.Size(130, 50)
        Me.btnNextPage.TabIndex = 2
        Me.btnNextPage.Text = "Page >"
        Me.btnNextPage.UseVisualStyleBackColor = True
        Me.btnNextPage.Name = "btnNextPage"
        '
        'lblCards
        '
        Me.lblCards.BackColor = System.Drawing.Color.Transparent
        Me.lblCards.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCards.Location = New System.Drawing.Point(630, 20)
        Me.lblCards.Size = New System.Drawing.Size(110, 30)
        Me.lblCards.Text = "Cards:"
        Me.lblCards.Visible = False
        Me.lblCards.Name = "lblCards"
        '
        'nudCards
        '
        Me.nudCards.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCards.Location = New System.Drawing.Point(740, 16)
        Me.nudCards.Size = New System.Drawing.Size(70, 34)
        Me.nudCards.Minimum = 1
        Me.nudCards.Maximum = 100
        Me.nudCards.Value = 25
        Me.nudCards.Visible = False
        Me.nudCards.Name = "nudCards"
        '
        'lblPages
        '
        Me.lblPages.BackColor = System.Drawing.Color.Transparent
        Me.lblPages.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.Location = New System.Drawing.Point(630, 62)
        Me.lblPages.Size = New System.Drawing.Size(180, 30)
        Me.lblPages.Name = "lblPages"
        '
        'ppcCards
        '
        Me.ppcCards.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ppcCards.Document = Me.PrintDocument1
        Me.ppcCards.Location = New System.Drawing.Point(10, 100)
        Me.ppcCards.Size = New System.Drawing.Size(804, 663)
        Me.ppcCards.Columns = 2
        Me.ppcCards.Name = "ppcCards"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.ppcCards)
        Me.Controls.Add(Me.lblPages)
        Me.Controls.Add(Me.nudCards)
        Me.Controls.Add(Me.lblCards)
        Me.Controls.Add(Me.btnNextPage)
        Me.Controls.Add(Me.btnPrevPage)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Button2)
        Me.Name = "frmPrintForm"
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrevPage As System.Windows.Forms.Button
    Friend WithEvents btnNextPage As System.Windows.Forms.Button
    Friend WithEvents lblCards As System.Windows.Forms.Label
    Friend WithEvents nudCards As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPages As System.Windows.Forms.Label
    Friend WithEvents ppcCards As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
End Class
