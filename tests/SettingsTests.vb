''' <summary>
''' Each test opens the settings dialog at one tab through OpenTab, edits its grid or controls, and
''' clicks a button. It then checks the saved rows and, where it matters, the launcher's category
''' list, since saving also refreshes the launcher.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Only B has a title, and the sort mode is set to follow ソート, so the list order is
    ''' predictable.
    ''' </summary>
    Const Categories As String = "insert into ランチャーカテゴリ (カテゴリ,ソート) values ('A',1),('B',2),('C',3);" &
        "insert into ランチャー (カテゴリ,タイトル,ソート) values ('B','b1',1);" &
        "update パラメータ set 設定値 = 'setting' where 設定内容 = 'ランチャーソート';"

    <Fact>
    Sub CategorySaveKeepsGridOrderDeletesRemovedInsertsAddedAndCarriesRename()
        Fresh(Categories)
        OpenTab(0)
        Dim grid As DataGridView = Settings.DataGridView1
        grid.CurrentCell = grid(0, 0)
        Settings.Button2.PerformClick()
        grid.CurrentCell = grid(0, 0)
        Settings.Button4.PerformClick()
        Settings.Button1.PerformClick()
        ' Row 2 is written twice: first the added row becomes D, then after the reorder row 2
        ' holds B, which is renamed B2.
        grid.Rows(2).Cells(0).Value = "D"
        Settings.Button3.PerformClick()
        grid.Rows(2).Cells(0).Value = "B2"
        Settings.Button5.PerformClick()
        ' Grid order C, D, B2 is saved as sorts 1 to 3, and A, removed from the grid, is deleted;
        ' b1 follows its category's rename.
        Assert.Equal("C:1,D:2,B2:3", Query("v", "select カテゴリ || ':' || ソート as v from ランチャーカテゴリ order by ソート"))
        Assert.Equal("B2", Query("カテゴリ", "select カテゴリ from ランチャー"))
        Assert.Equal(",C,D,B2", Items(Main.ComboBox1))
    End Sub

    <Fact>
    Sub CategoryWithTitlesIsNotDeleted()
        Fresh(Categories)
        OpenTab(0)
        ' Row 1 is B, which has title b1, so deleting it shows a message and the grid keeps three
        ' rows.
        Settings.DataGridView1.CurrentCell = Settings.DataGridView1(0, 1)
        Assert.Equal("メッセージ", Answer(AddressOf Settings.Button2.PerformClick))
        Assert.Equal(3, Settings.DataGridView1.RowCount)
        Settings.Button6.PerformClick()
        ' The table still holds all three categories, in their order.
        Assert.Equal("A,B,C", Query("カテゴリ", "select カテゴリ from ランチャーカテゴリ order by ソート"))
    End Sub

    <Fact>
    Sub GridButtonsDoNothingWhileTheGridIsEmpty()
        Fresh()
        ' Closing first makes the next OpenTab load the dialog from the empty tables.
        Settings.Close()
        OpenTab(0)
        For Each button As Button In {Settings.Button2, Settings.Button3, Settings.Button4}
            button.PerformClick()
        Next
        OpenTab(1)
        For Each button As Button In {Settings.Button9, Settings.Button10, Settings.Button11}
            button.PerformClick()
        Next
        ' The test passes if no click throws on an empty grid.
        Assert.Equal(0, Settings.DataGridView2.RowCount)
        Settings.Close()
    End Sub

    <Fact>
    Sub TitleSaveKeepsGridOrderAndDeletesOnlyWithinCategory()
        Fresh("insert into ランチャーカテゴリ (カテゴリ,ソート) values ('X',1),('Y',2);" &
              "insert into ランチャー (カテゴリ,タイトル,ソート) values ('X','t1',1),('X','t2',2),('X','t3',3),('Y','y1',0);")
        OpenTab(1)
        Settings.ComboBox1.SelectedItem = "X"
        Dim grid As DataGridView = Settings.DataGridView2
        grid.CurrentCell = grid(0, 0)
        Settings.Button9.PerformClick()
        grid.CurrentCell = grid(0, 2)
        Settings.Button10.PerformClick()
        grid.CurrentCell = grid(0, 0)
        Settings.Button11.PerformClick()
        grid.Rows(1).Cells(0).Value = "T1"
        Settings.Button8.PerformClick()
        ' X's grid ends as t3, T1, saved as sorts 1 and 2; t2 is deleted, while Y's y1 keeps sort
        ' 0.
        Assert.Equal("t3:1,T1:2,y1:0", Query("v", "select タイトル || ':' || ソート as v from ランチャー order by カテゴリ, ソート"))
    End Sub

    <Fact>
    Sub MovedTitleGoesToTargetCategory()
        Fresh("insert into ランチャーカテゴリ (カテゴリ,ソート) values ('X',1),('Y',2);" &
              "insert into ランチャー (カテゴリ,タイトル,ソート) values ('X','a',1),('X','b',2);")
        OpenTab(2)
        Settings.ComboBox2.SelectedItem = "X"
        Assert.Equal(",a,b", Items(Settings.ComboBox3))
        Settings.ComboBox3.SelectedItem = "a"
        Settings.ComboBox4.SelectedItem = "Y"
        Settings.Button14.PerformClick()
        ' The moved title gets sort 0 in Y, and b keeps its sort 2 in X.
        Assert.Equal("Y:a:0,X:b:2", Query("v", "select カテゴリ || ':' || タイトル || ':' || ソート as v from ランチャー order by ID"))
    End Sub

    <Fact>
    Sub OptionsShowSavedSettingsAndSaveNewOnes()
        Fresh("insert into ランチャーカテゴリ (カテゴリ,ソート) values ('zeta',1),('alpha',2);")
        OpenTab(3)
        ' These states come from the settings in the shipped data.sql.
        Assert.True(Settings.CheckBox1.Checked)
        Assert.False(Settings.CheckBox2.Checked)
        Assert.True(Settings.RadioButton2.Checked)
        Settings.CheckBox1.Checked = False
        Settings.CheckBox2.Checked = True
        Settings.RadioButton1.Checked = True
        Settings.Location = New Point(210, 220)
        Settings.Button16.PerformClick()
        ' rowid order follows the order in which the three settings rows were inserted.
        Assert.Equal("false,true,setting", Query("設定値", "select 設定値 from パラメータ where 設定内容 in ('ランチャー最前面','ランチャー位置固定','ランチャーソート') order by rowid"))
        Assert.Equal(",zeta,alpha", Items(Main.ComboBox1))
        Main.Location = New Point(0, 0)
        ' With the lock now on, the launcher snaps back to where the dialog stood when the
        ' settings were saved.
        Assert.Equal(New Point(210, 220), Main.Location)
    End Sub
End Class
