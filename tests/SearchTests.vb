Imports System.Reflection

''' <summary>Search, price boxes, paging and reserving, with the rules they rest on.</summary>
Public Class SearchTests
    Inherits FormsTest

    <Fact>
    Public Sub SearchFillsTheListAndOpensTheQueue()
        Assert.Empty(Search("コーヒー"))

        Assert.True(Form4.Visible)
        Assert.Equal("Success", Form4.status.Text)
        Assert.Equal("1", Form4.nowpage.Text)
        ' The query sends hits=6, so a hit count of 6 and two pages mean the search matches
        ' between 7 and 12 items.
        Assert.Equal("2", Form4.maxp.Text)
        Assert.Equal("6", Form4.hit.Text)
        Assert.Equal("コーヒー豆 ブラジル 500g", Form4.title1.Text)
        Assert.Equal("コーヒーカップ ソーサー付き", Form4.title6.Text)
        ' The item URL is escaped with Uri.EscapeDataString inside the affiliate link, so ':' and
        ' '/' become %3A and %2F; form2 puts that link around the medium image, then adds the
        ' caption and the price followed by 円.
        Assert.Equal("<a href=""http://hb.afl.rakuten.co.jp/hgc/XXXXAFRIXXXX/?pc=http%3A%2F%2Fitem.rakuten.co.jp%2Fmame-kobo%2F10001%2F"" target=""_blank"">" &
                     "<img src=""http://thumbnail.image.rakuten.co.jp/@0_mall/mame-kobo/cabinet/10001.jpg?_ex=128x128"" border=""0""></a><br>" &
                     "中煎りのブラジル産コーヒー豆です。<br>1980円", Form4.text1.Text)
        ' Form4.TextBox1 keeps the request URL, and paging reuses it.
        Assert.StartsWith("http://api.rakuten.co.jp/rws/2.0/rest?developerId=", Form4.TextBox1.Text)
        Assert.True(Form5.Visible)
    End Sub

    <Theory>
    <InlineData("", "0", "0", "キーワードが未入力です")>
    <InlineData("豆", "0", "0", "キーワードは二文字以上にしてください")>
    <InlineData("コーヒー", "500", "0", "最高価格は最低価格より大きくなくてはいけません")>
    Public Sub AFieldMistakeIsShownAndNothingIsSent(ByVal keyword As String, ByVal min As String, ByVal max As String, ByVal message As String)
        Form1.Show()
        Form1.min.Text = min
        Form1.max.Text = max
        Dim sent = ServerLog().Length
        Assert.Equal({message}, Search(keyword))
        Assert.DoesNotContain(Application.OpenForms.OfType(Of Form4)(), Function(form) Not form.IsDisposed AndAlso form.Visible)
        Assert.Equal(sent, ServerLog().Length)
    End Sub

    <Fact>
    Public Sub SearchOptionsShapeTheQueryAndTheItems()
        Form1.Show()
        Form1.unkey.Text = "豆"
        Form1.shop.Text = "mame-kobo"
        Form1.min.Text = ""
        Form1.max.Text = "2000"
        Form1.sort.Text = "価格順（昇順）"
        Form1.RadioButton3.Checked = True
        Assert.Empty(Search("コーヒー"))

        ' The NG word goes out as NGKeyword, an empty minimum as 0 and ascending price order as
        ' +itemPrice, escaped to %2b; with 豆 excluded and prices up to 2000 from that shop, two
        ' items remain, cheapest first, and the third slot is blank.
        Assert.EndsWith("&keyword=%E3%82%B3%E3%83%BC%E3%83%92%E3%83%BC&affiliateId=XXXXAFRIXXXX&NGKeyword=%E8%B1%86&shopCode=mame-kobo&hits=6" &
                        "&sort=%2bitemPrice&minPrice=0&maxPrice=2000&availability=0&imageFlag=0&carrier=0", Form4.TextBox1.Text)
        Assert.Equal({"ビスケット 詰め合わせ", "カフェインレス コーヒー 粉 300g", ""}, {Form4.title1.Text, Form4.title2.Text, Form4.title3.Text})
    End Sub

    <Fact>
    Public Sub QueryDelimitersInTheKeywordAreSentAsPartOfIt()
        Search("紅茶+コーヒー")
        ' The server logs query values after decoding, which turns a raw '+' into a space, so a
        ' '+' here means the keyword was escaped before it was sent.
        Assert.Contains("&keyword=紅茶+コーヒー&affiliateId=", ServerLog().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Last())
    End Sub

    <Fact>
    Public Sub PriceBoxesTakeOnlyDigitsAndBackspace()
        For Each box In {Form1.min, Form1.max}
            ' ChrW(8) is backspace; calling OnKeyPress raises KeyPress, and only the letter should
            ' be marked Handled and so dropped.
            For Each key In {"a"c, "5"c, ChrW(8)}
                Dim typed As New KeyPressEventArgs(key)
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {typed})
                Assert.Equal(key = "a"c, typed.Handled)
            Next
        Next
    End Sub

    <Fact>
    Public Sub PagingMovesForwardAndBackAndSetsTheButtons()
        Search("コーヒー")
        ' On page 1 the previous-page button is off.
        Assert.False(Form4.Button5.Enabled)

        Assert.Empty(Messages(Sub() Form4.Button7.PerformClick()))
        Assert.Equal("2", Form4.nowpage.Text)
        Assert.Equal("マグカップ 北欧柄", Form4.title1.Text)
        ' Page 2 holds at most four items, so slots 5 and 6 are emptied, and the next-page button
        ' is off on the last page.
        Assert.Equal({"", "", "", ""}, {Form4.title5.Text, Form4.text5.Text, Form4.title6.Text, Form4.text6.Text})
        Assert.True(Form4.Button5.Enabled)
        Assert.False(Form4.Button7.Enabled)

        Assert.Empty(Messages(Sub() Form4.Button5.PerformClick()))
        Assert.Equal("1", Form4.nowpage.Text)
        Assert.Equal("コーヒー豆 ブラジル 500g", Form4.title1.Text)
        Assert.False(Form4.Button5.Enabled)
        Assert.True(Form4.Button7.Enabled)
    End Sub

    <Fact>
    Public Sub APageThatFailsToLoadKeepsThePageAndSaysSo()
        Search("コーヒー")
        Form4.TextBox1.Text = "http://api.rakuten.co.jp/rws/2.0/missing?keyword=x"

        Assert.Equal({"アクセスできませんでした"}, Messages(Sub() Form4.Button7.PerformClick()))
        Assert.Equal("1", Form4.nowpage.Text)
        Assert.Equal("コーヒー豆 ブラジル 500g", Form4.title1.Text)
    End Sub

    <Fact>
    Public Sub ReservingOneAndAllQueuesTitlesWithTheirTexts()
        Search("コーヒー")
        ' Reserving adds the title and the text to Form5's two lists at the same index.
        Form4.yoyaku2.PerformClick()
        Assert.Equal({Form4.title2.Text}, Form5.ListBox1.Items.Cast(Of String)())
        Assert.Equal({Form4.text2.Text}, Form5.ListBox2.Items.Cast(Of String)())
        Assert.EndsWith("投稿を予約しました。", Form5.info.Text)

        Form4.Button1.PerformClick()
        Dim titles = {Form4.title1, Form4.title2, Form4.title3, Form4.title4, Form4.title5, Form4.title6}.Select(Function(box) box.Text)
        Dim texts = {Form4.text1, Form4.text2, Form4.text3, Form4.text4, Form4.text5, Form4.text6}.Select(Function(box) box.Text)
        ' Reserving all appends the six slots after the item reserved above, hence Skip(1).
        Assert.Equal(titles, Form5.ListBox1.Items.Cast(Of String)().Skip(1))
        Assert.Equal(texts, Form5.ListBox2.Items.Cast(Of String)().Skip(1))
    End Sub
End Class
