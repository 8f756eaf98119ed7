''' <summary>
''' Converts Boolean, Integer and Single values to and from strings. Booleans are written as "Y" or
''' "N" and read back from their first character. Numbers pass through the IntegerToString,
''' StringToInteger, DoubleToString and StringToDouble helpers.
''' </summary>
Module DatabaseTypeConversion
    Friend Function DBTC_FromBoolean(ByVal B As Boolean) As String
        If B Then
            Return "Y"
        Else
            Return "N"
        End If
    End Function
    Friend Function DBTC_ToBoolean(ByVal S As String) As Boolean
        ' Only the first character decides, after DetToUpper. Example: "1" and "Y" give True, and
        ' "0" and "N" give False. An empty or unrecognised string shows a message and returns
        ' False.
        Select Case DetToUpper(Left(S, 1))
            Case "0", "N", "F", "P"
                Return False
            Case "1", "Y", "J", "D", "S", "H", "O", "T"
                Return True
            Case Else
                MsgBox("The string """ & S & """ could not be interpreted as a boolean truth value.", MsgBoxStyle.OkOnly, "Error!")
                Return False
        End Select
    End Function
    Friend Function DBTC_FromInteger(ByVal I As Integer) As String
        Return IntegerToString(I)
    End Function
    Friend Function DBTC_ToInteger(ByVal S As String) As Integer
        Return StringToInteger(S)
    End Function
    Friend Function DBTC_FromSingle(ByVal I As Single, ByVal Decimals As Integer) As String
        Return DoubleToString(I, Decimals)
    End Function
    Friend Function DBTC_ToSingle(ByVal S As String) As Single
        Return StringToDouble(S)
    End Function
End Module
