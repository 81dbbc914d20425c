<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
    Me.tblAlignment = New System.Windows.Forms.TableLayoutPanel()
    Me.lstSelectedPath = New System.Windows.Forms.ListBox()
    Me.btnSelectFolder = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtNewFilename = New System.Windows.Forms.TextBox()
    Me.btnRename = New System.Windows.Forms.Button()
    Me.btnUndo = New System.Windows.Forms.Button()
    Me.lblFileCount = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.txtCopyTo = New System.Windows.Forms.TextBox()
    Me.lblStatus = New System.Windows.Forms.Label()
    Me.prgStatus = New System.Windows.Forms.ProgressBar()
    Me.btnCopyTo = New System.Windows.Forms.Button()
    Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
    Me.btnClose = New System.Windows.Forms.Button()
    Me.btnSettings = New System.Windows.Forms.Button()
    Me.btnReset = New System.Windows.Forms.Button()
    Me.btnAbout = New System.Windows.Forms.Button()
    Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.lstBefore = New System.Windows.Forms.ListBox()
    Me.lstAfter = New System.Windows.Forms.ListBox()
    Me.tblAlignment.SuspendLayout()
    Me.tblButtons.SuspendLayout()
    Me.SuspendLayout()
    '
    'tblAlignment
    '
    Me.tblAlignment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tblAlignment.ColumnCount = 2
    Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tblAlignment.Controls.Add(Me.lstSelectedPath, 0, 0)
    Me.tblAlignment.Controls.Add(Me.btnSelectFolder, 1, 0)
    Me.tblAlignment.Controls.Add(Me.Label1, 1, 1)
    Me.tblAlignment.Controls.Add(Me.txtNewFilename, 1, 2)
    Me.tblAlignment.Controls.Add(Me.btnRename, 1, 3)
    Me.tblAlignment.Controls.Add(Me.btnUndo, 1, 4)
    Me.tblAlignment.Controls.Add(Me.lblFileCount, 0, 5)
    Me.tblAlignment.Controls.Add(Me.Label2, 0, 6)
    Me.tblAlignment.Controls.Add(Me.txtCopyTo, 0, 7)
    Me.tblAlignment.Controls.Add(Me.lblStatus, 0, 9)
    Me.tblAlignment.Controls.Add(Me.prgStatus, 0, 10)
    Me.tblAlignment.Controls.Add(Me.btnCopyTo, 1, 6)
    Me.tblAlignment.Location = New System.Drawing.Point(12, 12)
    Me.tblAlignment.Name = "tblAlignment"
    Me.tblAlignment.RowCount = 11
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tblAlignment.Size = New System.Drawing.Size(589, 452)
    Me.tblAlignment.TabIndex = 0
    '
    'lstSelectedPath
    '
    Me.lstSelectedPath.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lstSelectedPath.FormattingEnabled = True
    Me.lstSelectedPath.Location = New System.Drawing.Point(3, 3)
    Me.lstSelectedPath.Name = "lstSelectedPath"
    Me.tblAlignment.SetRowSpan(Me.lstSelectedPath, 5)
    Me.lstSelectedPath.Size = New System.Drawing.Size(457, 308)
    Me.lstSelectedPath.TabIndex = 0
    '
    'btnSelectFolder
    '
    Me.btnSelectFolder.Image = My.Resources.Resources.sml_OpenFolder
    Me.btnSelectFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSelectFolder.Location = New System.Drawing.Point(466, 3)
    Me.btnSelectFolder.Name = "btnSelectFolder"
    Me.btnSelectFolder.Size = New System.Drawing.Size(120, 34)
    Me.btnSelectFolder.TabIndex = 1
    Me.btnSelectFolder.Text = "Select Folder"
    Me.btnSelectFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSelectFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnSelectFolder.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(466, 50)
    Me.Label1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(93, 16)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "New Filename:"
    '
    'txtNewFilename
    '
    Me.txtNewFilename.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNewFilename.Location = New System.Drawing.Point(466, 69)
    Me.txtNewFilename.Name = "txtNewFilename"
    Me.txtNewFilename.Size = New System.Drawing.Size(120, 23)
    Me.txtNewFilename.TabIndex = 3
    '
    'btnRename
    '
    Me.btnRename.Image = My.Resources.Resources.sml_Rename
    Me.btnRename.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnRename.Location = New System.Drawing.Point(466, 105)
    Me.btnRename.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
    Me.btnRename.Name = "btnRename"
    Me.btnRename.Size = New System.Drawing.Size(120, 34)
    Me.btnRename.TabIndex = 4
    Me.btnRename.Text = "Rename"
    Me.btnRename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnRename.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnRename.UseVisualStyleBackColor = True
    '
    'btnUndo
    '
    Me.btnUndo.Image = My.Resources.Resources.sml_Undo
    Me.btnUndo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnUndo.Location = New System.Drawing.Point(466, 145)
    Me.btnUndo.Name = "btnUndo"
    Me.btnUndo.Size = New System.Drawing.Size(120, 34)
    Me.btnUndo.TabIndex = 5
    Me.btnUndo.Text = "Undo"
    Me.btnUndo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnUndo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnUndo.UseVisualStyleBackColor = True
    '
    'lblFileCount
    '
    Me.lblFileCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblFileCount.AutoSize = True
    Me.lblFileCount.Location = New System.Drawing.Point(380, 322)
    Me.lblFileCount.Name = "lblFileCount"
    Me.lblFileCount.Size = New System.Drawing.Size(80, 16)
    Me.lblFileCount.TabIndex = 6
    Me.lblFileCount.Text = "File Count: 0"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(3, 338)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(59, 16)
    Me.Label2.TabIndex = 7
    Me.Label2.Text = "Copy To:"
    '
    'txtCopyTo
    '
    Me.txtCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtCopyTo.Location = New System.Drawing.Point(3, 357)
    Me.txtCopyTo.Name = "txtCopyTo"
    Me.txtCopyTo.ReadOnly = True
    Me.txtCopyTo.Size = New System.Drawing.Size(457, 23)
    Me.txtCopyTo.TabIndex = 8
    '
    'lblStatus
    '
    Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tblAlignment.SetColumnSpan(Me.lblStatus, 2)
    Me.lblStatus.Location = New System.Drawing.Point(3, 403)
    Me.lblStatus.Name = "lblStatus"
    Me.lblStatus.Size = New System.Drawing.Size(583, 20)
    Me.lblStatus.TabIndex = 10
    Me.lblStatus.Text = "Current Status: Idle"
    Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'prgStatus
    '
    Me.prgStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tblAlignment.SetColumnSpan(Me.prgStatus, 2)
    Me.prgStatus.Location = New System.Drawing.Point(3, 426)
    Me.prgStatus.Name = "prgStatus"
    Me.prgStatus.Size = New System.Drawing.Size(583, 23)
    Me.prgStatus.Style = System.Windows.Forms.ProgressBarStyle.Continuous
    Me.prgStatus.TabIndex = 11
    '
    'btnCopyTo
    '
    Me.btnCopyTo.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.btnCopyTo.Image = My.Resources.Resources.sml_OpenFolder
    Me.btnCopyTo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCopyTo.Location = New System.Drawing.Point(466, 353)
    Me.btnCopyTo.Name = "btnCopyTo"
    Me.tblAlignment.SetRowSpan(Me.btnCopyTo, 3)
    Me.btnCopyTo.Size = New System.Drawing.Size(120, 34)
    Me.btnCopyTo.TabIndex = 9
    Me.btnCopyTo.Text = "Select Folder"
    Me.btnCopyTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCopyTo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnCopyTo.UseVisualStyleBackColor = True
    '
    'tblButtons
    '
    Me.tblButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tblButtons.ColumnCount = 4
    Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    Me.tblButtons.Controls.Add(Me.btnClose, 3, 0)
    Me.tblButtons.Controls.Add(Me.btnSettings, 2, 0)
    Me.tblButtons.Controls.Add(Me.btnReset, 1, 0)
    Me.tblButtons.Controls.Add(Me.btnAbout, 0, 0)
    Me.tblButtons.Location = New System.Drawing.Point(12, 470)
    Me.tblButtons.Name = "tblButtons"
    Me.tblButtons.RowCount = 1
    Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblButtons.Size = New System.Drawing.Size(589, 42)
    Me.tblButtons.TabIndex = 2
    '
    'btnClose
    '
    Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClose.Image = My.Resources.Resources.sml_Close
    Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnClose.Location = New System.Drawing.Point(486, 5)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(100, 34)
    Me.btnClose.TabIndex = 14
    Me.btnClose.Text = "Close"
    Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnClose.UseVisualStyleBackColor = True
    '
    'btnSettings
    '
    Me.btnSettings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.btnSettings.Image = My.Resources.Resources.sml_Settings
    Me.btnSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSettings.Location = New System.Drawing.Point(317, 5)
    Me.btnSettings.Name = "btnSettings"
    Me.btnSettings.Size = New System.Drawing.Size(100, 34)
    Me.btnSettings.TabIndex = 13
    Me.btnSettings.Text = "Settings"
    Me.btnSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnSettings.UseVisualStyleBackColor = True
    '
    'btnReset
    '
    Me.btnReset.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.btnReset.Image = My.Resources.Resources.sml_Reset
    Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnReset.Location = New System.Drawing.Point(170, 5)
    Me.btnReset.Name = "btnReset"
    Me.btnReset.Size = New System.Drawing.Size(100, 34)
    Me.btnReset.TabIndex = 12
    Me.btnReset.Text = "Reset"
    Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnReset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnReset.UseVisualStyleBackColor = True
    '
    'btnAbout
    '
    Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnAbout.Image = My.Resources.Resources.sml_About
    Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAbout.Location = New System.Drawing.Point(3, 5)
    Me.btnAbout.Name = "btnAbout"
    Me.btnAbout.Size = New System.Drawing.Size(100, 34)
    Me.btnAbout.TabIndex = 11
    Me.btnAbout.Text = "About"
    Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAbout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnAbout.UseVisualStyleBackColor = True
    '
    'ToolTip1
    '
    '
    'lstBefore
    '
    Me.lstBefore.FormattingEnabled = True
    Me.lstBefore.Location = New System.Drawing.Point(-2, 35)
    Me.lstBefore.Name = "lstBefore"
    Me.lstBefore.Size = New System.Drawing.Size(120, 84)
    Me.lstBefore.TabIndex = 3
    Me.lstBefore.Visible = False
    '
    'lstAfter
    '
    Me.lstAfter.FormattingEnabled = True
    Me.lstAfter.Location = New System.Drawing.Point(-5, 159)
    Me.lstAfter.Name = "lstAfter"
    Me.lstAfter.Size = New System.Drawing.Size(120, 84)
    Me.lstAfter.TabIndex = 4
    Me.lstAfter.Visible = False
    '
    'frmMain
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(613, 524)
    Me.Controls.Add(Me.lstAfter)
    Me.Controls.Add(Me.lstBefore)
    Me.Controls.Add(Me.tblButtons)
    Me.Controls.Add(Me.tblAlignment)
    Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmMain"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Form1"
    Me.tblAlignment.ResumeLayout(False)
    Me.tblAlignment.PerformLayout()
    Me.tblButtons.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents tblAlignment As TableLayoutPanel
  Friend WithEvents tblButtons As TableLayoutPanel
  Friend WithEvents btnClose As Button
  Friend WithEvents btnSettings As Button
  Friend WithEvents btnReset As Button
  Friend WithEvents btnAbout As Button
  Friend WithEvents lstSelectedPath As ListBox
  Friend WithEvents btnSelectFolder As Button
  Friend WithEvents Label1 As Label
  Friend WithEvents txtNewFilename As TextBox
  Friend WithEvents btnRename As Button
  Friend WithEvents btnUndo As Button
  Friend WithEvents lblFileCount As Label
  Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
  Friend WithEvents ToolTip1 As ToolTip
  Friend WithEvents Label2 As Label
  Friend WithEvents txtCopyTo As TextBox
  Friend WithEvents btnCopyTo As Button
  Friend WithEvents lstBefore As ListBox
  Friend WithEvents lstAfter As ListBox
  Friend WithEvents lblStatus As Label
  Friend WithEvents prgStatus As ProgressBar
End Class
