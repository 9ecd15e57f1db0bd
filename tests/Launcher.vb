Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's own forms on a fresh copy of the shipped database in the test output.
Module Launcher
    Public ReadOnly Folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location) & "/datalist/"

    Public ReadOnly Property Main As Form1
        Get
            Return WindowsApplication1.My.MyProject.Forms.Form1
        End Get
    End Property

    Public ReadOnly Property Registration As Form2
        Get
            Return WindowsApplication1.My.MyProject.Forms.Form2
        End Get
    End Property

    Public ReadOnly Property Settings As Form3
        Get
            Return WindowsApplication1.My.MyProject.Forms.Form3
        End Get
    End Property

    ' A new database from data.sql, plus the given rows.
    Sub Database(rows As String)
        File.Delete(Folder & "data.mdb")
        DB = New ADODB.Connection
        DB.Open("Data Source=" & Folder & "data.mdb")
        DB.Execute(File.ReadAllText(Folder & "data.sql") & rows)
    End Sub

    ' A new database, then the launcher loads as it does at start, when no position lock is set yet.
    Sub Fresh(Optional rows As String = "")
        Database(rows)
        lc = Nothing
        If Main.Visible Then Raise(Main, "OnLoad", EventArgs.Empty) Else Main.Show()
    End Sub

    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ' Opens the settings dialog and clicks the given tab.
    Sub OpenTab(tab As Integer)
        Settings.Show()
        Settings.TabControl1.SelectedIndex = tab
        Raise(Settings.TabControl1, "OnClick", EventArgs.Empty)
    End Sub

    ' Runs the action and closes the message box it shows; returns the message box's caption.
    Function Answer(action As Action) As String
        Dim caption As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                       caption = box.Text
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return caption
    End Function

    ' One column of each row, as text.
    Function Query(column As String, sql As String) As String
        Dim rs As New ADODB.Recordset, found As New List(Of String)
        rs.Open(sql, DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until rs.EOF
            found.Add(rs.Fields(column).Value.ToString())
            rs.MoveNext()
        Loop
        Return String.Join(",", found)
    End Function

    Function Items(box As ComboBox) As String
        Return String.Join(",", box.Items.Cast(Of String)())
    End Function

    Function Run(program As String, arguments As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    ' An executable script that writes a mark file when it runs.
    Function Script(mark As String) As String
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "touch " & mark & vbLf)
        Run("chmod", "+x " & file)
        System.IO.File.Delete(mark)
        Return file
    End Function

    Function Appears(file As String, Optional tenths As Integer = 100) As Boolean
        For i As Integer = 1 To tenths
            If System.IO.File.Exists(file) Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function
End Module
