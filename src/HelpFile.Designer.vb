<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpFile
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
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Welcome")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Creating")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Saving")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("New Song Sheet", New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode3})
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Opening")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Editing")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Saving")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Editing & Saving", New System.Windows.Forms.TreeNode() {TreeNode6, TreeNode7})
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Slide Show")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Open Song Sheet", New System.Windows.Forms.TreeNode() {TreeNode5, TreeNode8, TreeNode9})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HelpFile))
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.HelpDoc = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(12, 12)
        Me.TreeView1.Name = "TreeView1"
        TreeNode1.Name = "Welcome"
        TreeNode1.Text = "Welcome"
        TreeNode2.Name = "Creating"
        TreeNode2.Text = "Creating"
        TreeNode3.Name = "SavingN"
        TreeNode3.Text = "Saving"
        TreeNode4.Name = "New Song Sheet"
        TreeNode4.Text = "New Song Sheet"
        TreeNode5.Name = "Opening"
        TreeNode5.Text = "Opening"
        TreeNode6.Name = "Editing"
        TreeNode6.Text = "Editing"
        TreeNode7.Name = "SavingE"
        TreeNode7.Text = "Saving"
        TreeNode8.Name = "Editing & Saving"
        TreeNode8.Text = "Editing & Saving"
        TreeNode9.Name = "Slide Show"
        TreeNode9.Text = "Slide Show"
        TreeNode10.Name = "Open Song Sheet"
        TreeNode10.Text = "Open Song Sheet"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode4, TreeNode10})
        Me.TreeView1.Size = New System.Drawing.Size(146, 317)
        Me.TreeView1.TabIndex = 0
        '
        'HelpDoc
        '
        Me.HelpDoc.BackColor = System.Drawing.Color.White
        Me.HelpDoc.Location = New System.Drawing.Point(164, 12)
        Me.HelpDoc.Name = "HelpDoc"
        Me.HelpDoc.ReadOnly = True
        Me.HelpDoc.Size = New System.Drawing.Size(354, 317)
        Me.HelpDoc.TabIndex = 1
        Me.HelpDoc.Text = ""
        '
        'HelpFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 342)
        Me.Controls.Add(Me.HelpDoc)
        Me.Controls.Add(Me.TreeView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "HelpFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENDAREN Song Preview : Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents HelpDoc As System.Windows.Forms.RichTextBox
End Class
