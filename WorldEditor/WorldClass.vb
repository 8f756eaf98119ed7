''' <summary>
''' Keeps an editable world: a list of model files and a list of placed items that point into that
''' list by index, each mirrored as objects created through frmMain.DGE. Load reads a database file
''' with Models, Items and Tags tables and rebuilds both lists. LoadEngineContent then loads every
''' model before creating item instances, because an instance is created from its model's ModelRef.
''' Save writes the same three tables back to CompleteFilePath, and DeleteModel renumbers item
''' ModelIndex values so they keep matching list positions. Picking shortens the tested line at
''' every hit, so the last hit reported is the nearest one.
''' </summary>
Friend Class WorldClass

    ''' <summary>
    ''' Save writes to this path. The constructor and SetFileName set it together with FileName and
    ''' FolderPath.
    ''' </summary>
    Friend CompleteFilePath As String
    Friend FileName As String
    ''' <summary>
    ''' SetCurrentDirectory sends this folder before each model load, so LoadModel runs with the
    ''' world file's folder as the current directory.
    ''' </summary>
    Friend FolderPath As String

    ''' <summary>
    ''' A free attribute/value pair attached to an item. It is saved as a Tags row that records the
    ''' owning item's position in Items.
    ''' </summary>
    Friend Class Tag
        Friend Attribute As String
        Friend Value As String

        Friend Sub New(ByVal NewAttribute As String, ByVal NewValue As String)
            Attribute = NewAttribute
            Value = NewValue
        End Sub
    End Class
    Friend Enum ItemType
        Geometry_Ghost
        Geometry_RigidBody_Static
        Geometry_RigidBody_Dynamic
        SpawnLocation
        NavigationPoint
        Collectable
        Node
    End Enum
    ''' <summary>
    ''' One placed copy of a model. Position plus the three axis vectors give its placement, and the
    ''' colour depends on the Selected and HighLighted state.
    ''' </summary>
    Friend Class Item
        ''' <summary>
        ''' This is a position in the Models list, not an engine handle. DeleteModel lowers it when
        ''' a model with a smaller index is removed.
        ''' </summary>
        Friend ModelIndex As Integer
        Friend ItemType As ItemType

        ''' <summary>
        ''' Stays 0 until AddItem or LoadEngineContent creates the instance. Update does nothing
        ''' while it is 0 or less, so the fields can be set before the instance exists.
        ''' </summary>
        Friend InstanceRef As Integer
        Friend Tags As New List(Of Tag)

        ''' <summary>
        ''' These are private so that every change goes through SetSelected or SetHighLighted, and
        ''' both of those call Update to recolour the instance.
        ''' </summary>
        Private Selected As Boolean
        Private HighLighted As Boolean
        ''' <summary>
        ''' Saved and loaded as a boolean cell in the Items table.
        ''' </summary>
        Friend Locked As Boolean

        ''' <summary>
        ''' The axes are the rows of the item's orientation. Save stores only XAxis and YAxis, and
        ''' Load rebuilds ZAxis as their cross product.
        ''' </summary>
        Friend Position As Vector3
        Friend XAxis As Vector3
        Friend YAxis As Vector3
        Friend ZAxis As Vector3

        ''' <summary>
        ''' Items built here have InstanceRef 0, so the Update call at the end changes nothing in
        ''' the engine. Callers create the instance afterwards and call Update again.
        ''' </summary>
        Friend Sub New(ByVal NewModelIndex As Integer, ByVal NewLocked As Boolean, ByVal NewSelected As Boolean, ByVal NewPosition As Vector3, ByVal NewAxisSystem As Matrix3)

            ModelIndex = NewModelIndex
            Locked = NewLocked

            Selected = NewSelected

            Position = NewPosition
            XAxis = NewAxisSystem.XAxis
            YAxis = NewAxisSystem.YAxis
            ZAxis = NewAxisSystem.ZAxis

            Update()

        End Sub

        Friend Sub SetSelected(ByVal NewSelected As Boolean)
            Selected = NewSelected
            Update()
        End Sub
        Friend Function GetSelected() As Boolean
            Return Selected
        End Function
        Friend Sub SetHighLighted(ByVal NewHighLighted As Boolean)
            HighLighted = NewHighLighted
            Update()
        End Sub
        Friend Function GetHighLighted() As Boolean
            Return HighLighted
        End Function

        ''' <summary>
        ''' Sends colour and transform to the instance. HighLighted plus Selected gives (0,2,1,1),
        ''' HighLighted alone gives (1.7,1.7,1.7,1), Selected alone gives (0,2,0,1), and neither
        ''' gives (1,1,1,1).
        ''' </summary>
        Friend Sub Update()
            If InstanceRef > 0 Then
                If HighLighted Then
                    If Selected Then
                        frmMain.DGE.Instance_SetColor(InstanceRef, 0, 2, 1, 1) : RE()
                    Else
                        frmMain.DGE.Instance_SetColor(InstanceRef, 1.7, 1.7, 1.7, 1) : RE()
                    End If
                Else
                    If Selected Then
                        frmMain.DGE.Instance_SetColor(InstanceRef, 0, 2, 0, 1) : RE()
                    Else
                        frmMain.DGE.Instance_SetColor(InstanceRef, 1, 1, 1, 1) : RE()
                    End If
                End If

                ' Position and all three axes are sent on every call. Code that changes Position
                ' or an axis only needs to call Update afterwards, as MoveSelected does.
                frmMain.DGE.Instance_SetPosition(InstanceRef, Position.X, Position.Y, Position.Z) : RE()
                frmMain.DGE.Instance_SetXAxis(InstanceRef, XAxis.X, XAxis.Y, XAxis.Z) : RE()
                frmMain.DGE.Instance_SetYAxis(InstanceRef, YAxis.X, YAxis.Y, YAxis.Z) : RE()
                frmMain.DGE.Instance_SetZAxis(InstanceRef, ZAxis.X, ZAxis.Y, ZAxis.Z) : RE()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One model file loaded once and shared by items. ModelRef is the handle from LoadModel,
    ''' GeometryBuffer holds its triangles for picking, and UseCount is filled by CountModelUse.
    ''' </summary>
    Friend Class Model
        Friend FileName As String
        Friend ModelRef As Integer
        Friend GeometryBuffer As New List(Of TriangleBuffer)
        Friend UseCount As Integer

        Friend Sub New(ByVal NewFileName As String)
            FileName = NewFileName
        End Sub

        ''' <summary>
        ''' Rebuilds the triangle copy used by ItemLineIntersection. The buffer is cleared first so
        ''' a repeated call does not duplicate triangles. If ModelRef is 0 or less, the buffer stays
        ''' empty and the model can never be hit.
        ''' </summary>
        Friend Sub BufferGeometry()

            GeometryBuffer.Clear()

            If ModelRef > 0 Then

                Dim i As Integer
                Dim ii As Integer
                Dim NewTri As Triangle

                For i = 0 To frmMain.DGE.Model_GetNumberOfParts(ModelRef) - 1
                    ' Only parts whose maximum detail level is at least 2 are copied. Triangles of
                    ' other parts are ignored by picking.
                    If frmMain.DGE.Model_Part_GetMaxDetailLevel(ModelRef, i) >= 2 Then
                        For ii = 0 To frmMain.DGE.Model_Part_GetTriangleCount(ModelRef, i) - 1

                            ' Each call writes one vertex position into a shared buffer that
                            ' GetVector3FromMatrixBuffer reads back. The fetch must therefore come
                            ' directly before its read.
                            frmMain.DGE.Model_Part_Vertice_GetPos_OutV3(ModelRef, i, ii, 0) : NewTri.A = GetVector3FromMatrixBuffer() : RE()
                            frmMain.DGE.Model_Part_Vertice_GetPos_OutV3(ModelRef, i, ii, 1) : NewTri.B = GetVector3FromMatrixBuffer() : RE()
                            frmMain.DGE.Model_Part_Vertice_GetPos_OutV3(ModelRef, i, ii, 2) : NewTri.C = GetVector3FromMatrixBuffer() : RE()

                            GeometryBuffer.Add(New TriangleBuffer(NewTri))

                        Next
                    End If
                Next

            End If

        End Sub

    End Class

    ''' <summary>
    ''' Precomputes a frame for each triangle: origin at A, first axis along AB, second along the
    ''' normal, third in the plane. In that frame A=(0,0,0), B=(BX,0,0) and C=(CX,0,CZ), so
    ''' PointInsideTriangle needs only three numbers.
    ''' </summary>
    Friend Class TriangleBuffer
        Friend Tri As Triangle
        Friend Normal As Vector3
        Friend InverseABSystem As Matrix3
        Friend BX As Single
        Friend CX As Single
        Friend CZ As Single

        Friend Sub New(ByVal NewTri As Triangle)
            Tri = NewTri

            Dim NewAB As Vector3
            Dim NewAC As Vector3

            Dim ABNorm As Vector3
            Dim ACNorm As Vector3

            Dim NewSystem As Matrix3

            Dim DesA As Vector3
            Dim DesB As Vector3

            NewAB = ToVector3(Tri.A, Tri.B)
            NewAC = ToVector3(Tri.A, Tri.C)

            ABNorm = NormalVector3(NewAB)
            ACNorm = NormalVector3(NewAC)

            ' Normal is the normalised AB x AC, so it faces the side from which A, B, C appear in
            ' that winding order.
            Normal = NormalVector3(CrosProduct(ABNorm, ACNorm))
            ' The rows are AB, the normal, and normal x AB. Each is a unit vector and each is
            ' perpendicular to the others.
            NewSystem = MakeMatrix3(ABNorm, Normal, CrosProduct(Normal, ABNorm))

            ' The rows are orthonormal, so the transpose is the inverse. Multiplying a vector by
            ' it gives the vector's components along AB, the normal and the third axis.
            InverseABSystem = TransposeMatrix3(NewSystem)

            DesA = MakeVector3(0, 0, 0)
            DesB = MulVecMat3(NewAB, InverseABSystem)

            ' Example: A=(0,0,0), B=(2,0,0), C=(0,0,3) gives normal (0,-1,0) and third axis
            ' (0,0,1), so BX=2, CX=0, CZ=3. CZ equals normal·(AB x AC) divided by |AB|, so it is
            ' never negative.
            With MakeTriangle(DesA, DesB, MulVecMat3(NewAC, InverseABSystem))
                BX = .B.X
                CX = .C.X
                CZ = .C.Z
            End With

        End Sub

    End Class

    ''' <summary>
    ''' Items refer to entries here by index, so the order of this list is part of the data.
    ''' </summary>
    Friend Models As New List(Of Model)
    Friend Items As New List(Of Item)

    ''' <summary>
    ''' With LoadExisting False the lists stay empty, which gives a new world that Save will write
    ''' to NewFileName.
    ''' </summary>
    Friend Sub New(ByVal NewFileName As String, ByVal LoadExisting As Boolean)

        CompleteFilePath = NewFileName
        FileName = FileNameWithoutPath(NewFileName)
        FolderPath = FolderPathFromFileName(NewFileName)

        If LoadExisting Then
            Load(NewFileName)
        End If
    End Sub

    ''' <summary>
    ''' Changes only the paths and does not reload anything. The next Save writes to the new path.
    ''' </summary>
    Friend Sub SetFileName(ByVal NewFileName As String)
        CompleteFilePath = NewFileName
        FileName = FileNameWithoutPath(NewFileName)
        FolderPath = FolderPathFromFileName(NewFileName)
    End Sub

    ''' <summary>
    ''' The folder string is handed to the engine first, then read by
    ''' Engine_SetCurrentDirectory_InSB, so these two calls must stay in this order.
    ''' </summary>
    Private Sub SetCurrentDirectory()
        InsertStringToEngine(FolderPath)
        frmMain.DGE.Engine_SetCurrentDirectory_InSB()
        RE()
    End Sub

#Region "Model list functions"

    ''' <summary>
    ''' Compares case-insensitively by upper-casing both sides, so "rock.x" matches "ROCK.X".
    ''' Returns the first matching index, or -1 when none match.
    ''' </summary>
    Friend Function GetModelIndexByName(ByVal FileName As String) As Integer
        Dim Index As Integer
        Dim NewFileName As String

        NewFileName = DetToUpper(FileName)

        For Index = 0 To Models.Count - 1
            If DetToUpper(Models(Index).FileName) = NewFileName Then
                Return Index
            End If
        Next

        Return -1

    End Function
    ''' <summary>
    ''' A duplicate name only shows a message. Otherwise the entry is added to the list before
    ''' LoadModel runs, so it stays in the list even if the load gives no valid handle.
    ''' </summary>
    Friend Sub AddModel(ByVal FileName As String)
        If GetModelIndexByName(FileName) > -1 Then
            MsgBox("The model " & FileName & " is already loaded.", MsgBoxStyle.OkOnly, "Already loaded!")
        Else
            Models.Add(New Model(FileName))
            SetCurrentDirectory()
            Models(Models.Count - 1).ModelRef = LoadModel(FileName)
            Models(Models.Count - 1).BufferGeometry()
        End If
    End Sub
    ''' <summary>
    ''' Walks items from the end so each RemoveAt in DeleteItem only shifts items already visited.
    ''' Example: deleting model 1 of 3 removes items using model 1 and changes items using model 2
    ''' to use model 1, matching the list after RemoveAt.
    ''' </summary>
    Friend Sub DeleteModel(ByVal Index As Integer)
        Dim ItemIndex As Integer

        For ItemIndex = Items.Count - 1 To 0 Step -1
            If Items(ItemIndex).ModelIndex = Index Then
                DeleteItem(ItemIndex)
            ElseIf Items(ItemIndex).ModelIndex > Index Then
                Items(ItemIndex).ModelIndex = Items(ItemIndex).ModelIndex - 1
            End If
        Next

        ' The engine model is released only after every instance made from it has been deleted
        ' above.
        SafeDeleteModel(Models(Index).ModelRef)
        Models.RemoveAt(Index)
    End Sub

