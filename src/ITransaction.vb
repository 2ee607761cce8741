''' <summary>
''' Marks a window that adds rows to its caller's transaction table instead of writing to the
''' database.
''' </summary>
Public Interface ITransaction
End Interface
