' Runs every test of the Tests module, each on a new database and a new start of Form1, and
' answers each message box as a user would, keeping its text in Messages.
Module TestRunner
    Public Messages As New List(Of String)
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <STAThread()>
    Function Main() As Integer
        Dim failed As Integer
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        For Each test In GetType(Tests).GetMethods().Where(Function(m) m.DeclaringType Is GetType(Tests))
            Try
                IO.File.Copy(IO.Path.Combine(Folder, "empty.mdb"), IO.Path.Combine(Folder, "pclocksys.mdb"), True)
                Messages.Clear()
                test.Invoke(Nothing, Nothing)
                Console.WriteLine("PASS " & test.Name)
            Catch ex As Exception
                failed += 1
                Console.WriteLine("FAIL " & test.Name & ": " & If(ex.InnerException, ex).ToString())
            Finally
                StopProgram()
            End Try
        Next
        Console.WriteLine(If(failed = 0, "all tests passed", failed & " failed"))
        Return failed
    End Function

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Starts the program's main form, as My.Application does, and lets it load.</summary>
    Function StartProgram() As Form1
        Dim main As Form1 = Global.pclock.My.MyProject.Forms.Form1
        main.Show()
        Pump(300)
        Return main
    End Function

    Sub StopProgram()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Global.pclock.My.MyProject.Forms.Form1 = Nothing
        Pump(100)
    End Sub

    ''' <summary>Handles window messages and timers for ms, or until done is true.</summary>
    Function Pump(ByVal ms As Integer, Optional ByVal done As Func(Of Boolean) = Nothing) As Boolean
        Dim stopAt As Date = Now.AddMilliseconds(ms)
        Do While Now < stopAt
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(20)
        Loop
        Return done Is Nothing
    End Function

    ''' <summary>Runs SQL on the program's database and returns the first value.</summary>
    Function Sql(ByVal text As String) As Object
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Folder, "pclocksys.mdb"))
            cn.Open()
            Return New Mono.Data.Sqlite.SqliteCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Brings the button's tab pages to the front and clicks it.</summary>
    Sub Click(ByVal button As Object)
        Dim c As Control = If(TypeOf button Is ToolStripItem, button.Owner, button)
        Do While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        Loop
        button.PerformClick()
    End Sub

    ''' <summary>A copy of sleep named name, in a folder of the tests; its path.</summary>
    Function OwnProgram(ByVal name As String) As String
        Dim file As String = IO.Path.Combine(Folder, "programs", name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.Copy("/bin/sleep", file, True)
        Return file
    End Function

    ''' <summary>Starts a copy of sleep under a name of its own, for a minute.</summary>
    Function StartOwnProcess(ByVal name As String) As Diagnostics.Process
        Return Diagnostics.Process.Start(OwnProgram(name), "60")
    End Function

    Function Running(ByVal name As String) As Boolean
        Return Diagnostics.Process.GetProcessesByName(name).Length > 0
    End Function

    Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception(what & " (messages: " & String.Join(" | ", Messages) & ")")
    End Sub
End Module
