''' <summary>
''' Shows help text for whichever entry the user picks in a tree menu. Each time the tree's
''' selection changes, the handler compares the selected node's Name against a fixed set of string
''' keys and overwrites the whole contents of txtInfo with the matching block. Nothing is kept
''' between selections, so the text box simply holds the last block written. The tree nodes' Name
''' values must equal these keys for any text to appear.
''' </summary>
Public Class frmHelp
    ''' <summary>
    ''' AfterSelect is raised once the selection has already changed, so SelectedNode refers to the
    ''' newly chosen node here. Matching uses the node's Name rather than its visible Text, so the
    ''' label shown in the tree can be reworded without changing which block is displayed.
    ''' </summary>
    Private Sub MainMenu_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles MainMenu.AfterSelect
        ' The branches are tested in order and the first equal key wins. There is no Else, so a
        ' node whose Name matches none of the keys leaves txtInfo showing the previous block. The
        ' same happens for any parent node that has no key listed here.
        If MainMenu.SelectedNode.Name = "Purpose" Then
            ' Every block follows the same layout: a leading line break, a heading ending in a
            ' colon, then two breaks. Each dash item is separated from the next by two
            ' ControlChars.NewLine, which gives a blank line between items. New topics should copy
            ' this pattern to look consistent.
            txtInfo.Text = _
                ControlChars.NewLine & "Purpose:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- The purpose of this program is to allow the user to easily and quickly create extra space for files and icons while still providing quick access to them. With this program, users have infinate desktop space."
        ElseIf MainMenu.SelectedNode.Name = "Info" Then
            ' The last two items here are repeated word for word in the "HI" block below. Each
            ' copy is a separate literal, so a change to one does not update the other.
            txtInfo.Text = _
                ControlChars.NewLine & "General Info:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- This program will create a new folder called 'IHicons'. This folder should not be deleted unless it is completely empty." & ControlChars.NewLine & ControlChars.NewLine & _
                "- This program only handles the files and shortcuts in the current user's desktop folder. It will not move other users files or shortcuts." & ControlChars.NewLine & ControlChars.NewLine & _
                "- This program will not hide itself in order to avoid file handling problems. In order for this to occur, the name of this program's file should not be changed." & ControlChars.NewLine & ControlChars.NewLine & _
                "- On some computers, this program may be considered a security threat and therefore may look or act funny. However, the program might work fine. Unfortunatly, there is no way to get around the security."
        ElseIf MainMenu.SelectedNode.Name = "HowTo" Then
            ' This block only lists topic titles and holds no detail. The detail for each title
            ' lives under its own key ("SI", "HI", "AHI", "RI"), so a new how-to topic needs both
            ' a title line here and a new branch.
            txtInfo.Text = _
                ControlChars.NewLine & "How To:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Selecting Icons" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Hidding Icons" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Accessing Icons" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Restoring Icons"
        ElseIf MainMenu.SelectedNode.Name = "SI" Then
            txtInfo.Text = _
                ControlChars.NewLine & "Selecting Icons:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- After starting the program you should see a list of shortcuts and files. Simply click on the name of the shortcut or file." & ControlChars.NewLine & ControlChars.NewLine & _
                "- That's it..."
        ElseIf MainMenu.SelectedNode.Name = "HI" Then
            ' This block shares its final two items with the "Info" block above. Both copies must
            ' be edited together to keep the help consistent.
            txtInfo.Text = _
                ControlChars.NewLine & "Hidding Icons:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Select the icons you would like to hide." & ControlChars.NewLine & ControlChars.NewLine & _
                "- Then just click the 'Hide Selected' button." & ControlChars.NewLine & ControlChars.NewLine & _
                "- This program will not hide itself in order to avoid file handling problems. In order for this to occur, the name of this program's file should not be changed." & ControlChars.NewLine & ControlChars.NewLine & _
                "- On some computers, this program may be considered a security threat and therefore may look or act funny. However, the program might work fine. Unfortunatly, there is no way to get around the security."
        ElseIf MainMenu.SelectedNode.Name = "AHI" Then
            txtInfo.Text = _
                ControlChars.NewLine & "Accessing Icons:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- After hidding icons, click the 'Enter Icon View' button." & ControlChars.NewLine & ControlChars.NewLine & _
                "- After that there should be a small panel on the left side of your screen." & ControlChars.NewLine & ControlChars.NewLine & _
                "- Click on the bottom button." & ControlChars.NewLine & ControlChars.NewLine & _
                "- The panel should move to reveal all of the icons you hide." & ControlChars.NewLine & ControlChars.NewLine & _
                "- To open any file or shortcut simple double click it."
        ElseIf MainMenu.SelectedNode.Name = "RI" Then
            txtInfo.Text = _
                ControlChars.NewLine & "Restoring Icons:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- First click the 'X' button on the icon viewing panel." & ControlChars.NewLine & ControlChars.NewLine & _
                "- Once the main window is shown again, click the 'Restore All' button."
        ElseIf MainMenu.SelectedNode.Name = "Problems" Then
            ' As with "HowTo", this is only an index of titles. Its entries correspond to the
            ' "IFS", "FT" and "SR" branches that follow, so the titles here should track those
            ' headings.
            txtInfo.Text = _
                ControlChars.NewLine & "Problems:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Incorrect File Size" & ControlChars.NewLine & ControlChars.NewLine & _
                "- File Trouble." & ControlChars.NewLine & ControlChars.NewLine & _
                "- Security Risk"
        ElseIf MainMenu.SelectedNode.Name = "IFS" Then
            txtInfo.Text = _
                ControlChars.NewLine & "Incorrect File Size:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- This program will occasionally be unable to find the file that a shortcut is linked to. If this happens the program will, by default, get the file size of the shortcut. Sorry..."
        ElseIf MainMenu.SelectedNode.Name = "FT" Then
            txtInfo.Text = _
                ControlChars.NewLine & "File Troubles:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- If this program's file somehow gets included in the icons you hid, the program will create another 'IHicons' folder inside of the original 'IHicons' folder which will mix up your files and not be able to restore previously hidden icons."
        ElseIf MainMenu.SelectedNode.Name = "SR" Then
            txtInfo.Text = _
                ControlChars.NewLine & "Security Risk:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- On some computers with strict security settings may consider this program as a security risk and disable some of the features either graphiclly, functionally, or even both. Sadly there is no way around this. Sorry..."
        ElseIf MainMenu.SelectedNode.Name = "EE" Then
            ' "EE" is the final key checked before End If. Any node Name that appears nowhere in
            ' the chain, including this one if it were misspelled in the tree, changes nothing on
            ' screen.
            txtInfo.Text = _
                ControlChars.NewLine & "Everything Else:" & ControlChars.NewLine & ControlChars.NewLine & _
                "- Keyboard on fire? Screen bleeding binary? Yeah thats bad. Run." & ControlChars.NewLine & ControlChars.NewLine & _
                "- If you have no legs or don't want to run, you can contact me at support@mail.example." & ControlChars.NewLine & ControlChars.NewLine & _
                "- New versons may be release, if so, they should be download-able on downloads.example"
        End If
    End Sub
End Class
