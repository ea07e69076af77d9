Public Class frmMain

''' <summary>
''' The trailing separator lets a bare file name from the list be appended to form a full path.
''' </summary>
Dim deskPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & IO.Path.DirectorySeparatorChar
''' <summary>
''' Holds the byte size of a shortcut's target once it has been found.
''' </summary>
Dim fsize As Long

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Closes the program.
        Me.Close()
    End Sub
  
    Private Sub lstIcons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstIcons.SelectedIndexChanged
        Dim numBytes As Long
        lblInfo.Text = ""
        ' Clearing the selection leaves the label empty and reads no file.
        If lstIcons.SelectedItem Is Nothing Then Exit Sub
        'Info on the selected item is displayed.
        lblInfo.Image = Icon.ExtractAssociatedIcon(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem)).ToBitmap
        Dim objFileIn As New System.IO.FileStream(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem), System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
        Dim FilePath = deskPath & lstIcons.GetItemText(lstIcons.SelectedItem)

        If FilePath.EndsWith(".lnk") Then
            objFileIn.Close()
            'Special routine to get file location if you use the Windows icon select routine. This reads the OS's link information and locates the .exe.
            Dim doread As System.IO.StreamReader = New System.IO.StreamReader(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
            ' took.txt is resolved against the current working directory and is overwritten on
            ' every shortcut selection.
            Dim dowrite As System.IO.StreamWriter = New System.IO.StreamWriter("took.txt")
            dowrite.Write(doread.ReadToEnd)
            dowrite.Close()
            doread.Close()

            Dim r As System.IO.StreamReader
            r = New System.IO.StreamReader("took.txt")

            Dim targetPath As String = ""
            Dim linkText As String = ""

            Dim i As Char
            ' Only characters in these categories are kept, so the text can be scanned for a path.
            For Each i In r.ReadToEnd
                If Char.IsLetterOrDigit(i) Or Char.IsPunctuation(i) Or Char.IsWhiteSpace(i) Or _
                Char.IsSymbol(i) Or Char.IsControl(i) Then
                    linkText &= i
                End If
            Next
            ' Finds the first "C:\" followed by a letter or digit. Only targets on drive C are
            ' found this way.
            Dim idx As Integer = 0
            Do
                If linkText(idx) = "C" Then
                    If linkText(idx + 1) = ":" Then
                        If linkText(idx + 2) = "\" Then
                            If Char.IsLetterOrDigit(linkText(idx + 3)) = True Then
                                Exit Do
                            End If
                        End If
                    End If
                End If
                idx += 1
            Loop Until idx = linkText.Length
            ' Copies characters from that point until the text ends with ".exe". For example,
            ' "C:\Apps\tool.exe" followed by other bytes yields "C:\Apps\tool.exe". Running past
            ' the end throws, and the catch ends the loop.
            Do
                Try
                    targetPath &= linkText(idx)
                    idx += 1
                Catch ex As Exception
                    Exit Do
                End Try
            Loop Until targetPath.EndsWith(".exe") = True

            r.Close()
            ' If the extracted path cannot be opened, the size shown is that of the .lnk file
            ' itself.
            Try
                Dim objFileIn2 As New IO.FileStream(targetPath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                fsize = objFileIn2.Length
                objFileIn2.Close()

                lblInfo.Text &= IO.Path.GetFileNameWithoutExtension(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
                lblInfo.Text &= vbNewLine & vbNewLine
                ' Uses decimal kilobytes and CInt's round-half-to-even. For example, 1,499 bytes
                ' shows 1 kb and 2,500 bytes shows 2 kb.
                lblInfo.Text &= CInt(fsize / 1000) & " kb"
                lblInfo.Text &= vbNewLine & vbNewLine
                ' The access time is that of the desktop item, not the shortcut's target.
                lblInfo.Text &= IO.File.GetLastAccessTime(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
            Catch ex As Exception
                Dim objFileIn2 As New IO.FileStream(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                numBytes = objFileIn2.Length
                objFileIn2.Close()

                lblInfo.Text &= IO.Path.GetFileNameWithoutExtension(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
                lblInfo.Text &= vbNewLine & vbNewLine
                lblInfo.Text &= CInt(numBytes / 1000) & " kb"
                lblInfo.Text &= vbNewLine & vbNewLine
                lblInfo.Text &= IO.File.GetLastAccessTime(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
            End Try
        Else
            If Not FilePath.EndsWith(".lnk") Then
                Dim filesize = objFileIn.Length()
                objFileIn.Close()
                lblInfo.Text &= IO.Path.GetFileNameWithoutExtension(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
                lblInfo.Text &= vbNewLine & vbNewLine
                lblInfo.Text &= CInt(filesize / 1000) & " kb"
                lblInfo.Text &= vbNewLine & vbNewLine
                lblInfo.Text &= IO.File.GetLastAccessTime(deskPath & lstIcons.GetItemText(lstIcons.SelectedItem))
            End If
        End If
        objFileIn.Close()
    End Sub
    
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Create a folder to put the hidden icons into.
        If Not System.IO.Directory.Exists("IHicons" & IO.Path.DirectorySeparatorChar) Then
            System.IO.Directory.CreateDirectory("IHicons" & IO.Path.DirectorySeparatorChar)
        End If

        'Clear the listbox.
        lstIcons.Items.Clear()
        'Read and populate the listbox with file names form the desktop.
        For Each myFile As String In System.IO.Directory.GetFiles(deskPath)
            ' Leaves the program's own executable off the list so it cannot be hidden.
            If myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) <> "Icon Hider.exe" Then
                lstIcons.Items.Add(myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
            End If
        Next
        'Populate the imagelist object from the form with the icons from a the IHicons folder.
        For Each file1 As String In System.IO.Directory.GetFiles("IHicons" & IO.Path.DirectorySeparatorChar)
            ' Each image is keyed by its file name so the icon view can refer to it by that key.
            frmIcons.ImageList1.Images.Add(file1.Substring(file1.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1), Icon.ExtractAssociatedIcon("IHicons" & IO.Path.DirectorySeparatorChar & file1.Substring(file1.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)).ToBitmap)
        Next
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        'Move selected items into the IHicons directory and populate the listbox (so it reflects only visible icons).
        For Each selected As Object In lstIcons.SelectedItems
            Dim fileName As String = selected
            ' A file whose name is already in IHicons is skipped and stays on the desktop.
            If IO.File.Exists("IHicons" & IO.Path.DirectorySeparatorChar & fileName) = False Then
                IO.File.Move(deskPath & fileName, "IHicons" & IO.Path.DirectorySeparatorChar & fileName)
            End If
        Next
        lstIcons.Items.Clear()
        For Each myFile As String In System.IO.Directory.GetFiles(deskPath)
            If myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) <> "Icon Hider.exe" Then
                lstIcons.Items.Add(myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
            End If
        Next
    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        'Move the file to the desktop.
        For Each file As String In System.IO.Directory.GetFiles("IHicons" & IO.Path.DirectorySeparatorChar)
            ' A file whose name is already on the desktop is skipped and stays hidden.
            If IO.File.Exists(deskPath & file.Remove(0, file.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)) = False Then
                System.IO.File.Move(file, deskPath & file.Remove(0, file.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
            End If
        Next
        'Clear listbox and place all the icons back on it (so it can register new icons).
        lstIcons.Items.Clear()
        For Each myFile As String In System.IO.Directory.GetFiles(deskPath)
            If myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) <> "Icon Hider.exe" Then
                lstIcons.Items.Add(myFile.Substring(myFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
            End If
        Next
    End Sub
    Private Sub btnHiddenIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHiddenIcons.Click
        'Icon view shows a graphical represenation of hidden icons.
        'Create a folder to put the hidden icons into.
        If Not System.IO.Directory.Exists("IHicons" & IO.Path.DirectorySeparatorChar) Then
            System.IO.Directory.CreateDirectory("IHicons" & IO.Path.DirectorySeparatorChar)
        End If
        'Clear the listview.
        frmIcons.Explorer.Items.Clear()
        'Show the form on which the listview is populated with icons from the IHicons folder.
        frmIcons.Show()
        For Each file As String In System.IO.Directory.GetFiles("IHicons" & IO.Path.DirectorySeparatorChar)
            ' The item text and the image key are both the file name.
            frmIcons.Explorer.Items.Add(file.Substring(file.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1), file.Substring(file.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))
        Next
        'Doing down here allows the functions of the form to work.
        Me.Hide()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        'Highlite all the listbox objects.
        Dim x As Integer
        ' Each SetSelected call raises SelectedIndexChanged, so the info panel reloads for every
        ' item.
        Do While x < lstIcons.Items.Count
            lstIcons.SetSelected(x, True)
            x += 1
        Loop
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'If the frmHelp form is not visible show it.
        If Not frmHelp.Visible Then frmHelp.Show()
    End Sub
End Class
