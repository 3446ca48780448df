''' <summary>
''' Holds one database record as a 16-bit index, a string value and a numeric type code behind plain
''' get/set properties with no validation. A new instance has index 0, type 0 and a Nothing value
''' until they are assigned.
''' </summary>
Public Class Database_Entry
    Public Property DB_Index() As UInt16
        Get
            Return _DB_Index
        End Get
        Set(ByVal value As UInt16)
            _DB_Index = value
        End Set
    End Property
    Dim _DB_Index As UInt16

    Public Property DB_Value() As String
        Get
            Return _DB_Value
        End Get
        Set(ByVal value As String)
            _DB_Value = value
        End Set
    End Property
    Dim _DB_Value As String

    Public Property DB_Type() As Integer
        Get
            Return _DB_Type
        End Get
        Set(ByVal value As Integer)
            _DB_Type = value
        End Set
    End Property
    Dim _DB_Type As UInt16

    Dim _DB_Category As UInt16
End Class
