<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewSongSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSongSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSongSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SlideShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TSSL5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSSL6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSongSheetToolStripMenuItem, Me.OpenSongSheetToolStripMenuItem, Me.EditSongSheetToolStripMenuItem, Me.SlideShowToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewSongSheetToolStripMenuItem
        '
        Me.NewSongSheetToolStripMenuItem.Name = "NewSongSheetToolStripMenuItem"
        Me.NewSongSheetToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.NewSongSheetToolStripMenuItem.Text = "New Song Sheet"
        '
        'OpenSongSheetToolStripMenuItem
        '
        Me.OpenSongSheetToolStripMenuItem.Name = "OpenSongSheetToolStripMenuItem"
        Me.OpenSongSheetToolStripMenuItem.Size = New System.Drawing.Size(106, 20)
        Me.OpenSongSheetToolStripMenuItem.Text = "Open Song Sheet"
        '
        'EditSongSheetToolStripMenuItem
        '
        Me.EditSongSheetToolStripMenuItem.Name = "EditSongSheetToolStripMenuItem"
        Me.EditSongSheetToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.EditSongSheetToolStripMenuItem.Text = "Edit Song Sheet"
        '
        'SlideShowToolStripMenuItem
        '
        Me.SlideShowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem})
        Me.SlideShowToolStripMenuItem.Enabled = False
        Me.SlideShowToolStripMenuItem.Name = "SlideShowToolStripMenuItem"
        Me.SlideShowToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.SlideShowToolStripMenuItem.Text = "Slide Show"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(584, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton1.Text = "Slide Show"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.TSSL5, Me.TSSL6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 339)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(584, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        '
        'TSSL5
        '
        Me.TSSL5.Name = "TSSL5"
        Me.TSSL5.Size = New System.Drawing.Size(0, 17)
        '
        'TSSL6
        '
        Me.TSSL6.Name = "TSSL6"
        Me.TSSL6.Size = New System.Drawing.Size(0, 17)
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainWindow"
        Me.Text = "DalreLia"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewSongSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSongSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSongSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlideShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TSSL5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSSL6 As System.Windows.Forms.ToolStripStatusLabel
End Class
