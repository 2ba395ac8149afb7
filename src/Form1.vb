''' <summary>
''' Loads the contents of a chosen folder and shares them with the program's other windows through
''' public lists. A folder picked in the dialog is stored in selpath. reload then fills the
''' top-level file and folder lists and the list view, and calls subfilessub to gather the nested
''' paths and names. Each button or menu item that opens the save, search or renaming window calls
''' reload first, so the lists are rebuilt from disk just before that window appears. The public
''' close methods set the status text to "Done..." and close the matching window.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Path of the chosen folder. It stays Nothing until Button1 is used, and the actions that open
    ''' other windows refuse to proceed while it is Nothing.
    ''' </summary>
    Public selpath As String
    ''' <summary>
    ''' filepathlist and folderpathlist hold full paths of the direct children of selpath. filelist
    ''' and folderlist hold only their names at the same indices, so filelist(i) is the name of
    ''' filepathlist(i).
    ''' </summary>
    Public filepathlist As New System.Collections.Generic.List(Of String)
    Public folderpathlist As New System.Collections.Generic.List(Of String)
    Public filelist As New System.Collections.Generic.List(Of String)
    Public folderlist As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Filled by subfilessub: full paths of files and folders at every scanned depth. subfilenames
    ''' and subfoldernames hold the matching last segments at the same indices.
    ''' </summary>
    Public subfilepaths As New System.Collections.Generic.List(Of String)
    Public subfilenames As New System.Collections.Generic.List(Of String)
    Public subfolderpaths As New System.Collections.Generic.List(Of String)
    Public subfoldernames As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Last path segment of selpath, set by reload. It is not cleared, so it keeps its old value
    ''' when the folder no longer exists.
    ''' </summary>
    Public selfoldername As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog's result is not checked, so whatever SelectedPath holds afterwards, including
        ' after a cancel, becomes the text box value and selpath, and reload runs on it.
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath
        selpath = TextBox1.Text
        reload()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' This guard is shared with Button3, Button4 and the Save menu item. With no selection the
        ' window is not opened; with one, the lists are rebuilt before it is shown.
        If (selpath <> Nothing) Then
            reload()
            savetofile.Show()
        Else
            MessageBox.Show("Please Select a folder to process")
        End If

    End Sub

    Public Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (selpath <> Nothing) Then
            reload()
            search.Show()
        Else
            MessageBox.Show("Please Select a folder to process")
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If (selpath <> Nothing) Then
            reload()
            massrenamer.Show()
        Else
            MessageBox.Show("Please Select a folder to process")
        End If
    End Sub

    ''' <summary>
    ''' Clears the nine shared lists and the list view before filling them, so each call replaces
    ''' their contents rather than appending. selfoldername is not cleared. An exception in this
    ''' method's own file system calls is shown as a message, leaves the lists partly filled and
    ''' leaves the status at "Wait...".
    ''' </summary>
    Public Sub reload()

        ToolStripStatusLabel1.Text = "Wait..."
        Dim k, f As Integer
        Dim nameslist As New System.Collections.Generic.List(Of String)
        Dim dirnameslist As New System.Collections.Generic.List(Of String)
        k = 0
        f = 0
        filepathlist.Clear()
        folderpathlist.Clear()
        filelist.Clear()
        folderlist.Clear()
        ListView1.Items.Clear()
        subfilenames.Clear()
        subfolderpaths.Clear()
        subfoldernames.Clear()
        subfilepaths.Clear()

        Try
            ' If the folder was removed or renamed after being chosen, only the message is shown
            ' and the lists stay empty after the clearing above.
            If (My.Computer.FileSystem.DirectoryExists(selpath)) = True Then
                dirnameslist.AddRange(selpath.Split(IO.Path.DirectorySeparatorChar))
                ' The last segment after splitting on the directory separator is taken as the
                ' folder name: "C:\Users\me" gives "me". A drive root such as "D:\" ends with a
                ' separator, so its last segment is empty.
                f = dirnameslist.Count - 1
                selfoldername = dirnameslist(f)
                ' GetFiles and GetDirectories return only direct children here. Deeper content
                ' comes from subfilessub, which reads these two lists and so must run after they
                ' are filled.
                filepathlist.AddRange(My.Computer.FileSystem.GetFiles(selpath))
                folderpathlist.AddRange(My.Computer.FileSystem.GetDirectories(selpath))

                Dim M As Integer
                For M = 0 To filepathlist.Count - 1
                    ' nameslist is not cleared per path and keeps growing. Because AddRange
                    ' appends, its last element is still the final segment of the path just split:
                    ' "C:\a\b.txt" adds "C:", "a" and "b.txt", and k then points at "b.txt".
                    nameslist.AddRange(filepathlist(M).Split(IO.Path.DirectorySeparatorChar))
                    k = nameslist.Count - 1
                    filelist.Add(nameslist(k))
                    ' Each row's text is the name and its single subitem is the kind. Row M
                    ' matches filelist(M), and the folder rows come after all file rows.
                    ListView1.Items().Add(filelist(M)).SubItems().Add("File")

                Next

                Dim N As Integer
                For N = 0 To folderpathlist.Count - 1
                    nameslist.AddRange(folderpathlist(N).Split(IO.Path.DirectorySeparatorChar))
                    k = nameslist.Count - 1
                    folderlist.Add(nameslist(k))
                    ListView1.Items().Add(folderlist(N)).SubItems().Add("Folder")

                Next
                ' subfilessub catches its own exceptions, so the status below is set even when the
                ' deep scan stopped partway.
                subfilessub()
                ToolStripStatusLabel1.Text = "Files and Folders are loaded..."
            Else
                MessageBox.Show("Folder does not exists")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Public so code outside this form can call it. It sets the status text and closes its window,
    ''' in the same way as the other close helpers below.
    ''' </summary>
    Public Sub massrenamerclose()
        ToolStripStatusLabel1.Text = "Done..."
        massrenamer.Close()
    End Sub
    ''' <summary>
    ''' Walks the tree level by level instead of recursively. templistone holds folders two levels
    ''' below selpath (the children of folderpathlist), templisttwo three levels, and so on up to
    ''' templisteleven at twelve levels; anything deeper is never visited. For selpath\a\b,
    ''' folderpathlist holds a, templistone holds a\b, templisttwo is empty and every later loop
    ''' does nothing.
    ''' </summary>
    Public Sub subfilessub()

        Dim p, q, g, o, u, r, z, y, x, w, v, l, n, b, c As Integer
        Dim nameslist As New System.Collections.Generic.List(Of String)
        Dim templistone As New System.Collections.Generic.List(Of String)
        Dim templisttwo As New System.Collections.Generic.List(Of String)
        Dim templistthree As New System.Collections.Generic.List(Of String)
        Dim templistfour As New System.Collections.Generic.List(Of String)
        Dim templistfive As New System.Collections.Generic.List(Of String)
        Dim templistsix As New System.Collections.Generic.List(Of String)
        Dim templistseven As New System.Collections.Generic.List(Of String)
        Dim templisteight As New System.Collections.Generic.List(Of String)
        Dim templistnine As New System.Collections.Generic.List(Of String)
        Dim templistten As New System.Collections.Generic.List(Of String)
        Dim templisteleven As New System.Collections.Generic.List(Of String)
        p = 0
        q = 0
        g = 0
        o = 0
        u = 0
        r = 0
        z = 0
        y = 0
        x = 0
        w = 0
        v = 0
        l = 0
        n = 0
        b = 0
        c = 0
        nameslist.Clear()
        templistone.Clear()
        templisttwo.Clear()
        templistthree.Clear()
        templistfour.Clear()
        templistfive.Clear()
        templistsix.Clear()
        templistseven.Clear()
        templisteight.Clear()
        templistnine.Clear()
        templistten.Clear()
        templisteleven.Clear()
        Try
            ' Each level list is built from the one before it, so these loops must run in this
            ' order.
            For q = 0 To folderpathlist.Count - 1
                templistone.AddRange(My.Computer.FileSystem.GetDirectories(folderpathlist(q)))
            Next
            For p = 0 To templistone.Count - 1
                templisttwo.AddRange(My.Computer.FileSystem.GetDirectories(templistone(p)))
            Next
            For o = 0 To templisttwo.Count - 1
                templistthree.AddRange(My.Computer.FileSystem.GetDirectories(templisttwo(o)))
            Next

            For r = 0 To templistthree.Count - 1
                templistfour.AddRange(My.Computer.FileSystem.GetDirectories(templistthree(r)))
            Next

            For y = 0 To templistfour.Count - 1
                templistfive.AddRange(My.Computer.FileSystem.GetDirectories(templistfour(y)))
            Next
            For z = 0 To templistfive.Count - 1
                templistsix.AddRange(My.Computer.FileSystem.GetDirectories(templistfive(z)))
            Next
            For x = 0 To templistsix.Count - 1
                templistseven.AddRange(My.Computer.FileSystem.GetDirectories(templistsix(x)))
            Next

            For v = 0 To templistseven.Count - 1
                templisteight.AddRange(My.Computer.FileSystem.GetDirectories(templistseven(v)))
            Next

            For w = 0 To templisteight.Count - 1
                templistnine.AddRange(My.Computer.FileSystem.GetDirectories(templisteight(w)))
            Next

            For n = 0 To templistnine.Count - 1
                templistten.AddRange(My.Computer.FileSystem.GetDirectories(templistnine(n)))
            Next

            For l = 0 To templistten.Count - 1
                templisteleven.AddRange(My.Computer.FileSystem.GetDirectories(templistten(l)))
            Next
            ' The result starts with the top-level entries, followed by the contents of each level
            ' in turn. subfilepaths ends up with files in selpath and in every folder down to
            ' twelve levels below it. subfolderpaths ends up with folders down to thirteen levels
            ' below, because GetDirectories is also called on the twelfth-level folders.
            subfilepaths.AddRange(filepathlist)
            subfolderpaths.AddRange(folderpathlist)


            For g = 0 To folderpathlist.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(folderpathlist(g)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(folderpathlist(g)))

            Next
            For u = 0 To templistone.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistone(u)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistone(u)))

            Next
            For x = 0 To templisttwo.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templisttwo(x)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templisttwo(x)))

            Next
            For b = 0 To templistthree.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistthree(b)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistthree(b)))

            Next

            For c = 0 To templistfour.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistfour(c)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistfour(c)))

            Next
            For q = 0 To templistfive.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistfive(q)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistfive(q)))

            Next
            For p = 0 To templistsix.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistsix(p)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistsix(p)))

            Next
            For y = 0 To templistseven.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistseven(y)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistseven(y)))

            Next
            For v = 0 To templisteight.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templisteight(v)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templisteight(v)))

            Next
            For w = 0 To templistnine.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistnine(w)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistnine(w)))

            Next
            For o = 0 To templistten.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templistten(o)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templistten(o)))

            Next
            For u = 0 To templisteleven.Count - 1

                subfilepaths.AddRange(My.Computer.FileSystem.GetFiles(templisteleven(u)))
                subfolderpaths.AddRange(My.Computer.FileSystem.GetDirectories(templisteleven(u)))

            Next


            ' nameslist is cleared for each path here. The last element is the final segment
            ' either way, so subfilenames(z) is the name of subfilepaths(z).
            For z = 0 To subfilepaths.Count - 1
                nameslist.Clear()
                nameslist.AddRange(subfilepaths(z).Split(IO.Path.DirectorySeparatorChar))
                y = nameslist.Count - 1
                subfilenames.Add(nameslist(y))

            Next
            nameslist.Clear()
            For c = 0 To subfolderpaths.Count - 1
                nameslist.Clear()
                nameslist.AddRange(subfolderpaths(c).Split(IO.Path.DirectorySeparatorChar))
                y = nameslist.Count - 1
                subfoldernames.Add(nameslist(y))

            Next
            nameslist.Clear()

        Catch ex As Exception
            ' A failure in any single GetFiles or GetDirectories call, such as access being denied
            ' to one folder, stops the rest of the scan. The lists keep whatever was added before
            ' the failure.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Refreshes without the selpath guard that the other actions use, leaving reload's own
        ' DirectoryExists check to handle a bad path.
        reload()
    End Sub

    Private Sub BlogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlogToolStripMenuItem.Click
        ' Process.Start with a web address hands it to the shell, which opens it in the default
        ' browser. The other link menu items below work the same way.
        Process.Start("http://garrevex.blogspot.com")
    End Sub

    Private Sub SiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteToolStripMenuItem.Click
        Process.Start("http://garrevex.taltavel.com")
    End Sub
    Public Sub closesearchresult()
        ToolStripStatusLabel1.Text = "Done..."
        searchresult.Close()
    End Sub
    Public Sub searchclose()
        ToolStripStatusLabel1.Text = "Done..."
        search.Close()
    End Sub
    Public Sub savetofileclose()
        ToolStripStatusLabel1.Text = "Done..."
        savetofile.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' End stops the program at once, without raising the forms' closing events. The Exit menu item
    ''' does the same.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        End
    End Sub

    Private Sub MACAddressChangerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MACAddressChangerToolStripMenuItem.Click
        Process.Start("http://www.taltavel.com/win7-mac-address-changer")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If (selpath <> Nothing) Then
            reload()
            savetofile.Show()
        Else
            MessageBox.Show("Please Select a folder to process")
        End If
    End Sub

    Private Sub FeedbackContactToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackContactToolStripMenuItem.Click
        Process.Start("http://taltavel.com/contact")
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Process.Start("http://taltavel.com/win7-x-folder")
    End Sub
End Class
