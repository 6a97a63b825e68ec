<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentMetaInformation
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
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.txtKeywords = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ButtonOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblPagesData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPDFVersionData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblProducerData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblModificationDateData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCreationDateData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCreatorData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cboCategory = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtAuthor = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtSubject = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtTitle = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCreator = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblVersion = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFolderPathData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFileNameData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPages = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblKeywords = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblProducer = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblModificationDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCreationDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblAuthor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSubject = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblTitle = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFolderPath = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFileName = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.txtKeywords)
        Me.KryptonPanel.Controls.Add(Me.KryptonButton2)
        Me.KryptonPanel.Controls.Add(Me.ButtonOK)
        Me.KryptonPanel.Controls.Add(Me.lblPagesData)
        Me.KryptonPanel.Controls.Add(Me.lblPDFVersionData)
        Me.KryptonPanel.Controls.Add(Me.lblProducerData)
        Me.KryptonPanel.Controls.Add(Me.lblModificationDateData)
        Me.KryptonPanel.Controls.Add(Me.lblCreationDateData)
        Me.KryptonPanel.Controls.Add(Me.lblCreatorData)
        Me.KryptonPanel.Controls.Add(Me.cboCategory)
        Me.KryptonPanel.Controls.Add(Me.txtAuthor)
        Me.KryptonPanel.Controls.Add(Me.txtSubject)
        Me.KryptonPanel.Controls.Add(Me.txtTitle)
        Me.KryptonPanel.Controls.Add(Me.lblCreator)
        Me.KryptonPanel.Controls.Add(Me.lblVersion)
        Me.KryptonPanel.Controls.Add(Me.lblFolderPathData)
        Me.KryptonPanel.Controls.Add(Me.lblFileNameData)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel.Controls.Add(Me.lblPages)
        Me.KryptonPanel.Controls.Add(Me.lblKeywords)
        Me.KryptonPanel.Controls.Add(Me.lblProducer)
        Me.KryptonPanel.Controls.Add(Me.lblModificationDate)
        Me.KryptonPanel.Controls.Add(Me.lblCreationDate)
        Me.KryptonPanel.Controls.Add(Me.lblAuthor)
        Me.KryptonPanel.Controls.Add(Me.lblSubject)
        Me.KryptonPanel.Controls.Add(Me.lblTitle)
        Me.KryptonPanel.Controls.Add(Me.lblFolderPath)
        Me.KryptonPanel.Controls.Add(Me.lblFileName)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(557, 434)
        Me.KryptonPanel.TabIndex = 0
        '
        'txtKeywords
        '
        Me.txtKeywords.AcceptsReturn = True
        Me.txtKeywords.AcceptsTab = True
        Me.txtKeywords.Location = New System.Drawing.Point(127, 149)
        Me.txtKeywords.Name = "txtKeywords"
        Me.txtKeywords.Size = New System.Drawing.Size(348, 20)
        Me.txtKeywords.TabIndex = 3
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButton2.Location = New System.Drawing.Point(418, 397)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(115, 25)
        Me.KryptonButton2.TabIndex = 7
        Me.KryptonButton2.Text = "Cancel"
        Me.KryptonButton2.Values.ExtraText = String.Empty
        Me.KryptonButton2.Values.Image = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.KryptonButton2.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.KryptonButton2.Values.Text = "Cancel"
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(297, 397)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(115, 25)
        Me.ButtonOK.TabIndex = 6
        Me.ButtonOK.Text = "Save"
        Me.ButtonOK.Values.ExtraText = String.Empty
        Me.ButtonOK.Values.Image = Nothing
        Me.ButtonOK.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.ButtonOK.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.ButtonOK.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.ButtonOK.Values.Text = "Save"
        '
        'lblPagesData
        '
        Me.lblPagesData.Location = New System.Drawing.Point(127, 346)
        Me.lblPagesData.Name = "lblPagesData"
        Me.lblPagesData.Size = New System.Drawing.Size(17, 20)
        Me.lblPagesData.TabIndex = 76
        Me.lblPagesData.Text = "500"
        Me.lblPagesData.Values.ExtraText = String.Empty
        Me.lblPagesData.Values.Image = Nothing
        Me.lblPagesData.Values.Text = "500"
        '
        'lblPDFVersionData
        '
        Me.lblPDFVersionData.Location = New System.Drawing.Point(127, 320)
        Me.lblPDFVersionData.Name = "lblPDFVersionData"
        Me.lblPDFVersionData.Size = New System.Drawing.Size(6, 2)
        Me.lblPDFVersionData.TabIndex = 75
        Me.lblPDFVersionData.Values.ExtraText = String.Empty
        Me.lblPDFVersionData.Values.Image = Nothing
        Me.lblPDFVersionData.Values.Text = ""
        '
        'lblProducerData
        '
        Me.lblProducerData.Location = New System.Drawing.Point(127, 294)
        Me.lblProducerData.Name = "lblProducerData"
        Me.lblProducerData.Size = New System.Drawing.Size(6, 2)
        Me.lblProducerData.TabIndex = 74
        Me.lblProducerData.Values.ExtraText = String.Empty
        Me.lblProducerData.Values.Image = Nothing
        Me.lblProducerData.Values.Text = ""
        '
        'lblModificationDateData
        '
        Me.lblModificationDateData.Location = New System.Drawing.Point(127, 268)
        Me.lblModificationDateData.Name = "lblModificationDateData"
        Me.lblModificationDateData.Size = New System.Drawing.Size(6, 2)
        Me.lblModificationDateData.TabIndex = 73
        Me.lblModificationDateData.Values.ExtraText = String.Empty
        Me.lblModificationDateData.Values.Image = Nothing
        Me.lblModificationDateData.Values.Text = ""
        '
        'lblCreationDateData
        '
        Me.lblCreationDateData.Location = New System.Drawing.Point(127, 243)
        Me.lblCreationDateData.Name = "lblCreationDateData"
        Me.lblCreationDateData.Size = New System.Drawing.Size(6, 2)
        Me.lblCreationDateData.TabIndex = 72
        Me.lblCreationDateData.Values.ExtraText = String.Empty
        Me.lblCreationDateData.Values.Image = Nothing
        Me.lblCreationDateData.Values.Text = ""
        '
        'lblCreatorData
        '
        Me.lblCreatorData.Location = New System.Drawing.Point(127, 217)
        Me.lblCreatorData.Name = "lblCreatorData"
        Me.lblCreatorData.Size = New System.Drawing.Size(59, 20)
        Me.lblCreatorData.TabIndex = 71
        Me.lblCreatorData.Text = "Adobe Acrobat 7.0"
        Me.lblCreatorData.Values.ExtraText = String.Empty
        Me.lblCreatorData.Values.Image = Nothing
        Me.lblCreatorData.Values.Text = "Adobe Acrobat 7.0"
        '
        'cboCategory
        '
        Me.cboCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboCategory.DropDownWidth = 348
        Me.cboCategory.FormattingEnabled = False
        Me.cboCategory.Location = New System.Drawing.Point(127, 174)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(348, 21)
        Me.cboCategory.TabIndex = 4
        '
        'txtAuthor
        '
        Me.txtAuthor.AcceptsReturn = True
        Me.txtAuthor.AcceptsTab = True
        Me.txtAuthor.Location = New System.Drawing.Point(127, 124)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(348, 20)
        Me.txtAuthor.TabIndex = 2
        '
        'txtSubject
        '
        Me.txtSubject.AcceptsReturn = True
        Me.txtSubject.AcceptsTab = True
        Me.txtSubject.Location = New System.Drawing.Point(127, 99)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(348, 20)
        Me.txtSubject.TabIndex = 1
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.AcceptsTab = True
        Me.txtTitle.Location = New System.Drawing.Point(127, 74)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(348, 20)
        Me.txtTitle.TabIndex = 0
        '
        'lblCreator
        '
        Me.lblCreator.Location = New System.Drawing.Point(15, 217)
        Me.lblCreator.Name = "lblCreator"
        Me.lblCreator.Size = New System.Drawing.Size(75, 20)
        Me.lblCreator.TabIndex = 66
        Me.lblCreator.Text = "Creator"
        Me.lblCreator.Values.ExtraText = String.Empty
        Me.lblCreator.Values.Image = Nothing
        Me.lblCreator.Values.Text = "Creator"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(15, 319)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(79, 20)
        Me.lblVersion.TabIndex = 65
        Me.lblVersion.Text = "PDF Version"
        Me.lblVersion.Values.ExtraText = String.Empty
        Me.lblVersion.Values.Image = Nothing
        Me.lblVersion.Values.Text = "PDF Version"
        '
        'lblFolderPathData
        '
        Me.lblFolderPathData.Location = New System.Drawing.Point(127, 39)
        Me.lblFolderPathData.Name = "lblFolderPathData"
        Me.lblFolderPathData.Size = New System.Drawing.Size(93, 14)
        Me.lblFolderPathData.StateNormal.ShortText.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolderPathData.TabIndex = 64
        Me.lblFolderPathData.Text = "C:\Folder"
        Me.lblFolderPathData.Values.ExtraText = String.Empty
        Me.lblFolderPathData.Values.Image = Nothing
        Me.lblFolderPathData.Values.Text = "C:\Folder"
        '
        'lblFileNameData
        '
        Me.lblFileNameData.Location = New System.Drawing.Point(127, 14)
        Me.lblFileNameData.Name = "lblFileNameData"
        Me.lblFileNameData.Size = New System.Drawing.Size(78, 20)
        Me.lblFileNameData.TabIndex = 63
        Me.lblFileNameData.Text = "file_name.pdf"
        Me.lblFileNameData.Values.ExtraText = String.Empty
        Me.lblFileNameData.Values.Image = Nothing
        Me.lblFileNameData.Values.Text = "file_name.pdf"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(15, 175)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(63, 20)
        Me.KryptonLabel1.TabIndex = 62
        Me.KryptonLabel1.Text = "Category"
        Me.KryptonLabel1.Values.ExtraText = String.Empty
        Me.KryptonLabel1.Values.Image = Nothing
        Me.KryptonLabel1.Values.Text = "Category"
        '
        'lblPages
        '
        Me.lblPages.Location = New System.Drawing.Point(15, 343)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.Size(45, 20)
        Me.lblPages.TabIndex = 61
        Me.lblPages.Text = "Pages"
        Me.lblPages.Values.ExtraText = String.Empty
        Me.lblPages.Values.Image = Nothing
        Me.lblPages.Values.Text = "Pages"
        '
        'lblKeywords
        '
        Me.lblKeywords.Location = New System.Drawing.Point(15, 150)
        Me.lblKeywords.Name = "lblKeywords"
        Me.lblKeywords.Size = New System.Drawing.Size(66, 20)
        Me.lblKeywords.TabIndex = 60
        Me.lblKeywords.Text = "Keywords"
        Me.lblKeywords.Values.ExtraText = String.Empty
        Me.lblKeywords.Values.Image = Nothing
        Me.lblKeywords.Values.Text = "Keywords"
        '
        'lblProducer
        '
        Me.lblProducer.Location = New System.Drawing.Point(15, 293)
        Me.lblProducer.Name = "lblProducer"
        Me.lblProducer.Size = New System.Drawing.Size(62, 20)
        Me.lblProducer.TabIndex = 59
        Me.lblProducer.Text = "Producer"
        Me.lblProducer.Values.ExtraText = String.Empty
        Me.lblProducer.Values.Image = Nothing
        Me.lblProducer.Values.Text = "Producer"
        '
        'lblModificationDate
        '
        Me.lblModificationDate.Location = New System.Drawing.Point(15, 268)
        Me.lblModificationDate.Name = "lblModificationDate"
        Me.lblModificationDate.Size = New System.Drawing.Size(111, 20)
        Me.lblModificationDate.TabIndex = 58
        Me.lblModificationDate.Text = "Modification Date"
        Me.lblModificationDate.Values.ExtraText = String.Empty
        Me.lblModificationDate.Values.Image = Nothing
        Me.lblModificationDate.Values.Text = "Modification Date"
        '
        'lblCreationDate
        '
        Me.lblCreationDate.Location = New System.Drawing.Point(15, 243)
        Me.lblCreationDate.Name = "lblCreationDate"
        Me.lblCreationDate.Size = New System.Drawing.Size(88, 20)
        Me.lblCreationDate.TabIndex = 57
        Me.lblCreationDate.Text = "Creation Date"
        Me.lblCreationDate.Values.ExtraText = String.Empty
        Me.lblCreationDate.Values.Image = Nothing
        Me.lblCreationDate.Values.Text = "Creation Date"
        '
        'lblAuthor
        '
        Me.lblAuthor.Location = New System.Drawing.Point(15, 124)
        Me.lblAuthor.Name = "lblAuthor"
        Me.lblAuthor.Size = New System.Drawing.Size(51, 20)
        Me.lblAuthor.TabIndex = 56
        Me.lblAuthor.Text = "Author"
        Me.lblAuthor.Values.ExtraText = String.Empty
        Me.lblAuthor.Values.Image = Nothing
        Me.lblAuthor.Values.Text = "Author"
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(15, 99)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(53, 20)
        Me.lblSubject.TabIndex = 55
        Me.lblSubject.Text = "Subject"
        Me.lblSubject.Values.ExtraText = String.Empty
        Me.lblSubject.Values.Image = Nothing
        Me.lblSubject.Values.Text = "Subject"
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(15, 74)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(36, 20)
        Me.lblTitle.TabIndex = 54
        Me.lblTitle.Text = "Title"
        Me.lblTitle.Values.ExtraText = String.Empty
        Me.lblTitle.Values.Image = Nothing
        Me.lblTitle.Values.Text = "Title"
        '
        'lblFolderPath
        '
        Me.lblFolderPath.Location = New System.Drawing.Point(15, 39)
        Me.lblFolderPath.Name = "lblFolderPath"
        Me.lblFolderPath.Size = New System.Drawing.Size(75, 20)
        Me.lblFolderPath.TabIndex = 52
        Me.lblFolderPath.Text = "Folder Path"
        Me.lblFolderPath.Values.ExtraText = String.Empty
        Me.lblFolderPath.Values.Image = Nothing
        Me.lblFolderPath.Values.Text = "Folder Path"
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(15, 14)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(68, 20)
        Me.lblFileName.TabIndex = 53
        Me.lblFileName.Text = "File Name"
        Me.lblFileName.Values.ExtraText = String.Empty
        Me.lblFileName.Values.Image = Nothing
        Me.lblFileName.Values.Text = "File Name"
        '
        'DocumentMetaInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 434)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DocumentMetaInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Information"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents txtKeywords As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ButtonOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblPagesData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPDFVersionData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblProducerData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblModificationDateData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCreationDateData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCreatorData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cboCategory As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtAuthor As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtSubject As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtTitle As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblCreator As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVersion As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFolderPathData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFileNameData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblPages As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKeywords As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblProducer As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblModificationDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCreationDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblAuthor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSubject As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTitle As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFolderPath As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFileName As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
