''' <summary>
''' Declares the window type whose RichTextBox1 the trace-route tests read back.
''' </summary>
Public Class tracert

End Class
