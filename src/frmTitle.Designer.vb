<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTitle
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
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.lblCopyrightLabel = New System.Windows.Forms.Label
        Me.lstReggedGames = New System.Windows.Forms.ListBox
        Me.lblStarLabel = New System.Windows.Forms.Label
        Me.lstCheat = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenASavedWorksheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VocabularyListsAndOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegistrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HowToRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnterRegistrationCodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnlockAdditionalWordListsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutThisProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TipOfTheDayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpAndUserGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.CyvelorSoftwareHomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CyvelorSoftwareSupportPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.VocabularyListsAndOptionsToolStripMenuItem, Me.RegistrationToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(861, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'lblCopyrightLabel
        '
        Me.lblCopyrightLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCopyrightLabel.AutoSize = True
        Me.lblCopyrightLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyrightLabel.Location = New System.Drawing.Point(29, 650)
        Me.lblCopyrightLabel.Name = "lblCopyrightLabel"
        Me.lblCopyrightLabel.Size = New System.Drawing.Size(55, 19)
        Me.lblCopyrightLabel.TabIndex = 6
        Me.lblCopyrightLabel.Text = "Label1"
        '
        'lstReggedGames
        '
        Me.lstReggedGames.FormattingEnabled = True
        Me.lstReggedGames.Location = New System.Drawing.Point(188, 642)
        Me.lstReggedGames.Name = "lstReggedGames"
        Me.lstReggedGames.Size = New System.Drawing.Size(189, 17)
        Me.lstReggedGames.TabIndex = 7
        Me.lstReggedGames.Visible = False
        '
        'lblStarLabel
        '
        Me.lblStarLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStarLabel.AutoSize = True
        Me.lblStarLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStarLabel.ForeColor = System.Drawing.Color.Red
        Me.lblStarLabel.Location = New System.Drawing.Point(559, 650)
        Me.lblStarLabel.Name = "lblStarLabel"
        Me.lblStarLabel.Size = New System.Drawing.Size(287, 19)
        Me.lblStarLabel.TabIndex = 8
        Me.lblStarLabel.Text = "* Indicates unregistered (DEMO) activity"
        Me.lblStarLabel.Visible = False
        '
        'lstCheat
        '
        Me.lstCheat.FormattingEnabled = True
        Me.lstCheat.Location = New System.Drawing.Point(422, 623)
        Me.lstCheat.Name = "lstCheat"
        Me.lstCheat.Size = New System.Drawing.Size(107, 17)
        Me.lstCheat.TabIndex = 9
        Me.lstCheat.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenASavedWorksheetToolStripMenuItem, Me.ToolStripSeparator2, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Image = My.Resources.Resources.CLSDFOLD
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenASavedWorksheetToolStripMenuItem
        '
        Me.OpenASavedWorksheetToolStripMenuItem.Name = "OpenASavedWorksheetToolStripMenuItem"
        Me.OpenASavedWorksheetToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OpenASavedWorksheetToolStripMenuItem.Text = "Open a Saved Worksheet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(205, 6)
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'VocabularyListsAndOptionsToolStripMenuItem
        '
        Me.VocabularyListsAndOptionsToolStripMenuItem.Image = My.Resources.Resources.PENCIL01
        Me.VocabularyListsAndOptionsToolStripMenuItem.Name = "VocabularyListsAndOptionsToolStripMenuItem"
        Me.VocabularyListsAndOptionsToolStripMenuItem.Size = New System.Drawing.Size(173, 20)
        Me.VocabularyListsAndOptionsToolStripMenuItem.Text = "Vocabulary Lists and Options"
        '
        'RegistrationToolStripMenuItem
        '
        Me.RegistrationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToRegisterToolStripMenuItem, Me.EnterRegistrationCodesToolStripMenuItem, Me.UnlockAdditionalWordListsToolStripMenuItem})
        Me.RegistrationToolStripMenuItem.Image = My.Resources.Resources.KEY04
        Me.RegistrationToolStripMenuItem.Name = "RegistrationToolStripMenuItem"
        Me.RegistrationToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.RegistrationToolStripMenuItem.Text = "Registration"
        '
        'HowToRegisterToolStripMenuItem
        '
        Me.HowToRegisterToolStripMenuItem.Name = "HowToRegisterToolStripMenuItem"
        Me.HowToRegisterToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.HowToRegisterToolStripMenuItem.Text = "Buy Now"
        '
        'EnterRegistrationCodesToolStripMenuItem
        '
        Me.EnterRegistrationCodesToolStripMenuItem.Name = "EnterRegistrationCodesToolStripMenuItem"
        Me.EnterRegistrationCodesToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.EnterRegistrationCodesToolStripMenuItem.Text = "Enter Registration Code(s)"
        '
        'UnlockAdditionalWordListsToolStripMenuItem
        '
        Me.UnlockAdditionalWordListsToolStripMenuItem.Enabled = False
        Me.UnlockAdditionalWordListsToolStripMenuItem.Name = "UnlockAdditionalWordListsToolStripMenuItem"
        Me.UnlockAdditionalWordListsToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.UnlockAdditionalWordListsToolStripMenuItem.Text = "Unlock Additional Word Lists"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutThisProgramToolStripMenuItem, Me.TipOfTheDayToolStripMenuItem, Me.HelpAndUserGuideToolStripMenuItem, Me.ToolStripSeparator1, Me.CyvelorSoftwareHomePageToolStripMenuItem, Me.CyvelorSoftwareSupportPageToolStripMenuItem})
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.W95MBX04
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.AboutToolStripMenuItem.Text = "Help"
        '
        'AboutThisProgramToolStripMenuItem
        '
        Me.AboutThisProgramToolStripMenuItem.Name = "AboutThisProgramToolStripMenuItem"
        Me.AboutThisProgramToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.AboutThisProgramToolStripMenuItem.Text = "About This Program"
        '
        'TipOfTheDayToolStripMenuItem
        '
        Me.TipOfTheDayToolStripMenuItem.Name = "TipOfTheDayToolStripMenuItem"
        Me.TipOfTheDayToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.TipOfTheDayToolStripMenuItem.Text = """Tip of the Day"""
        '
        'HelpAndUserGuideToolStripMenuItem
        '
        Me.HelpAndUserGuideToolStripMenuItem.Name = "HelpAndUserGuideToolStripMenuItem"
        Me.HelpAndUserGuideToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.HelpAndUserGuideToolStripMenuItem.Text = "Help and User Guide"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(232, 6)
        '
        'CyvelorSoftwareHomePageToolStripMenuItem
        '
        Me.CyvelorSoftwareHomePageToolStripMenuItem.Name = "CyvelorSoftwareHomePageToolStripMenuItem"
        Me.CyvelorSoftwareHomePageToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CyvelorSoftwareHomePageToolStripMenuItem.Text = "Cyvelor Software Home Page"
        '
        'CyvelorSoftwareSupportPageToolStripMenuItem
        '
        Me.CyvelorSoftwareSupportPageToolStripMenuItem.Name = "CyvelorSoftwareSupportPageToolStripMenuItem"
        Me.CyvelorSoftwareSupportPageToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.CyvelorSoftwareSupportPageToolStripMenuItem.Text = "Cyvelor Software Support Page"
        '
        'frmTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(861, 690)
        Me.Controls.Add(Me.lstCheat)
        Me.Controls.Add(Me.lblStarLabel)
        Me.Controls.Add(Me.lstReggedGames)
        Me.Controls.Add(Me.lblCopyrightLabel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(611, 498)
        Me.Name = "frmTitle"
        Me.Text = "ActivityMaker Vocabulary Suite-- Unregistered Shareware Version"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents lstReggedGames As System.Windows.Forms.ListBox
    Friend WithEvents lblStarLabel As System.Windows.Forms.Label
    Friend WithEvents OpenASavedWorksheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VocabularyListsAndOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutThisProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpAndUserGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CyvelorSoftwareHomePageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CyvelorSoftwareSupportPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HowToRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterRegistrationCodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lstCheat As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TipOfTheDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockAdditionalWordListsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
