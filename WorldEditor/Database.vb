''' <summary>
''' Keeps named tables of string cells and a list of named string properties in memory, and saves or
''' loads all of it as one binary file. Each table stores its data by column: a Column holds one
''' list of cells, and every column's cell count must equal the table's Rows. AddRow, DeleteRow and
''' AddColumn keep those counts in step, and ValidateContent checks them before printing or saving.
''' Tables, columns and properties are found by name through DetToUpper and then used by index.
''' Saving and loading share file number 1 through PutString and GetString, and integers are written
''' as decimal text.
''' </summary>
Class Database
    ''' <summary>
    ''' Ends every saved string, so a character with this code cannot be stored inside a string.
    ''' </summary>
    Private Const Terminator As Integer = 0
    Private Class Column
        Friend Name As String
        Friend Cells As New List(Of String)
        Friend Sub New(ByVal NewName As String)
            Name = NewName
        End Sub
    End Class
    Private Class Table
        Friend Name As String
        Friend Rows As Integer
        Friend Columns As New List(Of Column)
        Friend Sub New(ByVal NewName As String)
            Name = NewName
        End Sub
    End Class
    Private Class NamedValue
        Friend Name As String
        Friend Value As String
        Friend Sub New(ByVal NewName As String, ByVal NewValue As String)
            Name = NewName
            Value = NewValue
        End Sub
    End Class
    ''' <summary>
    ''' Callers hold indexes into this list, and removing a table shifts the indexes of every later
    ''' one.
    ''' </summary>
    Private Tables As New List(Of Table)
    ''' <summary>
    ''' Properties keep insertion order, which is also the order they are saved and printed in.
    ''' </summary>
    Private Properties As New List(Of NamedValue)
    ''' <summary>
    ''' Names match case-insensitively. With DeleteExisting the old table is removed and a new empty
    ''' one is added at the end, so indexes of later tables drop by one. Any other action on an
    ''' existing name returns -1.
    ''' </summary>
    Friend Function AddTable(ByRef NewName As String, ByVal HandleExisting As ExistingAction) As Integer
        Dim Index As Integer = GetTableIndex(NewName)
        If Index > -1 Then
            Select Case HandleExisting
                Case ExistingAction.ReturnExistingIndex
                    Return Index
                Case ExistingAction.DeleteExisting
                    Tables.RemoveAt(Index)
                    Tables.Add(New Table(NewName))
                    Return Tables.Count - 1
                Case Else
                    Return -1
            End Select
        Else
            Tables.Add(New Table(NewName))
            Return Tables.Count - 1
        End If
    End Function
    ''' <summary>
    ''' A new column gets one InitialValue cell per existing row to keep the cell count equal to
    ''' Rows. DeleteExisting moves the column to the end, which shifts later column indexes. An
    ''' invalid TableIndex returns -1.
    ''' </summary>
    Friend Function AddColumn(ByVal TableIndex As Integer, ByRef NewName As String, ByRef InitialValue As String, ByVal HandleExisting As ExistingAction) As Integer
        ' GetColumnIndex raises for an out-of-range TableIndex, and this handler turns that into a
        ' return of -1 before anything changes.
        On Error GoTo Error_Handler
        Dim Index As Integer = GetColumnIndex(TableIndex, NewName)
        If Index > -1 Then
            Select Case HandleExisting
                Case ExistingAction.ReturnExistingIndex
                    Return Index
                Case ExistingAction.DeleteExisting
                    Tables(TableIndex).Columns.RemoveAt(Index)
                    Tables(TableIndex).Columns.Add(New Column(NewName))
                    Index = Tables(TableIndex).Columns.Count - 1
                    Dim I As Integer
                    ' Example: in a table with Rows 3, the new column gets three InitialValue
                    ' cells, so ValidateContent still passes.
                    For I = 0 To Tables(TableIndex).Rows - 1
                        Tables(TableIndex).Columns(Index).Cells.Add(InitialValue)
                    Next
                Case Else
                    Return -1
            End Select
        Else
            Tables(TableIndex).Columns.Add(New Column(NewName))
            Index = Tables(TableIndex).Columns.Count - 1
            Dim I As Integer
            For I = 0 To Tables(TableIndex).Rows - 1
                Tables(TableIndex).Columns(Index).Cells.Add(InitialValue)
            Next
        End If
        Return Index
Error_Handler:
        Return -1
    End Function
    Friend Function GetTableIndex(ByRef Name As String) As Integer
        ' Both the sought name and each stored name go through DetToUpper before comparing. The
        ' first equal pair wins, and -1 means there is no match.
        Dim UppercaseName As String = DetToUpper(Name)
        Dim I As Integer
        For I = 0 To Tables.Count - 1
            If DetToUpper(Tables(I).Name) = UppercaseName Then
                Return I
            End If
        Next
        Return -1
    End Function
    Friend Function GetColumnIndex(ByVal TableIndex As Integer, ByRef Name As String) As Integer
        Dim UppercaseName As String = DetToUpper(Name)
        Dim I As Integer
        ' TableIndex is not checked here, so an out-of-range value raises to the caller, and
        ' AddColumn relies on that.
        For I = 0 To Tables(TableIndex).Columns.Count - 1
            If DetToUpper(Tables(TableIndex).Columns(I).Name) = UppercaseName Then
                Return I
            End If
        Next
        Return -1
    End Function

    Private Function GetPropertyIndex(ByRef Name As String) As Integer
        Dim UppercaseName As String = DetToUpper(Name)
        Dim I As Integer
        For I = 0 To Properties.Count - 1
            If DetToUpper(Properties(I).Name) = UppercaseName Then
                Return I
            End If
        Next
        Return -1
    End Function
    Friend Function GetProperty(ByRef Name As String, ByRef NotExistValue As String) As String
        Dim Index As Integer = GetPropertyIndex(Name)
        If Index > -1 Then
            Return Properties(Index).Value
        Else
            Return NotExistValue
        End If
    End Function
    ''' <summary>
    ''' Updating an existing property keeps its position and its stored name; only a new name is
    ''' appended.
    ''' </summary>
    Friend Sub SetProperty(ByRef Name As String, ByRef Value As String)
        Dim Index As Integer = GetPropertyIndex(Name)
        If Index > -1 Then
            Properties(Index).Value = Value
        Else
            Properties.Add(New NamedValue(Name, Value))
        End If
    End Sub
    Friend Sub SetCell(ByVal TableIndex As Integer, ByVal ColumnIndex As Integer, ByVal RowIndex As Integer, ByRef Value As String)
        ' Errors are ignored, so an out-of-range table, column or row leaves everything unchanged.
        ' SetCell only overwrites and never grows a column, so the row must already exist through
        ' AddRow.
        On Error Resume Next
        Tables(TableIndex).Columns(ColumnIndex).Cells(RowIndex) = Value
    End Sub
    Friend Function GetTableName(ByVal TableIndex As Integer) As String
        ' This getter and those below turn any out-of-range index into a fallback: an empty string
        ' for names and cells, and -1 for counts.
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Name
Error_Handler:
        Return ""
    End Function
    Friend Function GetTableColumns(ByVal TableIndex As Integer) As Integer
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Columns.Count
Error_Handler:
        Return -1
    End Function
    Friend Function GetTableRows(ByVal TableIndex As Integer) As Integer
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Rows
Error_Handler:
        Return -1
    End Function
    Friend Function GetColumnName(ByVal TableIndex As Integer, ByVal ColumnIndex As Integer) As String
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Columns(ColumnIndex).Name
Error_Handler:
        Return ""
    End Function
    Friend Function GetCell(ByVal TableIndex As Integer, ByVal ColumnIndex As Integer, ByVal RowIndex As Integer) As String
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Columns(ColumnIndex).Cells(RowIndex)
Error_Handler:
        Return ""
    End Function
    Friend Function GetColumnAsList(ByVal TableIndex As Integer, ByVal ColumnIndex As Integer) As List(Of String)
        ' The returned List is the column's own cell list, not a copy. Adding or removing items
        ' through it changes the table and can break the match with Rows. A bad index returns
        ' Nothing.
        On Error GoTo Error_Handler
        Return Tables(TableIndex).Columns(ColumnIndex).Cells
Error_Handler:
        Return Nothing
    End Function
    Friend Function AddRow(ByVal TableIndex As Integer, ByRef InitialValue As String) As Integer
        ' Each column gets one InitialValue cell, then Rows goes up and the new row's index is
        ' returned. Example: with Rows 3, every column gains a cell at index 3, Rows becomes 4 and
        ' the result is 3. A bad TableIndex fails before any change and returns -1.
        On Error GoTo Error_Handler
        Dim I As Integer
        For I = 0 To Tables(TableIndex).Columns.Count - 1
            Tables(TableIndex).Columns(I).Cells.Add(InitialValue)
        Next
        Tables(TableIndex).Rows += 1
        Return Tables(TableIndex).Rows - 1
Error_Handler:
        Return -1
    End Function
    Friend Sub DeleteRow(ByVal TableIndex As Integer, ByVal RowIndex As Integer)
        ' Each column removes the cell at RowIndex, so later rows move up by one. If RowIndex is
        ' out of range in a table with columns, the first RemoveAt raises, nothing is removed and
        ' Rows is unchanged.
        On Error GoTo Error_Handler
        Dim I As Integer
        For I = 0 To Tables(TableIndex).Columns.Count - 1
            Tables(TableIndex).Columns(I).Cells.RemoveAt(RowIndex)
        Next
        Tables(TableIndex).Rows -= 1
Error_Handler:
    End Sub
    Friend Function FindValue(ByVal TableIndex As Integer, ByVal ColumnIndex As Integer, ByRef ValueToFind As String) As Integer
        ' Scans from row 0 and returns the first cell equal to ValueToFind. No match and a bad
        ' index both fall through to -1.
        On Error GoTo Error_Handler
        Dim NotFound As Integer = -1
        Dim I As Integer
        For I = 0 To Tables(TableIndex).Columns(ColumnIndex).Cells.Count - 1
            If Tables(TableIndex).Columns(ColumnIndex).Cells(I) = ValueToFind Then
                Return I
            End If
        Next
Error_Handler:
        Return NotFound
    End Function
    Friend Function AllowOverwrite(ByRef FileName As String, ByVal AskToOverwrite As Boolean) As Boolean
        ' Asks only when the file already exists and asking was requested. A missing file, or
        ' AskToOverwrite set to False, always allows the write.
        If Dir(FileName, vbNormal) <> "" And AskToOverwrite Then
            Return MsgBox("Do you want to overwrite the existing file?", MsgBoxStyle.YesNo, "Overwrite?") = MsgBoxResult.Yes
        Else
            Return True
        End If
    End Function
    Friend Function SaveToFile_Safe(ByRef FileName As String, ByVal AskToOverwrite As Boolean) As Boolean
        If AllowOverwrite(FileName, AskToOverwrite) Then
            ' SaveToFile does not ask again, and it deletes any existing file itself.
            Return SaveToFile(FileName, AskToOverwrite)
        Else
            Return False
        End If
    End Function
    Friend Function ValidateContent() As Boolean
        Dim I As Integer
        Dim C As Integer
        For I = 0 To Tables.Count - 1
            For C = 0 To Tables(I).Columns.Count - 1
                ' A single column whose cell count differs from Rows, in any table, fails the
                ' whole check.
                If Tables(I).Columns(C).Cells.Count <> Tables(I).Rows Then
                    Return False
                End If
            Next
        Next
        Return True
    End Function
    Friend Function PrintContent() As String
        ' Builds a readable dump in tab-indented levels: each table, then each of its columns with
        ' the cells in quotes, then all properties.
        If Not ValidateContent() Then
            Return "Database validation failed"
        End If
        Dim T As String
        T = "Content of the database" & vbCrLf
        Dim TableI As Integer
        For TableI = 0 To Tables.Count - 1
            T &= vbTab & "Table: " & Tables(TableI).Name & vbCrLf
            Dim MaxRows As Integer = Tables(TableI).Rows
            Dim MaxColumns As Integer = Tables(TableI).Columns.Count
            Dim C As Integer
            Dim R As Integer
            For C = 0 To MaxColumns - 1
                T &= vbTab & vbTab & "Column: " & Tables(TableI).Columns(C).Name & vbCrLf
                For R = 0 To Tables(TableI).Columns(C).Cells.Count - 1
                    T &= vbTab & vbTab & vbTab & """" & Tables(TableI).Columns(C).Cells(R) & """" & vbCrLf
                Next
            Next
        Next
        Dim I As Integer
        For I = 0 To Properties.Count - 1
            T &= vbTab & "Property: " & Properties(I).Name & " = """ & Properties(I).Value & """" & vbCrLf
        Next
        Return T
    End Function
    Friend Function SaveToFile(ByRef FileName As String, ByVal AskToOverwrite As Boolean) As Boolean
        Dim Result As Boolean = False
        If Not ValidateContent() Then
            MsgBox("Database validation failed so that the file could not be saved.", MsgBoxStyle.Critical, "Error!")
        Else
            ' The old file is deleted before the error handler is set, so a failed Kill raises
            ' straight to the caller.
            If Dir(FileName, vbNormal) <> "" Then
                Kill(FileName)
            End If
            ' File number 1 is fixed, and PutString and GetString always use it. It must be free
            ' while saving or loading, so an error while writing closes it before it is handed on.
            On Error GoTo Save_Failed
            FileOpen(1, FileName, OpenMode.Binary)
            ' LoadFromFile compares this header string exactly and rejects any file whose first
            ' string differs.
            PutString("Alex Sample's database format 2.0")
            Dim Tables As Integer = Me.Tables.Count
            ' File order: header, table count, then for each table its name, Rows and column
            ' count, with each column's name followed by its cells in row order; then the property
            ' count and name/value pairs. LoadFromFile reads in the same order.
            PutInteger(Tables)
            Dim TableI As Integer
            For TableI = 0 To Tables - 1
                PutString(Me.Tables(TableI).Name)
                Dim MaxRows As Integer = Me.Tables(TableI).Rows
                PutInteger(MaxRows)
                Dim MaxColumns As Integer = Me.Tables(TableI).Columns.Count
                PutInteger(MaxColumns)
                Dim C As Integer
                Dim R As Integer
                For C = 0 To MaxColumns - 1
                    PutString(Me.Tables(TableI).Columns(C).Name)
                    ' The real cell count is written here. ValidateContent above ensures it equals
                    ' the Rows value written earlier, and LoadFromFile uses that Rows value as the
                    ' number of cells to read.
                    For R = 0 To Me.Tables(TableI).Columns(C).Cells.Count - 1
                        PutString(Me.Tables(TableI).Columns(C).Cells(R))
                    Next
                Next
            Next
            Dim Properties As Integer = Me.Properties.Count
            PutInteger(Properties)
            Dim I As Integer
            For I = 0 To Properties - 1
                PutString(Me.Properties(I).Name)
                PutString(Me.Properties(I).Value)
            Next
            FileClose(1)
            Result = True
        End If
        Return Result
Save_Failed:
        FileClose(1)
        ' After the file is closed, the error is raised again, so the caller sees an exception
        ' rather than False.
        Throw Err.GetException()
    End Function
    Friend Function LoadFromFile(ByRef FileName As String) As Boolean
        Dim Result As Boolean = False
        ' The file is opened before the handler is set, so an error on opening reaches the caller
        ' unhandled.
        FileOpen(1, FileName, OpenMode.Binary)
        ' A read error closes the file and fails the load.
        On Error GoTo Load_Failed
        If GetString() <> "Alex Sample's database format 2.0" Then
            FileClose(1)
            MsgBox("Loading failed.", MsgBoxStyle.Exclamation, "Error!")
        Else
            'Load Tables
            Dim Tables As Integer = GetInteger()
            ' Old tables are dropped only after the header and table count read correctly. A read
            ' error later on leaves the tables read so far in place.
            Me.Tables.Clear() 'Dump old data
            Dim TableI As Integer
            For TableI = 0 To Tables - 1
                Dim TableName As String = GetString() 'Name
                Me.Tables.Add(New Table(TableName))
                Dim MaxRows As Integer = GetInteger() 'Rows
                Me.Tables(Me.Tables.Count - 1).Rows = MaxRows
                Dim MaxColumns As Integer = GetInteger() 'Columns
                Dim C As Integer
                Dim R As Integer
                For C = 0 To MaxColumns - 1
                    Dim ColumnName As String = GetString() 'Name
                    Me.Tables(Me.Tables.Count - 1).Columns.Add(New Column(ColumnName))
                    ' Each column reads exactly Rows cells, so the file's per-column cell count
                    ' must match the stored Rows.
                    For R = 0 To MaxRows - 1
                        Dim CellValue As String = GetString()
                        Me.Tables(Me.Tables.Count - 1).Columns(C).Cells.Add(CellValue)
                    Next
                Next
            Next
            'Load Properties
            Dim Properties As Integer = GetInteger()
            Me.Properties.Clear() 'Dump old data
            Dim I As Integer
            For I = 0 To Properties - 1
                Dim PropertyName As String = GetString()
                Dim PropertyValue As String = GetString()
                Me.Properties.Add(New NamedValue(PropertyName, PropertyValue))
            Next
            FileClose(1)
            Result = True
        End If
        Return Result
Load_Failed:
        FileClose(1)
        MsgBox("Loading failed.", MsgBoxStyle.Exclamation, "Error!")
        Return False
    End Function
    Private Sub PutInteger(ByVal TheInteger As Integer)
        ' GetInteger reads this back with Val, which yields 0 for text that is not a number.
        PutString(CStr(TheInteger))
    End Sub
    Private Function GetInteger() As Integer
        Return Val(GetString)
    End Function
    Private Function ContainTerminator(ByRef TheText As String) As Boolean
        Dim I As Integer
        Dim TextChar As Integer
        For I = 1 To Len(TheText)
            TextChar = Asc(Mid(TheText, I, 1))
            If TextChar = Terminator Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Function IsAnsi(ByRef TheText As String) As Boolean
        Dim I As Integer
        Dim TextChar As Integer
        For I = 1 To Len(TheText)
            TextChar = AscW(Mid(TheText, I, 1))
            ' True when every character's UTF-16 code is between 0 and 255, so each one can be
            ' written as a single byte.
            If TextChar < 0 Or TextChar > 255 Then
                Return False
            End If
        Next
        Return True
    End Function
    Private Sub PutString(ByRef TheText As String)
        Dim B As Byte
        ' A string holding a Terminator character cannot be represented. After the message it is
        ' written as an empty string: the marker, then the terminator.
        If ContainTerminator(TheText) Then
            MsgBox("PutString: The string to save contains the terminating character that is used to end strings")
            B = Asc("/")
            FilePut(1, B)
            B = Terminator
            FilePut(1, B)
        Else
            ' A leading marker byte selects the form: '/' writes one byte per character and '\'
            ' writes each code as a four-byte Integer. Example: "AB" in the one-byte form becomes
            ' '/', 65, 66, 0.
            If IsAnsi(TheText) Then
                B = Asc("/")
                FilePut(1, B)
                Dim I As Integer
                For I = 1 To Len(TheText)
                    B = Asc(Mid(TheText, I, 1))
                    If B = Terminator Then
                        B = Asc("?")
                    End If
                    FilePut(1, B)
                Next
                B = Terminator
                FilePut(1, B)
            Else
                B = Asc("\")
                FilePut(1, B)
                Dim I As Integer
                Dim C As Integer
                For I = 1 To Len(TheText)
                    C = AscW(Mid(TheText, I, 1))
                    If C = Terminator Then
                        C = Asc("?")
                    End If
                    FilePut(1, C)
                Next
                ' Terminator is an Integer constant, so this end marker is four bytes wide,
                ' matching the Integer reads in GetString.
                FilePut(1, Terminator)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any read error, such as reading past the end of the file, is raised again for the caller. An
    ''' unknown marker byte returns "", after a message.
    ''' </summary>
    Private Function GetString() As String
        On Error GoTo Error_Handler
        Dim Result As String = ""
        Dim B As Byte
        Dim C As Integer
        ' The first byte names the form PutString chose, and each branch reads until it finds a
        ' zero of its own width.
        FileGet(1, B)
        Select Case B
            Case Asc("/") 'ANSI terminated by 0
                Do
                    FileGet(1, B)
                    If B = Terminator Then
                        Return Result
                    Else
                        Result &= Chr(B)
                    End If
                Loop
            Case Asc("\") 'Unicode terminated by 0
                Do
                    ' Reads four bytes per character into an Integer and converts it with ChrW.
                    FileGet(1, C)
                    If C = Terminator Then
                        Return Result
                    Else
                        Result &= ChrW(C)
                    End If
                Loop
            Case Else
                MsgBox("An unknown character encoding was detected while loading a database file.")
                Return ""
        End Select
Error_Handler:
        Throw Err.GetException()
    End Function
End Class
