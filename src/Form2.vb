'The About box: its OK button closes it through its DialogResult.
Public Class Form2

End Class
