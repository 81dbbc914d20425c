<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartValue
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    If Disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(Disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer
  Public ToolTip1 As System.Windows.Forms.ToolTip
  Public WithEvents Label1 As System.Windows.Forms.Label
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Label1 = New System.Windows.Forms.Label()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.btnOkay = New System.Windows.Forms.Button()
    Me.txtHiddenFocus = New System.Windows.Forms.TextBox()
    Me.tblAlignment = New System.Windows.Forms.TableLayoutPanel()
    Me.nudStartValue = New System.Windows.Forms.NumericUpDown()
    Me.tblAlignment.SuspendLayout()
    CType(Me.nudStartValue, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.tblAlignment.SetColumnSpan(Me.Label1, 2)
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(4, 12)
    Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(135, 19)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Enter a starting value:"
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.Image = My.Resources.Resources.sml_Cancel
    Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCancel.Location = New System.Drawing.Point(4, 51)
    Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(110, 34)
    Me.btnCancel.TabIndex = 4
    Me.btnCancel.Text = "Cancel"
    Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnOkay
    '
    Me.btnOkay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOkay.Image = My.Resources.Resources.sml_Save
    Me.btnOkay.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnOkay.Location = New System.Drawing.Point(154, 51)
    Me.btnOkay.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
    Me.btnOkay.Name = "btnOkay"
    Me.btnOkay.Size = New System.Drawing.Size(110, 34)
    Me.btnOkay.TabIndex = 5
    Me.btnOkay.Text = "Okay"
    Me.btnOkay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnOkay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnOkay.UseVisualStyleBackColor = True
    '
    'txtHiddenFocus
    '
    Me.txtHiddenFocus.AcceptsReturn = True
    Me.txtHiddenFocus.Anchor = System.Windows.Forms.AnchorStyles.Bottom
    Me.txtHiddenFocus.BackColor = System.Drawing.SystemColors.Window
    Me.txtHiddenFocus.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtHiddenFocus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtHiddenFocus.ForeColor = System.Drawing.SystemColors.WindowText
    Me.txtHiddenFocus.Location = New System.Drawing.Point(82, 150)
    Me.txtHiddenFocus.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
    Me.txtHiddenFocus.MaxLength = 0
    Me.txtHiddenFocus.Name = "txtHiddenFocus"
    Me.txtHiddenFocus.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.txtHiddenFocus.Size = New System.Drawing.Size(94, 20)
    Me.txtHiddenFocus.TabIndex = 6
    Me.txtHiddenFocus.Text = "txtHiddenFocus"
    '
    'tblAlignment
    '
    Me.tblAlignment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.tblAlignment.ColumnCount = 3
    Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tblAlignment.Controls.Add(Me.btnCancel, 0, 1)
    Me.tblAlignment.Controls.Add(Me.Label1, 0, 0)
    Me.tblAlignment.Controls.Add(Me.nudStartValue, 2, 0)
    Me.tblAlignment.Controls.Add(Me.btnOkay, 2, 1)
    Me.tblAlignment.Location = New System.Drawing.Point(12, 12)
    Me.tblAlignment.Name = "tblAlignment"
    Me.tblAlignment.RowCount = 2
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.tblAlignment.Size = New System.Drawing.Size(268, 88)
    Me.tblAlignment.TabIndex = 7
    '
    'nudStartValue
    '
    Me.nudStartValue.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.nudStartValue.Location = New System.Drawing.Point(153, 10)
    Me.nudStartValue.Maximum = New Decimal(New Integer() {9990, 0, 0, 0})
    Me.nudStartValue.Name = "nudStartValue"
    Me.nudStartValue.Size = New System.Drawing.Size(55, 23)
    Me.nudStartValue.TabIndex = 8
    Me.nudStartValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'frmStartValue
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(292, 112)
    Me.ControlBox = False
    Me.Controls.Add(Me.tblAlignment)
    Me.Controls.Add(Me.txtHiddenFocus)
    Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.KeyPreview = True
    Me.Location = New System.Drawing.Point(3, 22)
    Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmStartValue"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Starting Value"
    Me.tblAlignment.ResumeLayout(False)
    CType(Me.nudStartValue, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnCancel As Button
  Friend WithEvents btnOkay As Button
  Public WithEvents txtHiddenFocus As TextBox
  Friend WithEvents tblAlignment As TableLayoutPanel
  Friend WithEvents nudStartValue As NumericUpDown
End Class
