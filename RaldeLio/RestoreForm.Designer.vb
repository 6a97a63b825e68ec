<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestoreForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lstBackupFiles = New SortableListViewLib.SortableListView()
        Me.ColumnFileName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnBackupDate = New System.Windows.Forms.ColumnHeader()
        Me.ColumnBackupTime = New System.Windows.Forms.ColumnHeader()
        Me.btnRestore = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.btnCancel)
        Me.KryptonPanel.Controls.Add(Me.lstBackupFiles)
        Me.KryptonPanel.Controls.Add(Me.btnRestore)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(467, 325)
        Me.KryptonPanel.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(365, 297)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 25)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Values.ExtraText = String.Empty
        Me.btnCancel.Values.Image = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCancel.Values.Text = "Cancel"
        '
        'lstBackupFiles
        '
        Me.lstBackupFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnFileName, Me.ColumnBackupDate, Me.ColumnBackupTime})
        Me.lstBackupFiles.FullRowSelect = True
        Me.lstBackupFiles.Location = New System.Drawing.Point(12, 29)
        Me.lstBackupFiles.Name = "lstBackupFiles"
        Me.lstBackupFiles.Size = New System.Drawing.Size(443, 262)
        Me.lstBackupFiles.SortStyle = SortableListViewLib.SortableListView.SortStyles.BySortArray
        Me.lstBackupFiles.TabIndex = 2
        Me.lstBackupFiles.UseCompatibleStateImageBehavior = False
        Me.lstBackupFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnFileName
        '
        Me.ColumnFileName.Text = "File Name"
        Me.ColumnFileName.Width = 198
        '
        'ColumnBackupDate
        '
        Me.ColumnBackupDate.Text = "Backup Date"
        Me.ColumnBackupDate.Width = 116
        '
        'ColumnBackupTime
        '
        Me.ColumnBackupTime.Text = "Backup Time"
        Me.ColumnBackupTime.Width = 119
        '
        'btnRestore
        '
        Me.btnRestore.Location = New System.Drawing.Point(269, 297)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(90, 25)
        Me.btnRestore.TabIndex = 1
        Me.btnRestore.Text = "Restore"
        Me.btnRestore.Values.ExtraText = String.Empty
        Me.btnRestore.Values.Image = Nothing
        Me.btnRestore.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnRestore.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnRestore.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnRestore.Values.Text = "Restore"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 3)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(174, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Text = "Available Backup Files"
        Me.KryptonLabel1.Values.ExtraText = String.Empty
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Available Backup Files"
        '
        'RestoreForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 325)
        Me.Controls.Add(Me.KryptonPanel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RestoreForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore Data"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnRestore As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lstBackupFiles As SortableListViewLib.SortableListView
    Friend WithEvents ColumnFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnBackupDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnBackupTime As System.Windows.Forms.ColumnHeader
End Class
