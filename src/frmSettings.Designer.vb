<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        pnlTop = New Panel()
        lblSubTitle = New Label()
        lblTitle = New Label()
        picLogo = New PictureBox()
        btnSave = New Button()
        btnClose = New Button()
        tblAlignment = New TableLayoutPanel()
        optStartMode2 = New RadioButton()
        optStartMode1 = New RadioButton()
        chkUseHighlighted = New CheckBox()
        chkCopyNotRename = New CheckBox()
        chkPadNumbers = New CheckBox()
        chkLowercaseExtensions = New CheckBox()
        optStartMode0 = New RadioButton()
        tblButtons = New TableLayoutPanel()
        btnReset = New Button()
        chkOpenTargetFolder = New CheckBox()
        pnlTop.SuspendLayout()
        CType(picLogo, ComponentModel.ISupportInitialize).BeginInit()
        tblAlignment.SuspendLayout()
        tblButtons.SuspendLayout()
        SuspendLayout()
        ' 
        ' pnlTop
        ' 
        pnlTop.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        pnlTop.BackColor = Color.DimGray
        pnlTop.Controls.Add(lblSubTitle)
        pnlTop.Controls.Add(lblTitle)
        pnlTop.Controls.Add(picLogo)
        pnlTop.ForeColor = Color.White
        pnlTop.Location = New Point(0, 0)
        pnlTop.Name = "pnlTop"
        pnlTop.Size = New Size(357, 70)
        pnlTop.TabIndex = 0
        ' 
        ' lblSubTitle
        ' 
        lblSubTitle.AutoSize = True
        lblSubTitle.Location = New Point(72, 44)
        lblSubTitle.Name = "lblSubTitle"
        lblSubTitle.Size = New Size(255, 16)
        lblSubTitle.TabIndex = 109
        lblSubTitle.Text = "Adjust the settings used across the project."
        ' 
        ' lblTitle
        ' 
        lblTitle.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        lblTitle.Font = New Font("Tahoma", 20.25F, FontStyle.Bold)
        lblTitle.ForeColor = Color.LightSteelBlue
        lblTitle.Location = New Point(66, 9)
        lblTitle.Name = "lblTitle"
        lblTitle.Size = New Size(279, 35)
        lblTitle.TabIndex = 107
        lblTitle.Text = "Settings"
        ' 
        ' picLogo
        ' 
        picLogo.Image = My.Resources.Resources.lrg_Settings
        picLogo.Location = New Point(12, 12)
        picLogo.Name = "picLogo"
        picLogo.Size = New Size(48, 48)
        picLogo.TabIndex = 108
        picLogo.TabStop = False
        ' 
        ' btnSave
        ' 
        btnSave.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnSave.Image = My.Resources.Resources.sml_Save
        btnSave.ImageAlign = ContentAlignment.MiddleRight
        btnSave.Location = New Point(114, 8)
        btnSave.Name = "btnSave"
        btnSave.Size = New Size(105, 34)
        btnSave.TabIndex = 110
        btnSave.Text = "Save"
        btnSave.TextAlign = ContentAlignment.MiddleLeft
        btnSave.TextImageRelation = TextImageRelation.ImageBeforeText
        btnSave.UseVisualStyleBackColor = True
        ' 
        ' btnClose
        ' 
        btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnClose.Image = My.Resources.Resources.sml_Close
        btnClose.ImageAlign = ContentAlignment.MiddleRight
        btnClose.Location = New Point(225, 8)
        btnClose.Name = "btnClose"
        btnClose.Size = New Size(105, 34)
        btnClose.TabIndex = 111
        btnClose.Text = "Close"
        btnClose.TextAlign = ContentAlignment.MiddleLeft
        btnClose.TextImageRelation = TextImageRelation.ImageBeforeText
        btnClose.UseVisualStyleBackColor = True
        ' 
        ' tblAlignment
        ' 
        tblAlignment.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        tblAlignment.ColumnCount = 1
        tblAlignment.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tblAlignment.Controls.Add(chkOpenTargetFolder, 0, 4)
        tblAlignment.Controls.Add(optStartMode2, 0, 7)
        tblAlignment.Controls.Add(optStartMode1, 0, 6)
        tblAlignment.Controls.Add(chkUseHighlighted, 0, 3)
        tblAlignment.Controls.Add(chkCopyNotRename, 0, 2)
        tblAlignment.Controls.Add(chkPadNumbers, 0, 1)
        tblAlignment.Controls.Add(chkLowercaseExtensions, 0, 0)
        tblAlignment.Controls.Add(optStartMode0, 0, 5)
        tblAlignment.Location = New Point(12, 87)
        tblAlignment.Name = "tblAlignment"
        tblAlignment.RowCount = 9
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tblAlignment.Size = New Size(333, 221)
        tblAlignment.TabIndex = 0
        ' 
        ' optStartMode2
        ' 
        optStartMode2.Anchor = AnchorStyles.Left
        optStartMode2.AutoSize = True
        optStartMode2.Location = New Point(3, 185)
        optStartMode2.Name = "optStartMode2"
        optStartMode2.Size = New Size(136, 20)
        optStartMode2.TabIndex = 6
        optStartMode2.TabStop = True
        optStartMode2.Text = "Ask For Start Value"
        optStartMode2.UseVisualStyleBackColor = True
        ' 
        ' optStartMode1
        ' 
        optStartMode1.Anchor = AnchorStyles.Left
        optStartMode1.AutoSize = True
        optStartMode1.Location = New Point(3, 159)
        optStartMode1.Name = "optStartMode1"
        optStartMode1.Size = New Size(96, 20)
        optStartMode1.TabIndex = 5
        optStartMode1.TabStop = True
        optStartMode1.Text = "Start At One"
        optStartMode1.UseVisualStyleBackColor = True
        ' 
        ' chkUseHighlighted
        ' 
        chkUseHighlighted.Anchor = AnchorStyles.Left
        chkUseHighlighted.AutoSize = True
        chkUseHighlighted.Location = New Point(3, 81)
        chkUseHighlighted.Name = "chkUseHighlighted"
        chkUseHighlighted.Size = New Size(156, 20)
        chkUseHighlighted.TabIndex = 3
        chkUseHighlighted.Text = "Use Selected Filename"
        chkUseHighlighted.UseVisualStyleBackColor = True
        ' 
        ' chkCopyNotRename
        ' 
        chkCopyNotRename.Anchor = AnchorStyles.Left
        chkCopyNotRename.AutoSize = True
        chkCopyNotRename.Location = New Point(3, 55)
        chkCopyNotRename.Name = "chkCopyNotRename"
        chkCopyNotRename.Size = New Size(182, 20)
        chkCopyNotRename.TabIndex = 2
        chkCopyNotRename.Text = "Copy files, not rename files"
        chkCopyNotRename.UseVisualStyleBackColor = True
        ' 
        ' chkPadNumbers
        ' 
        chkPadNumbers.Anchor = AnchorStyles.Left
        chkPadNumbers.AutoSize = True
        chkPadNumbers.Checked = True
        chkPadNumbers.CheckState = CheckState.Checked
        chkPadNumbers.Location = New Point(3, 29)
        chkPadNumbers.Name = "chkPadNumbers"
        chkPadNumbers.Size = New Size(102, 20)
        chkPadNumbers.TabIndex = 1
        chkPadNumbers.Text = "Pad Numbers"
        chkPadNumbers.UseVisualStyleBackColor = True
        ' 
        ' chkLowercaseExtensions
        ' 
        chkLowercaseExtensions.Anchor = AnchorStyles.Left
        chkLowercaseExtensions.AutoSize = True
        chkLowercaseExtensions.Checked = True
        chkLowercaseExtensions.CheckState = CheckState.Checked
        chkLowercaseExtensions.Location = New Point(3, 3)
        chkLowercaseExtensions.Name = "chkLowercaseExtensions"
        chkLowercaseExtensions.Size = New Size(151, 20)
        chkLowercaseExtensions.TabIndex = 0
        chkLowercaseExtensions.Text = "Lowercase Extensions"
        chkLowercaseExtensions.UseVisualStyleBackColor = True
        ' 
        ' optStartMode0
        ' 
        optStartMode0.Anchor = AnchorStyles.Left
        optStartMode0.AutoSize = True
        optStartMode0.Location = New Point(3, 133)
        optStartMode0.Name = "optStartMode0"
        optStartMode0.Size = New Size(99, 20)
        optStartMode0.TabIndex = 4
        optStartMode0.TabStop = True
        optStartMode0.Text = "Start At Zero"
        optStartMode0.UseVisualStyleBackColor = True
        ' 
        ' tblButtons
        ' 
        tblButtons.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        tblButtons.ColumnCount = 3
        tblButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333321F))
        tblButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333321F))
        tblButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.3333321F))
        tblButtons.Controls.Add(btnReset, 0, 0)
        tblButtons.Controls.Add(btnClose, 2, 0)
        tblButtons.Controls.Add(btnSave, 1, 0)
        tblButtons.Location = New Point(12, 314)
        tblButtons.Name = "tblButtons"
        tblButtons.RowCount = 1
        tblButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tblButtons.Size = New Size(333, 45)
        tblButtons.TabIndex = 112
        ' 
        ' btnReset
        ' 
        btnReset.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnReset.Image = My.Resources.Resources.sml_Reset
        btnReset.ImageAlign = ContentAlignment.MiddleRight
        btnReset.Location = New Point(11, 8)
        btnReset.Name = "btnReset"
        btnReset.Size = New Size(97, 34)
        btnReset.TabIndex = 112
        btnReset.Text = "Reset"
        btnReset.TextAlign = ContentAlignment.MiddleLeft
        btnReset.TextImageRelation = TextImageRelation.ImageBeforeText
        btnReset.UseVisualStyleBackColor = True
        ' 
        ' chkOpenTargetFolder
        ' 
        chkOpenTargetFolder.Anchor = AnchorStyles.Left
        chkOpenTargetFolder.AutoSize = True
        chkOpenTargetFolder.Location = New Point(3, 107)
        chkOpenTargetFolder.Name = "chkOpenTargetFolder"
        chkOpenTargetFolder.Size = New Size(232, 20)
        chkOpenTargetFolder.TabIndex = 7
        chkOpenTargetFolder.Text = "Open the target folder after rename"
        chkOpenTargetFolder.UseVisualStyleBackColor = True
        ' 
        ' frmSettings
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(357, 371)
        Controls.Add(tblButtons)
        Controls.Add(tblAlignment)
        Controls.Add(pnlTop)
        Font = New Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "frmSettings"
        SizeGripStyle = SizeGripStyle.Show
        StartPosition = FormStartPosition.CenterScreen
        Text = "Settings"
        pnlTop.ResumeLayout(False)
        pnlTop.PerformLayout()
        CType(picLogo, ComponentModel.ISupportInitialize).EndInit()
        tblAlignment.ResumeLayout(False)
        tblAlignment.PerformLayout()
        tblButtons.ResumeLayout(False)
        ResumeLayout(False)
    End Sub
    Friend WithEvents pnlTop As Panel
    Friend WithEvents lblSubTitle As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents tblAlignment As TableLayoutPanel
    Friend WithEvents optStartMode2 As RadioButton
    Friend WithEvents optStartMode1 As RadioButton
    Friend WithEvents chkUseHighlighted As CheckBox
    Friend WithEvents chkCopyNotRename As CheckBox
    Friend WithEvents chkPadNumbers As CheckBox
    Friend WithEvents chkLowercaseExtensions As CheckBox
    Friend WithEvents optStartMode0 As RadioButton
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnReset As Button
    Friend WithEvents chkOpenTargetFolder As CheckBox
End Class
