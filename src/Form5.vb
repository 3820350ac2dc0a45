''' <summary>
''' Runs the posting session by pairing two list boxes as one queue: ListBox1 holds titles and
''' ListBox2 the matching bodies at the same index, so every edit removes, inserts or clears both
''' together. Starting loads the head of the queue into the title and body boxes; each post sends
''' those boxes and then loads the next item, and stopping happens when nothing is left to load. A
''' one-minute timer advances the elapsed counters and posts whenever the counter for the checked
''' interval unit reaches the target in kioku. Each later target is derived from kioku2, the first
''' target captured on the first tick.
''' </summary>
Public Class Form5
    Dim countm
    Dim counth
    Dim countd
    Dim countw
    Dim toukoukaisu = 0
    Dim tcounth


    Dim kioku2 = 0
    Dim listc


    ''' <summary>
    ''' The counters are cumulative, not clock fields: countm counts every minute since start. An
    ''' hour rolls over on the tick where countm equals 60 × (counth + 1) − 1; for example, countm
    ''' 59 with counth 0 makes counth 1, then countm becomes 60. The week and day tests run first
    ''' because they read counth and countd before these are raised below. At countm 1439 with
    ''' counth 23, the day test still sees 23 and passes, and only then does counth become 24.
    ''' </summary>
    Private Sub timecount()
        Dim nexth = counth + 1
        Dim nextd = countd + 1
        Dim nextw = countw + 1
        If countd = 7 * nextw - 1 AndAlso counth = 24 * nextd - 1 AndAlso countm = 60 * nexth - 1 Then
            countw = countw + 1
            ' Clearing tcounth at each boundary lets the hour, day and week modes post once for
            ' the new counter value.
            tcounth = 0
        End If
        If counth = 24 * nextd - 1 AndAlso countm = 60 * nexth - 1 Then
            countd = countd + 1
            tcounth = 0
        End If
        If countm = 60 * nexth - 1 Then
            counth = counth + 1
            tcounth = 0
        End If
        countm = countm + 1
        Me.Text = "P!RAKUITEM-投稿　投稿数：" & listc & "件中" & toukoukaisu & "件　経過時間：" & countm & "分=" & counth & "時間=" & countd & "日=" & countw & "週間"
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        timecount()
        ' On the first tick after a start, kiokuc is 0, so the current target is kept in kioku2 as
        ' the base step.
        If kiokuc = 0 Then
            kioku2 = kioku
            kiokuc = 1
        End If
        If Form3.rbm.Checked Then
            If kioku = countm Then
                toukou()
                ' The next target is one base step after this one, so with kioku2 30 posts happen
                ' at minutes 30, 60 and 90, whether or not one was made at the start.
                kioku = kioku + kioku2
            End If
        ElseIf Form3.rbh.Checked Then
            ' counth holds the same value for 60 ticks, so tcounth stops a second post until the
            ' next hour boundary clears it.
            If tcounth = 0 Then
                If kioku = counth Then
                    toukou()
                    kioku = kioku + kioku2
                    tcounth = 1
                End If
            End If
        ElseIf Form3.rbd.Checked Then
            If tcounth = 0 Then
                If kioku = countd Then
                    toukou()
                    kioku = kioku + kioku2
                    tcounth = 1
                End If
            End If

        ElseIf Form3.rbw.Checked Then
            If tcounth = 0 Then
                If kioku = countw Then
                    toukou()
                    kioku = kioku + kioku2
                    tcounth = 1
                End If
            End If
        End If
    End Sub
    Private Sub toukou()
        Dim Proxy As ProxtFc2
        Dim Article As content
        Dim postid As String
        Proxy = CookComputing.XmlRpc.XmlRpcProxyGen.Create(GetType(ProxtFc2))
        Article.dateCreated = Now
        Article.title = title.Text
        ' The signature is appended after two HTML line breaks.
        Article.description = honbun.Text + "<br><br>" + syomei.Text

        ' The same TextBox1 value is sent as both the user and the blog id, and True is passed as
        ' the last argument.
        postid = Proxy.newPost(TextBox1.Text, TextBox1.Text, TextBox2.Text, Article, True)
        Console.WriteLine(postid)
        info.Text = Now + "　投稿しました。"
        toukoukaisu = toukoukaisu + 1
        ' This loads the next queued item, or stops the session when the queue is empty. So the
        ' post after the last item never happens.
        kiziidou()
    End Sub
    Private Sub tstart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tstart.Click
        If tstart.Text = "投稿を停止する" Then
            syuuryou()
        Else

            If TextBox1.Text = "" Then
                MsgBox("FC2IDが入力されていません")
            ElseIf TextBox2.Text = "" Then
                MsgBox("FC2パスワードが入力されていません")
            ElseIf ListBox1.Items.Count = 0 Then
                MsgBox("アイテムが存在しません")
            Else
                Timer1.Enabled = True
                tstart.Text = "投稿を停止する"

                info.Text = Now + "　投稿を開始しました。"
                ' This is captured before kiziidou removes the first item, so it is the full queue
                ' length shown as the total.
                listc = ListBox1.Items.Count

                Me.Text = "P!RAKUITEM-投稿　投稿数：" & listc & "件中" & toukoukaisu & "件　経過時間：0分=0時間=0日=0週間"

                Form3.Hide()
                Button3.Enabled = False
                Button4.Enabled = True
                countm = 0
                counth = 0
                countd = 0
                countw = 0
                toukoukaisu = 0
                ' The first item is loaded before the optional immediate post, so that post sends
                ' it.
                kiziidou()


                If CheckBox1.Checked Then
                    toukou()
                End If

            End If
        End If
    End Sub
    Private Sub syuuryou()
        Timer1.Enabled = False
        Me.Text = "P!RAKUITEM-投稿　投稿数：" & listc & "件中" & toukoukaisu & "件　経過時間：" & countm & "分=" & counth & "時間=" & countd & "日=" & countw & "週間"
        info.Text = Now + "　投稿を停止しました。"
        tstart.Text = "詳細設定を行ってください"
        tstart.Enabled = False
        Button3.Enabled = True
        Button4.Enabled = False
        Button4.Text = "一時停止"
        ' Clearing kiokuc makes the first tick of the next run capture kioku2 again.
        kiokuc = 0
        kioku2 = 0
        kioku = 0
        title.Text = ""
        honbun.Text = ""
        MsgBox(toukoukaisu & "記事を投稿しました")
    End Sub
    Private Sub kiziidou()
        If ListBox1.Items.Count = 0 Then
            syuuryou()
        Else
            ' Removing index 0 from both lists keeps the remaining titles and bodies paired.
            title.Text = ListBox1.Items(0)
            honbun.Text = ListBox2.Items(0)
            ListBox1.Items.RemoveAt(0)
            ListBox2.Items.RemoveAt(0)
        End If
    End Sub
    Private Sub ssakuzyo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ssakuzyo.Click
        Dim select_index = ListBox1.SelectedIndex
        If select_index = -1 Then
            MsgBox("何も選択されていません")
        Else
            ListBox1.Items.RemoveAt(select_index)
            ' The same index is removed from the body list so that the pairs stay aligned.
            ListBox2.Items.RemoveAt(select_index)
            info.Text = Now + "　選択されたアイテムを削除しました。"
        End If
    End Sub
    Private Sub zsakuzyo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles zsakuzyo.Click
        If ListBox1.Items.Count = 0 Then
            MsgBox("アイテムが存在しません")
        Else
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            info.Text = Now + "　アイテムをすべて削除しました。"
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If ListBox1.SelectedItem <> "" Then
            Dim select_index As Integer
            Dim select_title As String
            Dim select_honbun As String
            select_index = ListBox1.SelectedIndex
            If select_index = ListBox1.Items.Count - 1 Then
                MsgBox("末尾のアイテムが選択されています")
            Else
                ListBox2.SelectedIndex = select_index

                ' Both texts are read before removal, since RemoveAt shifts the later items.
                ' Reinserting one slot lower swaps the pair with its neighbour.
                select_title = ListBox1.SelectedItem
                select_honbun = ListBox2.SelectedItem

                ListBox1.Items.RemoveAt(select_index)
                ListBox2.Items.RemoveAt(select_index)
                ListBox1.Items.Insert(select_index + 1, select_title)
                ListBox2.Items.Insert(select_index + 1, select_honbun)


                ' Each assignment fires the mirrored SelectedIndexChanged handlers, which settle
                ' because the index is already equal.
                ListBox1.SelectedIndex = select_index + 1
                ListBox2.SelectedIndex = select_index + 1

            End If
        Else
            MsgBox("何も選択されていません")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem <> "" Then
            Dim select_index As Integer
            Dim select_title As String
            Dim select_honbun As String
            select_index = ListBox1.SelectedIndex
            If select_index = 0 Then
                MsgBox("先頭のアイテムが選択されています")
            Else
                ListBox2.SelectedIndex = select_index
                select_title = ListBox1.SelectedItem
                select_honbun = ListBox2.SelectedItem

                ListBox1.Items.RemoveAt(select_index)
                ListBox2.Items.RemoveAt(select_index)
                ListBox1.Items.Insert(select_index - 1, select_title)
                ListBox2.Items.Insert(select_index - 1, select_honbun)

                ListBox1.SelectedIndex = select_index - 1
                ListBox2.SelectedIndex = select_index - 1

            End If
        Else
            MsgBox("何も選択されていません")
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' These two handlers keep the selection on the same row in both lists.
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Form3.Show()
    End Sub
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        If Button4.Text = "一時停止" Then
            ' The counters are kept while paused, so the elapsed time counts only running minutes.
            ' The next timecount call rewrites the title and drops the pause suffix.
            Timer1.Enabled = False
            Button4.Text = "再開"
            Me.Text = Me.Text + "　一時停止中"
        Else
            Timer1.Enabled = True
            Button4.Text = "一時停止"
        End If
    End Sub

End Class
