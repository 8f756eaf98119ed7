''' <summary>
''' Runs the number-to-string and string-to-number helpers on fixed inputs (negative values, a
''' fractional string for the integer parser, trailing zeros), writing each call beside its result
''' as a tab-indented line.
''' </summary>
Module RegressionTest
    ''' <summary>
    ''' Prints only to Debug output and asserts nothing. "-123.45" should give -123, and
    ''' DoubleToString(120.0, 12) should give "120".
    ''' </summary>
    Friend Sub RunRegressonTest()
        Debug.Print("Regression test")
        Debug.Print(vbTab & "StringToDouble(""-8274.264030"") = " & CStr(StringToDouble("-8274.264030")))
        ' The same value is printed at precisions 3 and 8, so the two lines can be compared to see
        ' how the digit count changes the output.
        Debug.Print(vbTab & "DoubleToString(-432.75036, 3) = " & DoubleToString(-432.75036, 3))
        Debug.Print(vbTab & "DoubleToString(-432.75036, 8) = " & DoubleToString(-432.75036, 8))
        Debug.Print(vbTab & "DoubleToString(120.000, 12) = " & DoubleToString(120.0, 12))
        Debug.Print(vbTab & "StringToInteger(""-12345"") = " & CStr(StringToInteger("-12345")))
        Debug.Print(vbTab & "StringToInteger(""-123.45"") = " & CStr(StringToInteger("-123.45")))
        Debug.Print(vbTab & "IntegerToString(-12345) = " & IntegerToString(-12345))
    End Sub
End Module
