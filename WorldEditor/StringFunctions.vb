''' <summary>
''' String helpers that give the same results under any machine culture: hand-written number parsing
''' and formatting, plus path splitting. Parsing accepts ',' or '.' as the decimal separator and
''' skips unknown characters instead of failing. DoubleToString always writes '.' and then passes
''' its text through RemoveRedundantZeroes. The index finders return 0-based positions or -1, and
''' the path functions turn these into 1-based Mid$ arguments, treating both '/' and '\' as
''' separators.
''' </summary>
Module StringFunctions
    Friend Function DetToUpper(ByVal T As String) As String
        ' False turns off user overrides, so the case mapping is the same whatever culture the
        ' machine uses.
        Return T.ToUpper(New Globalization.CultureInfo("en-US", False))
    End Function
    Friend Function StringToDouble(ByRef T As String) As Double
        'Accepted Chars: [All Numbers] [Not All Chars]
        'This ignores All Chars! Be warned
        Dim CurrentChar As Char
        Dim ResultMinus As Boolean
        Dim ResultDecPos As Boolean 'Determine in which way we should fill the resultant number when reading new numbers
        Dim DivideFactor As Double = 1
        Dim Digit As Double
        Dim I As Integer

        StringToDouble = 0

        ' Each '-' or '~' anywhere in the string toggles the sign, which is applied at the end, so
        ' "3-" gives -3 and "--3" gives 3. The first ',' or '.' switches to fraction digits, and
        ' later separators change nothing. Example "1,25": 1, then +0.2 with DivideFactor 10, then
        ' +0.05 with 100, giving 1.25. Empty input gives 0.
        For I = 0 To Len(T) - 1
            CurrentChar = T.Chars(I)

            If CurrentChar = "-"c Or CurrentChar = "~"c Then
                ResultMinus = Not ResultMinus
            ElseIf CurrentChar >= "0"c And CurrentChar <= "9"c Then
                Digit = AscW(CurrentChar) - 48
                If ResultDecPos Then
                    DivideFactor *= 10
                    StringToDouble += Digit / DivideFactor
                Else
                    StringToDouble = StringToDouble * 10 + Digit
                End If
            ElseIf CurrentChar = ","c Or CurrentChar = "."c Then
                ResultDecPos = True
            End If
        Next I

        If ResultMinus Then StringToDouble = -StringToDouble
    End Function
    ''' <summary>
    ''' Keeps the text up to the last nonzero digit after the first separator, or drops the
    ''' separator too when there is no such digit: "12.500" gives "12.5" and "12.000" gives "12".
    ''' Non-digits after the separator are cut as well. Input with no ',' or '.' returns an empty
    ''' string.
    ''' </summary>
    Friend Function RemoveRedundantZeroes(ByVal T As String) As String
        RemoveRedundantZeroes = ""
        Dim FirstDecPos As Integer = -1
        For I As Integer = 0 To Len(T) - 1
            Select Case T.Chars(I)
                Case ","c, "."c
                    FirstDecPos = I
                    Exit For
            End Select
        Next I
        If FirstDecPos > -1 Then
            Dim LastReasonableZero As Integer = -1
            For I As Integer = Len(T) - 1 To FirstDecPos + 1 Step -1
                Select Case T.Chars(I)
                    Case "1"c To "9"c
                        LastReasonableZero = I
                        Exit For
                End Select
            Next I
            If LastReasonableZero > -1 Then
                RemoveRedundantZeroes = Mid$(T, 1, LastReasonableZero + 1)
            Else
                RemoveRedundantZeroes = Mid$(T, 1, FirstDecPos)
            End If
        End If
    End Function
    Friend Function DoubleToString(ByVal D As Double, ByVal Decimals As Integer) As String
        ' A negative value that rounds to zero keeps its sign: -0.001 with 2 decimals gives "-0".
        If D < 0 Then
            DoubleToString = "-" & DoubleToString(System.Math.Abs(D), Decimals)
            Exit Function
        End If
        Dim tmpD As Double
        Dim tmpLI As Long
        ' Math.Round with no mode rounds halves to even. The Long integer part is narrowed to
        ' Integer when passed to IntegerToString, which throws OverflowException beyond the
        ' Integer range.
        tmpD = System.Math.Round(D, Decimals)
        tmpLI = System.Math.Truncate(tmpD)
        tmpD = tmpD - tmpLI
        DoubleToString = IntegerToString(tmpLI) & "."
        For I As Integer = 1 To Decimals
            ' Each digit is the fraction times 10^I, rounded to the remaining places to absorb
            ' floating-point error, then truncated Mod 10. Example: 3.14159 with 2 decimals rounds
            ' to 3.14; I = 1 gives 1.4 and digit 1, I = 2 gives 14 and digit 4, so "3.14". With
            ' Decimals 0 the text "3." loses its dot in RemoveRedundantZeroes.
            DoubleToString &= ChrW(48 + System.Math.Truncate(System.Math.Round(tmpD * 10 ^ I, Decimals - I) Mod 10))
        Next
        DoubleToString = RemoveRedundantZeroes(DoubleToString)
    End Function
    Friend Function StringToInteger(ByRef T As String) As Integer
        'Accepted Chars: [All Numbers] [Not All Chars]
        'This ignores All Chars! Be warned
        Dim CurrentChar As Char
        Dim ResultMinus As Boolean
        Dim CurrentInteger As Double
        StringToInteger = 0
        Dim I As Integer
        ' Stops at the first ',' or '.', so the fraction is cut rather than rounded ("12.9" gives
        ' 12), and sign characters after the separator are not seen. Values past the Integer range
        ' throw OverflowException when assigned.
        For I = 0 To Len(T) - 1
            CurrentChar = T.Chars(I)
            If CurrentChar = "-"c Or CurrentChar = "~"c Then
                ResultMinus = Not ResultMinus
            ElseIf CurrentChar >= "0"c And CurrentChar <= "9"c Then
                CurrentInteger = AscW(CurrentChar) - 48
                StringToInteger = StringToInteger * 10 + CurrentInteger
            ElseIf CurrentChar = ","c Or CurrentChar = "."c Then
                Exit For
            End If
        Next I
        If ResultMinus Then StringToInteger = -StringToInteger
    End Function
    Friend Function IntegerToString(ByVal I As Integer) As String
        ' Negating Integer.MinValue overflows and throws OverflowException.
        If I < 0 Then Return "-" & CStr(-I) Else Return CStr(I)
    End Function
    Friend Function ReplaceChar(ByVal T As String, ByRef OldChar As Char, ByRef NewChar As Char) As String
        ReplaceChar = ""
        Dim TempChar As Char
        For Each TempChar In T
            If TempChar = OldChar Then
                ReplaceChar &= NewChar
            Else
                ReplaceChar &= TempChar
            End If
        Next TempChar
    End Function
    Friend Function FindFirstChar(ByVal T As String, ByVal C As Char) As Integer
        For I As Integer = 0 To Len(T) - 1
            If T.Chars(I) = C Then Return I
        Next
        Return -1
    End Function
    Friend Function FindLastChar(ByVal T As String, ByVal C As Char) As Integer
        For I As Integer = Len(T) - 1 To 0 Step -1
            If T.Chars(I) = C Then Return I
        Next
        Return -1
    End Function
    Friend Function FindLastSlash(ByVal T As String) As Integer
        For I As Integer = Len(T) - 1 To 0 Step -1
            If T.Chars(I) = "/"c Or T.Chars(I) = "\"c Then Return I
        Next
        Return -1
    End Function
    ''' <summary>
    ''' The slash itself is dropped: in "a/b/c.txt" the last slash is at index 3, so Mid$ keeps
    ''' "a/b". A name with no slash gives "".
    ''' </summary>
    Friend Function FolderPathFromFileName(ByVal FileName As String) As String
        Dim tempI As Integer = FindLastSlash(FileName)
        If tempI = -1 Then Return "" Else Return Mid$(FileName, 1, tempI)
    End Function
    Friend Function ExtensionlessFileName(ByVal FileName As String) As String
        ' A dot in a folder name is not an extension: "dir.v2\file" stays as it is.
        Dim tempI As Integer = FindLastChar(FileName, "."c)
        ' This comparison also covers a name with neither a dot nor a slash (-1 <= -1). A leading
        ' dot with no folder, as in ".cfg", leaves an empty string.
        If tempI <= FindLastSlash(FileName) Then Return FileName Else Return Mid$(FileName, 1, tempI)
    End Function
    Friend Function FileNameWithoutPath(ByVal FileName As String) As String
        Dim tempI As Integer = FindLastSlash(FileName)
        ' Mid$ starts at tempI + 2, the 1-based position just after the slash, so "a/b/c.txt"
        ' gives "c.txt".
        If tempI = -1 Then Return FileName Else Return Mid$(FileName, tempI + 2, Len(FileName) - (tempI + 1))
    End Function
End Module
