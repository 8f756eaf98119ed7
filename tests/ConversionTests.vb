''' <summary>
''' Checks the StringFunctions text and number conversions, the path helpers and the DBTC_ cell
''' converters, catching message boxes through Messages.
''' </summary>
Public Class ConversionTests
    <Fact>
    Public Sub TextToNumbers()
        Assert.Equal(-8274.26403, StringFunctions.StringToDouble("-8274.264030"), 9)
        Assert.Equal(0.1234567891, StringFunctions.StringToDouble("0.1234567891"), 12)
        Assert.Equal(-5.0, StringFunctions.StringToDouble("5-"))
        ' The comma starts the fraction, so 2 adds 0.2; the later '.' is ignored, so 3 adds 0.03,
        ' giving 1.23.
        Assert.Equal(1.23, StringFunctions.StringToDouble("1,2.3"), 9)
        Assert.Equal(-123, StringFunctions.StringToInteger("-123.45"))
        ' 'a' is skipped and the two '~' flip the sign twice, so the result is a plain 123.
        Assert.Equal(123, StringFunctions.StringToInteger("1a2~3~"))
    End Sub

    <Fact>
    Public Sub NumbersToText()
        Assert.Equal("-432.75", StringFunctions.DoubleToString(-432.75036, 3))
        Assert.Equal("120", StringFunctions.DoubleToString(120.0, 12))
        Assert.Equal("0.12", StringFunctions.DoubleToString(0.125, 2))
        ' 0.57 is stored just below itself, so 0.57 * 100 is a hair under 57. The loop rounds that
        ' to 57 before it takes the last digit, so the text does not come out as "0.56".
        Assert.Equal("0.57", StringFunctions.DoubleToString(0.57, 2))
        Assert.Equal("-12345", StringFunctions.IntegerToString(-12345))
    End Sub

    <Fact>
    Public Sub PathsOfFiles()
        Assert.Equal("b.txt", StringFunctions.FileNameWithoutPath("C:\a\b.txt"))
        Assert.Equal("C:\a", StringFunctions.FolderPathFromFileName("C:\a\b.txt"))
        Assert.Equal("/tmp/w", StringFunctions.FolderPathFromFileName("/tmp/w/My.world"))
        Assert.Equal("", StringFunctions.FolderPathFromFileName("My.world"))
        Assert.Equal("Crate", StringFunctions.ExtensionlessFileName("Crate.dmf"))
    End Sub

    <Fact>
    Public Sub DatabaseCellsAndTheirValues()
        Assert.Equal("Y", DBTC_FromBoolean(True))
        Assert.Equal("N", DBTC_FromBoolean(False))
        Assert.True(DBTC_ToBoolean("yes"))
        Assert.True(DBTC_ToBoolean("1"))
        Assert.False(DBTC_ToBoolean("n"))
        Assert.Equal("-2.5", DBTC_FromSingle(-2.5!, 8))
        Assert.Equal(-2.5!, DBTC_ToSingle("-2.5"))
        Assert.Equal(-7, DBTC_ToInteger(DBTC_FromInteger(-7)))
        Dim Answer As Boolean = True
        ' Answer starts as True, so the check that follows shows the failed read returned False
        ' and did not just leave Answer alone.
        Assert.Equal({"The string ""maybe"" could not be interpreted as a boolean truth value."},
                     Messages(Sub() Answer = DBTC_ToBoolean("maybe")))
        Assert.False(Answer)
    End Sub
End Class
