Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user does. The default form instances are per thread, so
''' each test runs on a thread of its own and gets a fresh set of windows.
''' </summary>
Friend Module Ui

    Friend ReadOnly Property Forms As Global.WindowsApplication1.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    Friend Sub OnThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Assert.True(t.Join(120000), "the test thread did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Clicks the button, closes every modal window that the click opens (message boxes and file
    ''' dialogs, as Cancel would) and returns the message boxes' texts.
    ''' </summary>
    Friend Function Click(ByVal button As Button) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 30}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       End If
                                       If f.Modal Then f.Close()
                                   Next
                               End Sub
        timer.Start()
        button.PerformClick()
        timer.Dispose()
        Application.DoEvents()
        Return texts
    End Function

    ''' <summary>Shows the main window and chooses the folder with its Browse button.</summary>
    Friend Function Browse(ByVal folder As String) As List(Of String)
        Forms.Form1.Show()
        Forms.Form1.FolderBrowserDialog1.SelectedPath = folder
        Return Click(Forms.Form1.Button1)
    End Function

    ''' <summary>Makes a folder with the given files (paths relative to it, "/" as separator) and
    ''' empty folders (names ending in "/").</summary>
    Friend Function MakeTree(ByVal ParamArray entries As String()) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "w1test" & Guid.NewGuid().ToString("N"), "top")
        Directory.CreateDirectory(root)
        For Each entry As String In entries
            Dim full As String = Path.Combine(root, entry.TrimEnd("/"c).Replace("/"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(If(entry.EndsWith("/"), full, Path.GetDirectoryName(full)))
            If Not entry.EndsWith("/") Then File.WriteAllText(full, entry)
        Next
        Return root
    End Function

    Friend Function Names(ByVal folder As String) As String()
        Return Directory.GetFileSystemEntries(folder).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
    End Function

    Friend Function ListedRows(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToArray()
    End Function

End Module
