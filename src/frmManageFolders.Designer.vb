<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManageFolders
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
        Me.lblFolders = New System.Windows.Forms.Label
        Me.lstFolders = New System.Windows.Forms.ListBox
        Me.lblInFolder = New System.Windows.Forms.Label
        Me.lstInFolder = New System.Windows.Forms.ListBox
        Me.lblAllLists = New System.Windows.Forms.Label
        Me.lstAllLists = New System.Windows.Forms.ListBox
        Me.txtFolderName = New System.Windows.Forms.TextBox
        Me.btnNewFolder = New System.Windows.Forms.Button
        Me.btnRemoveFolder = New System.Windows.Forms.Button
        Me.btnTakeOut = New System.Windows.Forms.Button
        Me.btnPutIn = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblLabel2
        '
        Me.lblLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLabel2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel2.Location = New System.Drawing.Point(25, 9)
        Me.lblLabel2.Size = New System.Drawing.Size(764, 60)
        Me.lblLabel2.Text = "Make folders and put your lists in them..."
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLabel2.Name = "lblLabel2"
        '
        'lblFolders
        '
        Me.lblFolders.BackColor = System.Drawing.Color.Transparent
        Me.lblFolders.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolders.Location = New System.Drawing.Point(20, 75)
        Me.lblFolders.Size = New System.Drawing.Size(240, 25)
        Me.lblFolders.Text = "Folders:"
        Me.lblFolders.Name = "lblFolders"
        '
        'lstFolders
        '
        Me.lstFolders.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFolders.Location = New System.Drawing.Point(20, 105)
        Me.lstFolders.Size = New System.Drawing.Size(240, 420)
        Me.lstFolders.Name = "lstFolders"
        '
        'lblInFolder
        '
        Me.lblInFolder.BackColor = System.Drawing.Color.Transparent
        Me.lblInFolder.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInFolder.Location = New System.Drawing.Point(290, 75)
        Me.lblInFolder.Size = New System.Drawing.Size(240, 25)
        Me.lblInFolder.Text = "Lists in this folder:"
        Me.lblInFolder.Name = "lblInFolder"
        '
        'lstInFolder
        '
        Me.lstInFolder.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstInFolder.Location = New System.Drawing.Point(290, 105)
        Me.lstInFolder.Size = New System.Drawing.Size(240, 420)
        Me.lstInFolder.Name = "lstInFolder"
        '
        'lblAllLists
        '
        Me.lblAllLists.BackColor = System.Drawing.Color.Transparent
        Me.lblAllLists.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllLists.Location = New System.Drawing.Point(560, 75)
        Me.lblAllLists.Size = New System.Drawing.Size(240, 25)
        Me.lblAllLists.Text = "All lists:"
        Me.lblAllLists.Name = "lblAllLists"
        '
        'lstAllLists
        '
        Me.lstAllLists.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAllLists.Location = New System.Drawing.Point(560, 105)
        Me.lstAllLists.Size = New System.Drawing.Size(240, 420)
        Me.lstAllLists.Name = "lstAllLists"
        '
        'txtFolderName
        '
        Me.txtFolderName.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolderName.Location = New System.Drawing.Point(20, 535)
        Me.txtFolderName.Size = New System.Drawing.Size(240, 29)
        Me.txtFolderName.Name = "txtFolderName"
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewFolder.Location = New System.Drawing.Point(20, 575)
        Me.btnNewFolder.Size = New System.Drawing.Size(240, 40)
        Me.btnNewFolder.Text = "Make Folder"
        Me.btnNewFolder.UseVisualStyleBackColor = True
        Me.btnNewFolder.Name = "btnNewFolder"
        '
        'btnRemoveFolder
        '
        Me.btnRemoveFolder.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFolder.Location = New System.Drawing.Point(20, 620)
        Me.btnRemoveFolder.Size = New System.Drawing.Size(240, 40)
        Me.btnRemoveFolder.Text = "Remove Folder"
        Me.btnRemoveFolder.UseVisualStyleBackColor = True
        Me.btnRemoveFolder.Name = "btnRemoveFolder"
        '
        'btnTakeOut
        '
        Me.btnTakeOut.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTakeOut.Location = New System.Drawing.Point(290, 535)
        Me.btnTakeOut.Size = New System.Drawing.Size(240, 40)
        Me.btnTakeOut.Text = "Take Out of Folder >"
        Me.btnTakeOut.UseVisualStyleBackColor = True
        Me.btnTakeOut.Name = "btnTakeOut"
        '
        'btnPutIn
        '
        Me.btnPutIn.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPutIn.Location = New System.Drawing.Point(560, 535)
        Me.btnPutIn.Size = New System.Drawing.Size(240, 40)
        Me.btnPutIn.Text = "< Put in Folder"
        Me.btnPutIn.UseVisualStyleBackColor = True
        Me.btnPutIn.Name = "btnPutIn"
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
        'frmManageFolders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 773)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnPutIn)
        Me.Controls.Add(Me.btnTakeOut)
        Me.Controls.Add(Me.btnRemoveFolder)
        Me.Controls.Add(Me.btnNewFolder)
        Me.Controls.Add(Me.txtFolderName)
        Me.Controls.Add(Me.lstAllLists)
        Me.Controls.Add(Me.lblAllLists)
        Me.Controls.Add(Me.lstInFolder)
        Me.Controls.Add(Me.lblInFolder)
        Me.Controls.Add(Me.lstFolders)
        Me.Controls.Add(Me.lblFolders)
        Me.Controls.Add(Me.lblLabel2)
        Me.Name = "frmManageFolders"
        Me.Text = "Vocabulary List Folders"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLabel2 As System.Windows.Forms.Label
    Friend WithEvents lblFolders As System.Windows.Forms.Label
    Friend WithEvents lstFolders As System.Windows.Forms.ListBox
    Friend WithEvents lblInFolder As System.Windows.Forms.Label
    Friend WithEvents lstInFolder As System.Windows.Forms.ListBox
    Friend WithEvents lblAllLists As System.Windows.Forms.Label
    Friend WithEvents lstAllLists As System.Windows.Forms.ListBox
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents btnNewFolder As System.Windows.Forms.Button
    Friend WithEvents btnRemoveFolder As System.Windows.Forms.Button
    Friend WithEvents btnTakeOut As System.Windows.Forms.Button
    Friend WithEvents btnPutIn As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
