''' <summary>
''' Shows a panel as wide as the primary screen, parked at its left edge so that only a 16-pixel
''' strip with the hide and close buttons stays visible. The hide button slides the panel out or
''' back in 24-pixel steps, snaps it to the exact end position and swaps the button image to show
''' the state. Activating an item opens the matching file from the IHicons folder and slides the
''' panel back. Closing shows frmMain again.
''' </summary>
Public Class frmIcons

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.Show()
        Me.Close()
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        ' The panel counts as collapsed only when its right edge is exactly 16 pixels past the
        ' screen's left edge, as Load and the other snap lines leave it. Any other position
        ' collapses it.
        If Me.Right = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left + 16 Then
            Do
                Me.Left = Me.Left + 24
            Loop Until Me.Left >= System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left
            Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left
            btnHide.Image = hide2.Image
        Else
            Do
                Me.Left = Me.Left - 24
            Loop Until Me.Right <= System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left + 16
            Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left + 16 - Me.Width
            btnHide.Image = hide1.Image
        End If
    End Sub

    Private Sub frmIcons_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For a screen spanning 0 to 1024, Left becomes -1008 and Width 1024, so the right edge
        ' lands at 16.
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left - (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - 16)
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Bottom
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Top

        ' Both buttons sit in the form's last 16 pixels, the only part visible while collapsed.
        btnHide.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - 16
        btnClose.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - 16

        Explorer.Height = Me.Height
        Explorer.Width = Me.Width - 15
    End Sub

    Private Sub Explorer_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Explorer.ItemActivate
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Mono's shell execute never hands a plain file on to the desktop's opener, so it is named here.
            Process.Start("xdg-open", """IHicons" & IO.Path.DirectorySeparatorChar & Explorer.SelectedItems(0).Text & """")
        Else
            ' The path is relative, so it resolves against the process's current working
            ' directory.
            Process.Start("IHicons" & IO.Path.DirectorySeparatorChar & Explorer.SelectedItems(0).Text)
        End If
        Do
            Me.Left = Me.Left - 24
        Loop Until Me.Left <= System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left - (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - 16)
        ' Snaps to the same collapsed position Load sets, because the 24-pixel steps can overshoot
        ' it.
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Left - (System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - 16)
        btnHide.Image = hide1.Image
    End Sub
End Class
