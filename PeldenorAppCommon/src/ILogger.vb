''' <summary>
''' Contract for writing one text message to a log destination.
''' </summary>
Public Interface ILogger
    Sub Log(ByRef str As String)
End Interface
