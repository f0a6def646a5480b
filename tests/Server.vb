Imports System.Reflection
Imports System.Threading

''' <summary>
''' The test output folder is the server folder: the program keeps its files and user\ beside
''' itself, so each test lays out what it needs there, and the tests run one at a time.
''' </summary>
Module Server
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(managerform).Assembly.Location)

    ''' <summary>
    ''' Starts from a first run: no config.txt, no log, and user\mods holding the given mods.
    ''' </summary>
    Sub Lay(ParamArray mods() As String)
        File.Delete(Path.Combine(Folder, "config.txt"))
        File.Delete(Path.Combine(Folder, "modmanager.log"))
        If Directory.Exists(Path.Combine(Folder, "user")) Then Directory.Delete(Path.Combine(Folder, "user"), True)
        Directory.CreateDirectory(Path.Combine(Folder, "user", "mods"))
        For Each name In mods
            Directory.CreateDirectory(Path.Combine(Folder, "user", "mods", name))
        Next
    End Sub

    Function Open() As managerform
        Dim form As New managerform
        form.Show()
        Return form
    End Function

    Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Raises a control's event as a user's click does, through its protected On... method.
    ''' </summary>
    Sub Raise(control As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {args})
    End Sub

    Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of String).OrderBy(Function(item) item).ToArray()
    End Function

    Private Declare Function dup Lib "libc" (fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (fd As Integer, fd2 As Integer) As Integer
    Private Declare Function creat Lib "libc" (path As String, mode As Integer) As Integer
    Private Declare Function close Lib "libc" (fd As Integer) As Integer

    ''' <summary>
    ''' What the explorer that a click starts prints: its standard output, shared with this
    ''' process, goes to a file until the output holds the text waited for.
    ''' </summary>
    Function ExplorerOutput(click As Action, waitFor As String) As String
        Dim outFile = Path.Combine(Folder, "explorer.out")
        Dim saved = dup(1)
        Dim fd = creat(outFile, &H1A4)
        dup2(fd, 1)
        close(fd)
        Try
            click()
            Dim deadline = Date.Now.AddSeconds(20)
            Do Until File.ReadAllText(outFile).Contains(waitFor) OrElse Date.Now > deadline
                Thread.Sleep(100)
            Loop
        Finally
            dup2(saved, 1)
            close(saved)
        End Try
        Return File.ReadAllText(outFile)
    End Function
End Module
