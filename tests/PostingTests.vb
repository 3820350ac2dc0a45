Imports System.Reflection

''' <summary>The queue, the interval settings, posting on the timer and pausing.</summary>
Public Class PostingTests
    Inherits FormsTest

    ''' <summary>
    ''' Each title is paired with the text at the same index, so a move or delete that changes only
    ''' one of Form5's two lists shows up as a changed pair; Zip stops at the shorter list, so extra
    ''' entries in a longer list are dropped here rather than failing.
    ''' </summary>
    Private Shared Function Queue() As String()
        Return Form5.ListBox1.Items.Cast(Of String)().Zip(Form5.ListBox2.Items.Cast(Of String)(), Function(title, text) title & "|" & text).ToArray()
    End Function

    ''' <summary>Queues the first count items of a search and fills in the FC2 account.</summary>
    Private Shared Function Queued(ByVal count As Integer) As String()
        Search("コーヒー")
        ' Only four reserve buttons are listed, so a count above 4 still queues four items.
        For Each button In {Form4.yoyaku1, Form4.yoyaku2, Form4.yoyaku3, Form4.yoyaku4}.Take(count)
            button.PerformClick()
        Next
        ' The account is filled after the search so that the start checks pass in the tests that
        ' post.
        Form5.TextBox1.Text = "myblog"
        Form5.TextBox2.Text = "secret"
        Return Queue()
    End Function

    <Fact>
    Public Sub QueueEditsKeepTitlesAndTextsPaired()
        Dim items = Queued(4)
        ' Moving entry 1 down swaps it with entry 2, so {0,1,2,3} becomes {0,2,1,3}, and the
        ' selection in the text list is expected to follow it to index 2.
        Form5.ListBox1.SelectedIndex = 1
        Form5.Button2.PerformClick()
        Assert.Equal({items(0), items(2), items(1), items(3)}, Queue())
        Assert.Equal(2, Form5.ListBox2.SelectedIndex)

        ' Selecting in the text list should select the same index in the title list; moving entry
        ' 3 up then gives {0,2,3,1} with the selection on 2.
        Form5.ListBox2.SelectedIndex = 3
        Assert.Equal(3, Form5.ListBox1.SelectedIndex)
        Form5.Button1.PerformClick()
        Assert.Equal({items(0), items(2), items(3), items(1)}, Queue())
        Assert.Equal(2, Form5.ListBox1.SelectedIndex)

        ' Deleting the selection at index 2 removes items(3), which leaves {0,2,1}.
        Form5.ssakuzyo.PerformClick()
        Assert.Equal({items(0), items(2), items(1)}, Queue())

        Form5.zsakuzyo.PerformClick()
        Assert.Empty(Queue())
    End Sub

    <Fact>
    Public Sub QueueEditsThatCannotApplySayWhy()
        Dim items = Queued(2)
        ' With nothing selected, deleting, moving up and moving down each refuse with the same
        ' message and change nothing.
        Assert.Equal({"何も選択されていません", "何も選択されていません", "何も選択されていません"},
                     Messages(Sub()
                                  Form5.ssakuzyo.PerformClick()
                                  Form5.Button1.PerformClick()
                                  Form5.Button2.PerformClick()
                              End Sub))
        ' The first entry can't move up and the last of two can't move down, and both refusals
        ' leave the queue as it was.
        Form5.ListBox1.SelectedIndex = 0
        Assert.Equal({"先頭のアイテムが選択されています"}, Messages(Sub() Form5.Button1.PerformClick()))
        Form5.ListBox1.SelectedIndex = 1
        Assert.Equal({"末尾のアイテムが選択されています"}, Messages(Sub() Form5.Button2.PerformClick()))
        Assert.Equal(items, Queue())
        Form5.zsakuzyo.PerformClick()
        ' Clearing a queue that is already empty is refused with its own message.
        Assert.Equal({"アイテムが存在しません"}, Messages(Sub() Form5.zsakuzyo.PerformClick()))
    End Sub

    <Fact>
    Public Sub SettingsEnableTheStartButtonAndLastWhenClosed()
        ' The start button stays disabled until Form3's settings have been applied once.
        Assert.False(Form5.tstart.Enabled)
        Settings(3, Form3.rbh)

        Assert.True(Form5.tstart.Enabled)
        Assert.Equal("投稿を開始する", Form5.tstart.Text)
        Assert.Equal(3, kioku)
        Assert.False(Form3.Visible)
        ' Close() called from code still counts as UserClosing, so Form3_FormClosing cancels it
        ' and only hides the window, and the checked unit stays checked for Form5's timer.
        Form5.Button3.PerformClick()
        Form3.Close()
        Assert.False(Form3.IsDisposed)
        Assert.True(Form3.rbh.Checked)
    End Sub

    <Theory>
    <InlineData("", "secret", True, "FC2IDが入力されていません")>
    <InlineData("myblog", "", True, "FC2パスワードが入力されていません")>
    <InlineData("myblog", "secret", False, "アイテムが存在しません")>
    Public Sub StartChecksTheAccountAndTheQueue(ByVal id As String, ByVal password As String, ByVal withItems As Boolean, ByVal message As String)
        ' Without items Queued is skipped, so the queue stays empty; the account boxes are set
        ' after Settings so that each row leaves exactly one check failing.
        If withItems Then Queued(1)
        Settings(1, Form3.rbm)
        Form5.TextBox1.Text = id
        Form5.TextBox2.Text = password
        Assert.Equal({message}, Messages(Sub() Form5.tstart.PerformClick()))
        Assert.False(Form5.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub StartPostsAtOnceThenEachMinuteAndStopsWhenTheQueueIsEmpty()
        Queued(3)
        Dim titles = {Form4.title1.Text, Form4.title2.Text, Form4.title3.Text}
        Settings(1, Form3.rbm)

        Assert.Empty(Messages(Sub() Form5.tstart.PerformClick()))
        Assert.True(Form5.Timer1.Enabled)
        Assert.Equal("投稿を停止する", Form5.tstart.Text)
        Assert.Contains(" title " & titles(0) & " date ", ServerLog())
        Assert.Contains(Form4.text1.Text & "<br><br>" & Form5.syomei.Text, ServerLog())
        ' Form5.title already shows the next queued title.
        Assert.Equal(titles(1), Form5.title.Text)

        Assert.Empty(Tick(1))
        Assert.Contains(" title " & titles(1) & " date ", ServerLog())
        ' The tick that posts the last item reports the total of three, stops the timer and resets
        ' the start button.
        Assert.Equal({"3記事を投稿しました"}, Tick(1))
        Assert.Contains(" title " & titles(2) & " date ", ServerLog())
        Assert.False(Form5.Timer1.Enabled)
        Assert.Equal("詳細設定を行ってください", Form5.tstart.Text)
    End Sub

    <Fact>
    Public Sub StopByHandCountsThePosts()
        Queued(2)
        Settings(1, Form3.rbm)
        Form5.tstart.PerformClick()
        ' The start button toggles: a second click stops posting and reports the one post made at
        ' start.
        Assert.Equal({"1記事を投稿しました"}, Messages(Sub() Form5.tstart.PerformClick()))
        Assert.False(Form5.Timer1.Enabled)
    End Sub

    ''' <summary>With an interval of 1 in each unit and no post at start, the counters roll over and post.</summary>
    <Theory>
    <InlineData("rbm", 1, "1分=0時間=0日=0週間")>
    <InlineData("rbh", 60, "60分=1時間=0日=0週間")>
    <InlineData("rbd", 1440, "1440分=24時間=1日=0週間")>
    <InlineData("rbw", 10080, "10080分=168時間=7日=1週間")>
    Public Sub EachUnitPostsWhenItsCounterReachesTheInterval(ByVal unit As String, ByVal minutes As Integer, ByVal elapsed As String)
        Queued(2)
        ' Controls(unit) finds the radio button by its name among Form3's own child controls.
        Settings(1, CType(Form3.Controls(unit), RadioButton))
        Form5.CheckBox1.Checked = False
        Form5.tstart.PerformClick()

        ' For the hour unit, 59 ticks post nothing and the 60th posts; the caption then reads
        ' 60分=1時間, and another 60 ticks post the second item and report two posts.
        Tick(minutes - 1)
        Assert.Equal(Form4.title1.Text, Form5.title.Text)
        Tick(1)
        Assert.EndsWith("経過時間：" & elapsed, Form5.Text)
        Assert.Equal(Form4.title2.Text, Form5.title.Text)
        Tick(minutes - 1)
        Assert.Equal(Form4.title2.Text, Form5.title.Text)
        Assert.Equal({"2記事を投稿しました"}, Tick(1))
    End Sub

    <Fact>
    Public Sub PauseAndResumeKeepTheElapsedTime()
        Queued(2)
        Settings(5, Form3.rbm)
        Form5.CheckBox1.Checked = False
        Form5.tstart.PerformClick()
        ' With a 5-minute interval, three ticks post nothing and leave 3 minutes elapsed.
        Tick(3)

        Form5.Button4.PerformClick()
        Assert.False(Form5.Timer1.Enabled)
        Assert.Equal("再開", Form5.Button4.Text)
        Assert.EndsWith("3分=0時間=0日=0週間　一時停止中", Form5.Text)

        ' Resuming continues from 3 minutes, so one more tick shows 4 and not 1.
        Form5.Button4.PerformClick()
        Assert.True(Form5.Timer1.Enabled)
        Assert.Equal("一時停止", Form5.Button4.Text)
        Tick(1)
        Assert.EndsWith("4分=0時間=0日=0週間", Form5.Text)
    End Sub

    <Fact>
    Public Sub AFaultFromTheBlogSurfacesAsAnError()
        Queued(2)
        Settings(1, Form3.rbm)
        Form5.CheckBox1.Checked = False
        Form5.tstart.PerformClick()
        Form5.TextBox2.Text = ""

        Dim thrown = Assert.Throws(Of TargetInvocationException)(Sub() Tick(1))
        Assert.Contains("password", thrown.InnerException.Message)
    End Sub
End Class
