Public Class DatabaseTests
    <Fact>
    Public Sub AddingATableAgainAnswersByTheExistingAction()
        Dim DB As New Database
        Assert.Equal(0, DB.AddTable("Models", ExistingAction.ReturnNegative))
        Assert.Equal(1, DB.AddTable("Items", ExistingAction.ReturnNegative))
        Assert.Equal(0, DB.AddTable("MODELS", ExistingAction.ReturnExistingIndex))
        Assert.Equal(-1, DB.AddTable("Models", ExistingAction.ReturnNegative))
    End Sub
End Class
