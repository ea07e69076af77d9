<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Purpose")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Info")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Select Icons")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Hidding Icons")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Access Hidden Icons")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Restoring Icons")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("How To", New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Incorrect File Size")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File Troubles")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Security Risk")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Problems", New System.Windows.Forms.TreeNode() {TreeNode8, TreeNode9, TreeNode10})
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Everything Else")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.MainMenu = New System.Windows.Forms.TreeView()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        TreeNode1.Name = "Purpose"
        TreeNode1.Text = "Purpose"
        TreeNode2.Name = "Info"
        TreeNode2.Text = "Info"
        TreeNode3.Name = "SI"
        TreeNode3.Text = "Select Icons"
        TreeNode4.Name = "HI"
        TreeNode4.Text = "Hidding Icons"
        TreeNode5.Name = "AHI"
        TreeNode5.Text = "Access Hidden Icons"
        TreeNode6.Name = "RI"
        TreeNode6.Text = "Restoring Icons"
        TreeNode7.Name = "HowTo"
        TreeNode7.Text = "How To"
        TreeNode8.Name = "IFS"
        TreeNode8.Text = "Incorrect File Size"
        TreeNode9.Name = "FT"
        TreeNode9.Text = "File Troubles"
        TreeNode10.Name = "SR"
        TreeNode10.Text = "Security Risk"
        TreeNode11.Name = "Problems"
        TreeNode11.Text = "Problems"
        TreeNode12.Name = "EE"
        TreeNode12.Text = "Everything Else"
        Me.MainMenu.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode7, TreeNode11, TreeNode12})
        Me.MainMenu.Size = New System.Drawing.Size(158, 240)
        Me.MainMenu.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.SystemColors.Window
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Location = New System.Drawing.Point(158, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20)
        Me.lblInfo.Size = New System.Drawing.Size(271, 240)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.Text = resources.GetString("lblInfo.Text")
        '
        'txtInfo
        '
        Me.txtInfo.AcceptsReturn = True
        Me.txtInfo.BackColor = System.Drawing.SystemColors.Window
        Me.txtInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.Location = New System.Drawing.Point(158, 0)
        Me.txtInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInfo.Size = New System.Drawing.Size(271, 240)
        Me.txtInfo.TabIndex = 2
        Me.txtInfo.Text = resources.GetString("txtInfo.Text")
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 240)
        Me.Controls.Add(Me.txtInfo)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.MainMenu)
        Me.MinimumSize = New System.Drawing.Size(274, 34)
        Me.Name = "frmHelp"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.TreeView
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
End Class
