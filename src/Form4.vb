''' <summary>
''' Pages through the listing and sends entries to the queue window. The page buttons build a page
''' URL from TextBox1, load that XML synchronously through MSXML, and hand the raw XML to form2's
''' TextBox1 before briefly showing and closing form2. They then set which page buttons are enabled
''' from the nowpage and maxp labels. Each reserve button copies one slot's title and text into
''' Form5's two list boxes, and Button1 copies all six. Every copy then stamps Form5's info label
''' with the current time.
''' </summary>
Public Class Form4
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub DataRepeater1_CurrentItemIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' form2 is closed before the queue window opens, so Form5 is ready before any reserve button
    ''' can add to its lists.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        form2.Close()

        Form5.Show()

    End Sub

    Private Sub slots_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text4.TextChanged, title1.TextChanged, title2.TextChanged, title3.TextChanged, text2.TextChanged, title4.TextChanged, title5.TextChanged, title6.TextChanged, text5.TextChanged, text6.TextChanged, text1.TextChanged, text3.TextChanged

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        form2.Close()
        Dim p As Object
        ' With late binding, the label text is converted to a number before adding, so "3" gives
        ' 4. The label must hold a number here, which the designer's "－" placeholder does not.
        p = nowpage.Text + 1


        Dim source As Object

        ' The page number is appended as a query parameter, e.g. base URL & "&page=4".
        source = (Me.TextBox1.Text + "&page=") & (p)

        Dim parser As Object
        parser = CreateObject("MSXML2.DOMDocument")

        parser.async = False
        ' async = False makes Load block until the document is fetched, so parser.XML is complete
        ' on the next line. resolveExternals = False keeps external references from being fetched.
        parser.resolveExternals = False

        If parser.Load(source) = False Then

            MsgBox("アクセスできませんでした")

            Exit Sub

        End If


        ' The listing XML reaches the rest of the program only through form2's TextBox1.
        form2.TextBox1.Text = parser.XML

        form2.Show()

        form2.Close()


        ' These checks run after form2 has been shown and closed, so they read whatever nowpage
        ' holds at that point. Moving forward only ever enables Back; it never disables it.
        If nowpage.Text = 1 Then


        Else

            Button5.Enabled = True
        End If

        ' This is a plain text comparison, so "5" matches "5" but not "05".
        If nowpage.Text = maxp.Text Then

            Button7.Enabled = False

        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        form2.Close()
        Dim p As Object
        ' This mirrors Button7_Click with the step reversed: "4" gives 3, and Forward can only be
        ' re-enabled here.
        p = nowpage.Text - 1


        Dim source As Object

        source = (Me.TextBox1.Text + "&page=") & (p)

        Dim parser As Object
        parser = CreateObject("MSXML2.DOMDocument")

        parser.async = False
        parser.resolveExternals = False


        If parser.Load(source) = False Then

            MsgBox("アクセスできませんでした")

            Exit Sub

        End If


        form2.TextBox1.Text = parser.XML

        form2.Show()

        form2.Close()


        If nowpage.Text = 1 Then

            Button5.Enabled = False
        End If

        If nowpage.Text = maxp.Text Then

        Else

            Button7.Enabled = True

        End If

    End Sub

    Private Sub yoyaku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku1.Click
        ' Titles go to ListBox1 and texts to ListBox2 in the same call, so equal indexes in both
        ' lists describe one entry.
        Form5.ListBox1.Items.Add(Me.title1.Text)

        Form5.ListBox2.Items.Add(Me.text1.Text)
        info()
    End Sub

    Private Sub yoyaku2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku2.Click
        Form5.ListBox1.Items.Add(Me.title2.Text)

        Form5.ListBox2.Items.Add(Me.text2.Text)
        info()
    End Sub

    Private Sub yoyaku3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku3.Click
        Form5.ListBox1.Items.Add(Me.title3.Text)

        Form5.ListBox2.Items.Add(Me.text3.Text)
        info()
    End Sub

    Private Sub yoyaku4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku4.Click
        Form5.ListBox1.Items.Add(Me.title4.Text)

        Form5.ListBox2.Items.Add(Me.text4.Text)
        info()
    End Sub

    Private Sub yoyaku5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku5.Click
        Form5.ListBox1.Items.Add(Me.title5.Text)

        Form5.ListBox2.Items.Add(Me.text5.Text)
        info()
    End Sub

    Private Sub yoyaku6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles yoyaku6.Click
        Form5.ListBox1.Items.Add(Me.title6.Text)

        Form5.ListBox2.Items.Add(Me.text6.Text)
        info()
    End Sub
    Private Sub info()
        ' Now is formatted with the current culture's date and time.
        Form5.info.Text = Now & "　投稿を予約しました。"

    End Sub

    ''' <summary>
    ''' The six pairs are appended in slot order 1 to 6, which keeps both lists aligned. Empty slots
    ''' are queued as empty strings.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form5.ListBox1.Items.Add(Me.title1.Text)

        Form5.ListBox2.Items.Add(Me.text1.Text)


        Form5.ListBox1.Items.Add(Me.title2.Text)

        Form5.ListBox2.Items.Add(Me.text2.Text)


        Form5.ListBox1.Items.Add(Me.title3.Text)

        Form5.ListBox2.Items.Add(Me.text3.Text)


        Form5.ListBox1.Items.Add(Me.title4.Text)

        Form5.ListBox2.Items.Add(Me.text4.Text)


        Form5.ListBox1.Items.Add(Me.title5.Text)

        Form5.ListBox2.Items.Add(Me.text5.Text)


        Form5.ListBox1.Items.Add(Me.title6.Text)

        Form5.ListBox2.Items.Add(Me.text6.Text)


        info()

    End Sub
End Class