#End Region

    ''' <summary>
    ''' Rejects an index outside Models with a message. Otherwise it builds the item, creates its
    ''' instance, and calls Update again, because the constructor's Update ran while InstanceRef was
    ''' still 0.
    ''' </summary>
    Friend Sub AddItem(ByVal ModelIndex As Integer, ByVal Locked As Boolean, ByVal Selected As Boolean, ByVal NewPosition As Vector3, ByVal NewAxisSystem As Matrix3)
        If ModelIndex < 0 Or ModelIndex > Models.Count - 1 Then
            MsgBox("Select a model from the list for your new item.", MsgBoxStyle.OkOnly, "Nothing to place!")
        Else
            Items.Add(New Item(ModelIndex, Locked, Selected, NewPosition, NewAxisSystem))
            Items(Items.Count - 1).InstanceRef = frmMain.DGE.Instance_Create(Models(ModelIndex).ModelRef) : RE()
            Items(Items.Count - 1).Update()
            frmMain.DGE.Instance_SetAutoDetailLevel(Items(Items.Count - 1).InstanceRef, -1)
        End If
    End Sub

    ''' <summary>
    ''' Removing an item shifts the positions of later items. Save writes tag owners by position, so
    ''' the file stays consistent.
    ''' </summary>
    Friend Sub DeleteItem(ByVal Index As Integer)
        SafeDeleteInstance(Items(Index).InstanceRef)
        Items.RemoveAt(Index)
    End Sub
#Region "Save & Load"

    ''' <summary>
    ''' With ReturnExistingIndex, a table that already exists under this name gives its existing
    ''' index instead of a new table.
    ''' </summary>
    Private Function GetTable(ByRef DB As Database, ByVal Name As String) As Integer
        Return DB.AddTable(Name, ExistingAction.ReturnExistingIndex)
    End Function
    ''' <summary>
    ''' An existing column gives its existing index. Otherwise the column is added with
    ''' DefaultValue, which is what Load reads for rows from files that lack that column.
    ''' </summary>
    Private Function GetColumn(ByRef DB As Database, ByRef TableIndex As Integer, ByVal Name As String, ByVal DefaultValue As String) As Integer
        Return DB.AddColumn(TableIndex, Name, DefaultValue, ExistingAction.ReturnExistingIndex)
    End Function

    ''' <summary>
    ''' If LoadFromFile fails, the method returns before anything is cleared, so the current world
    ''' stays as it was. On success it replaces both lists in full and recreates every engine
    ''' object.
    ''' </summary>
    Friend Sub Load(ByVal FileName As String)

        Dim TAG_Item As Integer
        Dim TAG_Attribute As Integer
        Dim TAG_Value As Integer

        Dim MOD_FileName As Integer

        Dim ITM_ModelIndex As Integer
        Dim ITM_Locked As Integer
        Dim ITM_PositionX As Integer
        Dim ITM_PositionY As Integer
        Dim ITM_PositionZ As Integer
        Dim ITM_XAxisX As Integer
        Dim ITM_XAxisY As Integer
        Dim ITM_XAxisZ As Integer
        Dim ITM_YAxisX As Integer
        Dim ITM_YAxisY As Integer
        Dim ITM_YAxisZ As Integer

        Dim DB As New Database

        If Not DB.LoadFromFile(FileName) Then
            Exit Sub
        End If

        ' Create Models table and columns
        Dim MOD_Table As Integer = GetTable(DB, "Models")
        MOD_FileName = GetColumn(DB, MOD_Table, "FileName", "")

        ' Create Items table and columns
        Dim ITM_Table As Integer = GetTable(DB, "Items")
        ITM_ModelIndex = GetColumn(DB, ITM_Table, "ModelIndex", "0")
        ITM_Locked = GetColumn(DB, ITM_Table, "Locked", "N")
        ITM_PositionX = GetColumn(DB, ITM_Table, "Pos_X", "0")
        ITM_PositionY = GetColumn(DB, ITM_Table, "Pos_Y", "0")
        ITM_PositionZ = GetColumn(DB, ITM_Table, "Pos_Z", "0")
        ITM_XAxisX = GetColumn(DB, ITM_Table, "XAxis_X", "1")
        ITM_XAxisY = GetColumn(DB, ITM_Table, "XAxis_Y", "0")
        ITM_XAxisZ = GetColumn(DB, ITM_Table, "XAxis_Z", "0")
        ITM_YAxisX = GetColumn(DB, ITM_Table, "YAxis_X", "0")
        ITM_YAxisY = GetColumn(DB, ITM_Table, "YAxis_Y", "1")
        ITM_YAxisZ = GetColumn(DB, ITM_Table, "YAxis_Z", "0")

        ' Create Tags table and columns
        Dim TAG_Table As Integer = GetTable(DB, "Tags")
        TAG_Item = GetColumn(DB, TAG_Table, "ItemIndex", "0")
        TAG_Attribute = GetColumn(DB, TAG_Table, "Attribute", "")
        TAG_Value = GetColumn(DB, TAG_Table, "Value", "")

        ' Engine handles are released while the lists still hold them. Then the lists are emptied,
        ' and the engine frees resources nothing uses any more.
        UnloadEngineContent()
        ClearData()
        frmMain.DGE.Engine_RemoveUnusedResources() : RE()
        Dim CurrentRow As Integer

        ' Load all the models to the model list
        For CurrentRow = 0 To DB.GetTableRows(MOD_Table) - 1
            ' Rows are read in order, so row number equals Models index, which is the value stored
            ' in each item's ModelIndex cell.
            Models.Add(New Model(DB.GetCell(MOD_Table, MOD_FileName, CurrentRow)))
        Next

        ' Load all the items
        Dim NewPos As Vector3
        Dim NewXAxis As Vector3
        Dim NewYAxis As Vector3
        Dim NewZAxis As Vector3
        Dim ItemIndex As Integer

        For CurrentRow = 0 To DB.GetTableRows(ITM_Table) - 1
            NewPos = MakeVector3(DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_PositionX, CurrentRow)), _
                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_PositionY, CurrentRow)), _
                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_PositionZ, CurrentRow)))
            ' Stored axes are normalised on load. With the defaults X=(1,0,0) and Y=(0,1,0), ZAxis
            ' becomes (0,0,1).
            NewXAxis = NormalVector3(MakeVector3(DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_XAxisX, CurrentRow)), _
                                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_XAxisY, CurrentRow)), _
                                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_XAxisZ, CurrentRow))))
            NewYAxis = NormalVector3(MakeVector3(DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_YAxisX, CurrentRow)), _
                                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_YAxisY, CurrentRow)), _
                                                 DBTC_ToSingle(DB.GetCell(ITM_Table, ITM_YAxisZ, CurrentRow))))
            NewZAxis = NormalVector3(CrosProduct(NewXAxis, NewYAxis))

            ' Loaded items always start unselected. Their InstanceRef is 0 until LoadEngineContent
            ' runs.
            Items.Add(New Item(DBTC_ToInteger(DB.GetCell(ITM_Table, ITM_ModelIndex, CurrentRow)), _
                               DBTC_ToBoolean(DB.GetCell(ITM_Table, ITM_Locked, CurrentRow)), _
                               False, _
                               NewPos, _
                               MakeMatrix3(NewXAxis, NewYAxis, NewZAxis)))
        Next

        ' Load all the tags
        For CurrentRow = 0 To DB.GetTableRows(TAG_Table) - 1

            ' ItemIndex is the item's row position as written by Save, so it indexes Items
            ' directly.
            ItemIndex = DBTC_ToInteger(DB.GetCell(TAG_Table, TAG_Item, CurrentRow))

            Items(ItemIndex).Tags.Add(New Tag(DB.GetCell(TAG_Table, TAG_Attribute, CurrentRow), _
                                              DB.GetCell(TAG_Table, TAG_Value, CurrentRow)))
        Next

        ' Runs only after all models, items and tags are in the lists, because instances are
        ' created from the model handles loaded there.
        LoadEngineContent()

    End Sub

    ''' <summary>
    ''' Builds a fresh database in memory from the current lists and writes it to CompleteFilePath.
    ''' Tag rows are added inside the item loop, each carrying the position of its item.
    ''' </summary>
    Friend Sub Save()

        Dim TAG_Item As Integer
        Dim TAG_Attribute As Integer
        Dim TAG_Value As Integer

        Dim MOD_FileName As Integer

        Dim ITM_ModelIndex As Integer
        Dim ITM_Locked As Integer
        Dim ITM_PositionX As Integer
        Dim ITM_PositionY As Integer
        Dim ITM_PositionZ As Integer
        Dim ITM_XAxisX As Integer
        Dim ITM_XAxisY As Integer
        Dim ITM_XAxisZ As Integer
        Dim ITM_YAxisX As Integer
        Dim ITM_YAxisY As Integer
        Dim ITM_YAxisZ As Integer

        ' Create a new database in memory
        Dim DB As New Database

        ' Create Models table and columns
        Dim MOD_Table As Integer = DB.AddTable("Models", ExistingAction.ReturnExistingIndex)
        MOD_FileName = DB.AddColumn(MOD_Table, "FileName", "", ExistingAction.ReturnExistingIndex)

        ' Create Items table and columns
        Dim ITM_Table As Integer = DB.AddTable("Items", ExistingAction.ReturnExistingIndex)
        ITM_ModelIndex = DB.AddColumn(ITM_Table, "ModelIndex", "-1", ExistingAction.ReturnExistingIndex)
        ITM_Locked = DB.AddColumn(ITM_Table, "Locked", "N", ExistingAction.ReturnExistingIndex)
        ITM_PositionX = DB.AddColumn(ITM_Table, "Pos_X", "0", ExistingAction.ReturnExistingIndex)
        ITM_PositionY = DB.AddColumn(ITM_Table, "Pos_Y", "0", ExistingAction.ReturnExistingIndex)
        ITM_PositionZ = DB.AddColumn(ITM_Table, "Pos_Z", "0", ExistingAction.ReturnExistingIndex)
        ITM_XAxisX = DB.AddColumn(ITM_Table, "XAxis_X", "1", ExistingAction.ReturnExistingIndex)
        ITM_XAxisY = DB.AddColumn(ITM_Table, "XAxis_Y", "0", ExistingAction.ReturnExistingIndex)
        ITM_XAxisZ = DB.AddColumn(ITM_Table, "XAxis_Z", "0", ExistingAction.ReturnExistingIndex)
        ITM_YAxisX = DB.AddColumn(ITM_Table, "YAxis_X", "0", ExistingAction.ReturnExistingIndex)
        ITM_YAxisY = DB.AddColumn(ITM_Table, "YAxis_Y", "1", ExistingAction.ReturnExistingIndex)
        ITM_YAxisZ = DB.AddColumn(ITM_Table, "YAxis_Z", "0", ExistingAction.ReturnExistingIndex)

        ' Create Tags table and columns
        Dim TAG_Table As Integer = DB.AddTable("Tags", ExistingAction.ReturnExistingIndex)
        TAG_Item = DB.AddColumn(TAG_Table, "ItemIndex", "-1", ExistingAction.ReturnExistingIndex)
        TAG_Attribute = DB.AddColumn(TAG_Table, "Attribute", "", ExistingAction.ReturnExistingIndex)
        TAG_Value = DB.AddColumn(TAG_Table, "Value", "", ExistingAction.ReturnExistingIndex)

        Dim CurrentModel As Integer
        Dim NewRow As Integer
        Dim CurrentItem As Integer
        Dim CurrentTag As Integer

        ' Save all the models to the database
        For CurrentModel = 0 To Models.Count - 1
            ' AddRow returns the new row's index, which the SetCell calls below then fill.
            NewRow = DB.AddRow(MOD_Table, "")

            DB.SetCell(MOD_Table, MOD_FileName, NewRow, Models(CurrentModel).FileName)
        Next

        ' Save all the items to the database
        For CurrentItem = 0 To Items.Count - 1
            NewRow = DB.AddRow(ITM_Table, "")

            DB.SetCell(ITM_Table, ITM_ModelIndex, NewRow, DBTC_FromInteger(Items(CurrentItem).ModelIndex))
            DB.SetCell(ITM_Table, ITM_Locked, NewRow, DBTC_FromBoolean(Items(CurrentItem).Locked))
            DB.SetCell(ITM_Table, ITM_PositionX, NewRow, DBTC_FromSingle(Items(CurrentItem).Position.X, 8))
            DB.SetCell(ITM_Table, ITM_PositionY, NewRow, DBTC_FromSingle(Items(CurrentItem).Position.Y, 8))
            DB.SetCell(ITM_Table, ITM_PositionZ, NewRow, DBTC_FromSingle(Items(CurrentItem).Position.Z, 8))
            DB.SetCell(ITM_Table, ITM_XAxisX, NewRow, DBTC_FromSingle(Items(CurrentItem).XAxis.X, 8))
            DB.SetCell(ITM_Table, ITM_XAxisY, NewRow, DBTC_FromSingle(Items(CurrentItem).XAxis.Y, 8))
            DB.SetCell(ITM_Table, ITM_XAxisZ, NewRow, DBTC_FromSingle(Items(CurrentItem).XAxis.Z, 8))
            DB.SetCell(ITM_Table, ITM_YAxisX, NewRow, DBTC_FromSingle(Items(CurrentItem).YAxis.X, 8))
            DB.SetCell(ITM_Table, ITM_YAxisY, NewRow, DBTC_FromSingle(Items(CurrentItem).YAxis.Y, 8))
            DB.SetCell(ITM_Table, ITM_YAxisZ, NewRow, DBTC_FromSingle(Items(CurrentItem).YAxis.Z, 8))

            ' Save all the tags to the database
            For CurrentTag = 0 To Items(CurrentItem).Tags.Count - 1
                NewRow = DB.AddRow(TAG_Table, "")

                ' Stores the item's position in Items, which Load uses as a direct index when it
                ' reattaches tags.
                DB.SetCell(TAG_Table, TAG_Item, NewRow, DBTC_FromInteger(CurrentItem))
                DB.SetCell(TAG_Table, TAG_Attribute, NewRow, Items(CurrentItem).Tags(CurrentTag).Attribute)
                DB.SetCell(TAG_Table, TAG_Value, NewRow, Items(CurrentItem).Tags(CurrentTag).Value)
            Next

        Next

        ' Write the database to disk
        DB.SaveToFile(CompleteFilePath, False)
    End Sub

