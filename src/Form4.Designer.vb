<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.hit = New System.Windows.Forms.Label()
        Me.maxp = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.title1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nowpage = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.status = New System.Windows.Forms.Label()
        Me.text1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.title2 = New System.Windows.Forms.TextBox()
        Me.text2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.title3 = New System.Windows.Forms.TextBox()
        Me.text3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.title4 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.title5 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.text4 = New System.Windows.Forms.TextBox()
        Me.title6 = New System.Windows.Forms.TextBox()
        Me.text5 = New System.Windows.Forms.TextBox()
        Me.text6 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.yoyaku1 = New System.Windows.Forms.Button()
        Me.yoyaku4 = New System.Windows.Forms.Button()
        Me.yoyaku2 = New System.Windows.Forms.Button()
        Me.yoyaku5 = New System.Windows.Forms.Button()
        Me.yoyaku3 = New System.Windows.Forms.Button()
        Me.yoyaku6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'hit
        '
        Me.hit.AutoSize = True
        Me.hit.Location = New System.Drawing.Point(72, 54)
        Me.hit.Name = "hit"
        Me.hit.Size = New System.Drawing.Size(17, 12)
        Me.hit.TabIndex = 74
        Me.hit.Text = "－"
        '
        'maxp
        '
        Me.maxp.AutoSize = True
        Me.maxp.Location = New System.Drawing.Point(72, 42)
        Me.maxp.Name = "maxp"
        Me.maxp.Size = New System.Drawing.Size(17, 12)
        Me.maxp.TabIndex = 75
        Me.maxp.Text = "－"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(239, 45)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(28, 17)
        Me.Button7.TabIndex = 71
        Me.Button7.Text = "→"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(100, 45)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 17)
        Me.Button5.TabIndex = 73
        Me.Button5.Text = "←"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'title1
        '
        Me.title1.Location = New System.Drawing.Point(15, 96)
        Me.title1.Multiline = True
        Me.title1.Name = "title1"
        Me.title1.Size = New System.Drawing.Size(252, 18)
        Me.title1.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(186, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 12)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "ページ目"
        '
        'nowpage
        '
        Me.nowpage.AutoSize = True
        Me.nowpage.Location = New System.Drawing.Point(169, 47)
        Me.nowpage.Name = "nowpage"
        Me.nowpage.Size = New System.Drawing.Size(17, 12)
        Me.nowpage.TabIndex = 61
        Me.nowpage.Text = "－"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "現在"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "表示件数："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "ページ数："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "ステータス："
        '
        'status
        '
        Me.status.AutoSize = True
        Me.status.Location = New System.Drawing.Point(66, 9)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(17, 12)
        Me.status.TabIndex = 77
        Me.status.Text = "－"
        '
        'text1
        '
        Me.text1.Location = New System.Drawing.Point(15, 120)
        Me.text1.Multiline = True
        Me.text1.Name = "text1"
        Me.text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text1.Size = New System.Drawing.Size(252, 77)
        Me.text1.TabIndex = 67
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "2"
        '
        'title2
        '
        Me.title2.Location = New System.Drawing.Point(15, 231)
        Me.title2.Multiline = True
        Me.title2.Name = "title2"
        Me.title2.Size = New System.Drawing.Size(252, 18)
        Me.title2.TabIndex = 67
        '
        'text2
        '
        Me.text2.Location = New System.Drawing.Point(15, 255)
        Me.text2.Multiline = True
        Me.text2.Name = "text2"
        Me.text2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text2.Size = New System.Drawing.Size(252, 77)
        Me.text2.TabIndex = 67
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 351)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "3"
        '
        'title3
        '
        Me.title3.Location = New System.Drawing.Point(15, 366)
        Me.title3.Multiline = True
        Me.title3.Name = "title3"
        Me.title3.Size = New System.Drawing.Size(252, 18)
        Me.title3.TabIndex = 67
        '
        'text3
        '
        Me.text3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.text3.Location = New System.Drawing.Point(15, 390)
        Me.text3.Multiline = True
        Me.text3.Name = "text3"
        Me.text3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text3.Size = New System.Drawing.Size(252, 77)
        Me.text3.TabIndex = 67
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(298, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "4"
        '
        'title4
        '
        Me.title4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.title4.Location = New System.Drawing.Point(300, 96)
        Me.title4.Multiline = True
        Me.title4.Name = "title4"
        Me.title4.Size = New System.Drawing.Size(252, 18)
        Me.title4.TabIndex = 67
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(298, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(11, 12)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "5"
        '
        'title5
        '
        Me.title5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.title5.Location = New System.Drawing.Point(300, 231)
        Me.title5.Multiline = True
        Me.title5.Name = "title5"
        Me.title5.Size = New System.Drawing.Size(252, 18)
        Me.title5.TabIndex = 67
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(298, 351)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "6"
        '
        'text4
        '
        Me.text4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.text4.Location = New System.Drawing.Point(300, 120)
        Me.text4.Multiline = True
        Me.text4.Name = "text4"
        Me.text4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text4.Size = New System.Drawing.Size(252, 77)
        Me.text4.TabIndex = 67
        '
        'title6
        '
        Me.title6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.title6.Location = New System.Drawing.Point(300, 366)
        Me.title6.Multiline = True
        Me.title6.Name = "title6"
        Me.title6.Size = New System.Drawing.Size(252, 18)
        Me.title6.TabIndex = 67
        '
        'text5
        '
        Me.text5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.text5.Location = New System.Drawing.Point(300, 255)
        Me.text5.Multiline = True
        Me.text5.Name = "text5"
        Me.text5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text5.Size = New System.Drawing.Size(252, 77)
        Me.text5.TabIndex = 67
        '
        'text6
        '
        Me.text6.Location = New System.Drawing.Point(300, 390)
        Me.text6.Multiline = True
        Me.text6.Name = "text6"
        Me.text6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text6.Size = New System.Drawing.Size(252, 77)
        Me.text6.TabIndex = 67
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(223, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 12)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "URL："
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(262, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(290, 19)
        Me.TextBox1.TabIndex = 80
        '
        'yoyaku1
        '
        Me.yoyaku1.Location = New System.Drawing.Point(220, 68)
        Me.yoyaku1.Name = "yoyaku1"
        Me.yoyaku1.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku1.TabIndex = 81
        Me.yoyaku1.Text = "予約"
        Me.yoyaku1.UseVisualStyleBackColor = True
        '
        'yoyaku4
        '
        Me.yoyaku4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.yoyaku4.Location = New System.Drawing.Point(505, 68)
        Me.yoyaku4.Name = "yoyaku4"
        Me.yoyaku4.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku4.TabIndex = 81
        Me.yoyaku4.Text = "予約"
        Me.yoyaku4.UseVisualStyleBackColor = True
        '
        'yoyaku2
        '
        Me.yoyaku2.Location = New System.Drawing.Point(220, 203)
        Me.yoyaku2.Name = "yoyaku2"
        Me.yoyaku2.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku2.TabIndex = 81
        Me.yoyaku2.Text = "予約"
        Me.yoyaku2.UseVisualStyleBackColor = True
        '
        'yoyaku5
        '
        Me.yoyaku5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.yoyaku5.Location = New System.Drawing.Point(505, 203)
        Me.yoyaku5.Name = "yoyaku5"
        Me.yoyaku5.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku5.TabIndex = 81
        Me.yoyaku5.Text = "予約"
        Me.yoyaku5.UseVisualStyleBackColor = True
        '
        'yoyaku3
        '
        Me.yoyaku3.Location = New System.Drawing.Point(220, 338)
        Me.yoyaku3.Name = "yoyaku3"
        Me.yoyaku3.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku3.TabIndex = 81
        Me.yoyaku3.Text = "予約"
        Me.yoyaku3.UseVisualStyleBackColor = True
        '
        'yoyaku6
        '
        Me.yoyaku6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.yoyaku6.Location = New System.Drawing.Point(505, 338)
        Me.yoyaku6.Name = "yoyaku6"
        Me.yoyaku6.Size = New System.Drawing.Size(47, 22)
        Me.yoyaku6.TabIndex = 81
        Me.yoyaku6.Text = "予約"
        Me.yoyaku6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(468, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 28)
        Me.Button1.TabIndex = 82
        Me.Button1.Text = "全予約"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(568, 480)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.yoyaku5)
        Me.Controls.Add(Me.yoyaku6)
        Me.Controls.Add(Me.yoyaku3)
        Me.Controls.Add(Me.yoyaku2)
        Me.Controls.Add(Me.yoyaku4)
        Me.Controls.Add(Me.yoyaku1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.hit)
        Me.Controls.Add(Me.maxp)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.text6)
        Me.Controls.Add(Me.text3)
        Me.Controls.Add(Me.text5)
        Me.Controls.Add(Me.text2)
        Me.Controls.Add(Me.title6)
        Me.Controls.Add(Me.title3)
        Me.Controls.Add(Me.text4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.text1)
        Me.Controls.Add(Me.title5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.title2)
        Me.Controls.Add(Me.title4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.title1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.nowpage)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.Text = "P!RAKUITEM-アイテム一覧"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hit As System.Windows.Forms.Label
    Friend WithEvents maxp As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents title1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nowpage As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents status As System.Windows.Forms.Label
    Friend WithEvents text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents title2 As System.Windows.Forms.TextBox
    Friend WithEvents text2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents title3 As System.Windows.Forms.TextBox
    Friend WithEvents text3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents title4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents title5 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents text4 As System.Windows.Forms.TextBox
    Friend WithEvents title6 As System.Windows.Forms.TextBox
    Friend WithEvents text5 As System.Windows.Forms.TextBox
    Friend WithEvents text6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents yoyaku1 As System.Windows.Forms.Button
    Friend WithEvents yoyaku4 As System.Windows.Forms.Button
    Friend WithEvents yoyaku2 As System.Windows.Forms.Button
    Friend WithEvents yoyaku5 As System.Windows.Forms.Button
    Friend WithEvents yoyaku3 As System.Windows.Forms.Button
    Friend WithEvents yoyaku6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
