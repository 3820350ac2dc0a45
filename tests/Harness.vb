Imports System.Reflection

''' <summary>
''' Each test gets its own default instances of the forms (My.Forms lives in the call context), as
''' the program has when it starts, and drives them through their buttons; its windows are disposed
''' after. The stand-in server answers through http_proxy and logs what it is sent to STANDIN_LOG.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ''' <summary>Runs the action, closing each message box it opens; returns their texts in order.</summary>
    Protected Shared Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    Protected Shared Function Search(ByVal keyword As String) As List(Of String)
        Form1.Show()
        Form1.key.Text = keyword
        Return Messages(Sub() Form1.Button1.PerformClick())
    End Function

    ''' <summary>Chooses the interval in Form3 as a user does from Form5's 詳細設定.</summary>
    Protected Shared Sub Settings(ByVal interval As Integer, ByVal unit As RadioButton)
        Form5.Show()
        Form5.Button3.PerformClick()
        Form3.kankaku.Value = interval
        unit.Checked = True
        Form3.Button1.PerformClick()
    End Sub

    ''' <summary>Raises Form5's one-minute timer tick the given number of times.</summary>
    Protected Shared Function Tick(ByVal times As Integer) As List(Of String)
        Dim handler = GetType(Form5).GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return Messages(Sub()
                            For i = 1 To times
                                handler.Invoke(Form5, {Form5.Timer1, EventArgs.Empty})
                            Next
                        End Sub)
    End Function

    Protected Shared Function ServerLog() As String
        Using reader As New IO.StreamReader(New IO.FileStream(Environment.GetEnvironmentVariable("STANDIN_LOG"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
            Return reader.ReadToEnd()
        End Using
    End Function
End Class
