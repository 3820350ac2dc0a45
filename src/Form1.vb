Public Class Form1


    ''' <summary>
    ''' Validates the inputs, builds a query URL from the form fields, loads it synchronously as
    ''' XML, then shows the XML in form2 and the URL in Form4. Validation runs in order: empty
    ''' keyword, then keyword length, then price range, and only the first failure is reported.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim parser As Object
        Dim unkeyword As Object = ""
        Dim sort2 As Object = ""
        Dim shopcode As Object = ""
        Dim keyword As Object = ""
        Dim availability As Object = ""
        Dim carrier As Object = ""
        Dim imageflag As Object = ""
        Dim ketaLen As Object
        '価格指定のエラー処置
        Dim minPrice As Long
        Dim maxPrice As Long

        ' Len counts characters, not bytes, so a two-character Japanese keyword passes the length
        ' check.
        ketaLen = Len(key.Text)

        ' An empty price box is written back as "0", so converting it to Long gets a number and
        ' the text checks before the price parameters see "0".
        If min.Text = "" Then
            min.Text = "0"
        End If
        minPrice = min.Text
        If max.Text = "" Then
            max.Text = "0"
        End If
        maxPrice = max.Text
        ' If both prices are 0, maxPrice becomes 1 only for validation. For example, 0 and 0
        ' passes the check and sends no price parameters, 0 and 500 passes, and 500 and 0 fails
        ' with the message.
        If minPrice = 0 Then
            If maxPrice = 0 Then
                minPrice = 0
                maxPrice = 1
            End If
        End If

        If key.Text = "" Then
            MsgBox("キーワードが未入力です")
        ElseIf ketaLen < 2 Then
            MsgBox("キーワードは二文字以上にしてください")
        ElseIf maxPrice <= minPrice Then
            MsgBox("最高価格は最低価格より大きくなくてはいけません")
            'このプロシージャの中において即終了
        Else

            Dim minp As Object = ""
            Dim maxp As Object = ""
            Dim requestUrl As Object
            Dim sortedPar As Object = ""
            Dim Affiliate As Object = ""
            Dim Hit As Object = ""
            Dim DeveloperP As Object = ""
            Dim UrlHead As Object = ""
            ' Ascending orders use "%2b", the percent-encoded plus sign, because a raw "+" in a
            ' query string is read as a space. If the combo text matches no entry, sortedPar stays
            ' empty and "&sort=" is sent with no value.
            If sort.Text = "楽天標準ソート順" Then
                sortedPar = "standard"
            ElseIf sort.Text = "価格順（昇順）" Then
                sortedPar = "%2bitemPrice"
            ElseIf sort.Text = "価格順（降順）" Then
                sortedPar = "-itemPrice"
            ElseIf sort.Text = "レビュー件数順（昇順）" Then
                sortedPar = "%2breviewCount"
            ElseIf sort.Text = "レビュー件数順（降順）" Then
                sortedPar = "-reviewCount"
            ElseIf sort.Text = "商品更新日時順（昇順）" Then
                sortedPar = "%2bupdateTimestamp"
            ElseIf sort.Text = "商品更新日時順（降順）" Then
                sortedPar = "-updateTimestamp"
            ElseIf sort.Text = "アフィリエイト料率順（昇順）" Then
                sortedPar = "%2baffiliateRate"
            ElseIf sort.Text = "アフィリエイト料率順（降順）" Then
                sortedPar = "-affiliateRate"
            End If

            Affiliate = "&affiliateId=XXXXAFRIXXXX"
            If unkey.Text = "" Then
                unkeyword = ""
            Else
                ' EscapeDataString percent-encodes the Japanese text, spaces and the query's own
                ' delimiters (& + # =) so the words go into the URL as one value.
                unkeyword = "&NGKeyword=" & System.Uri.EscapeDataString(unkey.Text)
            End If

            If shop.Text = "" Then
                shopcode = ""
            Else
                shopcode = "&shopCode=" & shop.Text
            End If

            sort2 = "&sort=" & sortedPar

            ' num limits the count to 1 to 30 and is read-only, so Text is always a number in that
            ' range.
            Hit = "&hits=" & num.Text

            keyword = "&keyword=" & System.Uri.EscapeDataString(key.Text)

            ' This is the first parameter after "?", so it has no leading "&". Every other piece
            ' starts with "&".
            DeveloperP = "developerId=YOUR_DEVELOPER_ID&operation=ItemSearch&version=2009-04-15"

            UrlHead = "http://api.rakuten.co.jp/rws/2.0/rest?"
            ' Price parameters are left out only when both boxes read "0". Otherwise both are sent
            ' together.
            If min.Text = "0" Then
                If max.Text = "0" Then
                    minp = ""
                    maxp = ""
                Else
                    minp = "&minPrice=" & min.Text
                    maxp = "&maxPrice=" & max.Text
                End If
            Else
                minp = "&minPrice=" & min.Text
                maxp = "&maxPrice=" & max.Text
            End If
            ' "Yes" (include unavailable items) maps to 0 and "No" maps to 1. imageFlag and
            ' carrier below follow the same pattern.
            If RadioButton1.Checked = True Then
                availability = "&availability=0"
            Else
                availability = "&availability=1"
            End If

            If RadioButton3.Checked = True Then
                imageflag = "&imageFlag=0"
            Else
                imageflag = "&imageFlag=1"
            End If

            If RadioButton5.Checked = True Then
                carrier = "&carrier=0"
            Else
                carrier = "&carrier=1"
            End If

            ' The earlier result windows are closed before the request, so old output never stays
            ' next to a new search, even if the load fails.
            Form4.Close()
            form2.Close()

            requestUrl = UrlHead & DeveloperP & keyword & Affiliate & unkeyword & shopcode & Hit & sort2 & minp & maxp & availability & imageflag & carrier
            ' With async False, Load blocks until the whole response is parsed, so parser.XML is
            ' complete when it is read. resolveExternals False stops the parser from fetching
            ' external DTDs or entities. Load returns False on a network or parse failure.
            parser = CreateObject("MSXML2.DOMDocument")
            parser.async = False
            parser.resolveExternals = False
            If parser.Load(requestUrl) = False Then
                MsgBox("アクセスできませんでした")
            Else
                form2.TextBox1.Text = parser.XML
                form2.Show()
                Form4.TextBox1.Text = requestUrl
                Form4.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only digits 0 to 9 and Backspace reach the box. Every other typed key, including Enter, is
    ''' discarded through e.Handled.
    ''' </summary>
    Private Sub min_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min.KeyPress
        '半角数値のみ入力可
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
           Not e.KeyChar = vbBack Then
            'Enterキーは入力できないようにする
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' This is the same digit-and-Backspace filter as min_KeyPress, applied to the maximum price.
    ''' </summary>
    Private Sub max_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles max.KeyPress
        '半角数値のみ入力可
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
           Not e.KeyChar = vbBack Then
            'Enterキーは入力できないようにする
            e.Handled = True
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles num.ValueChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
        Form4.Show()
    End Sub

    ''' <summary>
    ''' Process.Start with an address opens it in the default browser.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        System.Diagnostics.Process.Start("http://updates.example/blog-entry-667.html")
    End Sub
End Class
