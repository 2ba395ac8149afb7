''' <summary>
''' Renames the files and folders listed by Form1 in bulk, using four rules chosen with check boxes:
''' find and replace in the name, change the extension, add text at the start or end, and remove
''' text. Radio buttons choose files, folders or both, and the control handlers copy that state into
''' flags that Button1_Click reads. Button1_Click first splits each name in Form1.filelist into a
''' base name and an extension with filenameseperator, then runs each chosen rule in turn. After a
''' rule runs, it calls Form1.reload and splits the names again, because the files on disk were
''' renamed and the next rule finds names by list position. The file methods need
''' filenamewithoutext, extlist, Form1.filelist and Form1.filepathlist to stay index-aligned, and
''' the folder methods need the same of Form1.folderlist and Form1.folderpathlist.
''' </summary>
Public Class massrenamer
    ''' <summary>
    ''' Target mode flags. The radio button handlers set exactly one of the three to True, and
    ''' Button1_Click checks them in the order fileonly, folderonly, both.
    ''' </summary>
    Dim fileonly As Boolean = False
    Dim folderonly As Boolean = False
    Dim both As Boolean = False
    ''' <summary>
    ''' Each rule flag copies the checked state of the check box with the same number: 1 is find and
    ''' replace, 2 is extension change, 3 is add text, and 4 is remove text.
    ''' </summary>
    Dim renamerule1 As Boolean = False
    Dim renamerule2 As Boolean = False
    Dim renamerule3 As Boolean = False
    Dim renamerule4 As Boolean = False
    Dim ignorecase As Boolean = False
    ''' <summary>
    ''' Zero means no position has been chosen. 1 adds text at the start and 2 adds it at the end,
    ''' as set by ComboBox1_SelectedIndexChanged.
    ''' </summary>
    Dim combosel As Integer = 0
    ''' <summary>
    ''' These two lists run parallel to Form1.filelist by index. filenameseperator rebuilds them, so
    ''' they are stale after any rename until it runs again.
    ''' </summary>
    Dim filenamewithoutext As New List(Of String)
    Dim extlist As New List(Of String)
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            fileonly = True
            folderonly = False
            both = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            CheckBox2.Enabled = True
            TextBox3.Enabled = True
            TextBox4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Folders have no extensions, so folder mode turns off the extension rule and locks its
    ''' inputs. Unchecking CheckBox2 also raises its handler, which clears renamerule2 as well.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            fileonly = False
            folderonly = True
            both = False
            RadioButton1.Checked = False
            RadioButton3.Checked = False
            CheckBox2.Checked = False
            renamerule2 = False
            CheckBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            fileonly = False
            folderonly = False
            both = True
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            CheckBox2.Enabled = True
            TextBox3.Enabled = True
            TextBox4.Enabled = True
        End If
    End Sub

    Private Sub massrenamer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RadioButton1.Checked = True
        fileonly = True
        RadioButton2.Checked = False
        RadioButton3.Checked = False
    End Sub
    ''' <summary>
    ''' The four check box handlers only copy their state into the rule flags. Nothing is renamed
    ''' until Button1 is clicked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            renamerule1 = True
        Else
            renamerule1 = False
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            renamerule2 = True
        Else
            renamerule2 = False
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            renamerule3 = True
        Else
            renamerule3 = False
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            renamerule4 = True
        Else
            renamerule4 = False
        End If
    End Sub
    Sub renamefiles1()
        Dim renamefilepathlist As New List(Of String)
        Dim renamefilelist As New List(Of String)
        Dim renameextlist As New List(Of String)
        Dim findtext As String
        Dim replacetext As String
        Dim x As Integer
        Dim y As Integer
        findtext = TextBox1.Text
        replacetext = TextBox2.Text
        Try
            ' Keeps only the names whose base contains the find text, and copies each one's path,
            ' base and extension into three local lists at the same index. An empty find text
            ' matches every name, because String.Contains("") is True.
            For x = 0 To filenamewithoutext.Count - 1
                If filenamewithoutext(x).Contains(findtext) = True Then
                    renamefilelist.Add(filenamewithoutext(x))
                    renamefilepathlist.Add(Form1.filepathlist(x))
                    renameextlist.Add(extlist(x))
                End If
            Next
            For y = 0 To renamefilelist.Count - 1
                ' CompareMethod.Binary makes the match case-sensitive, and a count of -1 replaces
                ' every occurrence. For example, base "a_a" with find "a" and replace "b" gives
                ' "b_b".
                renamefilelist(y) = Replace(renamefilelist(y), findtext, replacetext, 1, -1, CompareMethod.Binary)
                ' RenameFile takes only the new name, not a path, so the file stays in its folder.
                ' The dot is added back only when the file had an extension.
                My.Computer.FileSystem.RenameFile(renamefilepathlist(y), renamefilelist(y) & If(renameextlist(y) = "", "", "." & renameextlist(y)))

            Next
            renamefilepathlist.Clear()
            renamefilelist.Clear()
            renameextlist.Clear()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub renamefolders1()
        Dim renamefolderpathlist As New List(Of String)
        Dim renamefolderlist As New List(Of String)
        Dim i As Integer
        Dim x As Integer

        Dim findtext As String
        Dim replacetext As String
        Try
            findtext = TextBox1.Text
            replacetext = TextBox2.Text
            For i = 0 To Form1.folderlist.Count - 1
                If Form1.folderlist(i).Contains(findtext) Then
                    renamefolderlist.Add(Form1.folderlist(i))
                    renamefolderpathlist.Add(Form1.folderpathlist(i))
                End If
            Next
            ' Only the folder's own name is rewritten. RenameDirectory keeps the folder under the
            ' same parent.
            For x = 0 To renamefolderlist.Count - 1
                renamefolderlist(x) = Replace(renamefolderlist(x), findtext, replacetext, 1, -1, CompareMethod.Binary)
                My.Computer.FileSystem.RenameDirectory(renamefolderpathlist(x), renamefolderlist(x))
            Next
            renamefolderpathlist.Clear()
            renamefolderlist.Clear()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub renamefiles2()
        Dim newext, findext As String
        Dim y As Integer
        Try
            findext = TextBox3.Text
            newext = TextBox4.Text

            ' The match is a substring test on the extension. For example, find "jp" matches
            ' "jpeg", so "photo.jpeg" with new extension "png" becomes "photo.png". An empty find
            ' text matches every file, including files that have no extension.
            For y = 0 To filenamewithoutext.Count - 1
                If extlist(y).Contains(findext) Then

                    ' The dot is always written here, so the new name is the base, a dot, and then
                    ' TextBox4's text.
                    My.Computer.FileSystem.RenameFile(Form1.filepathlist(y), filenamewithoutext(y) & "." & newext)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub renamefiles3()
        Dim newname, ext, filename As String
        Dim addtext As String
        Dim x, y As Integer

        addtext = TextBox5.Text

        Try
            ' At the start position the text goes in front of the full name from Form1.filelist,
            ' extension included. For example, "IMG_" and "a.jpg" give "IMG_a.jpg". Exit Try then
            ' skips the end-position branch.
            If combosel = 1 Then
                For x = 0 To Form1.filepathlist.Count - 1
                    newname = addtext & (Form1.filelist(x))
                    My.Computer.FileSystem.RenameFile(Form1.filepathlist(x), newname)
                Next
                Exit Try
            End If
            If combosel = 2 Then
                For y = 0 To Form1.filepathlist.Count - 1
                    ' FileInfo.Extension includes the leading dot, for example ".txt". The same
                    ' value is used as the search text and as the suffix that is put back.
                    ext = My.Computer.FileSystem.GetFileInfo(Form1.filepathlist(y)).Extension
                    filename = Form1.filelist(y)
                    ' The extension text is replaced wherever it appears in the full name, and
                    ' then the extension is put back. For example, "notes.txt" with "_v2" becomes
                    ' "notes" & "_v2" & ".txt", which gives "notes_v2.txt". A name with no
                    ' extension gets the text at its end.
                    If ext = "" Then
                        newname = filename & addtext
                    Else
                        newname = Replace(filename, ext, addtext, 1, -1, CompareMethod.Binary)
                    End If
                    newname = newname & ext
                    My.Computer.FileSystem.RenameFile(Form1.filepathlist(y), newname)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub renamefolders3()
        Dim newname As String
        Dim addtext As String
        Dim x As Integer
        Dim y As Integer

        addtext = TextBox5.Text
        Try
            ' Folder names get the text added as whole strings, with no extension handling. "old"
            ' plus "_bak" at the end gives "old_bak". If combosel is neither 1 nor 2, neither
            ' branch runs and nothing is renamed.
            If combosel = 1 Then
                For x = 0 To Form1.folderpathlist.Count - 1
                    newname = addtext & Form1.folderlist(x)
                    My.Computer.FileSystem.RenameDirectory(Form1.folderpathlist(x), newname)
                Next
                Exit Try
            End If
            If combosel = 2 Then
                For y = 0 To Form1.folderpathlist.Count - 1
                    newname = Form1.folderlist(y) & addtext
                    My.Computer.FileSystem.RenameDirectory(Form1.folderpathlist(y), newname)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Sub renamefiles4()
        Dim newname, removetext As String
        Dim x As Integer

        Try
            removetext = TextBox6.Text
            For x = 0 To Form1.filelist.Count - 1
                ' The loop runs to Form1.filelist.Count but reads filenamewithoutext, which is why
                ' filenameseperator must have run after the last reload. An empty TextBox6 matches
                ' every name, and String.Replace then throws ArgumentException for the empty
                ' search string, which the Catch shows before any rename.
                If filenamewithoutext(x).Contains(removetext) Then
                    newname = filenamewithoutext(x).Replace(removetext, "")
                    ' Every occurrence is removed from the base only, so the extension survives.
                    ' For example, removing "copy" from "copy of copy.txt" gives " of .txt".
                    My.Computer.FileSystem.RenameFile(Form1.filepathlist(x), newname & If(extlist(x) = "", "", "." & extlist(x)))
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Sub renamefolders4()
        Dim newname As String
        Dim x As Integer

        Dim removetext As String
        removetext = TextBox6.Text
        Try
            For x = 0 To Form1.folderlist.Count - 1
                If Form1.folderlist(x).Contains(removetext) Then
                    ' Removes every occurrence from the folder name. If a name is only the removed
                    ' text, the new name is empty and RenameDirectory throws, which the Catch
                    ' reports.
                    newname = Form1.folderlist(x).Replace(removetext, "")
                    My.Computer.FileSystem.RenameDirectory(Form1.folderpathlist(x), newname)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

            ' Builds the base name and extension lists from the current Form1.filelist before any
            ' rule reads them by index.
            filenameseperator()
            If fileonly = True Then
                If renamerule1 = True Then
                    renamefiles1()
                    ' The reload and re-split come before the next rule, which then works on the
                    ' names this rule produced. For example, rule 1 then rule 4 removes text from
                    ' the already replaced names.
                    Form1.reload()
                    filenameseperator()
                    MessageBox.Show("Task 1 Completed")
                End If
                If renamerule2 = True Then
                    renamefiles2()
                    MessageBox.Show("Task 2 Completed")
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule3 = True Then

                    ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty
                    ' string, so an empty text box stops rule 3 here with a prompt.
                    If TextBox5.Text = Nothing Then
                        MessageBox.Show("Please Enter a string to replace")
                    Else
                        ' combosel stays 0 until an item in ComboBox1 is chosen, so this check
                        ' stops renamefiles3 from running with no position.
                        If combosel > 0 Then
                            renamefiles3()
                            MessageBox.Show("Task 3 Completed")
                            Form1.reload()
                            filenameseperator()

                        Else
                            MessageBox.Show("Please Select a postion in combobox")
                        End If

                    End If

                End If

                If renamerule4 = True Then
                    renamefiles4()
                    MessageBox.Show("Task 4 Completed")
                    Form1.reload()
                    filenameseperator()
                End If
                ' This check runs after the rules and only in file mode. When every flag is False,
                ' none of the blocks above has run. Folder and both modes show no such message.
                If renamerule1 = False And renamerule2 = False And renamerule3 = False And renamerule4 = False Then
                    MessageBox.Show("Select atleast  one template")
                    Exit Sub
                End If
            ElseIf folderonly = True Then
                If renamerule1 = True Then
                    renamefolders1()
                    Form1.reload()
                    filenameseperator()
                End If
                ' Rule 2 renames only files, so in folder mode this block only refreshes the
                ' lists. The folder radio button also clears and disables CheckBox2.
                If renamerule2 = True Then
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule3 = True Then
                    renamefolders3()
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule4 = True Then
                    renamefolders4()
                    Form1.reload()
                    filenameseperator()
                End If
            ElseIf both = True Then
                ' In both mode, each rule renames files and then folders before one shared reload.
                ' Unlike file mode, rule 3 here does not check TextBox5 or combosel first.
                If renamerule1 = True Then
                    renamefiles1()
                    renamefolders1()
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule2 = True Then
                    renamefiles2()
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule3 = True Then
                    renamefiles3()
                    renamefolders3()
                    Form1.reload()
                    filenameseperator()
                End If
                If renamerule4 = True Then
                    renamefiles4()
                    renamefolders4()
                    Form1.reload()
                    filenameseperator()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, so this maps no selection to 0, the first
        ' item to 1 (start) and the second to 2 (end).
        combosel = ComboBox1.SelectedIndex + 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Refreshes Form1's lists so they show the renamed names, then hands closing to
        ' Form1.massrenamerclose.
        Form1.reload()
        Form1.massrenamerclose()
    End Sub
    ''' <summary>
    ''' Splits each name on "." and treats the last piece as the extension. For example,
    ''' "report.v2.txt" gives i = 2, extension "txt" and base "report.v2". Every name gets one base
    ''' name and one extension, so filenamewithoutext stays index-aligned with Form1.filelist.
    ''' </summary>
    Sub filenameseperator()
        Dim i As Integer
        Dim filenamearray As New List(Of String)
        Dim y As Integer
        Try
            i = 0
            filenamearray.Clear()

            ' Both lists are cleared before the rebuild so their indexes match the current
            ' Form1.filelist. Leftover entries would shift every index after a reload.
            filenamewithoutext.Clear()
            extlist.Clear()
            For y = 0 To Form1.filelist.Count - 1
                filenamearray.Clear()
                ' Split always returns at least one piece, so i is 0 for a name with no dot: the
                ' whole name is then its base name, and its extension is empty.
                filenamearray.AddRange(Form1.filelist(y).Split("."))
                i = filenamearray.Count - 1
                extlist.Add(If(i = 0, "", filenamearray(i)))

                ' The i = 0 test is separate from the chain below, which starts at 1, so each name
                ' adds exactly one base name. This keeps filenamewithoutext the same length as
                ' extlist.
                If i = 0 Then
                    filenamewithoutext.Add(filenamearray(i))
                End If
                ' Each branch joins the first i pieces with dots, which is the name minus its last
                ' piece.
                If i = 1 Then
                    filenamewithoutext.Add(filenamearray(0))
                ElseIf i = 2 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1))
                ElseIf i = 3 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2))
                ElseIf i = 4 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3))
                ElseIf i = 5 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4))
                ElseIf i = 6 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4) & "." & filenamearray(5))
                ElseIf i = 7 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4) & "." & filenamearray(5) & "." & filenamearray(6))
                ElseIf i = 8 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4) & "." & filenamearray(5) & "." & filenamearray(6) & "." & filenamearray(7))
                ElseIf i = 9 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4) & "." & filenamearray(5) & "." & filenamearray(6) & "." & filenamearray(7) & "." & filenamearray(8))
                ElseIf i = 10 Then
                    filenamewithoutext.Add(filenamearray(0) & "." & filenamearray(1) & "." & filenamearray(2) & "." & filenamearray(3) & "." & filenamearray(4) & "." & filenamearray(5) & "." & filenamearray(6) & "." & filenamearray(7) & "." & filenamearray(8) & "." & filenamearray(9))
                ElseIf i > 10 Then
                    filenamewithoutext.Add(String.Join(".", filenamearray.ToArray(), 0, i))
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
