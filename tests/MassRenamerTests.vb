''' <summary>
''' Checks the mass renamer through its window: each rule alone and in sequence, the files, folders
''' or both targets, the prompts for missing choices, and names with unusual dots. Rename opens the
''' window on a fresh thread, and the tests compare the folder's entries afterwards.
''' </summary>
Public Class MassRenamerTests

    ''' <summary>Opens the renamer from the main window on the folder, lets set pick the rules,
    ''' clicks Start and returns the messages shown.</summary>
    Private Function Rename(ByVal folder As String, ByVal setRules As Action(Of Global.WindowsApplication1.massrenamer)) As List(Of String)
        ' Filled on the test thread and read only after OnThread has joined it.
        Dim messages As List(Of String) = Nothing
        OnThread(Sub()
                     Browse(folder)
                     Click(Forms.Form1.Button4)
                     ' setRules works on the renamer window that Button4 opened, before Start is
                     ' clicked.
                     setRules(Forms.massrenamer)
                     messages = Click(Forms.massrenamer.Button1)
                 End Sub)
        Return messages
    End Function

    <Fact>
    Public Sub EachRuleRenamesFilesInTurn()
        ' Rules apply in turn, each to the previous result: a_old.txt becomes a_new.txt, then
        ' x_a_new.txt with the prefix at index 0 (the start), then x_a_.txt once new is removed;
        ' b.log becomes b.txt, then x_b.txt. The folder stays, since files are the default target.
        Dim root As String = MakeTree("a_old.txt", "b.log", "old_dir/")
        Dim messages = Rename(root, Sub(r)
                                        r.CheckBox1.Checked = True
                                        r.TextBox1.Text = "old"
                                        r.TextBox2.Text = "new"
                                        r.CheckBox2.Checked = True
                                        r.TextBox3.Text = "log"
                                        r.TextBox4.Text = "txt"
                                        r.CheckBox3.Checked = True
                                        r.TextBox5.Text = "x_"
                                        r.ComboBox1.SelectedIndex = 0
                                        r.CheckBox4.Checked = True
                                        r.TextBox6.Text = "new"
                                    End Sub)
        Assert.Equal(New String() {"Task 1 Completed", "Task 2 Completed", "Task 3 Completed", "Task 4 Completed"}, messages)
        Assert.Equal(New String() {"old_dir", "x_a_.txt", "x_b.txt"}, Names(root))
    End Sub

    <Fact>
    Public Sub RulesRenameFoldersOnly()
        ' In folder mode the extension rule is disabled; old_dir becomes new_dir, then x_new_dir,
        ' then x_new, keep gets the prefix, old.txt stays, and no completion messages appear.
        Dim root As String = MakeTree("old.txt", "old_dir/", "keep/")
        Dim messages = Rename(root, Sub(r)
                                        r.RadioButton2.Checked = True
                                        Assert.False(r.CheckBox2.Enabled)
                                        r.CheckBox1.Checked = True
                                        r.TextBox1.Text = "old"
                                        r.TextBox2.Text = "new"
                                        r.CheckBox3.Checked = True
                                        r.TextBox5.Text = "x_"
                                        r.ComboBox1.SelectedIndex = 0
                                        r.CheckBox4.Checked = True
                                        r.TextBox6.Text = "_dir"
                                    End Sub)
        Assert.Empty(messages)
        Assert.Equal(New String() {"old.txt", "x_keep", "x_new"}, Names(root))
    End Sub

    <Fact>
    Public Sub RulesRenameBothFilesAndFolders()
        ' Index 1 puts the text after the name but before any extension: notes_old.txt ends as
        ' notes_new_v2.txt, while Makefile and new_dir, having none, just get _v2 appended.
        Dim root As String = MakeTree("notes_old.txt", "Makefile", "old_dir/")
        Dim messages = Rename(root, Sub(r)
                                        r.RadioButton3.Checked = True
                                        r.CheckBox1.Checked = True
                                        r.TextBox1.Text = "old"
                                        r.TextBox2.Text = "new"
                                        r.CheckBox3.Checked = True
                                        r.TextBox5.Text = "_v2"
                                        r.ComboBox1.SelectedIndex = 1
                                    End Sub)
        Assert.Empty(messages)
        Assert.Equal(New String() {"Makefile_v2", "new_dir_v2", "notes_new_v2.txt"}, Names(root))
    End Sub

    <Fact>
    Public Sub RenamerAsksForATemplateAndAPosition()
        Dim root As String = MakeTree("a.txt")
        ' Each Rename runs with fresh windows: first with no rule checked, then with a prefix but
        ' no position, and nothing gets renamed.
        Assert.Equal(New String() {"Select atleast  one template"}, Rename(root, Sub(r)
                                                                                  End Sub))
        Assert.Equal(New String() {"Please Select a postion in combobox"}, Rename(root, Sub(r)
                                                                                          r.CheckBox3.Checked = True
                                                                                          r.TextBox5.Text = "x_"
                                                                                      End Sub))
        Assert.Equal(New String() {"a.txt"}, Names(root))
    End Sub

    <Fact>
    Public Sub NamesWithNoDotOrManyDotsKeepTheOthersInLine()
        ' Removing _old must work with no dot or many: README does not match, NOTES_old has no
        ' extension, and only the last dot of the long name starts its extension.
        Dim root As String = MakeTree("README", "NOTES_old", "v.1.2.3.4.5.6.7.8.9.10_old.txt", "a_old.txt", "b_old.txt", "c_old.txt")
        Dim messages = Rename(root, Sub(r)
                                        r.CheckBox4.Checked = True
                                        r.TextBox6.Text = "_old"
                                    End Sub)
        Assert.Equal(New String() {"Task 4 Completed"}, messages)
        ' Ordinal order puts upper case first.
        Assert.Equal(New String() {"NOTES", "README", "a.txt", "b.txt", "c.txt", "v.1.2.3.4.5.6.7.8.9.10.txt"}, Names(root))
    End Sub

End Class
