<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeywordSelector 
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
        Me.components = New System.ComponentModel.Container
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnRemove = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnSelectKeyword = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lstSelectedKeywords = New System.Windows.Forms.ListBox
        Me.lstKeywordList = New System.Windows.Forms.ListBox
        Me.lblDescription = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KeywordListBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.KeywordListBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.btnCancel)
        Me.KryptonPanel.Controls.Add(Me.btnOK)
        Me.KryptonPanel.Controls.Add(Me.btnRemove)
        Me.KryptonPanel.Controls.Add(Me.btnSelectKeyword)
        Me.KryptonPanel.Controls.Add(Me.lstSelectedKeywords)
        Me.KryptonPanel.Controls.Add(Me.lstKeywordList)
        Me.KryptonPanel.Controls.Add(Me.lblDescription)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(554, 242)
        Me.KryptonPanel.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(207, 190)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(139, 25)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Values.ExtraText = ""
        Me.btnCancel.Values.Image = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnCancel.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnCancel.Values.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(207, 159)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(139, 25)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.Values.ExtraText = ""
        Me.btnOK.Values.Image = Nothing
        Me.btnOK.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnOK.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnOK.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnOK.Values.Text = "OK"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(207, 60)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(139, 25)
        Me.btnRemove.TabIndex = 8
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.Values.ExtraText = ""
        Me.btnRemove.Values.Image = Nothing
        Me.btnRemove.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnRemove.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnRemove.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnRemove.Values.Text = "Remove"
        '
        'btnSelectKeyword
        '
        Me.btnSelectKeyword.Location = New System.Drawing.Point(207, 29)
        Me.btnSelectKeyword.Name = "btnSelectKeyword"
        Me.btnSelectKeyword.Size = New System.Drawing.Size(139, 25)
        Me.btnSelectKeyword.TabIndex = 7
        Me.btnSelectKeyword.Text = "Add ->"
        Me.btnSelectKeyword.Values.ExtraText = ""
        Me.btnSelectKeyword.Values.Image = Nothing
        Me.btnSelectKeyword.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.btnSelectKeyword.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.btnSelectKeyword.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.btnSelectKeyword.Values.Text = "Add ->"
        '
        'lstSelectedKeywords
        '
        Me.lstSelectedKeywords.FormattingEnabled = True
        Me.lstSelectedKeywords.Location = New System.Drawing.Point(352, 29)
        Me.lstSelectedKeywords.Name = "lstSelectedKeywords"
        Me.lstSelectedKeywords.Size = New System.Drawing.Size(193, 186)
        Me.lstSelectedKeywords.TabIndex = 6
        '
        'lstKeywordList
        '
        Me.lstKeywordList.FormattingEnabled = True
        Me.lstKeywordList.Location = New System.Drawing.Point(8, 29)
        Me.lstKeywordList.Name = "lstKeywordList"
        Me.lstKeywordList.Size = New System.Drawing.Size(193, 186)
        Me.lstKeywordList.TabIndex = 5
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(3, 3)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(329, 20)
        Me.lblDescription.TabIndex = 4
        Me.lblDescription.Text = "Selects the keywords for the selected file"
        Me.lblDescription.Values.ExtraText = ""
        Me.lblDescription.Values.Image = Nothing
        Me.lblDescription.Values.Text = "Selects the keywords for the selected file"
        '
        'KeywordListBindingSource
        '
        Me.KeywordListBindingSource.DataSource = GetType(Ps.Library.KeywordList)
        '
        'KeywordSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 242)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "KeywordSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select and remove keyword from file"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        CType(Me.KeywordListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KeywordListBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblDescription As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnRemove As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSelectKeyword As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lstSelectedKeywords As System.Windows.Forms.ListBox
    Friend WithEvents lstKeywordList As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
