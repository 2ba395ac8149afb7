''' <summary>
''' Checks the main window: starting the program, choosing a folder, refreshing, the names and paths
''' gathered below the folder, and the About box. Each body runs through OnThread to get its own
''' forms, and the lists returned by Click or Browse hold the texts of any message boxes.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartClassOpensTheMainWindow()
        ' Application.Run inside the entry point blocks until the main form closes, so this 50 ms
        ' timer polls for Form1, records its status and identity, then closes it so that Invoke
        ' can return.
        OnThread(Sub()
                     Dim status As String = Nothing
                     Dim isMain As Boolean
                     Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                     AddHandler timer.Tick, Sub()
                                                Dim main = Application.OpenForms.OfType(Of Global.WindowsApplication1.Form1)().FirstOrDefault()
                                                If main Is Nothing Then Return
                                                timer.Stop()
                                                status = main.ToolStripStatusLabel1.Text
                                                isMain = main Is Forms.Form1 AndAlso main Is Global.WindowsApplication1.My.MyProject.Application.ApplicationContext.MainForm
                                                main.Close()
                                            End Sub
                     timer.Start()
                     GetType(Global.WindowsApplication1.Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                     Assert.Equal("Ready...", status)
                     Assert.True(isMain)
                 End Sub)
    End Sub

    <Fact>
    Public Sub BrowseListsNamesOfFilesAndFolders()
        ' MakeTree roots the tree in a folder named top, hence the expected selfoldername.
        Dim root As String = MakeTree("a.txt", "b.log", "sub/", "other/")
        OnThread(Sub()
                     Assert.Empty(Browse(root))
                     Dim main = Forms.Form1
                     Assert.Equal(root, main.TextBox1.Text)
                     ' Sorted ordinally so the listing order does not matter.
                     Assert.Equal(New String() {"a.txt|File", "b.log|File", "other|Folder", "sub|Folder"}, ListedRows(main.ListView1).OrderBy(Function(r) r, StringComparer.Ordinal).ToArray())
                     Assert.Equal("top", main.selfoldername)
                     Assert.Equal("Files and Folders are loaded...", main.ToolStripStatusLabel1.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub RefreshPicksUpANewFileAndReportsAMissingFolder()
        Dim root As String = MakeTree("a.txt")
        OnThread(Sub()
                     Forms.Form1.Show()
                     ' Refreshing before any folder is chosen only warns.
                     Assert.Equal(New String() {"Folder does not exists"}, Click(Forms.Form1.Button5))
                     Browse(root)
                     ' Added after the first listing, so only the refresh can show it; filelist
                     ' then holds file names alone.
                     File.WriteAllText(Path.Combine(root, "new.txt"), "x")
                     Assert.Empty(Click(Forms.Form1.Button5))
                     Assert.Contains("new.txt|File", ListedRows(Forms.Form1.ListView1))
                     Assert.Equal(New String() {"a.txt", "new.txt"}, Forms.Form1.filelist.OrderBy(Function(n) n).ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub NamesBelowTheFolderAreGatheredWithTheirPaths()
        Dim root As String = MakeTree("top.txt", "one/two/deep.txt", "one/two/three/four/deeper.txt")
        OnThread(Sub()
                     Browse(root)
                     Dim main = Forms.Form1
                     ' Every depth is gathered, including the intermediate folders.
                     Assert.Equal(New String() {"deep.txt", "deeper.txt", "top.txt"}, main.subfilenames.OrderBy(Function(n) n).ToArray())
                     Assert.Equal(New String() {"four", "one", "three", "two"}, main.subfoldernames.OrderBy(Function(n) n).ToArray())
                     ' subfilenames and subfilepaths are parallel, so a name's index finds its
                     ' full path.
                     Dim i As Integer = main.subfilenames.IndexOf("deeper.txt")
                     Assert.Equal(Path.Combine(root, "one", "two", "three", "four", "deeper.txt"), main.subfilepaths(i))
                 End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsProductAndVersionAndOkClosesIt()
        OnThread(Sub()
                     Forms.Form1.Show()
                     ' About opens modelessly, or PerformClick would block here; closing a form
                     ' shown that way disposes it.
                     Forms.Form1.AboutToolStripMenuItem.PerformClick()
                     Dim about = Forms.AboutBox1
                     Assert.True(about.Visible)
                     ' Both labels come from the project's assembly information.
                     Assert.Equal("WindowsApplication1", about.Label1.Text)
                     Assert.Equal("Version 1.0.0.0", about.Label2.Text)
                     Click(about.Button1)
                     Assert.True(about.IsDisposed)
                 End Sub)
    End Sub

End Class