#End Region

#Region "Engine routines"

    ''' <summary>
    ''' Releases every instance, then every model, but leaves the lists and their handle values
    ''' untouched. LoadEngineContent or ClearData must follow.
    ''' </summary>
    Friend Sub UnloadEngineContent()
        Dim i As Integer

        For i = 0 To Items.Count - 1
            SafeDeleteInstance(Items(i).InstanceRef)
        Next

        For i = 0 To Models.Count - 1
            SafeDeleteModel(Models(i).ModelRef)
        Next
    End Sub

    ''' <summary>
    ''' Loads models first because each instance is created from Models(ModelIndex).ModelRef. Every
    ''' item's ModelIndex must therefore be a valid index when this runs.
    ''' </summary>
    Friend Sub LoadEngineContent()
        Dim i As Integer

        For i = 0 To Models.Count - 1
            SetCurrentDirectory()
            Models(i).ModelRef = LoadModel(Models(i).FileName)
            Models(i).BufferGeometry()
        Next

        For i = 0 To Items.Count - 1
            Items(i).InstanceRef = frmMain.DGE.Instance_Create(Models(Items(i).ModelIndex).ModelRef) : RE()
            Items(i).Update()
            frmMain.DGE.Instance_SetAutoDetailLevel(Items(i).InstanceRef, -1)
        Next

    End Sub

