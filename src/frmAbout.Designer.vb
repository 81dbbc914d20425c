<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAbout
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
        pnlTop = New Panel()
        lblSubTitle = New Label()
        lblTitle = New Label()
        picLogo = New PictureBox()
        tblAlignment = New TableLayoutPanel()
        lblVersion = New Label()
        lblCopyright = New Label()
        lblCompany = New Label()
        lnkWebsite = New LinkLabel()
        lnkEmail = New LinkLabel()
        btnClose = New Button()
        pnlTop.SuspendLayout()
        CType(picLogo, ComponentModel.ISupportInitialize).BeginInit()
        tblAlignment.SuspendLayout()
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
        lblSubTitle.Size = New Size(0, 16)
        lblSubTitle.TabIndex = 109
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
        ' 
        ' picLogo
        ' 
        picLogo.Image = My.Resources.Resources.sml_About
        picLogo.Location = New Point(12, 12)
        picLogo.Name = "picLogo"
        picLogo.Size = New Size(48, 48)
        picLogo.SizeMode = PictureBoxSizeMode.CenterImage
        picLogo.TabIndex = 108
        picLogo.TabStop = False
        ' 
        ' tblAlignment
        ' 
        tblAlignment.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        tblAlignment.ColumnCount = 1
        tblAlignment.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tblAlignment.Controls.Add(lblVersion, 0, 0)
        tblAlignment.Controls.Add(lblCopyright, 0, 1)
        tblAlignment.Controls.Add(lblCompany, 0, 2)
        tblAlignment.Controls.Add(lnkWebsite, 0, 3)
        tblAlignment.Controls.Add(lnkEmail, 0, 4)
        tblAlignment.Location = New Point(12, 87)
        tblAlignment.Name = "tblAlignment"
        tblAlignment.RowCount = 6
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle())
        tblAlignment.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        tblAlignment.Size = New Size(333, 150)
        tblAlignment.TabIndex = 0
        ' 
        ' lblVersion
        ' 
        lblVersion.AutoSize = True
        lblVersion.Margin = New Padding(3, 3, 3, 6)
        lblVersion.Name = "lblVersion"
        lblVersion.TabIndex = 1
        ' 
        ' lblCopyright
        ' 
        lblCopyright.AutoSize = True
        lblCopyright.Margin = New Padding(3, 3, 3, 6)
        lblCopyright.Name = "lblCopyright"
        lblCopyright.TabIndex = 2
        ' 
        ' lblCompany
        ' 
        lblCompany.AutoSize = True
        lblCompany.Margin = New Padding(3, 3, 3, 6)
        lblCompany.Name = "lblCompany"
        lblCompany.TabIndex = 3
        ' 
        ' lnkWebsite
        ' 
        lnkWebsite.AutoSize = True
        lnkWebsite.Margin = New Padding(3, 3, 3, 6)
        lnkWebsite.Name = "lnkWebsite"
        lnkWebsite.TabIndex = 4
        lnkWebsite.TabStop = True
        ' 
        ' lnkEmail
        ' 
        lnkEmail.AutoSize = True
        lnkEmail.Margin = New Padding(3, 3, 3, 6)
        lnkEmail.Name = "lnkEmail"
        lnkEmail.TabIndex = 5
        lnkEmail.TabStop = True
        ' 
        ' btnClose
        ' 
        btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnClose.Image = My.Resources.Resources.sml_Close
        btnClose.ImageAlign = ContentAlignment.MiddleRight
        btnClose.Location = New Point(240, 251)
        btnClose.Name = "btnClose"
        btnClose.Size = New Size(105, 34)
        btnClose.TabIndex = 6
        btnClose.Text = "Close"
        btnClose.TextAlign = ContentAlignment.MiddleLeft
        btnClose.TextImageRelation = TextImageRelation.ImageBeforeText
        btnClose.UseVisualStyleBackColor = True
        ' 
        ' frmAbout
        ' 
        AutoScaleDimensions = New SizeF(7F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(357, 297)
        Controls.Add(btnClose)
        Controls.Add(tblAlignment)
        Controls.Add(pnlTop)
        Font = New Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmAbout"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "About"
        pnlTop.ResumeLayout(False)
        pnlTop.PerformLayout()
        CType(picLogo, ComponentModel.ISupportInitialize).EndInit()
        tblAlignment.ResumeLayout(False)
        tblAlignment.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents pnlTop As Panel
    Friend WithEvents lblSubTitle As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents tblAlignment As TableLayoutPanel
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblCopyright As Label
    Friend WithEvents lblCompany As Label
    Friend WithEvents lnkWebsite As LinkLabel
    Friend WithEvents lnkEmail As LinkLabel
    Friend WithEvents btnClose As Button
End Class
