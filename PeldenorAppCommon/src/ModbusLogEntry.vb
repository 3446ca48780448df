''' <summary>
''' Holds one logged command, its response and a timestamp, all as plain strings.
''' </summary>
Public Class ModbusLogEntry
    Public Property Timestamp As String
    Public Property Command As String
    Public Property Response As String
End Class
