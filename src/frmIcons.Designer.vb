<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIcons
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIcons))
        Me.Explorer = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.hide2 = New System.Windows.Forms.PictureBox()
        Me.hide1 = New System.Windows.Forms.PictureBox()
        CType(Me.hide2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hide1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Explorer
        '
        Me.Explorer.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.Explorer.BackColor = System.Drawing.Color.White
        Me.Explorer.GridLines = True
        Me.Explorer.LargeImageList = Me.ImageList1
        Me.Explorer.Location = New System.Drawing.Point(0, 0)
        Me.Explorer.MultiSelect = False
        Me.Explorer.Name = "Explorer"
        Me.Explorer.Size = New System.Drawing.Size(233, 223)
        Me.Explorer.SmallImageList = Me.ImageList1
        Me.Explorer.TabIndex = 2
        Me.Explorer.TileSize = New System.Drawing.Size(128, 128)
        Me.Explorer.UseCompatibleStateImageBehavior = False
        Me.Explorer.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Location = New System.Drawing.Point(232, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(16, 16)
        Me.btnClose.TabIndex = 3
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnHide.BackgroundImage = CType(resources.GetObject("btnHide.BackgroundImage"), System.Drawing.Image)
        Me.btnHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHide.Location = New System.Drawing.Point(232, 15)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(16, 208)
        Me.btnHide.TabIndex = 4
        Me.btnHide.UseVisualStyleBackColor = False
        '
        'hide2
        '
        Me.hide2.Image = CType(resources.GetObject("hide2.Image"), System.Drawing.Image)
        Me.hide2.Location = New System.Drawing.Point(0, 0)
        Me.hide2.Name = "hide2"
        Me.hide2.Size = New System.Drawing.Size(12, 12)
        Me.hide2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.hide2.TabIndex = 5
        Me.hide2.TabStop = False
        Me.hide2.Visible = False
        '
        'hide1
        '
        Me.hide1.Image = CType(resources.GetObject("hide1.Image"), System.Drawing.Image)
        Me.hide1.Location = New System.Drawing.Point(18, 0)
        Me.hide1.Name = "hide1"
        Me.hide1.Size = New System.Drawing.Size(12, 12)
        Me.hide1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.hide1.TabIndex = 6
        Me.hide1.TabStop = False
        Me.hide1.Visible = False
        '
        'frmIcons
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Thistle
        Me.ClientSize = New System.Drawing.Size(248, 238)
        Me.Controls.Add(Me.hide1)
        Me.Controls.Add(Me.hide2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.Explorer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIcons"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Icons"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Thistle
        CType(Me.hide2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hide1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Explorer As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents hide2 As System.Windows.Forms.PictureBox
    Friend WithEvents hide1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
