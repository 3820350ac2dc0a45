<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.kankaku = New System.Windows.Forms.NumericUpDown()
        Me.rbm = New System.Windows.Forms.RadioButton()
        Me.rbh = New System.Windows.Forms.RadioButton()
        Me.rbd = New System.Windows.Forms.RadioButton()
        Me.rbw = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.kankaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "投稿間隔"
        '
        'kankaku
        '
        Me.kankaku.Location = New System.Drawing.Point(80, 12)
        Me.kankaku.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.kankaku.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.kankaku.Name = "kankaku"
        Me.kankaku.Size = New System.Drawing.Size(80, 19)
        Me.kankaku.TabIndex = 1
        Me.kankaku.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rbm
        '
        Me.rbm.AutoSize = True
        Me.rbm.Checked = True
        Me.rbm.Location = New System.Drawing.Point(14, 42)
        Me.rbm.Name = "rbm"
        Me.rbm.Size = New System.Drawing.Size(35, 16)
        Me.rbm.TabIndex = 2
        Me.rbm.TabStop = True
        Me.rbm.Text = "分"
        Me.rbm.UseVisualStyleBackColor = True
        '
        'rbh
        '
        Me.rbh.AutoSize = True
        Me.rbh.Location = New System.Drawing.Point(60, 42)
        Me.rbh.Name = "rbh"
        Me.rbh.Size = New System.Drawing.Size(47, 16)
        Me.rbh.TabIndex = 3
        Me.rbh.Text = "時間"
        Me.rbh.UseVisualStyleBackColor = True
        '
        'rbd
        '
        Me.rbd.AutoSize = True
        Me.rbd.Location = New System.Drawing.Point(118, 42)
        Me.rbd.Name = "rbd"
        Me.rbd.Size = New System.Drawing.Size(35, 16)
        Me.rbd.TabIndex = 4
        Me.rbd.Text = "日"
        Me.rbd.UseVisualStyleBackColor = True
        '
        'rbw
        '
        Me.rbw.AutoSize = True
        Me.rbw.Location = New System.Drawing.Point(164, 42)
        Me.rbw.Name = "rbw"
        Me.rbw.Size = New System.Drawing.Size(35, 16)
        Me.rbw.TabIndex = 5
        Me.rbw.Text = "週"
        Me.rbw.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(14, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 30)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(214, 112)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rbw)
        Me.Controls.Add(Me.rbd)
        Me.Controls.Add(Me.rbh)
        Me.Controls.Add(Me.rbm)
        Me.Controls.Add(Me.kankaku)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.Text = "P!RAKUITEM-詳細設定"
        CType(Me.kankaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents kankaku As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbm As System.Windows.Forms.RadioButton
    Friend WithEvents rbh As System.Windows.Forms.RadioButton
    Friend WithEvents rbd As System.Windows.Forms.RadioButton
    Friend WithEvents rbw As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
