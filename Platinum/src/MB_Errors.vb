''' <summary>
''' Status codes: E_OK is zero for success, E_NORESPONSE is one.
''' </summary>
Public Enum MB_Errors
    E_OK = 0
    E_NORESPONSE
End Enum
