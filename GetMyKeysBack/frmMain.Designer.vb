<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabKeys = New System.Windows.Forms.TabPage()
        Me.trvKeys = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsbCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstImg = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbScan = New System.Windows.Forms.ToolStripButton()
        Me.tsbLoading = New System.Windows.Forms.ToolStripButton()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.lblReportBugs = New System.Windows.Forms.LinkLabel()
        Me.lblContactMe = New System.Windows.Forms.LinkLabel()
        Me.lnkVisitProject = New System.Windows.Forms.LinkLabel()
        Me.lnkVisitHomepage = New System.Windows.Forms.LinkLabel()
        Me.cboLanguages = New System.Windows.Forms.ComboBox()
        Me.lblSelLanguage = New System.Windows.Forms.Label()
        Me.lstSupSoftware = New System.Windows.Forms.ListBox()
        Me.lblSupportedSoftware = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tsbFlattr = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1.SuspendLayout()
        Me.tabKeys.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabKeys)
        Me.TabControl1.Controls.Add(Me.tabInfo)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(402, 272)
        Me.TabControl1.TabIndex = 0
        '
        'tabKeys
        '
        Me.tabKeys.Controls.Add(Me.trvKeys)
        Me.tabKeys.Controls.Add(Me.ToolStrip1)
        Me.tabKeys.Location = New System.Drawing.Point(4, 22)
        Me.tabKeys.Name = "tabKeys"
        Me.tabKeys.Padding = New System.Windows.Forms.Padding(3)
        Me.tabKeys.Size = New System.Drawing.Size(394, 246)
        Me.tabKeys.TabIndex = 1
        Me.tabKeys.Text = "Keys"
        Me.tabKeys.UseVisualStyleBackColor = True
        '
        'trvKeys
        '
        Me.trvKeys.ContextMenuStrip = Me.ContextMenuStrip1
        Me.trvKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trvKeys.ImageIndex = 0
        Me.trvKeys.ImageList = Me.lstImg
        Me.trvKeys.Location = New System.Drawing.Point(3, 28)
        Me.trvKeys.Name = "trvKeys"
        Me.trvKeys.SelectedImageIndex = 0
        Me.trvKeys.Size = New System.Drawing.Size(388, 215)
        Me.trvKeys.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCopy})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(101, 26)
        '
        'tsbCopy
        '
        Me.tsbCopy.Image = Global.GetMyKeysBack.My.Resources.Resources.page_copy
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(100, 22)
        Me.tsbCopy.Text = "copy"
        '
        'lstImg
        '
        Me.lstImg.ImageStream = CType(resources.GetObject("lstImg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.lstImg.TransparentColor = System.Drawing.Color.Transparent
        Me.lstImg.Images.SetKeyName(0, "application.png")
        Me.lstImg.Images.SetKeyName(1, "key.png")
        Me.lstImg.Images.SetKeyName(2, "user.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbScan, Me.tsbLoading, Me.tsbFlattr})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(388, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "toolMenue"
        '
        'tsbScan
        '
        Me.tsbScan.Image = Global.GetMyKeysBack.My.Resources.Resources.arrow_refresh
        Me.tsbScan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbScan.Name = "tsbScan"
        Me.tsbScan.Size = New System.Drawing.Size(92, 22)
        Me.tsbScan.Text = "Keys suchen"
        '
        'tsbLoading
        '
        Me.tsbLoading.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbLoading.Image = CType(resources.GetObject("tsbLoading.Image"), System.Drawing.Image)
        Me.tsbLoading.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbLoading.Name = "tsbLoading"
        Me.tsbLoading.Size = New System.Drawing.Size(23, 22)
        Me.tsbLoading.Visible = False
        '
        'tabInfo
        '
        Me.tabInfo.Controls.Add(Me.lblInfo)
        Me.tabInfo.Controls.Add(Me.lblReportBugs)
        Me.tabInfo.Controls.Add(Me.lblContactMe)
        Me.tabInfo.Controls.Add(Me.lnkVisitProject)
        Me.tabInfo.Controls.Add(Me.lnkVisitHomepage)
        Me.tabInfo.Controls.Add(Me.cboLanguages)
        Me.tabInfo.Controls.Add(Me.lblSelLanguage)
        Me.tabInfo.Controls.Add(Me.lstSupSoftware)
        Me.tabInfo.Controls.Add(Me.lblSupportedSoftware)
        Me.tabInfo.Controls.Add(Me.lblVersion)
        Me.tabInfo.Controls.Add(Me.lblTitle)
        Me.tabInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabInfo.Size = New System.Drawing.Size(394, 246)
        Me.tabInfo.TabIndex = 2
        Me.tabInfo.Text = "Info"
        Me.tabInfo.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(8, 60)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(380, 34)
        Me.lblInfo.TabIndex = 10
        Me.lblInfo.Text = "If you wish support for software that istn listed below, feel free to contact me!"
        '
        'lblReportBugs
        '
        Me.lblReportBugs.Location = New System.Drawing.Point(285, 199)
        Me.lblReportBugs.Name = "lblReportBugs"
        Me.lblReportBugs.Size = New System.Drawing.Size(103, 13)
        Me.lblReportBugs.TabIndex = 9
        Me.lblReportBugs.TabStop = True
        Me.lblReportBugs.Text = "Report Bugs"
        Me.lblReportBugs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContactMe
        '
        Me.lblContactMe.Location = New System.Drawing.Point(271, 221)
        Me.lblContactMe.Name = "lblContactMe"
        Me.lblContactMe.Size = New System.Drawing.Size(117, 13)
        Me.lblContactMe.TabIndex = 8
        Me.lblContactMe.TabStop = True
        Me.lblContactMe.Text = "Contact me"
        Me.lblContactMe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkVisitProject
        '
        Me.lnkVisitProject.AutoSize = True
        Me.lnkVisitProject.Location = New System.Drawing.Point(8, 221)
        Me.lnkVisitProject.Name = "lnkVisitProject"
        Me.lnkVisitProject.Size = New System.Drawing.Size(117, 13)
        Me.lnkVisitProject.TabIndex = 7
        Me.lnkVisitProject.TabStop = True
        Me.lnkVisitProject.Text = "Visit Project Homepage"
        '
        'lnkVisitHomepage
        '
        Me.lnkVisitHomepage.AutoSize = True
        Me.lnkVisitHomepage.Location = New System.Drawing.Point(8, 199)
        Me.lnkVisitHomepage.Name = "lnkVisitHomepage"
        Me.lnkVisitHomepage.Size = New System.Drawing.Size(97, 13)
        Me.lnkVisitHomepage.TabIndex = 6
        Me.lnkVisitHomepage.TabStop = True
        Me.lnkVisitHomepage.Text = "Visit my Homepage"
        '
        'cboLanguages
        '
        Me.cboLanguages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguages.FormattingEnabled = True
        Me.cboLanguages.Location = New System.Drawing.Point(218, 176)
        Me.cboLanguages.Name = "cboLanguages"
        Me.cboLanguages.Size = New System.Drawing.Size(170, 21)
        Me.cboLanguages.TabIndex = 5
        '
        'lblSelLanguage
        '
        Me.lblSelLanguage.AutoSize = True
        Me.lblSelLanguage.Location = New System.Drawing.Point(8, 179)
        Me.lblSelLanguage.Name = "lblSelLanguage"
        Me.lblSelLanguage.Size = New System.Drawing.Size(114, 13)
        Me.lblSelLanguage.TabIndex = 4
        Me.lblSelLanguage.Text = "Select your Language:"
        '
        'lstSupSoftware
        '
        Me.lstSupSoftware.FormattingEnabled = True
        Me.lstSupSoftware.Location = New System.Drawing.Point(11, 110)
        Me.lstSupSoftware.Name = "lstSupSoftware"
        Me.lstSupSoftware.Size = New System.Drawing.Size(377, 56)
        Me.lstSupSoftware.TabIndex = 3
        '
        'lblSupportedSoftware
        '
        Me.lblSupportedSoftware.AutoSize = True
        Me.lblSupportedSoftware.Location = New System.Drawing.Point(8, 94)
        Me.lblSupportedSoftware.Name = "lblSupportedSoftware"
        Me.lblSupportedSoftware.Size = New System.Drawing.Size(104, 13)
        Me.lblSupportedSoftware.TabIndex = 2
        Me.lblSupportedSoftware.Text = "Supported Software:"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(8, 37)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(224, 13)
        Me.lblVersion.TabIndex = 1
        Me.lblVersion.Text = "Version 1.0 by Max Muster / obtaza.com"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(6, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(190, 25)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Get My Keys Back"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.GetMyKeysBack.My.Resources.Resources.obtaza1
        Me.PictureBox1.Location = New System.Drawing.Point(301, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(111, 28)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'tsbFlattr
        '
        Me.tsbFlattr.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbFlattr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFlattr.Image = CType(resources.GetObject("tsbFlattr.Image"), System.Drawing.Image)
        Me.tsbFlattr.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbFlattr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFlattr.Name = "tsbFlattr"
        Me.tsbFlattr.Size = New System.Drawing.Size(104, 22)
        Me.tsbFlattr.Text = "ToolStripButton1"
        Me.tsbFlattr.ToolTipText = "Thank You!"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 293)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = " "
        Me.TabControl1.ResumeLayout(False)
        Me.tabKeys.ResumeLayout(False)
        Me.tabKeys.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tabInfo.ResumeLayout(False)
        Me.tabInfo.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabKeys As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tabInfo As System.Windows.Forms.TabPage
    Friend WithEvents tsbScan As System.Windows.Forms.ToolStripButton
    Friend WithEvents trvKeys As System.Windows.Forms.TreeView
    Friend WithEvents tsbLoading As System.Windows.Forms.ToolStripButton
    Friend WithEvents lstImg As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cboLanguages As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelLanguage As System.Windows.Forms.Label
    Friend WithEvents lstSupSoftware As System.Windows.Forms.ListBox
    Friend WithEvents lblSupportedSoftware As System.Windows.Forms.Label
    Friend WithEvents lblReportBugs As System.Windows.Forms.LinkLabel
    Friend WithEvents lblContactMe As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVisitProject As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVisitHomepage As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents tsbFlattr As System.Windows.Forms.ToolStripButton
End Class
