''' <summary>
''' The posting interval: a number and its unit (minutes, hours, days or weeks). Form5's timer reads
''' the unit buttons while posting runs, so closing the window only hides it.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' kiokuc is cleared so that Form5's first tick keeps kioku as the base step.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        kioku = kankaku.Value
        kiokuc = 0
        Form5.tstart.Enabled = True
        Form5.tstart.Text = "投稿を開始する"
        Me.Hide()
    End Sub

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
