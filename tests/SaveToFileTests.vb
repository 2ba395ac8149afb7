''' <summary>
''' Checks the Save list to file window opened from Button2 of the main window: which rows and
''' columns each option writes, how the target gets its extension, that an existing file is
''' replaced, and the order in which missing inputs are reported. OpenOn prepares the window, and
''' each test reads the written file after its thread ends.
''' </summary>
Public Class SaveToFileTests

    ''' <summary>Opens Save list to file from the main window on the folder and picks the target
    ''' with the window's Browse button.</summary>
    Private Function OpenOn(ByVal folder As String, ByVal target As String) As Global.WindowsApplication1.savetofile
        Browse(folder)
        ' An empty list means Button2 opened the window without a message.
        Assert.Empty(Click(Forms.Form1.Button2))
        Dim save = Forms.savetofile
        ' Click closes the save dialog as Cancel would, yet the tests expect this preset FileName
        ' to become the target.
        save.SaveFileDialog1.FileName = target
        Click(save.Button1)
        Return save
    End Function

    <Fact>
    Public Sub CsvHoldsFilesFoldersAndSizes()
        Dim root As String = MakeTree("a.txt", "sub/")
        ' No extension, so .csv, the default format, is appended; a.txt holds its own name, five
        ' bytes, and only files get a size.
        Dim target As String = Path.Combine(Path.GetDirectoryName(root), "list")
        OnThread(Sub()
                     Dim save = OpenOn(root, target)
                     save.CheckBox1.Checked = True
                     save.CheckBox2.Checked = True
                     save.CheckBox3.Checked = True
                     Assert.Equal(New String() {"File has been saved"}, Click(save.Button2))
                 End Sub)
        Assert.Equal("Name,Type,File size(bytes)" & vbCrLf & "a.txt,File,5 bytes   " & vbCrLf & "sub,Folder" & vbCrLf, File.ReadAllText(target & ".csv"))
    End Sub

    <Fact>
    Public Sub TextFileHoldsFileNamesOnly()
        Dim root As String = MakeTree("a.txt", "sub/")
        Dim target As String = Path.Combine(Path.GetDirectoryName(root), "list")
        OnThread(Sub()
                     Dim save = OpenOn(root, target)
                     ' RadioButton2 writes plain text with names only under .txt; the folder is
                     ' left out because CheckBox2 is not set.
                     save.RadioButton2.Checked = True
                     save.CheckBox1.Checked = True
                     Assert.Equal(New String() {"File has been saved"}, Click(save.Button2))
                 End Sub)
        Assert.Equal("a.txt" & vbCrLf, File.ReadAllText(target & ".txt"))
    End Sub

    <Fact>
    Public Sub ANewTargetThatEndsInItsExtensionIsWrittenAsChosen()
        Dim root As String = MakeTree("a.txt", "sub/")
        Dim target As String = Path.Combine(Path.GetDirectoryName(root), "list.csv")
        OnThread(Sub()
                     Dim save = OpenOn(root, target)
                     save.CheckBox1.Checked = True
                     save.CheckBox2.Checked = True
                     Assert.Equal(New String() {"File has been saved"}, Click(save.Button2))
                 End Sub)
        ' Without sizes the header keeps a trailing comma, and a name already ending in .csv is
        ' not extended again.
        Assert.Equal("Name,Type," & vbCrLf & "a.txt,File" & vbCrLf & "sub,Folder" & vbCrLf, File.ReadAllText(target))
        Assert.False(File.Exists(target & ".csv"))
    End Sub

    <Fact>
    Public Sub AnExistingTargetIsEmptiedAndWrittenAgain()
        Dim root As String = MakeTree("a.txt", "sub/")
        Dim target As String = Path.Combine(Path.GetDirectoryName(root), "list.csv")
        ' This earlier content must be replaced, not appended to.
        File.WriteAllText(target, "earlier rows" & vbCrLf)
        OnThread(Sub()
                     Dim save = OpenOn(root, target)
                     save.CheckBox2.Checked = True
                     Assert.Equal(New String() {"File has been saved"}, Click(save.Button2))
                 End Sub)
        Assert.Equal("Name,Type," & vbCrLf & "sub,Folder" & vbCrLf, File.ReadAllText(target))
        Assert.False(File.Exists(target & ".csv"))
    End Sub

    <Fact>
    Public Sub SaveAsksForAFolderAnOptionAndAFile()
        Dim root As String = MakeTree("a.txt")
        OnThread(Sub()
                     Forms.Form1.Show()
                     ' Without a folder no save window opens; inside it, an option is asked for
                     ' before a file.
                     Assert.Equal(New String() {"Please Select a folder to process"}, Click(Forms.Form1.Button2))
                     Assert.False(Application.OpenForms.OfType(Of Global.WindowsApplication1.savetofile)().Any())
                     Browse(root)
                     Click(Forms.Form1.Button2)
                     Dim save = Forms.savetofile
                     Assert.Equal(New String() {"Please Select an option"}, Click(save.Button2))
                     save.CheckBox1.Checked = True
                     Assert.Equal(New String() {"Please select a file"}, Click(save.Button2))
                 End Sub)
    End Sub

End Class
