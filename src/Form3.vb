''' <summary>
''' A dialog over the launcher window (Form1) that edits data stored through the shared ADODB
''' connection DB, with one tab per task. Tab 0 renames, reorders, adds and deletes categories in
''' ランチャーカテゴリ. Tab 1 reorders and deletes the titles of one category in ランチャー. Tab 2 moves one title
''' to another category. Tab 3 edits three パラメータ settings, mirrored in the shared variables ff, lc
''' and sr. The grids and combo boxes are filled from the database by TabControl1_Click, edits stay
''' in the controls until a save button writes them all at once, and every save ends with
''' Form1.setcombo() and closing the form, so Form1 rebuilds its lists from the new data.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' The TopMost setting follows the shared ff value written by the options tab, and the dialog
    ''' opens at Form1's position. Calling the tab handler directly fills whichever tab is selected
    ''' at load, because the Click handler does not run until a tab is clicked.
    ''' </summary>
    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If ff = "false" Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If
        Me.Location = Form1.Location
        TabControl1_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reloads only the controls of the selected tab, so each click throws away unsaved edits on
    ''' that tab. Every category list is read ordered by ソート, which is the order the save buttons
    ''' write.
    ''' </summary>
    Sub TabControl1_Click(sender As System.Object, e As System.EventArgs) Handles TabControl1.Click
        Select Case TabControl1.SelectedIndex
            ' The grid keeps three columns per category: column 0 is the editable name, column 1
            ' keeps the name as loaded, and column 2 holds the ID. Button5 compares columns 0 and
            ' 1 to detect a rename, and an empty ID marks a row not yet in the database.
            Case Is = 0
                Dim rs4 As New ADODB.Recordset
                Dim rc4 As Integer
                DataGridView1.Rows.Clear()
                rs4.Open("select * from ランチャーカテゴリ order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs4.EOF = False Then
                    Do
                        DataGridView1.Rows.Add()
                        rc4 = DataGridView1.RowCount - 1
                        DataGridView1.Rows(rc4).Cells(0).Value = rs4.Fields("カテゴリ").Value.ToString()
                        DataGridView1.Rows(rc4).Cells(1).Value = rs4.Fields("カテゴリ").Value.ToString()
                        DataGridView1.Rows(rc4).Cells(2).Value = rs4.Fields("ID").Value.ToString()
                        rs4.MoveNext()
                    Loop Until rs4.EOF = True
                End If
                rs4.Close()
            Case Is = 1
                Dim rs2 As New ADODB.Recordset
                ComboBox1.Items.Clear()
                ' A blank first entry lets the combo box start with no category chosen.
                ComboBox1.Items.Add("")
                rs2.Open("select * from ランチャーカテゴリ order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs2.EOF = False Then
                    Do
                        ComboBox1.Items.Add(rs2.Fields("カテゴリ").Value.ToString)
                        rs2.MoveNext()
                    Loop Until rs2.EOF = True
                End If
                rs2.Close()
            Case Is = 2
                Dim rs3 As New ADODB.Recordset
                ComboBox2.Items.Clear()
                ComboBox3.Items.Clear()
                ComboBox4.Items.Clear()
                ComboBox2.Items.Add("")
                ComboBox4.Items.Add("")
                rs3.Open("select * from ランチャーカテゴリ order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs3.EOF = False Then
                    Do
                        ComboBox2.Items.Add(rs3.Fields("カテゴリ").Value.ToString)
                        ComboBox4.Items.Add(rs3.Fields("カテゴリ").Value.ToString)
                        rs3.MoveNext()
                    Loop Until rs3.EOF = True
                End If
                rs3.Close()
            ' Each パラメータ row is read without an EOF check, so the three rows must exist or reading
            ' the field fails. A check box or radio button is only ever set, never cleared, here.
            Case Is = 3
                Dim rs As New ADODB.Recordset
                Dim rs5 As New ADODB.Recordset
                Dim rs6 As New ADODB.Recordset
                rs.Open("select * from パラメータ where 設定内容 = 'ランチャー最前面' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs.Fields("設定値").Value.ToString() = "true" Then
                    CheckBox1.Checked = True
                End If
                rs5.Open("select * from パラメータ where 設定内容 = 'ランチャー位置固定' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs5.Fields("設定値").Value.ToString() = "true" Then
                    CheckBox2.Checked = True
                End If
                rs6.Open("select * from パラメータ where 設定内容 = 'ランチャーソート' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If rs6.Fields("設定値").Value.ToString() = "setting" Then
                    RadioButton1.Checked = True
                End If
                rs.Close()
                rs5.Close()
                rs6.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Moves the current category row up one place by swapping all three cells with the row above,
    ''' so name, original name and ID stay together. Row 0 is left as is, and the current cell
    ''' follows the moved row so repeated clicks keep moving it.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim temp(3) As String
        Dim rc As Integer
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView1.CurrentCell.RowIndex
        If rc > 0 Then
            temp(0) = DataGridView1.Rows(rc).Cells(0).Value
            temp(1) = DataGridView1.Rows(rc).Cells(1).Value
            temp(2) = DataGridView1.Rows(rc).Cells(2).Value
            DataGridView1.Rows(rc).Cells(0).Value = DataGridView1.Rows(rc - 1).Cells(0).Value
            DataGridView1.Rows(rc).Cells(1).Value = DataGridView1.Rows(rc - 1).Cells(1).Value
            DataGridView1.Rows(rc).Cells(2).Value = DataGridView1.Rows(rc - 1).Cells(2).Value
            DataGridView1.Rows(rc - 1).Cells(0).Value = temp(0)
            DataGridView1.Rows(rc - 1).Cells(1).Value = temp(1)
            DataGridView1.Rows(rc - 1).Cells(2).Value = temp(2)
            DataGridView1.CurrentCell = DataGridView1(0, rc - 1)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Button3 that moves the current row down one place, doing nothing on the last row.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim temp(3) As String
        Dim rc As Integer
        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView1.CurrentCell.RowIndex
        If rc < DataGridView1.RowCount - 1 Then
            temp(0) = DataGridView1.Rows(rc).Cells(0).Value
            temp(1) = DataGridView1.Rows(rc).Cells(1).Value
            temp(2) = DataGridView1.Rows(rc).Cells(2).Value
            DataGridView1.Rows(rc).Cells(0).Value = DataGridView1.Rows(rc + 1).Cells(0).Value
            DataGridView1.Rows(rc).Cells(1).Value = DataGridView1.Rows(rc + 1).Cells(1).Value
            DataGridView1.Rows(rc).Cells(2).Value = DataGridView1.Rows(rc + 1).Cells(2).Value
            DataGridView1.Rows(rc + 1).Cells(0).Value = temp(0)
            DataGridView1.Rows(rc + 1).Cells(1).Value = temp(1)
            DataGridView1.Rows(rc + 1).Cells(2).Value = temp(2)
            DataGridView1.CurrentCell = DataGridView1(0, rc + 1)
        End If
    End Sub

    ''' <summary>
    ''' The close buttons discard grid and option edits, because only the save buttons write to the
    ''' database.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Me.Close()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the category grid in three passes: zero every ソート, write each row with its 1-based
    ''' grid position, then delete every category still at 0. For example, grid rows A(ID 5), new B,
    ''' C(ID 2) give A=1, B inserted with 2, C=3, while a category with ID 7 that was removed from
    ''' the grid keeps 0 and is deleted.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim rc As Integer
        Dim n2 As Integer
        DB.Execute("update ランチャーカテゴリ set ソート = 0 ;")
        rc = DataGridView1.RowCount
        For n2 = 1 To rc
            If DataGridView1.Rows(n2 - 1).Cells(2).Value <> "" Then
                ' Val turns the ID text into a number, so only a number is placed in the SQL.
                ' Single quotes in names are doubled so they stay inside the SQL string literal.
                DB.Execute("update ランチャーカテゴリ set カテゴリ = '" + DataGridView1.Rows(n2 - 1).Cells(0).Value.ToString.Replace("'", "''") + "',ソート = " + n2.ToString + " where ID = " + Val(DataGridView1.Rows(n2 - 1).Cells(2).Value.ToString).ToString + " ;")
                ' When a category was renamed, its titles in ランチャー are moved to the new name,
                ' matched by the name as loaded in column 1.
                If DataGridView1.Rows(n2 - 1).Cells(0).Value <> DataGridView1.Rows(n2 - 1).Cells(1).Value Then
                    DB.Execute("update ランチャー set カテゴリ = '" + DataGridView1.Rows(n2 - 1).Cells(0).Value.ToString.Replace("'", "''") + "' where カテゴリ = '" + DataGridView1.Rows(n2 - 1).Cells(1).Value.ToString.Replace("'", "''") + "' ;")
                End If
            Else
                ' Rows added with Button1 have an empty ID and are inserted, with the database
                ' assigning their ID.
                DB.Execute("insert into ランチャーカテゴリ (カテゴリ,ソート) values('" + DataGridView1.Rows(n2 - 1).Cells(0).Value.ToString.Replace("'", "''") + "'," + n2.ToString + ") ;")
            End If
        Next n2
        ' Removes the categories that no longer appear in the grid, since every category still
        ' listed received a ソート of 1 or more.
        DB.Execute("delete from ランチャーカテゴリ where ソート = 0 ;")
        Form1.setcombo()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds a blank row for a new category; the empty ID in column 2 is what makes Button5 insert
    ''' it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim rc As Integer
        DataGridView1.Rows.Add()
        rc = DataGridView1.RowCount - 1
        DataGridView1.Rows(rc).Cells(0).Value = ""
        DataGridView1.Rows(rc).Cells(1).Value = ""
        DataGridView1.Rows(rc).Cells(2).Value = ""
        DataGridView1.CurrentCell = DataGridView1(0, rc)
    End Sub

    ''' <summary>
    ''' Deleting a category only removes it from the grid, and the database row is deleted when
    ''' Button5 runs its ソート = 0 cleanup. A category that still has titles in ランチャー is refused with
    ''' a message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim rc As Integer
        Dim n As Integer
        Dim cate As String
        Dim rs5 As New ADODB.Recordset

        If DataGridView1.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView1.CurrentCell.RowIndex
        ' Linked titles are looked up by the name in the second column, which is the name still
        ' in the database, so a rename not yet saved does not hide them.
        cate = DataGridView1.Rows(rc).Cells(1).Value.ToString()
        rs5.Open("select * from ランチャー where カテゴリ = '" + cate.Replace("'", "''") + "' ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If rs5.EOF = False Then
            rs5.Close()
            MsgBox("カテゴリに紐つくタイトルが残っているため、削除できません。", , "メッセージ")
            Exit Sub
        End If
        rs5.Close()

        ' Shifts every later row up by one and drops the last row. For example, with rows A, B, C
        ' and B current (rc = 1), C is copied into row 1 and row 2 is removed, leaving A, C.
        For n = rc + 1 To DataGridView1.RowCount - 1
            DataGridView1.Rows(n - 1).Cells(0).Value = DataGridView1.Rows(n).Cells(0).Value
            DataGridView1.Rows(n - 1).Cells(1).Value = DataGridView1.Rows(n).Cells(1).Value
            DataGridView1.Rows(n - 1).Cells(2).Value = DataGridView1.Rows(n).Cells(2).Value
        Next n
        DataGridView1.Rows.RemoveAt(DataGridView1.RowCount - 1)

    End Sub

    ''' <summary>
    ''' Loads the titles of the chosen category into DataGridView2, using the same three-column
    ''' layout as the category grid: editable title, title as loaded, and ID.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim rs4 As New ADODB.Recordset
        Dim rc4 As Integer
        DataGridView2.Rows.Clear()
        rs4.Open("select * from ランチャー where カテゴリ = '" + ComboBox1.Text.Replace("'", "''") + "' order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If rs4.EOF = False Then
            Do
                DataGridView2.Rows.Add()
                rc4 = DataGridView2.RowCount - 1
                DataGridView2.Rows(rc4).Cells(0).Value = rs4.Fields("タイトル").Value.ToString()
                DataGridView2.Rows(rc4).Cells(1).Value = rs4.Fields("タイトル").Value.ToString()
                DataGridView2.Rows(rc4).Cells(2).Value = rs4.Fields("ID").Value.ToString()
                rs4.MoveNext()
            Loop Until rs4.EOF = True
        End If
        rs4.Close()
    End Sub

    ''' <summary>
    ''' Moves the current title row up by swapping all three cells with the row above, like Button3.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim temp(3) As String
        Dim rc As Integer
        If DataGridView2.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView2.CurrentCell.RowIndex
        If rc > 0 Then
            temp(0) = DataGridView2.Rows(rc).Cells(0).Value
            temp(1) = DataGridView2.Rows(rc).Cells(1).Value
            temp(2) = DataGridView2.Rows(rc).Cells(2).Value
            DataGridView2.Rows(rc).Cells(0).Value = DataGridView2.Rows(rc - 1).Cells(0).Value
            DataGridView2.Rows(rc).Cells(1).Value = DataGridView2.Rows(rc - 1).Cells(1).Value
            DataGridView2.Rows(rc).Cells(2).Value = DataGridView2.Rows(rc - 1).Cells(2).Value
            DataGridView2.Rows(rc - 1).Cells(0).Value = temp(0)
            DataGridView2.Rows(rc - 1).Cells(1).Value = temp(1)
            DataGridView2.Rows(rc - 1).Cells(2).Value = temp(2)
            DataGridView2.CurrentCell = DataGridView2(0, rc - 1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the current title row down by swapping all three cells with the row below, like
    ''' Button4.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim temp(3) As String
        Dim rc As Integer
        If DataGridView2.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView2.CurrentCell.RowIndex
        If rc < DataGridView2.RowCount - 1 Then
            temp(0) = DataGridView2.Rows(rc).Cells(0).Value
            temp(1) = DataGridView2.Rows(rc).Cells(1).Value
            temp(2) = DataGridView2.Rows(rc).Cells(2).Value
            DataGridView2.Rows(rc).Cells(0).Value = DataGridView2.Rows(rc + 1).Cells(0).Value
            DataGridView2.Rows(rc).Cells(1).Value = DataGridView2.Rows(rc + 1).Cells(1).Value
            DataGridView2.Rows(rc).Cells(2).Value = DataGridView2.Rows(rc + 1).Cells(2).Value
            DataGridView2.Rows(rc + 1).Cells(0).Value = temp(0)
            DataGridView2.Rows(rc + 1).Cells(1).Value = temp(1)
            DataGridView2.Rows(rc + 1).Cells(2).Value = temp(2)
            DataGridView2.CurrentCell = DataGridView2(0, rc + 1)
        End If
    End Sub

    ''' <summary>
    ''' Removes the current title from the grid by shifting later rows up. The database row is
    ''' deleted when Button8 saves.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim rc As Integer
        Dim n As Integer
        If DataGridView2.CurrentCell Is Nothing Then Exit Sub
        rc = DataGridView2.CurrentCell.RowIndex
        For n = rc + 1 To DataGridView2.RowCount - 1
            DataGridView2.Rows(n - 1).Cells(0).Value = DataGridView2.Rows(n).Cells(0).Value
            DataGridView2.Rows(n - 1).Cells(1).Value = DataGridView2.Rows(n).Cells(1).Value
            DataGridView2.Rows(n - 1).Cells(2).Value = DataGridView2.Rows(n).Cells(2).Value
        Next n
        DataGridView2.Rows.RemoveAt(DataGridView2.RowCount - 1)
    End Sub

    ''' <summary>
    ''' Saves the title grid for the category in ComboBox1 by zeroing that category's ソート, writing
    ''' each row's title with its 1-based position by ID, and deleting that category's titles left
    ''' at 0. Titles of other categories are untouched, and no rows are inserted here.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim rc As Integer
        Dim n2 As Integer
        DB.Execute("update ランチャー set ソート = 0 where カテゴリ = '" + ComboBox1.Text.Replace("'", "''") + "' ;")
        rc = DataGridView2.RowCount
        For n2 = 1 To rc
            DB.Execute("update ランチャー set タイトル = '" + DataGridView2.Rows(n2 - 1).Cells(0).Value.ToString.Replace("'", "''") + "',ソート = " + n2.ToString + " where ID = " + Val(DataGridView2.Rows(n2 - 1).Cells(2).Value.ToString).ToString + " ;")
        Next n2
        DB.Execute("delete from ランチャー where カテゴリ = '" + ComboBox1.Text.Replace("'", "''") + "' and ソート = 0 ;")
        Form1.setcombo()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills ComboBox3 with the titles of the source category chosen in ComboBox2, in ソート order and
    ''' after a blank entry.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim rs4 As New ADODB.Recordset
        ComboBox3.Items.Clear()
        ComboBox3.Items.Add("")
        rs4.Open("select * from ランチャー where カテゴリ = '" + ComboBox2.Text.Replace("'", "''") + "' order by ソート asc ;", DB, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If rs4.EOF = False Then
            Do
                ComboBox3.Items.Add(rs4.Fields("タイトル").Value.ToString)
                rs4.MoveNext()
            Loop Until rs4.EOF = True
        End If
        rs4.Close()
    End Sub

    ''' <summary>
    ''' Moves the title chosen in ComboBox3 from the ComboBox2 category to the ComboBox4 category,
    ''' matched by both category and title. ソート 0 sorts it ahead of the target category's other
    ''' titles until that category is saved again in tab 1.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        DB.Execute("update ランチャー set カテゴリ = '" & ComboBox4.Text.Replace("'", "''") & "',ソート = 0 where カテゴリ = '" & ComboBox2.Text.Replace("'", "''") & "' and タイトル = '" & ComboBox3.Text.Replace("'", "''") & "' ;")
        TabControl1_Click(sender, e)
        Form1.setcombo()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the option controls into the shared variables and applies them at once. ff sets this
    ''' form's TopMost, lc = "true" records the current position in lx and ly, and sr decides
    ''' whether Form1's two combo boxes sort their items or keep the order they are filled in. Then
    ''' the three values are stored in パラメータ.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click

        If CheckBox1.Checked = True Then
            ff = "true"
        Else
            ff = "false"
        End If
        If ff = "false" Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If

        If CheckBox2.Checked = True Then
            lc = "true"
        Else
            lc = "false"
        End If
        If lc = "true" Then
            lx = Me.Location.X
            ly = Me.Location.Y
        End If

        If RadioButton1.Checked = True Then
            sr = "setting"
        Else
            sr = "auto"
        End If
        If sr = "setting" Then
            Form1.ComboBox1.Sorted = False
            Form1.ComboBox2.Sorted = False
        Else
            Form1.ComboBox1.Sorted = True
            Form1.ComboBox2.Sorted = True
        End If
        DB.Execute("update パラメータ set 設定値 = '" & ff & "' where 設定内容 = 'ランチャー最前面' ;")
        DB.Execute("update パラメータ set 設定値 = '" & lc & "' where 設定内容 = 'ランチャー位置固定' ;")
        DB.Execute("update パラメータ set 設定値 = '" & sr & "' where 設定内容 = 'ランチャーソート' ;")
        Form1.setcombo()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Forces the form back to 286 by 332 on every size change, so it cannot be resized.
    ''' </summary>
    Private Sub Form3_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        Me.Size = New System.Drawing.Size(286, 332)
    End Sub
End Class
