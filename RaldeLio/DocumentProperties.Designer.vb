<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentProperties
   Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

   'Form overrides dispose to clean up the component list.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso Not (components Is Nothing) Then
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
      Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
      Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
      Me.txtPages = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtKeywords = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtProducer = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtModificationDate = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtCreationDate = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtAuthor = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtSubject = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtTitle = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtFullName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtFolderPath = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.txtFileName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
      Me.lblPages = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblKeywords = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblProducer = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblModificationDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblCreationDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblAuthor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblSubject = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblTitle = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblFullName = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblFolderPath = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      Me.lblFileName = New ComponentFactory.Krypton.Toolkit.KryptonLabel
      CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.KryptonPanel.SuspendLayout()
      Me.SuspendLayout()
      '
      'KryptonPanel
      '
      Me.KryptonPanel.Controls.Add(Me.KryptonButton2)
      Me.KryptonPanel.Controls.Add(Me.txtPages)
      Me.KryptonPanel.Controls.Add(Me.txtKeywords)
      Me.KryptonPanel.Controls.Add(Me.txtProducer)
      Me.KryptonPanel.Controls.Add(Me.txtModificationDate)
      Me.KryptonPanel.Controls.Add(Me.txtCreationDate)
      Me.KryptonPanel.Controls.Add(Me.txtAuthor)
      Me.KryptonPanel.Controls.Add(Me.txtSubject)
      Me.KryptonPanel.Controls.Add(Me.txtTitle)
      Me.KryptonPanel.Controls.Add(Me.txtFullName)
      Me.KryptonPanel.Controls.Add(Me.txtFolderPath)
      Me.KryptonPanel.Controls.Add(Me.txtFileName)
      Me.KryptonPanel.Controls.Add(Me.lblPages)
      Me.KryptonPanel.Controls.Add(Me.lblKeywords)
      Me.KryptonPanel.Controls.Add(Me.lblProducer)
      Me.KryptonPanel.Controls.Add(Me.lblModificationDate)
      Me.KryptonPanel.Controls.Add(Me.lblCreationDate)
      Me.KryptonPanel.Controls.Add(Me.lblAuthor)
      Me.KryptonPanel.Controls.Add(Me.lblSubject)
      Me.KryptonPanel.Controls.Add(Me.lblTitle)
      Me.KryptonPanel.Controls.Add(Me.lblFullName)
      Me.KryptonPanel.Controls.Add(Me.lblFolderPath)
      Me.KryptonPanel.Controls.Add(Me.lblFileName)
      Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
      Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
      Me.KryptonPanel.Name = "KryptonPanel"
      Me.KryptonPanel.Size = New System.Drawing.Size(614, 320)
      Me.KryptonPanel.TabIndex = 0
      '
      'KryptonButton2
      '
      Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.KryptonButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.KryptonButton2.Location = New System.Drawing.Point(487, 292)
      Me.KryptonButton2.Name = "KryptonButton2"
      Me.KryptonButton2.Size = New System.Drawing.Size(115, 25)
      Me.KryptonButton2.TabIndex = 13
      Me.KryptonButton2.Text = "Close"
      Me.KryptonButton2.Values.ExtraText = ""
      Me.KryptonButton2.Values.Image = Nothing
      Me.KryptonButton2.Values.ImageStates.ImageCheckedNormal = Nothing
      Me.KryptonButton2.Values.ImageStates.ImageCheckedPressed = Nothing
      Me.KryptonButton2.Values.ImageStates.ImageCheckedTracking = Nothing
      Me.KryptonButton2.Values.Text = "Close"
      '
      'txtPages
      '
      Me.txtPages.Enabled = False
      Me.txtPages.Location = New System.Drawing.Point(125, 258)
      Me.txtPages.Name = "txtPages"
      Me.txtPages.Size = New System.Drawing.Size(477, 20)
      Me.txtPages.TabIndex = 11
      '
      'txtKeywords
      '
      Me.txtKeywords.Enabled = False
      Me.txtKeywords.Location = New System.Drawing.Point(125, 233)
      Me.txtKeywords.Name = "txtKeywords"
      Me.txtKeywords.Size = New System.Drawing.Size(477, 20)
      Me.txtKeywords.TabIndex = 10
      '
      'txtProducer
      '
      Me.txtProducer.Enabled = False
      Me.txtProducer.Location = New System.Drawing.Point(125, 208)
      Me.txtProducer.Name = "txtProducer"
      Me.txtProducer.Size = New System.Drawing.Size(477, 20)
      Me.txtProducer.TabIndex = 9
      '
      'txtModificationDate
      '
      Me.txtModificationDate.Enabled = False
      Me.txtModificationDate.Location = New System.Drawing.Point(125, 183)
      Me.txtModificationDate.Name = "txtModificationDate"
      Me.txtModificationDate.Size = New System.Drawing.Size(477, 20)
      Me.txtModificationDate.TabIndex = 8
      '
      'txtCreationDate
      '
      Me.txtCreationDate.Enabled = False
      Me.txtCreationDate.Location = New System.Drawing.Point(125, 158)
      Me.txtCreationDate.Name = "txtCreationDate"
      Me.txtCreationDate.Size = New System.Drawing.Size(477, 20)
      Me.txtCreationDate.TabIndex = 7
      '
      'txtAuthor
      '
      Me.txtAuthor.Enabled = False
      Me.txtAuthor.Location = New System.Drawing.Point(125, 133)
      Me.txtAuthor.Name = "txtAuthor"
      Me.txtAuthor.Size = New System.Drawing.Size(477, 20)
      Me.txtAuthor.TabIndex = 6
      '
      'txtSubject
      '
      Me.txtSubject.Enabled = False
      Me.txtSubject.Location = New System.Drawing.Point(125, 108)
      Me.txtSubject.Name = "txtSubject"
      Me.txtSubject.Size = New System.Drawing.Size(477, 20)
      Me.txtSubject.TabIndex = 5
      '
      'txtTitle
      '
      Me.txtTitle.Enabled = False
      Me.txtTitle.Location = New System.Drawing.Point(125, 83)
      Me.txtTitle.Name = "txtTitle"
      Me.txtTitle.Size = New System.Drawing.Size(477, 20)
      Me.txtTitle.TabIndex = 4
      '
      'txtFullName
      '
      Me.txtFullName.Enabled = False
      Me.txtFullName.Location = New System.Drawing.Point(125, 58)
      Me.txtFullName.Name = "txtFullName"
      Me.txtFullName.Size = New System.Drawing.Size(477, 20)
      Me.txtFullName.TabIndex = 3
      '
      'txtFolderPath
      '
      Me.txtFolderPath.Enabled = False
      Me.txtFolderPath.Location = New System.Drawing.Point(125, 33)
      Me.txtFolderPath.Name = "txtFolderPath"
      Me.txtFolderPath.Size = New System.Drawing.Size(477, 20)
      Me.txtFolderPath.TabIndex = 2
      '
      'txtFileName
      '
      Me.txtFileName.Enabled = False
      Me.txtFileName.Location = New System.Drawing.Point(125, 8)
      Me.txtFileName.Name = "txtFileName"
      Me.txtFileName.Size = New System.Drawing.Size(477, 20)
      Me.txtFileName.TabIndex = 1
      '
      'lblPages
      '
      Me.lblPages.Location = New System.Drawing.Point(11, 258)
      Me.lblPages.Name = "lblPages"
      Me.lblPages.Size = New System.Drawing.Size(45, 20)
      Me.lblPages.TabIndex = 10
      Me.lblPages.Text = "Pages:"
      Me.lblPages.Values.ExtraText = ""
      Me.lblPages.Values.Image = Nothing
      Me.lblPages.Values.Text = "Pages:"
      '
      'lblKeywords
      '
      Me.lblKeywords.Location = New System.Drawing.Point(11, 233)
      Me.lblKeywords.Name = "lblKeywords"
      Me.lblKeywords.Size = New System.Drawing.Size(66, 20)
      Me.lblKeywords.TabIndex = 9
      Me.lblKeywords.Text = "Keywords:"
      Me.lblKeywords.Values.ExtraText = ""
      Me.lblKeywords.Values.Image = Nothing
      Me.lblKeywords.Values.Text = "Keywords:"
      '
      'lblProducer
      '
      Me.lblProducer.Location = New System.Drawing.Point(11, 208)
      Me.lblProducer.Name = "lblProducer"
      Me.lblProducer.Size = New System.Drawing.Size(62, 20)
      Me.lblProducer.TabIndex = 8
      Me.lblProducer.Text = "PDF Producer:"
      Me.lblProducer.Values.ExtraText = ""
      Me.lblProducer.Values.Image = Nothing
      Me.lblProducer.Values.Text = "PDF Producer:"
      '
      'lblModificationDate
      '
      Me.lblModificationDate.Location = New System.Drawing.Point(11, 183)
      Me.lblModificationDate.Name = "lblModificationDate"
      Me.lblModificationDate.Size = New System.Drawing.Size(111, 20)
      Me.lblModificationDate.TabIndex = 7
      Me.lblModificationDate.Text = "Last Modified"
      Me.lblModificationDate.Values.ExtraText = ""
      Me.lblModificationDate.Values.Image = Nothing
      Me.lblModificationDate.Values.Text = "Last Modified"
      '
      'lblCreationDate
      '
      Me.lblCreationDate.Location = New System.Drawing.Point(11, 158)
      Me.lblCreationDate.Name = "lblCreationDate"
      Me.lblCreationDate.Size = New System.Drawing.Size(88, 20)
      Me.lblCreationDate.TabIndex = 6
      Me.lblCreationDate.Text = "Produced"
      Me.lblCreationDate.Values.ExtraText = ""
      Me.lblCreationDate.Values.Image = Nothing
      Me.lblCreationDate.Values.Text = "Produced"
      '
      'lblAuthor
      '
      Me.lblAuthor.Location = New System.Drawing.Point(11, 133)
      Me.lblAuthor.Name = "lblAuthor"
      Me.lblAuthor.Size = New System.Drawing.Size(51, 20)
      Me.lblAuthor.TabIndex = 5
      Me.lblAuthor.Text = "Author:"
      Me.lblAuthor.Values.ExtraText = ""
      Me.lblAuthor.Values.Image = Nothing
      Me.lblAuthor.Values.Text = "Author:"
      '
      'lblSubject
      '
      Me.lblSubject.Location = New System.Drawing.Point(11, 108)
      Me.lblSubject.Name = "lblSubject"
      Me.lblSubject.Size = New System.Drawing.Size(53, 20)
      Me.lblSubject.TabIndex = 4
      Me.lblSubject.Text = "Topic:"
      Me.lblSubject.Values.ExtraText = ""
      Me.lblSubject.Values.Image = Nothing
      Me.lblSubject.Values.Text = "Topic:"
      '
      'lblTitle
      '
      Me.lblTitle.Location = New System.Drawing.Point(11, 83)
      Me.lblTitle.Name = "lblTitle"
      Me.lblTitle.Size = New System.Drawing.Size(36, 20)
      Me.lblTitle.TabIndex = 3
      Me.lblTitle.Text = "Full Title:"
      Me.lblTitle.Values.ExtraText = ""
      Me.lblTitle.Values.Image = Nothing
      Me.lblTitle.Values.Text = "Full Title:"
      '
      'lblFullName
      '
      Me.lblFullName.Location = New System.Drawing.Point(11, 58)
      Me.lblFullName.Name = "lblFullName"
      Me.lblFullName.Size = New System.Drawing.Size(68, 20)
      Me.lblFullName.TabIndex = 2
      Me.lblFullName.Text = "Description"
      Me.lblFullName.Values.ExtraText = ""
      Me.lblFullName.Values.Image = Nothing
      Me.lblFullName.Values.Text = "Description"
      '
      'lblFolderPath
      '
      Me.lblFolderPath.Location = New System.Drawing.Point(11, 33)
      Me.lblFolderPath.Name = "lblFolderPath"
      Me.lblFolderPath.Size = New System.Drawing.Size(75, 20)
      Me.lblFolderPath.TabIndex = 0
      Me.lblFolderPath.Text = "File Information:"
      Me.lblFolderPath.Values.ExtraText = ""
      Me.lblFolderPath.Values.Image = Nothing
      Me.lblFolderPath.Values.Text = "File Information:"
      '
      'lblFileName
      '
      Me.lblFileName.Location = New System.Drawing.Point(11, 8)
      Me.lblFileName.Name = "lblFileName"
      Me.lblFileName.Size = New System.Drawing.Size(68, 20)
      Me.lblFileName.TabIndex = 0
      Me.lblFileName.Text = "File:"
      Me.lblFileName.Values.ExtraText = ""
      Me.lblFileName.Values.Image = Nothing
      Me.lblFileName.Values.Text = "File:"
      '
      'DocumentProperties
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(614, 320)
      Me.Controls.Add(Me.KryptonPanel)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "DocumentProperties"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Document Properties"
      CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
      Me.KryptonPanel.ResumeLayout(False)
      Me.KryptonPanel.PerformLayout()
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
   Friend WithEvents lblFileName As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblPages As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblKeywords As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblProducer As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblModificationDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblCreationDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblAuthor As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblSubject As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblTitle As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblFullName As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents lblFolderPath As ComponentFactory.Krypton.Toolkit.KryptonLabel
   Friend WithEvents txtPages As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtKeywords As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtProducer As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtModificationDate As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtCreationDate As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtAuthor As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtSubject As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtTitle As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtFullName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtFolderPath As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents txtFileName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
   Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
