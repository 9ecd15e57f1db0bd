''' <summary>
''' Collects a category, title and target for a new launcher entry. On load it fills the category
''' list from the category table in sort order. On confirm it inserts the row, reads back its ID,
''' saves a shortcut pointing at the target, calls Form1.setcombo and closes.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim rs As New ADODB.Recordset
        If ff = "false" Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
        Me.Location = Form1.Location
        ComboBox1.Items.Clear()
        ' The empty first item lets an entry be saved with no category.
        ComboBox1.Items.Add("")
        rs.Open("select * from ランチャーカテゴリ order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ' Do…Loop Until runs its body before testing, so without this guard an empty table would
        ' read Fields past the last row.
        If rs.EOF = False Then
            Do
                ComboBox1.Items.Add(rs.Fields("カテゴリ").Value.ToString)
                rs.MoveNext()
            Loop Until rs.EOF = True
        End If
        rs.Close()
    End Sub

    ''' <summary>
    ''' The title is added with sort 0, as a moved title is, and its shortcut is named by the new
    ''' row's ID, so that the launcher opens it as datalist\ID.lnk.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cmd As New ADODB.Command
        Dim rs As New ADODB.Recordset
        Dim ws As Object
        Dim sc As Object
        cmd.ActiveConnection = DB
        cmd.CommandText = "insert into ランチャー (カテゴリ,タイトル,ソート) values(?,?,0) ;"
        cmd.Execute(, New Object() {ComboBox1.Text, TextBox2.Text})
        ' The new row is taken to be the one with the highest ID, so this read must follow the
        ' insert.
        rs.Open("select max(ID) as ID from ランチャー ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        ws = CreateObject("WScript.Shell")
        sc = ws.CreateShortcut(fd & rs.Fields("ID").Value.ToString & ".lnk")
        rs.Close()
        sc.TargetPath = TextBox1.Text
        sc.Save()
        Form1.setcombo()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
