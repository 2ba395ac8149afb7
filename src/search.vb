Public Class search

    ''' <summary>
    ''' Lists every name below the chosen folder that contains the text, case-sensitive as in
    ''' massrenamer, with its type and path.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim searchtext As String
        searchtext = TextBox1.Text
        If searchtext = Nothing Then
            MessageBox.Show("Please Enter a string to search")
            Return
        End If
        searchresult.ListView1.Items.Clear()
        addresults(Form1.subfilenames, Form1.subfilepaths, "File", searchtext)
        addresults(Form1.subfoldernames, Form1.subfolderpaths, "Folder", searchtext)
        searchresult.Label1.Text = searchresult.ListView1.Items.Count & " found in " & Form1.selfoldername
        searchresult.Show()
    End Sub

    ''' <summary>
    ''' names(i) and paths(i) belong to the same entry, as Form1.subfilessub fills them.
    ''' </summary>
    Private Sub addresults(ByVal names As List(Of String), ByVal paths As List(Of String), ByVal type As String, ByVal searchtext As String)
        Dim i As Integer
        For i = 0 To names.Count - 1
            If names(i).Contains(searchtext) Then
                searchresult.ListView1.Items().Add(names(i)).SubItems().AddRange(New String() {type, paths(i)})
            End If
        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.searchclose()
    End Sub

End Class
