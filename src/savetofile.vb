''' <summary>
''' A dialog that writes a listing of the file and folder names held in lists on Form1 to a CSV or
''' plain text file. The format and option controls keep the fields below up to date as they change,
''' and Button1 records the target path. Button2 checks the options, empties or creates the target,
''' writes a CSV header, and then calls the writer subs, which append one row per name. Each writer
''' picks its target the same way as the header step: savfile itself if that file exists, otherwise
''' savfile plus the format's extension. Errors from the writers are rethrown and reported as one
''' message by Button2.
''' </summary>
Public Class savetofile
    ''' <summary>
    ''' Stays Nothing until Button1 runs, and Button2 refuses to write while it is Nothing or empty.
    ''' </summary>
    Dim savfile As String
    ''' <summary>
    ''' True selects CSV rows and False selects plain text rows; every writer branches on it.
    ''' </summary>
    Dim csvflag As Boolean = True
    Dim filesav As Boolean = False
    Dim foldersav As Boolean = False
    ''' <summary>
    ''' Can only be True while CheckBox1 is checked, because unchecking CheckBox1 clears it and
    ''' disables CheckBox3.
    ''' </summary>
    Dim sizesav As Boolean = False
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The dialog result is not checked, so Cancel leaves FileName as it was; an empty name
        ' then fails Button2's Nothing test, since VB's = treats Nothing as an empty string.
        SaveFileDialog1.ShowDialog()
        TextBox1.Text = SaveFileDialog1.FileName
        savfile = TextBox1.Text
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' Unchecking the partner fires its handler, which does nothing when unchecked, so
            ' csvflag is set only here.
            RadioButton2.Checked = False
            csvflag = True
        End If
    End Sub

    Private Sub savetofile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting this fires RadioButton1_CheckedChanged, which sets csvflag True to match.
        RadioButton1.Checked = True
        CheckBox3.Enabled = False
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            RadioButton1.Checked = False
            csvflag = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            filesav = True
            CheckBox3.Enabled = True
            ' Unchecking CheckBox1 leaves CheckBox3's tick in place, so re-enabling it restores
            ' that earlier choice.
            sizesav = CheckBox3.Checked
        Else
            filesav = False
            CheckBox3.Enabled = False
            ' Sizes are written only as part of file rows, so the size option is dropped along
            ' with the file option.
            sizesav = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            foldersav = True
        Else
            foldersav = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            sizesav = True
        Else
            sizesav = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sizestr As String
        ' With sizes the header is "Name,Type,File size(bytes)"; without them it is "Name,Type,"
        ' with an empty third column.
        If sizesav = True Then
            sizestr = "File size(bytes)"
        Else
            sizestr = ""
        End If

        Try
            If filesav = False And foldersav = False And sizesav = False Then
                MessageBox.Show("Please Select an option")
                Return
            End If
            ' This test is true for both Nothing and "", so a cancelled first dialog also lands
            ' here.
            If savfile = Nothing Then
                MessageBox.Show("Please select a file")
                Return
            Else
                ' A new name that already ends in the chosen format's extension is created here as
                ' given, so that below and in the subs it counts as an existing file.
                If savfile.EndsWith(If(csvflag, ".csv", ".txt"), StringComparison.OrdinalIgnoreCase) Then My.Computer.FileSystem.WriteAllText(savfile, "", False)
                If csvflag = True Then
                    ' Example: a target of C:\out in CSV mode does not exist, so C:\out.csv is
                    ' written; choosing C:\out.txt in CSV mode gives C:\out.txt.csv.
                    If My.Computer.FileSystem.FileExists(savfile) Then
                        ' Truncating first and then appending the header drops anything left from
                        ' an earlier save.
                        My.Computer.FileSystem.WriteAllText(savfile, "", False)
                        My.Computer.FileSystem.WriteAllText(savfile, "Name,Type," + sizestr + vbCrLf, True)
                    Else
                        My.Computer.FileSystem.WriteAllText((savfile + ".csv"), "", False)
                        My.Computer.FileSystem.WriteAllText((savfile + ".csv"), "Name,Type," + sizestr + vbCrLf, True)
                    End If
                Else
                    ' Text output has no header, so emptying the target is the whole setup step.
                    If My.Computer.FileSystem.FileExists(savfile) Then
                        My.Computer.FileSystem.WriteAllText(savfile, "", False)
                    Else
                        My.Computer.FileSystem.WriteAllText((savfile + ".txt"), "", False)
                    End If
                End If

                ' filesizessub writes the file rows with sizes, taking the place of filessub, so
                ' file names are never written twice.
                If filesav = True And foldersav = True And sizesav = True Then
                    filesizessub()
                    folderssub()
                    ' The subs hand their errors on to the Catch below, so this message appears
                    ' only when all of them succeeded.
                    MessageBox.Show("File has been saved")
                ElseIf filesav = True And foldersav = True And sizesav = False Then
                    filessub()
                    folderssub()
                    MessageBox.Show("File has been saved")
                ElseIf filesav = True And foldersav = False And sizesav = True Then
                    filesizessub()
                    MessageBox.Show("File has been saved")
                ElseIf filesav = False And foldersav = True And sizesav = False Then
                    folderssub()
                    MessageBox.Show("File has been saved")
                ElseIf filesav = True And foldersav = False And sizesav = False Then
                    filessub()
                    MessageBox.Show("File has been saved")
                Else
                    ' Reached when sizesav is set without filesav, or with folders only, which the
                    ' CheckBox1 handler does not let the user produce.
                    MessageBox.Show("Please Select an option")
                End If
            End If
        Catch ex As Exception
            ' Rows written before the failure stay in the file, because each row is appended in
            ' its own write.
            MessageBox.Show("Error Opening File")
        End Try
    End Sub

    Public Sub filessub()
        Dim i As Integer
        Try

            If csvflag = True Then
                ' This repeats the existence check from Button2_Click. The header step left
                ' either savfile or savfile plus its extension, so both checks pick the same
                ' file.
                If My.Computer.FileSystem.FileExists(savfile) Then
                    ' An empty list writes nothing. Each row reopens the file in append mode, so
                    ' rows follow the header in list order.
                    For i = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText(savfile, csvname(Form1.filelist(i)) + "," + "File" + vbCrLf, True)
                    Next
                Else
                    For i = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".csv"), csvname(Form1.filelist(i)) + "," + "File" + vbCrLf, True)
                    Next
                End If
            Else
                If My.Computer.FileSystem.FileExists(savfile) Then
                    For i = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText(savfile, Form1.filelist(i) + vbCrLf, True)
                    Next
                Else
                    For i = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".txt"), Form1.filelist(i) + vbCrLf, True)
                    Next
                End If
            End If
        Catch Ex As Exception
            Throw
        End Try
    End Sub

    Public Sub filesizessub()
        Dim H As Integer
        Try
            If csvflag = True Then
                If My.Computer.FileSystem.FileExists(savfile) Then
                    For H = 0 To Form1.filelist.Count - 1
                        ' filepathlist(H) has to match filelist(H) by index. Example: "a,b.txt" of
                        ' 120 bytes gives "a,b.txt" in quotes, then ",File,120 bytes" and three
                        ' spaces, so the unit goes into the size column.
                        My.Computer.FileSystem.WriteAllText(savfile, csvname(Form1.filelist(H)) + "," + "File" + "," & My.Computer.FileSystem.GetFileInfo(Form1.filepathlist(H)).Length & " bytes" + "   " + vbCrLf, True)
                    Next
                Else
                    For H = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".csv"), csvname(Form1.filelist(H)) + "," + "File" + "," & My.Computer.FileSystem.GetFileInfo(Form1.filepathlist(H)).Length & " bytes" + "   " + vbCrLf, True)
                    Next
                End If
            Else
                If My.Computer.FileSystem.FileExists(savfile) Then
                    For H = 0 To Form1.filelist.Count - 1
                        ' Example: "a.txt" of 120 bytes gives "a.txt     File      120 bytes   ".
                        ' Text rows are padded with spaces, not split into columns.
                        My.Computer.FileSystem.WriteAllText(savfile, Form1.filelist(H) + "     File      " & My.Computer.FileSystem.GetFileInfo(Form1.filepathlist(H)).Length & " bytes" + "   " + vbCrLf, True)
                    Next
                Else
                    For H = 0 To Form1.filelist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".txt"), Form1.filelist(H) + "     File      " & My.Computer.FileSystem.GetFileInfo(Form1.filepathlist(H)).Length & " bytes" + "   " + vbCrLf, True)
                    Next
                End If
            End If
        Catch Ex As Exception
            Throw
        End Try
    End Sub

    Public Sub folderssub()
        Dim j As Integer
        Try


            ' This tests the text case first, the reverse of the other writers, but it picks the
            ' same target file for each format.
            If csvflag = False Then
                If My.Computer.FileSystem.FileExists(savfile) Then
                    For j = 0 To Form1.folderlist.Count - 1
                        ' Text rows use the raw name; only the CSV branch below passes names
                        ' through csvname.
                        My.Computer.FileSystem.WriteAllText(savfile, Form1.folderlist(j) + "       " + "Folder" + vbCrLf, True)
                    Next
                Else
                    For j = 0 To Form1.folderlist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".txt"), Form1.folderlist(j) + "       " + "Folder" + vbCrLf, True)
                    Next
                End If
            Else
                If My.Computer.FileSystem.FileExists(savfile) Then
                    For j = 0 To Form1.folderlist.Count - 1
                        My.Computer.FileSystem.WriteAllText(savfile, csvname(Form1.folderlist(j)) + "," + "Folder" + vbCrLf, True)
                    Next
                Else
                    For j = 0 To Form1.folderlist.Count - 1
                        My.Computer.FileSystem.WriteAllText((savfile + ".csv"), csvname(Form1.folderlist(j)) + "," + "Folder" + vbCrLf, True)
                    Next
                End If
            End If
        Catch Ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A CSV field that holds a comma or a quote is put in quotes, with its quotes doubled.
    ''' </summary>
    Function csvname(ByVal name As String) As String
        ' Example: a"b becomes "a""b" and x,y becomes "x,y"; other names come back unchanged. Or
        ' evaluates both Contains calls.
        If name.Contains(",") Or name.Contains("""") Then Return """" + name.Replace("""", """""") + """"
        Return name
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closing the dialog is handed to Form1, which owns this window.
        Form1.savetofileclose()
    End Sub

End Class
