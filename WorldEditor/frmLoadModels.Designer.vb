<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadModels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoadModels))
        Me.cmdLoadModel = New System.Windows.Forms.Button()
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.lblUnusedModels = New System.Windows.Forms.Label()
        Me.lstMissingModels = New System.Windows.Forms.ListBox()
        Me.lblMissing = New System.Windows.Forms.Label()
        Me.lstExistingModels = New System.Windows.Forms.ListBox()
        Me.lblExisting = New System.Windows.Forms.Label()
        Me.cmdReplaceMissing = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdLoadModel
        '
        Me.cmdLoadModel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadModel.Location = New System.Drawing.Point(12, 426)
        Me.cmdLoadModel.Name = "cmdLoadModel"
        Me.cmdLoadModel.Size = New System.Drawing.Size(201, 27)
        Me.cmdLoadModel.TabIndex = 13
        Me.cmdLoadModel.Text = "Load model"
        Me.cmdLoadModel.UseVisualStyleBackColor = False
        '
        'lstFiles
        '
        Me.lstFiles.BackColor = System.Drawing.Color.White
        Me.lstFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFiles.FormattingEnabled = True
        Me.lstFiles.Location = New System.Drawing.Point(12, 28)
        Me.lstFiles.MinimumSize = New System.Drawing.Size(10, 10)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(201, 392)
        Me.lstFiles.TabIndex = 12
        Me.lstFiles.TabStop = False
        '
        'lblUnusedModels
        '
        Me.lblUnusedModels.AutoSize = True
        Me.lblUnusedModels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnusedModels.Location = New System.Drawing.Point(12, 9)
        Me.lblUnusedModels.Name = "lblUnusedModels"
        Me.lblUnusedModels.Size = New System.Drawing.Size(116, 16)
        Me.lblUnusedModels.TabIndex = 15
        Me.lblUnusedModels.Text = "Unused models"
        '
        'lstMissingModels
        '
        Me.lstMissingModels.BackColor = System.Drawing.Color.White
        Me.lstMissingModels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstMissingModels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMissingModels.FormattingEnabled = True
        Me.lstMissingModels.Location = New System.Drawing.Point(427, 28)
        Me.lstMissingModels.Name = "lstMissingModels"
        Me.lstMissingModels.Size = New System.Drawing.Size(201, 392)
        Me.lstMissingModels.TabIndex = 16
        '
        'lblMissing
        '
        Me.lblMissing.AutoSize = True
        Me.lblMissing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMissing.Location = New System.Drawing.Point(427, 9)
        Me.lblMissing.Name = "lblMissing"
        Me.lblMissing.Size = New System.Drawing.Size(116, 16)
        Me.lblMissing.TabIndex = 17
        Me.lblMissing.Text = "Missing models"
        '
        'lstExistingModels
        '
        Me.lstExistingModels.BackColor = System.Drawing.Color.White
        Me.lstExistingModels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstExistingModels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExistingModels.FormattingEnabled = True
        Me.lstExistingModels.Location = New System.Drawing.Point(219, 28)
        Me.lstExistingModels.Name = "lstExistingModels"
        Me.lstExistingModels.Size = New System.Drawing.Size(201, 392)
        Me.lstExistingModels.TabIndex = 18
        '
        'lblExisting
        '
        Me.lblExisting.AutoSize = True
        Me.lblExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExisting.Location = New System.Drawing.Point(216, 9)
        Me.lblExisting.Name = "lblExisting"
        Me.lblExisting.Size = New System.Drawing.Size(117, 16)
        Me.lblExisting.TabIndex = 19
        Me.lblExisting.Text = "Existing models"
        '
        'cmdReplaceMissing
        '
        Me.cmdReplaceMissing.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.cmdReplaceMissing.Location = New System.Drawing.Point(219, 426)
        Me.cmdReplaceMissing.Name = "cmdReplaceMissing"
        Me.cmdReplaceMissing.Size = New System.Drawing.Size(409, 26)
        Me.cmdReplaceMissing.TabIndex = 20
        Me.cmdReplaceMissing.Text = "Replace missing model with existing model"
        Me.cmdReplaceMissing.UseVisualStyleBackColor = True
        '
        'frmLoadModels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 466)
        Me.Controls.Add(Me.cmdReplaceMissing)
        Me.Controls.Add(Me.lblExisting)
        Me.Controls.Add(Me.lstExistingModels)
        Me.Controls.Add(Me.lblMissing)
        Me.Controls.Add(Me.lstMissingModels)
        Me.Controls.Add(Me.lblUnusedModels)
        Me.Controls.Add(Me.cmdLoadModel)
        Me.Controls.Add(Me.lstFiles)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoadModels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LoadModels"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdLoadModel As System.Windows.Forms.Button
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents lblUnusedModels As System.Windows.Forms.Label
    Friend WithEvents lstMissingModels As System.Windows.Forms.ListBox
    Friend WithEvents lblMissing As System.Windows.Forms.Label
    Friend WithEvents lstExistingModels As System.Windows.Forms.ListBox
    Friend WithEvents lblExisting As System.Windows.Forms.Label
    Friend WithEvents cmdReplaceMissing As System.Windows.Forms.Button
End Class