#End Region

#Region "Selection Manipulation"

    ''' <summary>
    ''' Sets the same selection state on every item, and each change recolours its instance.
    ''' </summary>
    Friend Sub SetSelection(ByVal Selected As Boolean)
        Dim i As Integer

        For i = 0 To Items.Count - 1
            Items(i).SetSelected(Selected)
            Items(i).Update()
        Next
    End Sub
    ''' <summary>
    ''' Only selected items move. The offset is added to Position and the axes stay unchanged.
    ''' </summary>
    Friend Sub MoveSelected(ByVal Offset As Vector3)
        Dim i As Integer

        For i = 0 To Items.Count - 1
            If Items(i).GetSelected Then
                Items(i).Position = AddVector3(Items(i).Position, Offset)
                Items(i).Update()
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Drops the lists without releasing engine handles, so UnloadEngineContent has to run first,
    ''' as it does in Load.
    ''' </summary>
    Private Sub ClearData()
        Models.Clear()
        Items.Clear()
    End Sub

#Region "Line intersection"

    ''' <summary>
    ''' Tests every item. After a hit the line's end moves to the hit point, so a later item only
    ''' counts if it is hit nearer the start. ContactOutput ends up holding the nearest hit and its
    ''' item index.
    ''' </summary>
    Friend Function VisualLineIntersection(ByRef ContactOutput As ImpactPoint, ByVal InputLine As Line3) As Boolean
        Dim Item As Integer
        Dim ItemIsContacted As Boolean = False

        For Item = 0 To Items.Count - 1

            If ItemLineIntersection(ContactOutput, _
                                    InputLine, _
                                    Items(Item).Position, _
                                    MakeMatrix3(Items(Item).XAxis, Items(Item).YAxis, Items(Item).ZAxis), _
                                    Items(Item).ModelIndex) Then

                InputLine.EndPoint = ContactOutput.HitPoint
                ContactOutput.ItemIndex = Item
                ItemIsContacted = True

            End If

        Next

        Return ItemIsContacted
    End Function
    ''' <summary>
    ''' Moves the line into the item's model space, checks it against the model's bounding box, and
    ''' then tests each buffered triangle. Hits are converted back to world space, and InputLine is
    ''' shortened to the nearest one.
    ''' </summary>
    Friend Function ItemLineIntersection(ByRef ContactOutput As ImpactPoint, _
                                         ByRef InputLine As Line3, _
                                         ByRef Pos As Vector3, _
                                         ByRef AxisSystem As Matrix3, _
                                         ByVal ModelIndex As Integer) As Boolean

        Dim PosA As Vector3
        Dim PosB As Vector3
        Dim LocalLine As Line3
        Dim ItemIsContacted As Boolean = False

        ' The bounding box corners come from the engine through the same shared buffer, so each
        ' fetch is read straight back.
        frmMain.DGE.Model_GetBoundingBoxMinimum_OutV3(Models(ModelIndex).ModelRef) : PosA = GetVector3FromMatrixBuffer() : RE()
        frmMain.DGE.Model_GetBoundingBoxMaximum_OutV3(Models(ModelIndex).ModelRef) : PosB = GetVector3FromMatrixBuffer() : RE()

        ' Subtracting Pos and multiplying by the transposed axis matrix undoes the item's
        ' placement, assuming its axes are orthonormal as Load makes them.
        LocalLine.StartPoint = MulVecMat3(SubVector3(InputLine.StartPoint, Pos), TransposeMatrix3(AxisSystem))
        LocalLine.EndPoint = MulVecMat3(SubVector3(InputLine.EndPoint, Pos), TransposeMatrix3(AxisSystem))

        ' The three empty branches mean a miss. If both endpoints lie beyond the same face on any
        ' axis, the line cannot reach the box and the function returns False.
        If (LocalLine.StartPoint.X > PosB.X And LocalLine.EndPoint.X > PosB.X) OrElse (LocalLine.StartPoint.X < PosA.X And LocalLine.EndPoint.X < PosA.X) Then

        ElseIf (LocalLine.StartPoint.Y > PosB.Y And LocalLine.EndPoint.Y > PosB.Y) OrElse (LocalLine.StartPoint.Y < PosA.Y And LocalLine.EndPoint.Y < PosA.Y) Then

        ElseIf (LocalLine.StartPoint.Z > PosB.Z And LocalLine.EndPoint.Z > PosB.Z) OrElse (LocalLine.StartPoint.Z < PosA.Z And LocalLine.EndPoint.Z < PosA.Z) Then

        Else

            Dim PointInsideBox As Boolean = LocalLine.StartPoint.X > PosA.X AndAlso LocalLine.StartPoint.X < PosB.X AndAlso _
                                            LocalLine.StartPoint.Y > PosA.Y AndAlso LocalLine.StartPoint.Y < PosB.Y AndAlso _
                                            LocalLine.StartPoint.Z > PosA.Z AndAlso LocalLine.StartPoint.Z < PosB.Z
            Dim EndPointInsideBox As Boolean = LocalLine.EndPoint.X > PosA.X AndAlso LocalLine.EndPoint.X < PosB.X AndAlso _
                                               LocalLine.EndPoint.Y > PosA.Y AndAlso LocalLine.EndPoint.Y < PosB.Y AndAlso _
                                               LocalLine.EndPoint.Z > PosA.Z AndAlso LocalLine.EndPoint.Z < PosB.Z

            ' Models with 12 or fewer buffered triangles, or lines with an endpoint inside the
            ' box, skip the face tests and go straight to the triangle loop.
            If Models(ModelIndex).GeometryBuffer.Count > 12 AndAlso _
               Not (PointInsideBox OrElse EndPointInsideBox) Then

                ' If the inverse time is between 0 and 1, then we have an intersection with the X planes
                Dim FrontContactTime As Single = InverseLerp(LocalLine.StartPoint.X, LocalLine.EndPoint.X, PosB.X) ' Interpolation factor on the front plane
                Dim FrontContactPoint As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, FrontContactTime)  ' Contact point on the front plane
                Dim BackContactTime As Single = InverseLerp(LocalLine.StartPoint.X, LocalLine.EndPoint.X, PosA.X) ' Interpolation factor on the back plane
                Dim BackContactPoint As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, BackContactTime) ' Contact point on the back plane

                ' If the model space contact point is within the collision box -> accept
                If FrontContactPoint.Y >= PosA.Y - 0.0001F AndAlso _
                   FrontContactPoint.Y <= PosB.Y + 0.0001F AndAlso _
                   FrontContactPoint.Z >= PosA.Z - 0.0001F AndAlso _
                   FrontContactPoint.Z <= PosB.Z + 0.0001F Then

                ElseIf BackContactPoint.Y >= PosA.Y - 0.0001F AndAlso _
                       BackContactPoint.Y <= PosB.Y + 0.0001F AndAlso _
                       BackContactPoint.Z >= PosA.Z - 0.0001F AndAlso _
                       BackContactPoint.Z <= PosB.Z + 0.0001F Then

                Else

                    Dim FrontContactTimeInY As Single = InverseLerp(LocalLine.StartPoint.Y, LocalLine.EndPoint.Y, PosB.Y) ' Interpolation factor on the front plane
                    Dim FrontContactPointInY As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, FrontContactTimeInY)  ' Contact point on the front plane
                    Dim BackContactTimeInY As Single = InverseLerp(LocalLine.StartPoint.Y, LocalLine.EndPoint.Y, PosA.Y) ' Interpolation factor on the back plane
                    Dim BackContactPointInY As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, BackContactTimeInY) ' Contact point on the back plane

                    ' If the model space contact point is within the collision box -> accept
                    If FrontContactPointInY.X >= PosA.X - 0.0001F AndAlso _
                       FrontContactPointInY.X <= PosB.X + 0.0001F AndAlso _
                       FrontContactPointInY.Z >= PosA.Z - 0.0001F AndAlso _
                       FrontContactPointInY.Z <= PosB.Z + 0.0001F Then

                    ElseIf BackContactPointInY.X >= PosA.X - 0.0001F AndAlso _
                           BackContactPointInY.X <= PosB.X + 0.0001F AndAlso _
                           BackContactPointInY.Z >= PosA.Z - 0.0001F AndAlso _
                           BackContactPointInY.Z <= PosB.Z + 0.0001F Then

                    Else

                        Dim FrontContactTimeInZ As Single = InverseLerp(LocalLine.StartPoint.Z, LocalLine.EndPoint.Z, PosB.Z) ' Interpolation factor on the front plane
                        Dim FrontContactPointInZ As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, FrontContactTimeInZ)  ' Contact point on the front plane
                        Dim BackContactTimeInZ As Single = InverseLerp(LocalLine.StartPoint.Z, LocalLine.EndPoint.Z, PosA.Z) ' Interpolation factor on the back plane
                        Dim BackContactPointInZ As Vector3 = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, BackContactTimeInZ) ' Contact point on the back plane

                        ' If the model space contact point is within the collision box -> accept
                        If FrontContactPointInZ.X >= PosA.X - 0.0001F AndAlso _
                           FrontContactPointInZ.X <= PosB.X + 0.0001F AndAlso _
                           FrontContactPointInZ.Y >= PosA.Y - 0.0001F AndAlso _
                           FrontContactPointInZ.Y <= PosB.Y + 0.0001F Then

                        ElseIf BackContactPointInZ.X >= PosA.X - 0.0001F AndAlso _
                               BackContactPointInZ.X <= PosB.X + 0.0001F AndAlso _
                               BackContactPointInZ.Y >= PosA.Y - 0.0001F AndAlso _
                               BackContactPointInZ.Y <= PosB.Y + 0.0001F Then

                        Else

                            ' No pair of faces is crossed within the box, so the function returns
                            ' False, as ItemIsContacted is still False.
                            Exit Function

                        End If

                    End If

                End If

            End If

            Dim TriangleIndex As Integer

            ' Every triangle is tested. Because LocalLine shrinks at each hit, a later triangle
            ' only replaces the contact if it lies nearer the start.
            For TriangleIndex = 0 To Models(ModelIndex).GeometryBuffer.Count - 1

                If LineTriangleIntersection(ContactOutput, _
                                            LocalLine, _
                                            Models(ModelIndex).GeometryBuffer(TriangleIndex)) Then
                    ' The end is set from the model-space hit before HitPoint is overwritten with
                    ' world coordinates on the next line.
                    LocalLine.EndPoint = ContactOutput.HitPoint

                    ' The inverse of the earlier transform: multiply by AxisSystem, then add Pos.
                    ' The normal is only rotated.
                    ContactOutput.HitPoint = AddVector3(MulVecMat3(ContactOutput.HitPoint, AxisSystem), Pos)
                    ContactOutput.Normal = MulVecMat3(ContactOutput.Normal, AxisSystem)

                    ' Shortens the caller's line so VisualLineIntersection measures later items
                    ' against this hit.
                    InputLine.EndPoint = ContactOutput.HitPoint

                    ItemIsContacted = True

                End If

            Next

        End If

        Return ItemIsContacted

    End Function

