''' <summary>
''' The children of the memory book.
''' </summary>
Public Class frmKids

End Class
