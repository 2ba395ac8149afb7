''' <summary>
''' Checks the search flow: Button3 of the main window opens the search window, whose Button1 fills
''' the result window, and both closing buttons report back to the main window's status.
''' </summary>
Public Class SearchTests

    <Fact>
    Public Sub SearchListsMatchingFilesAndFoldersFromEveryLevel()
        ' Matching is a case-sensitive substring test over every level: Old_case.txt and keep.txt
        ' must not appear, so four rows remain, each with its full path.
        Dim root As String = MakeTree("plan_old.txt", "keep.txt", "old_pics/", "a/b/c/deep_old.txt", "a/b/c/old_box/", "a/b/c/Old_case.txt")
        OnThread(Sub()
                     Browse(root)
                     Click(Forms.Form1.Button3)
                     Forms.search.TextBox1.Text = "old"
                     Assert.Empty(Click(Forms.search.Button1))
                     Dim result = Forms.searchresult
                     Assert.True(result.Visible)
                     Assert.Equal(New String() {
                         "deep_old.txt|File|" & Path.Combine(root, "a", "b", "c", "deep_old.txt"),
                         "old_box|Folder|" & Path.Combine(root, "a", "b", "c", "old_box"),
                         "old_pics|Folder|" & Path.Combine(root, "old_pics"),
                         "plan_old.txt|File|" & Path.Combine(root, "plan_old.txt")}, ListedRows(result.ListView1).OrderBy(Function(r) r, StringComparer.Ordinal).ToArray())
                     Assert.Equal("4 found in top", result.Label1.Text)
                     Click(result.Button1)
                     Assert.Equal("Done...", Forms.Form1.ToolStripStatusLabel1.Text)
                     ' Cleared so the next check proves that the search window's own close button
                     ' also sets Done...
                     Forms.Form1.ToolStripStatusLabel1.Text = ""
                     Click(Forms.search.Button2)
                     Assert.Equal("Done...", Forms.Form1.ToolStripStatusLabel1.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SearchWithAnEmptyBoxOnlyAsksForText()
        Dim root As String = MakeTree("a.txt")
        OnThread(Sub()
                     Browse(root)
                     Click(Forms.Form1.Button3)
                     ' With no text, only a message appears and no result window opens.
                     Assert.Equal(New String() {"Please Enter a string to search"}, Click(Forms.search.Button1))
                     Assert.False(Application.OpenForms.OfType(Of Global.WindowsApplication1.searchresult)().Any())
                 End Sub)
    End Sub

End Class
