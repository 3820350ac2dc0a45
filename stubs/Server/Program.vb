' Stand-in for the two web services that can't be reached here: the item search service
' (/rws/2.0/rest, operation ItemSearch, answered from the made-up items in items.xml) and the FC2
' blog's XML-RPC endpoint (/xmlrpc.php, metaWeblog.newPost, which keeps and prints each post).
' The program reaches it through http_proxy, so it answers for either host.
' Usage: mono Server.exe PORT
Module Program
    Private items As List(Of XElement)
    Private ReadOnly posts As New List(Of IDictionary(Of String, Object))
    Private ReadOnly itemFields() As String = {"itemName", "itemCode", "itemPrice", "itemCaption", "itemUrl", "affiliateUrl", "imageFlag",
        "smallImageUrl", "mediumImageUrl", "availability", "reviewCount", "affiliateRate", "shopName", "shopCode"}

    Sub Main(ByVal args As String())
        items = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "items.xml")).Root.Elements("Item").ToList()
        Dim listener As New Net.HttpListener()
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("stand-in server listening on port " & args(0))
        Do
            Dim context = listener.GetContext()
            Dim reply As XDocument = Nothing
            Try
                Select Case context.Request.Url.AbsolutePath
                    Case "/rws/2.0/rest"
                        reply = ItemSearch(context.Request.QueryString)
                    Case "/xmlrpc.php"
                        reply = XmlRpc(XDocument.Load(context.Request.InputStream))
                    Case Else
                        context.Response.StatusCode = 404
                End Select
                context.Response.ContentType = "text/xml; charset=UTF-8"
                If reply IsNot Nothing Then
                    Using writer = Xml.XmlWriter.Create(context.Response.OutputStream, New Xml.XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                        reply.Save(writer)
                    End Using
                End If
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>Answers an ItemSearch query from items.xml in the service's reply shape.</summary>
    Function ItemSearch(ByVal query As Specialized.NameValueCollection) As XDocument
        Dim hits = CInt(Val(If(query("hits"), "30")))
        Dim page = CInt(Val(If(query("page"), "1")))
        Dim carrier = If(query("carrier"), "0")
        Dim sort = If(query("sort"), "standard")
        Dim sortField = sort.TrimStart("+"c, "-"c)
        Dim found = items.Where(Function(item) Matches(item, query)).ToList()
        Dim pageCount = CInt(Math.Ceiling(found.Count / Math.Max(hits, 1)))
        Dim status = "Success", message = ""
        If query("operation") <> "ItemSearch" Then
            status = "ClientError" : message = "operation is not valid"
        ElseIf If(query("keyword"), "") = "" AndAlso If(query("shopCode"), "") = "" Then
            status = "ClientError" : message = "keyword or shopCode is required"
        ElseIf hits < 1 OrElse hits > 30 Then
            status = "ClientError" : message = "hits must be from 1 to 30"
        ElseIf sort <> "standard" AndAlso Not {"itemPrice", "reviewCount", "updateTimestamp", "affiliateRate"}.Contains(sortField) Then
            status = "ClientError" : message = "sort is not valid"
        ElseIf found.Count = 0 Then
            status = "NotFound" : message = "データが見つかりませんでした"
        ElseIf page < 1 OrElse page > pageCount Then
            status = "ClientError" : message = "page is out of range"
        End If
        Console.WriteLine("ItemSearch " & String.Join("&", query.AllKeys.Select(Function(name) name & "=" & query(name))) & " -> " & status)
        Dim reply = <Response xmlns:header="http://api.rakuten.co.jp/rws/rest/Header">
                        <header:Header>
                            <Status><%= status %></Status>
                            <StatusMsg><%= message %></StatusMsg>
                        </header:Header>
                    </Response>
        If status <> "Success" Then Return New XDocument(reply)

        If sort <> "standard" Then
            Dim key = Function(item As XElement) If(sortField = "updateTimestamp", CObj(item.@updateTimestamp), CObj(Val(item.Attribute(sortField).Value)))
            found = If(sort.StartsWith("-"), found.OrderByDescending(key), found.OrderBy(key)).ToList()
        End If
        Dim pageItems = found.Skip((page - 1) * hits).Take(hits).ToList()
        Dim listed = <Items/>
        For Each item In pageItems
            Dim itemUrl = item.@itemUrl
            If carrier = "1" Then itemUrl = itemUrl.Replace("http://item.", "http://m.")
            Dim values = itemFields.ToDictionary(Function(name) name, Function(name) If(item.Attribute(name) Is Nothing, "", item.Attribute(name).Value))
            values("itemUrl") = itemUrl
            values("affiliateUrl") = If(If(query("affiliateId"), "") = "", "", "http://hb.afl.rakuten.co.jp/hgc/" & query("affiliateId") & "/?pc=" & Uri.EscapeDataString(itemUrl))
            listed.Add(New XElement("Item", itemFields.Select(Function(name) New XElement(name, values(name)))))
        Next
        reply.Add(<Body>
                      <itemSearch:ItemSearch xmlns:itemSearch="http://api.rakuten.co.jp/rws/rest/ItemSearch/2009-04-15">
                          <count><%= found.Count %></count>
                          <page><%= page %></page>
                          <first><%= (page - 1) * hits + 1 %></first>
                          <last><%= (page - 1) * hits + pageItems.Count %></last>
                          <hits><%= pageItems.Count %></hits>
                          <carrier><%= carrier %></carrier>
                          <pageCount><%= pageCount %></pageCount>
                          <%= listed %>
                      </itemSearch:ItemSearch>
                  </Body>)
        Return New XDocument(reply)
    End Function

    ''' <summary>Every keyword word in the name or caption, no NG word there, and the other filters met.</summary>
    Function Matches(ByVal item As XElement, ByVal query As Specialized.NameValueCollection) As Boolean
        Dim text = item.@itemName & " " & item.@itemCaption
        Dim has = Function(word As String) text.IndexOf(word, StringComparison.OrdinalIgnoreCase) >= 0
        Dim words = Function(name As String) If(query(name), "").Split({" "c, "　"c}, StringSplitOptions.RemoveEmptyEntries)
        Dim price = Val(item.@itemPrice)
        Return words("keyword").All(has) AndAlso Not words("NGKeyword").Any(has) AndAlso
            (If(query("shopCode"), "") = "" OrElse query("shopCode") = item.@shopCode) AndAlso
            (If(query("minPrice"), "") = "" OrElse price >= Val(query("minPrice"))) AndAlso
            (If(query("maxPrice"), "") = "" OrElse price <= Val(query("maxPrice"))) AndAlso
            (query("availability") <> "1" OrElse item.@availability = "1") AndAlso
            (query("imageFlag") <> "1" OrElse item.@imageFlag = "1")
    End Function

    ''' <summary>metaWeblog.newPost keeps and prints the post and returns its id; other methods get a fault.</summary>
    Function XmlRpc(ByVal request As XDocument) As XDocument
        Dim method = request.Root.Element("methodName").Value
        Dim args = request.Root.Descendants("param").Select(Function(param) XmlRpcValue.FromXml(param.Element("value"))).ToList()
        If method <> "metaWeblog.newPost" Then Return Fault(-32601, "method not found: " & method)
        ' This accepts any blogid, username and password that are not empty, while the real
        ' endpoint checks the account and answers a wrong one with a fault.
        If args.Count < 5 OrElse args.Take(3).Any(Function(arg) CStr(arg) = "") Then Return Fault(-32602, "blogid, username and password are required")
        ' The publish flag in args(4) is never read here, while the real endpoint decides by it
        ' whether to publish the post or keep it as a draft.
        Dim post = CType(args(3), IDictionary(Of String, Object))
        posts.Add(post)
        Console.WriteLine("newPost id " & posts.Count & " blog " & CStr(args(0)) & " title " & CStr(post("title")) & " date " & CStr(post("dateCreated")) & vbLf & CStr(post("description")))
        Return New XDocument(<methodResponse><params><param><%= XmlRpcValue.ToXml(CStr(posts.Count)) %></param></params></methodResponse>)
    End Function

    Function Fault(ByVal code As Integer, ByVal message As String) As XDocument
        Return New XDocument(<methodResponse><fault><value><struct>
                                 <member><name>faultCode</name><%= XmlRpcValue.ToXml(code) %></member>
                                 <member><name>faultString</name><%= XmlRpcValue.ToXml(message) %></member>
                             </struct></value></fault></methodResponse>)
    End Function
End Module
