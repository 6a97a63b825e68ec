<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutMe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutMe))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lblDaysLeft = New System.Windows.Forms.Label
        Me.lblversion = New System.Windows.Forms.Label
        Me.lblLicenseName = New System.Windows.Forms.Label
        Me.lblLicense = New System.Windows.Forms.Label
        Me.LinkLabelHome = New System.Windows.Forms.LinkLabel
        Me.lblLatestInfo = New System.Windows.Forms.Label
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.lblAppType = New System.Windows.Forms.Label
        Me.lblAppName = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.lblDaysLeft)
        Me.KryptonPanel.Controls.Add(Me.lblversion)
        Me.KryptonPanel.Controls.Add(Me.lblLicenseName)
        Me.KryptonPanel.Controls.Add(Me.lblLicense)
        Me.KryptonPanel.Controls.Add(Me.LinkLabelHome)
        Me.KryptonPanel.Controls.Add(Me.lblLatestInfo)
        Me.KryptonPanel.Controls.Add(Me.lblCopyRight)
        Me.KryptonPanel.Controls.Add(Me.lblAppType)
        Me.KryptonPanel.Controls.Add(Me.lblAppName)
        Me.KryptonPanel.Controls.Add(Me.PictureBox1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(445, 183)
        Me.KryptonPanel.TabIndex = 0
        '
        'lblDaysLeft
        '
        Me.lblDaysLeft.AutoSize = True
        Me.lblDaysLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblDaysLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysLeft.Location = New System.Drawing.Point(309, 161)
        Me.lblDaysLeft.Name = "lblDaysLeft"
        Me.lblDaysLeft.Size = New System.Drawing.Size(97, 13)
        Me.lblDaysLeft.TabIndex = 16
        Me.lblDaysLeft.Text = "Version: 1.0.0.16"
        Me.lblDaysLeft.Visible = False
        '
        'lblversion
        '
        Me.lblversion.AutoSize = True
        Me.lblversion.BackColor = System.Drawing.Color.Transparent
        Me.lblversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversion.Location = New System.Drawing.Point(196, 17)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.Size = New System.Drawing.Size(78, 13)
        Me.lblversion.TabIndex = 15
        Me.lblversion.Text = "Version: 1.0.0.1"
        '
        'lblLicenseName
        '
        Me.lblLicenseName.AutoSize = True
        Me.lblLicenseName.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenseName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenseName.Location = New System.Drawing.Point(119, 74)
        Me.lblLicenseName.Name = "lblLicenseName"
        Me.lblLicenseName.Size = New System.Drawing.Size(22, 13)
        Me.lblLicenseName.TabIndex = 14
        Me.lblLicenseName.Text = "test"
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.BackColor = System.Drawing.Color.Transparent
        Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.Location = New System.Drawing.Point(119, 54)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(180, 13)
        Me.lblLicense.TabIndex = 13
        Me.lblLicense.Text = "Licensed to Jane Doe (unlimited license)"
        '
        'LinkLabelHome
        '
        Me.LinkLabelHome.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabelHome.AutoSize = True
        Me.LinkLabelHome.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabelHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelHome.Location = New System.Drawing.Point(9, 134)
        Me.LinkLabelHome.Name = "LinkLabelHome"
        Me.LinkLabelHome.Size = New System.Drawing.Size(136, 15)
        Me.LinkLabelHome.TabIndex = 12
        Me.LinkLabelHome.TabStop = True
        Me.LinkLabelHome.Text = "http://www.librarysite.example"
        '
        'lblLatestInfo
        '
        Me.lblLatestInfo.AutoSize = True
        Me.lblLatestInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblLatestInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatestInfo.Location = New System.Drawing.Point(9, 117)
        Me.lblLatestInfo.Name = "lblLatestInfo"
        Me.lblLatestInfo.Size = New System.Drawing.Size(214, 13)
        Me.lblLatestInfo.TabIndex = 11
        Me.lblLatestInfo.Text = "PDF library suitable for all developers"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyRight.Location = New System.Drawing.Point(9, 161)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(294, 13)
        Me.lblCopyRight.TabIndex = 10
        Me.lblCopyRight.Text = "LinkLabelHome"
        '
        'lblAppType
        '
        Me.lblAppType.AutoSize = True
        Me.lblAppType.BackColor = System.Drawing.Color.Transparent
        Me.lblAppType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppType.Location = New System.Drawing.Point(119, 34)
        Me.lblAppType.Name = "lblAppType"
        Me.lblAppType.Size = New System.Drawing.Size(157, 13)
        Me.lblAppType.TabIndex = 9
        Me.lblAppType.Text = "See www.librarysite.example for info"
        '
        'lblAppName
        '
        Me.lblAppName.AutoSize = True
        Me.lblAppName.BackColor = System.Drawing.Color.Transparent
        Me.lblAppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppName.Location = New System.Drawing.Point(119, 14)
        Me.lblAppName.Name = "lblAppName"
        Me.lblAppName.Size = New System.Drawing.Size(67, 15)
        Me.lblAppName.TabIndex = 8
        Me.lblAppName.Text = "Copyright"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(79, 74)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'AboutMe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 183)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutMe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About PDFShelf"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblLicenseName As System.Windows.Forms.Label
    Friend WithEvents lblLicense As System.Windows.Forms.Label
    Friend WithEvents LinkLabelHome As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLatestInfo As System.Windows.Forms.Label
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblAppType As System.Windows.Forms.Label
    Friend WithEvents lblAppName As System.Windows.Forms.Label
    Friend WithEvents lblversion As System.Windows.Forms.Label
    Friend WithEvents lblDaysLeft As System.Windows.Forms.Label

End Class
