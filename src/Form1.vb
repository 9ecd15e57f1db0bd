' Runs a small launcher window backed by a Jet (Access) database kept in a datalist folder beside
' the executable. Load opens the connection, applies the saved position, topmost, position-lock
' and sort settings from the パラメータ table, and then fills the category list. Picking a category
' fills the title list, and picking a title starts the shortcut file named after that row's ID.
' Dropping a file opens Form2 with its path and bare name, and disposal writes the position back
' before ending the program. Every query uses DB and fd, so Load must run before anything else.
Imports VB = Microsoft.VisualBasic
Public Class Form1

    Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '位置のセーブ
        DB.Execute("update パラメータ set 設定値 = '" & Me.Location.X & "' where 設定内容 = 'ランチャーx' ;")
        DB.Execute("update パラメータ set 設定値 = '" & Me.Location.Y & "' where 設定内容 = 'ランチャーy' ;")
        End

    End Sub

    Private Sub Form1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Form3.Show()

    End Sub

    Private Sub Form1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim fn As String      'ドロップ操作で取得したファイル名を格納するための変数です。

        ' ファイル名を取得する
        ' マルチドロップでも対応できるように配列になっている

        Dim ary() As String
        ' GetData returns every dropped path, but only the first one is used and the rest are
        ' ignored.
        ary = DirectCast(e.Data.GetData(DataFormats.FileDrop, False), String())
        ' ファイル名を取り出し
        fn = ary(0)
        Form2.Show()
        ' TextBox1 gets the full path, and TextBox2 below gets the name without folder or
        ' extension.
        Form2.TextBox1.Text = fn

        ' The extension is cut only when the last dot comes after the last folder separator, so
        ' "/tmp/a.b/memo" keeps its name instead of becoming "/tmp/a".
        If fn.LastIndexOf(".") > fn.LastIndexOf(IO.Path.DirectorySeparatorChar) Then
            fn = (fn.Substring(0, fn.LastIndexOf(".")))
        End If

        ' For example, "/home/user/memo.txt" ends up as "memo".
        fn = (fn.Substring(fn.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1))

        Form2.TextBox2.Text = fn

    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect, so DragDrop is raised only when the drag carries file
    ''' data.
    ''' </summary>
    Private Sub Form1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' ドラッグされてきたデータがファイルである場合
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' カーソルの形式をコピーにする
            e.Effect = DragDropEffects.Copy
        Else
            ' コピー不可を示す
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset
        Dim rs2 As New ADODB.Recordset
        Dim rs3 As New ADODB.Recordset
        Dim rs4 As New ADODB.Recordset
        Dim rs5 As New ADODB.Recordset


        ' fd ends in a backslash, so later code appends "data.mdb" or an ID plus ".lnk" to it
        ' directly.
        fd = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) & "\datalist\"


        DB.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fd & "data.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>;")

        rs.Open("select * from パラメータ where 設定内容 = 'ランチャーx' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        rs2.Open("select * from パラメータ where 設定内容 = 'ランチャーy' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ' The stored text is converted to Integer for this call, so the 設定値 rows must hold
        ' numbers.
        SetDesktopLocation(rs.Fields.Item("設定値").Value.ToString, rs2.Fields.Item("設定値").Value.ToString)
        rs3.Open("select * from パラメータ where 設定内容 = 'ランチャー最前面' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ff = rs3.Fields.Item("設定値").Value.ToString
        ' Only the exact text "false" turns topmost off; "False", an empty value or anything else
        ' leaves the window on top.
        If ff = "false" Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
        rs4.Open("select * from パラメータ where 設定内容 = 'ランチャー位置固定' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        lc = rs4.Fields.Item("設定値").Value.ToString
        ' Only the exact text "true" locks the window; lx and ly keep the loaded position for
        ' Form1_Move to return to.
        If lc = "true" Then
            '位置固定する場合の保存
            lx = rs.Fields.Item("設定値").Value.ToString
            ly = rs2.Fields.Item("設定値").Value.ToString

        End If
        rs5.Open("select * from パラメータ where 設定内容 = 'ランチャーソート' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        sr = rs5.Fields.Item("設定値").Value.ToString
        ' "setting" keeps the lists in the ソート order returned by the queries; any other value
        ' sorts them alphabetically.
        If sr = "setting" Then
            ComboBox1.Sorted = False
            ComboBox2.Sorted = False
        Else
            ComboBox1.Sorted = True
            ComboBox2.Sorted = True
        End If
        Call setcombo()
    End Sub
    ''' <summary>
    ''' Both lists are rebuilt, and a blank entry is put first so that no category is chosen at
    ''' start. The function always returns an empty string.
    ''' </summary>
    Public Function setcombo()
        Dim rs As New ADODB.Recordset
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()

        ComboBox1.Items.Add("")


        rs.Open("select * from ランチャーカテゴリ order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ' The EOF check is needed because Do ... Loop Until runs its body once before testing.
        If rs.EOF = False Then
            Do
                ComboBox1.Items.Add(rs.Fields.Item("カテゴリ").Value.ToString)
                rs.MoveNext()
            Loop Until (rs.EOF = True)
        End If
        rs.Close()
        Return ""

    End Function

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim rs As New ADODB.Recordset


        ComboBox2.Items.Clear()
        ' The leading blank entry lets the user pick nothing, which ComboBox2's handler ignores.
        ComboBox2.Items.Add("")

        ' Apostrophes in the category are doubled so the text stays inside the SQL quotes.
        rs.Open("select * from ランチャー where カテゴリ = '" & Replace(ComboBox1.Text, "'", "''") & "' order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            Do
                ComboBox2.Items.Add(rs.Fields.Item("タイトル").Value.ToString)
                rs.MoveNext()
            Loop Until (rs.EOF = True)
        End If
        rs.Close()

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim rs As New ADODB.Recordset

        If ComboBox2.Text = "" Then
            '何もしない
        Else

            rs.Open("select * from ランチャー where カテゴリ = '" & Replace(ComboBox1.Text, "'", "''") & "' and タイトル = '" & Replace(ComboBox2.Text, "'", "''") & "' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            ' For example, ID 12 starts fd & "12.lnk", which is datalist\12.lnk next to the
            ' executable.
            System.Diagnostics.Process.Start(fd & rs.Fields.Item("ID").Value.ToString & ".lnk")
            rs.Close()

        End If
    End Sub

    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If lc = "true" Then
            ' Any move sends the window back to the saved position while the lock is on.
            SetDesktopLocation(lx, ly)
        End If
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Every resize is undone by forcing the size back to 286 by 116.
        Me.Size = New Size(286, 116)
    End Sub
End Class
