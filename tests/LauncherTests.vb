''' <summary>
''' Each test rebuilds the database through Fresh with its own SQL appended, so the launcher reloads
''' from known rows. It then sets controls or raises protected handlers and checks the form or the
''' tables. Shortcut tests link a script that touches a mark file and poll for that file, because
''' the start happens in another process. The closing test runs the program as a separate process
''' under a window manager, because closing the launcher ends the whole process.
''' </summary>
Public Class LauncherTests
    ''' <summary>
    ''' The sort values put zeta before alpha, the reverse of alphabetical order, so the two sort
    ''' modes give different lists.
    ''' </summary>
    Const Categories As String = "insert into ランチャーカテゴリ (カテゴリ,ソート) values ('zeta',1),('alpha',2);"

    <Theory>
    <InlineData("setting", ",zeta,alpha")>
    <InlineData("auto", ",alpha,zeta")>
    Sub StartOpensAtSavedPositionWithCategoriesInSortOrder(sort As String, expected As String)
        Fresh(Categories & "update パラメータ set 設定値 = '150' where 設定内容 = 'ランチャーx'; update パラメータ set 設定値 = '160' where 設定内容 = 'ランチャーy';" &
              "update パラメータ set 設定値 = '" & sort & "' where 設定内容 = 'ランチャーソート';")
        Assert.Equal(New Point(150, 160), Main.Location)
        ' The leading comma is the blank first item; "setting" lists by the ソート column and "auto"
        ' lists by name.
        Assert.Equal(expected, Items(Main.ComboBox1))
    End Sub

    <Theory>
    <InlineData("false", False)>
    <InlineData("true", True)>
    Sub OnlyFalseTurnsAlwaysOnTopOff(setting As String, topmost As Boolean)
        Fresh("update パラメータ set 設定値 = '" & setting & "' where 設定内容 = 'ランチャー最前面';")
        Assert.Equal(topmost, Main.TopMost)
    End Sub

    <Fact>
    Sub ChoosingCategoryListsItsTitles()
        Fresh(Categories & "update パラメータ set 設定値 = 'setting' where 設定内容 = 'ランチャーソート';" &
              "insert into ランチャー (カテゴリ,タイトル,ソート) values ('zeta','second',2),('zeta','first',1),('alpha','other',1);")
        Main.ComboBox1.SelectedItem = "zeta"
        ' The titles are inserted out of order and listed by ソート; alpha's title stays out of the
        ' list.
        Assert.Equal(",first,second", Items(Main.ComboBox2))
    End Sub

    <Fact>
    Sub ChoosingTitleStartsItsShortcutAndBlankStartsNothing()
        Dim mark As String = Path.GetTempFileName()
        Fresh(Categories & "insert into ランチャー (カテゴリ,タイトル,ソート) values ('zeta','run',1);")
        Dim target As String = Script(mark)
        File.Delete(Folder & "1.lnk")
        ' This is a symbolic link, as the shortcut stub saves, named 1.lnk for the ID the test
        ' expects "run" to get.
        Run("ln", "-s " & target & " " & Folder & "1.lnk")
        Main.ComboBox1.SelectedItem = "zeta"
        Main.ComboBox2.SelectedItem = "run"
        Assert.True(Appears(mark))
        File.Delete(mark)
        Main.ComboBox2.SelectedIndex = 0
        ' Ten tenths give the blank item one second to start anything.
        Assert.False(Appears(mark, 10))
    End Sub

    <Fact>
    Sub DoubleClickOpensSettingsAtLauncherWithCategories()
        Fresh(Categories)
        Raise(Main, "OnDoubleClick", EventArgs.Empty)
        Assert.True(Settings.Visible)
        Assert.Equal(Main.Location, Settings.Location)
        Assert.Equal("zeta", Settings.DataGridView1.Rows(0).Cells(0).Value)
        Settings.Close()
    End Sub

    <Fact>
    Sub LockedLauncherMovesBackToItsPosition()
        Fresh("update パラメータ set 設定値 = 'true' where 設定内容 = 'ランチャー位置固定';")
        Main.Location = New Point(300, 310)
        ' No coordinates are updated here, so the lock returns the launcher to the position Fresh
        ' leaves in the database.
        Assert.Equal(New Point(100, 100), Main.Location)
    End Sub

    <Fact>
    Sub ResizingIsUndone()
        Fresh()
        Main.Size = New Size(500, 400)
        Assert.Equal(New Size(286, 116), Main.Size)
        Settings.Show()
        Settings.Size = New Size(500, 400)
        Assert.Equal(New Size(286, 332), Settings.Size)
        Settings.Close()
    End Sub

    ' The program runs as its own process, since closing the launcher ends the whole program.
    <Fact>
    Sub ClosingSavesPositionAndEndsProgram()
        Database("")
        Dim before As String() = Run("xdotool", "search --name Ver1.00").Split(vbLf)
        Dim manager As Process = Process.Start("openbox")
        Dim program As Process = Process.Start("mono", """" & GetType(Form1).Assembly.Location & """")
        Dim window As String = Nothing
        Try
            ' The loop polls up to 300 times at 100 ms. wmctrl lists window ids in hex, so a
            ' decimal id such as 12582919 is matched as 00c00007.
            For i As Integer = 1 To 300
                window = Run("xdotool", "search --name Ver1.00").Split(vbLf).FirstOrDefault(Function(w) w <> "" AndAlso Not before.Contains(w))
                If window IsNot Nothing AndAlso Run("wmctrl", "-l").Contains(CLng(window).ToString("x8")) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Gravity 0 with a width and height of -1 moves the window to 200,210 without resizing
            ' it.
            Run("wmctrl", "-i -r " & window & " -e 0,200,210,-1,-1")
            Threading.Thread.Sleep(500)
            Run("wmctrl", "-i -c " & window)
            Assert.True(program.WaitForExit(20000))
            ' ランチャーx sorts before ランチャーy, so x is joined first, then y.
            Assert.Equal("200,210", Query("設定値", "select 設定値 from パラメータ where 設定内容 in ('ランチャーx','ランチャーy') order by 設定内容"))
        Finally
            If Not program.HasExited Then program.Kill()
            manager.Kill()
        End Try
    End Sub
End Class
