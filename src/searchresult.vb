''' <summary>
''' Result window whose Button1 leaves closing to Form1.closesearchresult.
''' </summary>
Public Class searchresult

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.closesearchresult()
    End Sub

End Class
