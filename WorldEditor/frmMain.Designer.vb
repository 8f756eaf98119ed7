<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.DGE = New AxQuareVik.AxMELROVEL()
        Me.tmrRender = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReloadResourcesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDirectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FaceDir8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.LockSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockEverythingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerspectiveOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCamera = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetCamerasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectSunAsCameraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModels = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadModelFromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveUnusedModelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainSplit = New System.Windows.Forms.SplitContainer()
        Me.chRoundAngle = New System.Windows.Forms.CheckBox()
        Me.chUpFromNormal = New System.Windows.Forms.CheckBox()
        Me.chBottomPlace = New System.Windows.Forms.CheckBox()
        Me.lstItems = New System.Windows.Forms.ListBox()
        Me.lstModels = New System.Windows.Forms.ListBox()
        CType(Me.DGE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplit.Panel1.SuspendLayout()
        Me.MainSplit.Panel2.SuspendLayout()
        Me.MainSplit.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGE
        '
        Me.DGE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGE.Enabled = True
        Me.DGE.Location = New System.Drawing.Point(0, 0)
        Me.DGE.MinimumSize = New System.Drawing.Size(10, 10)
        Me.DGE.Name = "DGE"
        Me.DGE.OcxState = CType(resources.GetObject("DGE.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DGE.Size = New System.Drawing.Size(802, 673)
        Me.DGE.TabIndex = 0
        Me.DGE.TabStop = False
        '
        'tmrRender
        '
        Me.tmrRender.Interval = 10
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.MainMenu.BackgroundImage = My.Resources.Resources.Menu
        Me.MainMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuItem, Me.SelectToolStripMenuItem, Me.mnuLock, Me.mnuLayout, Me.mnuCamera, Me.mnuModels})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1005, 24)
        Me.MainMenu.TabIndex = 1
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator2, Me.ReloadResourcesToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.NewToolStripMenuItem.Text = "New"
        Me.NewToolStripMenuItem.ToolTipText = "Create a new world file in a folder with models to use."
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        Me.LoadToolStripMenuItem.ToolTipText = "Load an existing world file."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        Me.SaveToolStripMenuItem.ToolTipText = "Save your changes to the world."
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'ReloadResourcesToolStripMenuItem
        '
        Me.ReloadResourcesToolStripMenuItem.Name = "ReloadResourcesToolStripMenuItem"
        Me.ReloadResourcesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReloadResourcesToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ReloadResourcesToolStripMenuItem.Text = "Reload resources"
        Me.ReloadResourcesToolStripMenuItem.ToolTipText = "Reload all models, shaders and textures from their files."
        '
        'mnuItem
        '
        Me.mnuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteSelectedToolStripMenuItem, Me.SetDirectionToolStripMenuItem})
        Me.mnuItem.Name = "mnuItem"
        Me.mnuItem.Size = New System.Drawing.Size(41, 20)
        Me.mnuItem.Text = "Item"
        '
        'DeleteSelectedToolStripMenuItem
        '
        Me.DeleteSelectedToolStripMenuItem.Name = "DeleteSelectedToolStripMenuItem"
        Me.DeleteSelectedToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.DeleteSelectedToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DeleteSelectedToolStripMenuItem.Text = "Delete selected"
        '
        'SetDirectionToolStripMenuItem
        '
        Me.SetDirectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FaceDir1, Me.FaceDir2, Me.FaceDir3, Me.FaceDir4, Me.FaceDir5, Me.FaceDir6, Me.FaceDir7, Me.FaceDir8})
        Me.SetDirectionToolStripMenuItem.Name = "SetDirectionToolStripMenuItem"
        Me.SetDirectionToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SetDirectionToolStripMenuItem.Text = "Set direction"
        '
        'FaceDir1
        '
        Me.FaceDir1.Name = "FaceDir1"
        Me.FaceDir1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad2), System.Windows.Forms.Keys)
        Me.FaceDir1.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir1.Text = "Rear"
        '
        'FaceDir2
        '
        Me.FaceDir2.Name = "FaceDir2"
        Me.FaceDir2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad1), System.Windows.Forms.Keys)
        Me.FaceDir2.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir2.Text = "Rear left"
        '
        'FaceDir3
        '
        Me.FaceDir3.Name = "FaceDir3"
        Me.FaceDir3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad4), System.Windows.Forms.Keys)
        Me.FaceDir3.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir3.Text = "Left"
        '
        'FaceDir4
        '
        Me.FaceDir4.Name = "FaceDir4"
        Me.FaceDir4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad7), System.Windows.Forms.Keys)
        Me.FaceDir4.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir4.Text = "Front left"
        '
        'FaceDir5
        '
        Me.FaceDir5.Name = "FaceDir5"
        Me.FaceDir5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad8), System.Windows.Forms.Keys)
        Me.FaceDir5.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir5.Text = "Front"
        '
        'FaceDir6
        '
        Me.FaceDir6.Name = "FaceDir6"
        Me.FaceDir6.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad9), System.Windows.Forms.Keys)
        Me.FaceDir6.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir6.Text = "Front right"
        '
        'FaceDir7
        '
        Me.FaceDir7.Name = "FaceDir7"
        Me.FaceDir7.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad6), System.Windows.Forms.Keys)
        Me.FaceDir7.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir7.Text = "Right"
        '
        'FaceDir8
        '
        Me.FaceDir8.Name = "FaceDir8"
        Me.FaceDir8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad3), System.Windows.Forms.Keys)
        Me.FaceDir8.Size = New System.Drawing.Size(202, 22)
        Me.FaceDir8.Text = "Rear right"
        '
        'SelectToolStripMenuItem
        '
        Me.SelectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem, Me.SelectNoneToolStripMenuItem})
        Me.SelectToolStripMenuItem.Name = "SelectToolStripMenuItem"
        Me.SelectToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.SelectToolStripMenuItem.Text = "Select"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        '
        'SelectNoneToolStripMenuItem
        '
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SelectNoneToolStripMenuItem.Text = "Select none"
        '
        'mnuLock
        '
        Me.mnuLock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockSelectedToolStripMenuItem, Me.UnlockEverythingToolStripMenuItem})
        Me.mnuLock.Name = "mnuLock"
        Me.mnuLock.Size = New System.Drawing.Size(40, 20)
        Me.mnuLock.Text = "Lock"
        '
        'LockSelectedToolStripMenuItem
        '
        Me.LockSelectedToolStripMenuItem.Name = "LockSelectedToolStripMenuItem"
        Me.LockSelectedToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.LockSelectedToolStripMenuItem.Text = "Lock selected"
        '
        'UnlockEverythingToolStripMenuItem
        '
        Me.UnlockEverythingToolStripMenuItem.Name = "UnlockEverythingToolStripMenuItem"
        Me.UnlockEverythingToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.UnlockEverythingToolStripMenuItem.Text = "Unlock everything"
        '
        'mnuLayout
        '
        Me.mnuLayout.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PerspectiveOnlyToolStripMenuItem, Me.QuadToolStripMenuItem})
        Me.mnuLayout.Name = "mnuLayout"
        Me.mnuLayout.Size = New System.Drawing.Size(52, 20)
        Me.mnuLayout.Text = "Layout"
        '
        'PerspectiveOnlyToolStripMenuItem
        '
        Me.PerspectiveOnlyToolStripMenuItem.CheckOnClick = True
        Me.PerspectiveOnlyToolStripMenuItem.Name = "PerspectiveOnlyToolStripMenuItem"
        Me.PerspectiveOnlyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PerspectiveOnlyToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.PerspectiveOnlyToolStripMenuItem.Text = "Perspective only"
        '
        'QuadToolStripMenuItem
        '
        Me.QuadToolStripMenuItem.Checked = True
        Me.QuadToolStripMenuItem.CheckOnClick = True
        Me.QuadToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QuadToolStripMenuItem.Name = "QuadToolStripMenuItem"
        Me.QuadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuadToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.QuadToolStripMenuItem.Text = "Quad"
        '
        'mnuCamera
        '
        Me.mnuCamera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetCamerasToolStripMenuItem, Me.DirectSunAsCameraToolStripMenuItem})
        Me.mnuCamera.Name = "mnuCamera"
        Me.mnuCamera.Size = New System.Drawing.Size(56, 20)
        Me.mnuCamera.Text = "Camera"
        '
        'ResetCamerasToolStripMenuItem
        '
        Me.ResetCamerasToolStripMenuItem.Name = "ResetCamerasToolStripMenuItem"
        Me.ResetCamerasToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ResetCamerasToolStripMenuItem.Text = "Reset cameras"
        '
        'DirectSunAsCameraToolStripMenuItem
        '
        Me.DirectSunAsCameraToolStripMenuItem.Name = "DirectSunAsCameraToolStripMenuItem"
        Me.DirectSunAsCameraToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DirectSunAsCameraToolStripMenuItem.Text = "Direct sun as camera"
        '
        'mnuModels
        '
        Me.mnuModels.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadModelFromFileToolStripMenuItem, Me.RemoveUnusedModelsToolStripMenuItem})
        Me.mnuModels.Name = "mnuModels"
        Me.mnuModels.Size = New System.Drawing.Size(52, 20)
        Me.mnuModels.Text = "Models"
        '
        'LoadModelFromFileToolStripMenuItem
        '
        Me.LoadModelFromFileToolStripMenuItem.Name = "LoadModelFromFileToolStripMenuItem"
        Me.LoadModelFromFileToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LoadModelFromFileToolStripMenuItem.Text = "Load model from file"
        '
        'RemoveUnusedModelsToolStripMenuItem
        '
        Me.RemoveUnusedModelsToolStripMenuItem.Name = "RemoveUnusedModelsToolStripMenuItem"
        Me.RemoveUnusedModelsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RemoveUnusedModelsToolStripMenuItem.Text = "Remove unused models"
        '
        'MainSplit
        '
        Me.MainSplit.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.MainSplit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplit.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.MainSplit.IsSplitterFixed = True
        Me.MainSplit.Location = New System.Drawing.Point(0, 24)
        Me.MainSplit.Name = "MainSplit"
        '
        'MainSplit.Panel1
        '
        Me.MainSplit.Panel1.Controls.Add(Me.DGE)
        '
        'MainSplit.Panel2
        '
        Me.MainSplit.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.MainSplit.Panel2.Controls.Add(Me.chRoundAngle)
        Me.MainSplit.Panel2.Controls.Add(Me.chUpFromNormal)
        Me.MainSplit.Panel2.Controls.Add(Me.chBottomPlace)
        Me.MainSplit.Panel2.Controls.Add(Me.lstItems)
        Me.MainSplit.Panel2.Controls.Add(Me.lstModels)
        Me.MainSplit.Size = New System.Drawing.Size(1005, 673)
        Me.MainSplit.SplitterDistance = 802
        Me.MainSplit.TabIndex = 0
        Me.MainSplit.TabStop = False
        '
        'chRoundAngle
        '
        Me.chRoundAngle.AutoSize = True
        Me.chRoundAngle.Location = New System.Drawing.Point(0, 322)
        Me.chRoundAngle.Name = "chRoundAngle"
        Me.chRoundAngle.Size = New System.Drawing.Size(87, 17)
        Me.chRoundAngle.TabIndex = 1
        Me.chRoundAngle.Text = "Round angle"
        Me.chRoundAngle.UseVisualStyleBackColor = True
        '
        'chUpFromNormal
        '
        Me.chUpFromNormal.AutoSize = True
        Me.chUpFromNormal.Checked = True
        Me.chUpFromNormal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chUpFromNormal.Location = New System.Drawing.Point(0, 299)
        Me.chUpFromNormal.Name = "chUpFromNormal"
        Me.chUpFromNormal.Size = New System.Drawing.Size(178, 17)
        Me.chUpFromNormal.TabIndex = 0
        Me.chUpFromNormal.TabStop = False
        Me.chUpFromNormal.Text = "Up direction from surface normal"
        Me.chUpFromNormal.UseVisualStyleBackColor = True
        '
        'chBottomPlace
        '
        Me.chBottomPlace.AutoSize = True
        Me.chBottomPlace.Checked = True
        Me.chBottomPlace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chBottomPlace.Location = New System.Drawing.Point(0, 276)
        Me.chBottomPlace.Name = "chBottomPlace"
        Me.chBottomPlace.Size = New System.Drawing.Size(147, 17)
        Me.chBottomPlace.TabIndex = 0
        Me.chBottomPlace.TabStop = False
        Me.chBottomPlace.Text = "Place using AABB bottom"
        Me.chBottomPlace.UseVisualStyleBackColor = True
        '
        'lstItems
        '
        Me.lstItems.BackColor = System.Drawing.Color.White
        Me.lstItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstItems.FormattingEnabled = True
        Me.lstItems.Location = New System.Drawing.Point(0, 138)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(196, 132)
        Me.lstItems.TabIndex = 0
        Me.lstItems.TabStop = False
        '
        'lstModels
        '
        Me.lstModels.BackColor = System.Drawing.Color.White
        Me.lstModels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstModels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstModels.FormattingEnabled = True
        Me.lstModels.Location = New System.Drawing.Point(0, 0)
        Me.lstModels.Name = "lstModels"
        Me.lstModels.Size = New System.Drawing.Size(196, 132)
        Me.lstModels.TabIndex = 0
        Me.lstModels.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 697)
        Me.Controls.Add(Me.MainSplit)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(300, 200)
        Me.Name = "frmMain"
        Me.Text = "Sam Example's world editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.MainSplit.Panel1.ResumeLayout(False)
        Me.MainSplit.Panel2.ResumeLayout(False)
        Me.MainSplit.Panel2.PerformLayout()
        CType(Me.MainSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplit.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGE As AxQuareVik.AxMELROVEL
    Friend WithEvents tmrRender As System.Windows.Forms.Timer
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainSplit As System.Windows.Forms.SplitContainer
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerspectiveOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCamera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetCamerasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetDirectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockEverythingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstItems As System.Windows.Forms.ListBox
    Friend WithEvents lstModels As System.Windows.Forms.ListBox
    Friend WithEvents ReloadResourcesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadModelFromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FaceDir8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectNoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveUnusedModelsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectSunAsCameraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chBottomPlace As System.Windows.Forms.CheckBox
    Friend WithEvents chUpFromNormal As System.Windows.Forms.CheckBox
    Friend WithEvents chRoundAngle As System.Windows.Forms.CheckBox
End Class
