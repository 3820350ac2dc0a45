Module Module1
    ' The posting interval that Form3 sets and Form5's timer counts toward.
    Public kioku As Integer
    ' 0 until Form5's first timer tick keeps kioku as the base step.
    Public kiokuc As Integer
End Module
