''' <summary>
''' Tests drop a path on the launcher by raising its protected OnDragDrop, which opens the
''' registration dialog, then fill it in and submit it.
''' </summary>
Public Class RegistrationTests
    Sub Drop(file As String)
        Raise(Main, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {file}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>
    ''' The second path has a dot only in its folder, so the bare name must not be cut there.
    ''' </summary>
    <Theory>
    <InlineData("/home/user/memo.txt")>
    <InlineData("/tmp/a.b/memo")>
    Sub DroppedFileOpensRegistrationWithPathAndBareName(file As String)
        Fresh()
        Drop(file)
        Assert.True(Registration.Visible)
        Assert.Equal(file, Registration.TextBox1.Text)
        Assert.Equal("memo", Registration.TextBox2.Text)
        Registration.Button2.PerformClick()
    End Sub

    <Fact>
    Sub RegisteredFileIsListedUnderItsCategoryAndStarts()
        Dim mark As String = Path.GetTempFileName()
        Fresh("insert into ランチャーカテゴリ (カテゴリ,ソート) values ('X',1),('Y',2);")
        Drop(Script(mark))
        ' The blank first item comes before the categories, which follow ソート order.
        Assert.Equal(",X,Y", Items(Registration.ComboBox1))
        Registration.ComboBox1.SelectedItem = "Y"
        Registration.TextBox2.Text = "my tool"
        Registration.Button1.PerformClick()
        Assert.Equal("Y:my tool:0", Query("v", "select カテゴリ || ':' || タイトル || ':' || ソート as v from ランチャー"))
        Main.ComboBox1.SelectedItem = "Y"
        Assert.Equal(",my tool", Items(Main.ComboBox2))
        Main.ComboBox2.SelectedItem = "my tool"
        ' The script runs only if Button1 saved a link at the path the launcher opens.
        Assert.True(Appears(mark))
    End Sub
End Class
