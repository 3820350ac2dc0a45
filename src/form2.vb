''' <summary>
''' Holds the listing XML that Form1 and Form4 hand over in TextBox1. Loading the window reads that
''' XML and fills Form4: the status, page count, hits per page and current page, then a title and an
''' article body for each of the first six items. Slots with no item on the page are emptied.
''' </summary>
Public Class form2

    Private Sub form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim doc As New System.Xml.XmlDocument
        doc.LoadXml(TextBox1.Text)

        Form4.status.Text = yomu(doc, "Status")
        Form4.maxp.Text = yomu(doc, "pageCount")
        Form4.hit.Text = yomu(doc, "hits")
        Form4.nowpage.Text = yomu(doc, "page")

        Dim titles() As TextBox = {Form4.title1, Form4.title2, Form4.title3, Form4.title4, Form4.title5, Form4.title6}
        Dim texts() As TextBox = {Form4.text1, Form4.text2, Form4.text3, Form4.text4, Form4.text5, Form4.text6}
        Dim items = doc.GetElementsByTagName("Item")
        For i = 0 To 5
            If i < items.Count Then
                Dim item = items(i)
                titles(i).Text = item("itemName").InnerText
                ' The article body: the image linked to the affiliate URL, then the caption and price.
                texts(i).Text = "<a href=""" & item("affiliateUrl").InnerText & """ target=""_blank""><img src=""" & item("mediumImageUrl").InnerText & """ border=""0""></a><br>" & _
                    item("itemCaption").InnerText & "<br>" & item("itemPrice").InnerText & "円"
            Else
                titles(i).Text = ""
                texts(i).Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' The text of the first element with this name, or "" when the reply has none.
    ''' </summary>
    Private Function yomu(ByVal doc As System.Xml.XmlDocument, ByVal name As String) As String
        Dim found = doc.GetElementsByTagName(name)
        If found.Count = 0 Then
            Return ""
        End If
        Return found(0).InnerText
    End Function
End Class
