''' <summary>
''' Three Integer-backed choices, numbered 0 to 2, for handling an existing item.
''' </summary>
Friend Enum ExistingAction As Integer

    ReturnNegative = 0

    ReturnExistingIndex = 1

    DeleteExisting = 2

End Enum
