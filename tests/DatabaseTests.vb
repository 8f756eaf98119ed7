<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The assembly attribute above makes the tests run one at a time, because the test classes share
''' the editor's single form and its global world.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Public Sub ATableAddedAgainIsAnsweredByTheExistingAction()
        Dim DB As New Database
        Assert.Equal(0, DB.AddTable("Models", ExistingAction.ReturnNegative))
        Assert.Equal(1, DB.AddTable("Items", ExistingAction.ReturnNegative))
        DB.AddRow(0, "")
        ' Table names match regardless of case, so "MODELS" finds table 0. ReturnExistingIndex
        ' leaves that table's one row in place.
        Assert.Equal(0, DB.AddTable("MODELS", ExistingAction.ReturnExistingIndex))
        Assert.Equal(1, DB.GetTableRows(0))
        Assert.Equal(-1, DB.AddTable("Models", ExistingAction.ReturnNegative))
        ' DeleteExisting removes the old table and appends a new one. "Items" moves down to index
        ' 0, and the new "Models" at index 1 starts with no rows.
        Assert.Equal(1, DB.AddTable("Models", ExistingAction.DeleteExisting))
        Assert.Equal("Items", DB.GetTableName(0))
        Assert.Equal(0, DB.GetTableRows(1))
    End Sub

    <Fact>
    Public Sub AColumnAddedAgainIsAnsweredByTheExistingAction()
        Dim DB As New Database
        Dim Table As Integer = DB.AddTable("Items", ExistingAction.ReturnNegative)
        Assert.Equal(0, DB.AddColumn(Table, "Pos_X", "0", ExistingAction.ReturnNegative))
        Assert.Equal(1, DB.AddColumn(Table, "Locked", "N", ExistingAction.ReturnNegative))
        DB.AddRow(Table, "")
        DB.SetCell(Table, 0, 0, "5")
        ' The existing column keeps its cell "5", and the default "7" is not applied to it.
        Assert.Equal(0, DB.AddColumn(Table, "pos_x", "7", ExistingAction.ReturnExistingIndex))
        Assert.Equal("5", DB.GetCell(Table, 0, 0))
        Assert.Equal(-1, DB.AddColumn(Table, "Pos_X", "7", ExistingAction.ReturnNegative))
        ' After the delete, "Locked" is column 0. The new "Pos_X" at index 1 fills the row that
        ' already exists with its default "7".
        Assert.Equal(1, DB.AddColumn(Table, "Pos_X", "7", ExistingAction.DeleteExisting))
        Assert.Equal("Locked", DB.GetColumnName(Table, 0))
        Assert.Equal("7", DB.GetCell(Table, 1, 0))
        Assert.True(DB.ValidateContent())
    End Sub

    <Fact>
    Public Sub ASavedDatabaseReadsBack()
        Dim FileName As String = IO.Path.GetTempFileName()
        Dim DB As New Database
        Dim Table As Integer = DB.AddTable("Items", ExistingAction.ReturnNegative)
        DB.AddColumn(Table, "Name", "", ExistingAction.ReturnNegative)
        DB.AddColumn(Table, "Pos_X", "0", ExistingAction.ReturnNegative)
        DB.AddRow(Table, "")
        DB.AddRow(Table, "")
        DB.SetCell(Table, 0, 1, "Crate")
        DB.SetCell(Table, 1, 1, "-2.5")
        ' A second table with no columns or rows, and a property, are written too. PrintContent
        ' then compares the whole content after the reload.
        DB.AddTable("Tags", ExistingAction.ReturnNegative)
        DB.SetProperty("Author", "Sam")
        Assert.True(DB.SaveToFile(FileName, False))

        Dim Loaded As New Database
        Assert.True(Loaded.LoadFromFile(FileName))
        Assert.Equal(DB.PrintContent(), Loaded.PrintContent())
        Assert.Equal(2, Loaded.GetTableRows(0))
        Assert.Equal("Crate", Loaded.GetCell(0, 0, 1))
        Assert.Equal("-2.5", Loaded.GetCell(0, 1, 1))
        Assert.Equal("Tags", Loaded.GetTableName(1))
        ' The property is found under "author", so property names also match regardless of case.
        Assert.Equal("Sam", Loaded.GetProperty("author", ""))
    End Sub

    <Fact>
    Public Sub AFileThatIsNotADatabaseLeavesTheContentAsItWas()
        Dim FileName As String = IO.Path.GetTempFileName()
        Dim DB As New Database
        DB.AddTable("Models", ExistingAction.ReturnNegative)
        IO.File.WriteAllBytes(FileName, Text.Encoding.ASCII.GetBytes("/Another format 1.0" & Chr(0)))
        Assert.Equal({"Loading failed."}, Messages(Sub() Assert.False(DB.LoadFromFile(FileName))))
        ' The second file shows the encoding message before the same failure. Either way the table
        ' "Models" loaded before survives, as the last check shows.
        IO.File.WriteAllBytes(FileName, Text.Encoding.ASCII.GetBytes("*Alex Sample's database format 2.0" & Chr(0)))
        Assert.Equal({"An unknown character encoding was detected while loading a database file.", "Loading failed."},
                     Messages(Sub() Assert.False(DB.LoadFromFile(FileName))))
        Assert.Equal("Models", DB.GetTableName(0))
    End Sub

    <Fact>
    Public Sub AStringHoldingTheTerminatorIsSavedEmpty()
        Dim FileName As String = IO.Path.GetTempFileName()
        Dim DB As New Database
        DB.SetProperty("Name", "Crate" & Chr(0) & "Barrel")
        DB.SetProperty("Author", "Sam")
        ' The string holding Chr(0) costs one message box but does not stop the save. It reads
        ' back as "", and the property saved after it is intact.
        Assert.Single(Messages(Sub() Assert.True(DB.SaveToFile(FileName, False))))
        Dim Loaded As New Database
        Assert.True(Loaded.LoadFromFile(FileName))
        Assert.Equal("", Loaded.GetProperty("Name", "none"))
        Assert.Equal("Sam", Loaded.GetProperty("Author", "none"))
    End Sub
End Class