#End Region

    ''' <summary>
    ''' Uses AC x AB, the reverse of TriangleBuffer's AB x AC, so the result points the opposite way
    ''' to TriangleBuffer.Normal.
    ''' </summary>
    Friend Function NormalFromTriangle(ByRef Tri As Triangle) As Vector3
        Return NormalVector3(CrosProduct(ToVector3(Tri.A, Tri.C), ToVector3(Tri.A, Tri.B)))
    End Function
    ''' <summary>
    ''' Works in the TriangleBuffer frame. LerpFactor is how far the point lies from AB toward C.
    ''' The left edge AC is at X = C_X*f and the right edge BC is at Lerp(B_X, C_X, f). Example:
    ''' B_X=2, C_X=0, C_Z=3 and point Z=1.5 give f=0.5 and bounds 0 to 1. Beyond C, where f&gt;1,
    ''' the right bound falls below the left, so the point is rejected. Points on an edge count as
    ''' inside.
    ''' </summary>
    Friend Function PointInsideTriangle(ByRef Point As Vector3, ByVal B_X As Single, ByVal C_X As Single, ByVal C_Z As Single) As Boolean
        Dim LerpFactor As Single

        ' A C_Z of 0 means C lies on line AB. The check also keeps the division below from
        ' dividing by zero.
        If C_Z = 0 Then Return False

        LerpFactor = Point.Z / C_Z

        If Point.Z < 0 Then
            Return False
        ElseIf Point.X > Lerp(B_X, C_X, LerpFactor) Then
            Return False
        ElseIf Point.X < C_X * LerpFactor Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' A crossing counts only when the start is on the normal's positive side and the end is on the
    ''' negative side, so a triangle is hit from its front only. An endpoint exactly on the plane
    ''' does not count.
    ''' </summary>
    Friend Function LineTriangleIntersection(ByRef ContactOutput As ImpactPoint, ByVal InputLine As Line3, ByRef InputTriangle As TriangleBuffer) As Boolean

        Dim LocalLine As Line3

        Dim LerpFactor As Single
        Dim ContactPoint As Vector3

        LocalLine.StartPoint = MulVecMat3(SubVector3(InputLine.StartPoint, InputTriangle.Tri.A), InputTriangle.InverseABSystem)
        LocalLine.EndPoint = MulVecMat3(SubVector3(InputLine.EndPoint, InputTriangle.Tri.A), InputTriangle.InverseABSystem)

        If LocalLine.StartPoint.Y > 0 And LocalLine.EndPoint.Y < 0 Then
            ' Example: start Y=3 and end Y=-1 cross the plane at factor 0.75.
            LerpFactor = InverseLerp(LocalLine.StartPoint.Y, LocalLine.EndPoint.Y, 0)
            ContactPoint = LerpVector3(LocalLine.StartPoint, LocalLine.EndPoint, LerpFactor)

            If PointInsideTriangle(ContactPoint, InputTriangle.BX, InputTriangle.CX, InputTriangle.CZ) Then

                ' The frame change is affine, so the same factor applied to the untransformed line
                ' gives the same point in the caller's space.
                ContactOutput.HitPoint = LerpVector3(InputLine.StartPoint, InputLine.EndPoint, LerpFactor)
                ContactOutput.Normal = InputTriangle.Normal
                Return True

            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Recounts from zero each time. Items whose ModelIndex is outside the list are skipped rather
    ''' than counted.
    ''' </summary>
    Friend Sub CountModelUse()
        Dim ModelIndex As Integer
        Dim ItemIndex As Integer

        For ModelIndex = 0 To Models.Count - 1
            Models(ModelIndex).UseCount = 0
        Next

        For ItemIndex = 0 To Items.Count - 1
            ModelIndex = Items(ItemIndex).ModelIndex
            If ModelIndex >= 0 And ModelIndex < Models.Count Then
                Models(ModelIndex).UseCount = Models(ModelIndex).UseCount + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts once, then walks models from the end. DeleteModel's RemoveAt only shifts models
    ''' already visited, and an unused model has no items, so deleting it only renumbers the items
    ''' of later models.
    ''' </summary>
    Friend Sub RemoveUnusedModels()
        Dim CurrentModel As Integer

        CountModelUse()

        For CurrentModel = Models.Count - 1 To 0 Step -1
            If Models(CurrentModel).UseCount <= 0 Then
                DeleteModel(CurrentModel)
            End If
        Next
    End Sub

End Class
