Module B03_Functions

    ''' <summary>
    ''' True when s is made of digits only, such as "25"; False for "", "2.5" or "2a".
    ''' </summary>
    Public Function IsInteger(ByVal s As String) As Boolean
        Return s <> "" AndAlso Not s Like "*[!0-9]*"
    End Function

    ''' <summary>
    ''' The n-th field of s, counted from 1, where fields are separated by delimiter:
    ''' NthField("AU,AUS,AUSTRALIA", ",", 3) is "AUSTRALIA". A field that is not there gives "".
    ''' </summary>
    Public Function NthField(ByVal s As String, ByVal delimiter As String, ByVal n As Integer) As String
        Dim fields() As String = Split(s, delimiter)
        If n < 1 Or n > fields.Length Then Return ""
        Return fields(n - 1)
    End Function

End Module
