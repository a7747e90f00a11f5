<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateList2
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateList2))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AddWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SymbolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RenameListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAndQuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DefPreview = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TheList = New System.Windows.Forms.ListBox
        Me.WordBox = New System.Windows.Forms.TextBox
        Me.DefBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DefHold = New System.Windows.Forms.ListBox
        Me.lstDataHold = New System.Windows.Forms.ListBox
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddWordToolStripMenuItem, Me.DeleteWordToolStripMenuItem, Me.EditWordToolStripMenuItem, Me.SymbolsToolStripMenuItem, Me.RenameListToolStripMenuItem, Me.SaveAndQuitToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(788, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AddWordToolStripMenuItem
        '
        Me.AddWordToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.ARW03RT
        Me.AddWordToolStripMenuItem.Name = "AddWordToolStripMenuItem"
        Me.AddWordToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.AddWordToolStripMenuItem.Text = "Add Word"
        '
        'DeleteWordToolStripMenuItem
        '
        Me.DeleteWordToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.ERASE02
        Me.DeleteWordToolStripMenuItem.Name = "DeleteWordToolStripMenuItem"
        Me.DeleteWordToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.DeleteWordToolStripMenuItem.Text = "Delete Word"
        '
        'EditWordToolStripMenuItem
        '
        Me.EditWordToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.PENCIL01
        Me.EditWordToolStripMenuItem.Name = "EditWordToolStripMenuItem"
        Me.EditWordToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.EditWordToolStripMenuItem.Text = "Edit Word"
        '
        'SymbolsToolStripMenuItem
        '
        Me.SymbolsToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.EARTH
        Me.SymbolsToolStripMenuItem.Name = "SymbolsToolStripMenuItem"
        Me.SymbolsToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.SymbolsToolStripMenuItem.Text = "Symbols"
        '
        'RenameListToolStripMenuItem
        '
        Me.RenameListToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.NOTE10C
        Me.RenameListToolStripMenuItem.Name = "RenameListToolStripMenuItem"
        Me.RenameListToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.RenameListToolStripMenuItem.Text = "Rename List"
        '
        'SaveAndQuitToolStripMenuItem
        '
        Me.SaveAndQuitToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.DISK06
        Me.SaveAndQuitToolStripMenuItem.Name = "SaveAndQuitToolStripMenuItem"
        Me.SaveAndQuitToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.SaveAndQuitToolStripMenuItem.Text = "Save and Quit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.BackColor = System.Drawing.Color.Green
        Me.GroupBox1.Controls.Add(Me.DefPreview)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TheList)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(37, 330)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(724, 341)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'DefPreview
        '
        Me.DefPreview.BackColor = System.Drawing.Color.White
        Me.DefPreview.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefPreview.Location = New System.Drawing.Point(16, 221)
        Me.DefPreview.Multiline = True
        Me.DefPreview.Name = "DefPreview"
        Me.DefPreview.Size = New System.Drawing.Size(333, 93)
        Me.DefPreview.TabIndex = 2
        Me.DefPreview.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(16, 25)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(333, 172)
        Me.TextBox3.TabIndex = 1
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TheList
        '
        Me.TheList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TheList.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TheList.FormattingEnabled = True
        Me.TheList.ItemHeight = 19
        Me.TheList.Location = New System.Drawing.Point(371, 25)
        Me.TheList.Name = "TheList"
        Me.TheList.Size = New System.Drawing.Size(331, 289)
        Me.TheList.TabIndex = 0
        '
        'WordBox
        '
        Me.WordBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.WordBox.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WordBox.Location = New System.Drawing.Point(37, 92)
        Me.WordBox.Name = "WordBox"
        Me.WordBox.Size = New System.Drawing.Size(724, 29)
        Me.WordBox.TabIndex = 2
        '
        'DefBox
        '
        Me.DefBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DefBox.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefBox.Location = New System.Drawing.Point(37, 179)
        Me.DefBox.Name = "DefBox"
        Me.DefBox.Size = New System.Drawing.Size(724, 26)
        Me.DefBox.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Word Number 1: "
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 154)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Word Meaning:"
        '
        'DefHold
        '
        Me.DefHold.FormattingEnabled = True
        Me.DefHold.Location = New System.Drawing.Point(383, 289)
        Me.DefHold.Name = "DefHold"
        Me.DefHold.Size = New System.Drawing.Size(135, 17)
        Me.DefHold.TabIndex = 6
        Me.DefHold.Visible = False
        '
        'lstDataHold
        '
        Me.lstDataHold.FormattingEnabled = True
        Me.lstDataHold.Location = New System.Drawing.Point(530, 238)
        Me.lstDataHold.Name = "lstDataHold"
        Me.lstDataHold.Size = New System.Drawing.Size(231, 43)
        Me.lstDataHold.TabIndex = 7
        Me.lstDataHold.Visible = False
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Image = Global.AMSuite.My.Resources.Resources.W95MBX01
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'frmCreateList2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 717)
        Me.Controls.Add(Me.lstDataHold)
        Me.Controls.Add(Me.DefHold)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DefBox)
        Me.Controls.Add(Me.WordBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmCreateList2"
        Me.Text = "Create Vocabulary List"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AddWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SymbolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAndQuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents WordBox As System.Windows.Forms.TextBox
    Friend WithEvents DefBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TheList As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DefHold As System.Windows.Forms.ListBox
    Friend WithEvents lstDataHold As System.Windows.Forms.ListBox
    Friend WithEvents DefPreview As System.Windows.Forms.TextBox
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
