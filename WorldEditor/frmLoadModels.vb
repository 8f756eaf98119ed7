' Lets the user add models from .DMF files in the world folder and replace a missing model with a
' loaded one. UpdateFiles lists only files whose names are not yet models. Each action that
' changes the world refreshes that list and then calls frmMain.LargeUpdate.
Option Explicit On
Friend Class frmLoadModels
    Private Sub frmLoadModels_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        UpdateFiles()
        frmMain.LargeUpdate()
    End Sub

    Private Sub UpdateFiles()
        lstFiles.Items.Clear()
        Dim MainDir As New System.IO.DirectoryInfo(GlobalData.World.FolderPath)
        Dim ModelName As String

        For Each fi As System.IO.FileInfo In MainDir.GetFiles
            ModelName = StringFunctions.ExtensionlessFileName(fi.Name)
            ' The extension is compared in upper case, so .dmf and .DMF both match; names already
            ' loaded as models are skipped.
            If StringFunctions.DetToUpper(fi.Extension) = ".DMF" And GlobalData.World.GetModelIndexByName(ModelName) = -1 Then
                lstFiles.Items.Add(ModelName)
            End If
        Next
    End Sub

    Private Sub cmdLoadModel_Click(sender As System.Object, e As System.EventArgs) Handles cmdLoadModel.Click
        If lstFiles.SelectedIndex = -1 Then
            MsgBox("Select an unused model to load.")
        Else
            GlobalData.World.AddModel(CStr(lstFiles.Items(lstFiles.SelectedIndex)))
            ' Refreshing drops the model just added from the list.
            UpdateFiles()
            frmMain.LargeUpdate()
        End If
    End Sub

    Private Sub cmdReplaceMissing_Click(sender As System.Object, e As System.EventArgs) Handles cmdReplaceMissing.Click
        Dim j As Integer
        Dim MissingModelIndex As Integer
        Dim ExistingModelIndex As Integer
        If Me.lstMissingModels.SelectedIndex = -1 Then
            MsgBox("Select a missing model to replace.")
        ElseIf Me.lstExistingModels.SelectedIndex = -1 Then
            MsgBox("Select an existing model to replace with. You might have to load the model you want before replacing with it.")
        Else
            ' List entries are NamedIndex objects, read late-bound to get the model index behind
            ' the shown name.
            MissingModelIndex = Me.lstMissingModels.Items(Me.lstMissingModels.SelectedIndex).TheIndex
            ExistingModelIndex = Me.lstExistingModels.Items(Me.lstExistingModels.SelectedIndex).TheIndex
            For j = 0 To World.Items.Count - 1
                If World.Items(j).ModelIndex = MissingModelIndex Then
                    ' Only items with an engine instance have that instance switched to the
                    ' replacement model, but every matching item gets the new model index.
                    If World.Items(j).InstanceRef > 0 Then
                        frmMain.DGE.Instance_ReplaceModel(World.Items(j).InstanceRef, World.Models(ExistingModelIndex).ModelRef)
                        EngineShell.RE()
                    End If
                    World.Items(j).ModelIndex = ExistingModelIndex
                End If
            Next j
            ' The missing model is deleted only after every item has been moved off its index.
            World.DeleteModel(MissingModelIndex)
            frmMain.LargeUpdate()
        End If
    End Sub
End Class
