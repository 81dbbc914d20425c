''' <summary>
''' Drives the main window through the Harness. Each test seeds AppSettings.General, builds frmMain
''' with Start, and then sets controls or clicks buttons. Any modal boxes a click opens are answered
''' by handlers passed to Click, in the order the boxes appear. Saved reloads the JSON file, so its
''' checks prove that a value reached disk and not just memory. A box with no handler left, or a
''' handler left over, fails the test.
''' </summary>
Public Class MainWindowTests
	Inherits Harness

	<Fact>
	Public Sub SelectFolderListsCountsAndRemembers()
		Dim sOther = Folder("other", "x.txt", "y.txt", "z.txt")
		' Start opens on 'pics'. Choosing 'other' must replace that list, not add to it.
		Dim frm = Start(Folder("pics", "a.jpg"))
		Click(frm.btnSelectFolder, Choose(sOther))
		' The items are sorted first because the folder's listing order is not fixed.
		Assert.Equal({"x.txt", "y.txt", "z.txt"}, frm.lstSelectedPath.Items.Cast(Of String).OrderBy(Function(s) s))
		Assert.Equal("File Count: 3", frm.lblFileCount.Text)
		Assert.Equal(sOther, Saved().PreviousFileDirectory)
	End Sub

	<Fact>
	Public Sub NewFilenameIsStrippedRememberedAndSampled()
		Dim frm = Start(Folder("pics", "a.jpg"))
		frm.txtNewFilename.Select()
		frm.txtNewFilename.Text = " Trip:<2>?* "
		' Focus enters the box and then moves to the list, so the checks below run after the box
		' has been left.
		frm.lstSelectedPath.Select()
		' The spaces and the characters :<>?* are dropped, so " Trip:<2>?* " becomes "Trip2".
		Assert.Equal("Trip2", frm.txtNewFilename.Text)
		' The sample joins the name, a padded first number and the listed file's extension: Trip2
		' + 001 + .jpg.
		Assert.Equal(" New filename example: Trip2001.jpg", frm.ToolTip1.GetToolTip(frm.txtNewFilename))
		Assert.Equal("Trip2", Saved().NewFilename)
	End Sub

	<Fact>
	Public Sub UseSelectedFilenameTakesTheNameWithoutExtension()
		AppSettings.General.UseHighlightedFile = True
		Dim frm = Start(Folder("pics", "Photo.JPG"))
		' With UseHighlightedFile on, selecting Photo.JPG puts its name without the extension,
		' "Photo", in the box.
		frm.lstSelectedPath.SelectedIndex = 0
		Assert.Equal("Photo", frm.txtNewFilename.Text)
	End Sub

	<Fact>
	Public Sub ResetAsksFirst()
		AppSettings.General.CopyToDirectory = Folder("target")
		Dim frm = Start(Folder("pics", "a.jpg"))
		frm.txtNewFilename.Text = "Trip-"
		' The first Reset is declined with No, which brings a cancellation notice, and the list
		' and name stay as they were.
		Click(frm.btnReset, Reply("No"), Reply("OK"))
		Assert.Equal("Operation cancelled.", Messages.Last())
		Assert.Equal(1, frm.lstSelectedPath.Items.Count)
		Assert.Equal("Trip-", frm.txtNewFilename.Text)
		' Yes clears the list, restores "Sample-" and empties the copy-to text.
		Click(frm.btnReset, Reply("Yes"))
		Assert.Equal(0, frm.lstSelectedPath.Items.Count)
		Assert.Equal("Sample-", frm.txtNewFilename.Text)
		Assert.Equal("", frm.txtCopyTo.Text)
	End Sub

	<Fact>
	Public Sub SettingsSaveWritesAndCloseDiscards()
		Dim frm = Start()
		' Close discards the ticked box: the copy button stays disabled and the file still holds
		' false.
		Click(frm.btnSettings, Sub(f)
								   DirectCast(f, frmSettings).chkCopyNotRename.Checked = True
								   Press(f, "Close")
							   End Sub)
		Assert.False(frm.btnCopyTo.Enabled)
		Assert.False(Saved().CopyNotRename)
		Click(frm.btnSettings, Sub(f)
								   Dim dlg = DirectCast(f, frmSettings)
								   dlg.chkCopyNotRename.Checked = True
								   dlg.chkPadNumbers.Checked = False
								   dlg.optStartMode2.Checked = True
								   ' Save reaches both the main form and the file, and the second
								   ' start option maps to AskForStartValue.
								   Press(f, "Save")
							   End Sub)
		Assert.True(frm.btnCopyTo.Enabled)
		Dim general = Saved()
		Assert.True(general.CopyNotRename)
		Assert.False(general.PadNumbers)
		Assert.Equal(NumberingStartMethod.AskForStartValue, general.NumberingMethod)
	End Sub

	<Fact>
	Public Sub SettingsResetRestoresEveryDefault()
		AppSettings.General.LowerCaseExtension = False
		AppSettings.General.PadNumbers = False
		AppSettings.General.CopyNotRename = True
		AppSettings.General.UseHighlightedFile = True
		AppSettings.General.OpenTargetFolderAfterRename = True
		AppSettings.General.NumberingMethod = NumberingStartMethod.StartAtZero
		Dim frm = Start()
		Dim shown As Boolean() = Nothing
		Click(frm.btnSettings, Sub(f)
								   Dim dlg = DirectCast(f, frmSettings)
								   ' The boxes are read after Reset and before Close, so the check
								   ' covers what Reset displays, not what was saved.
								   Press(f, "Reset")
								   shown = {dlg.chkLowercaseExtensions.Checked, dlg.chkPadNumbers.Checked, dlg.chkCopyNotRename.Checked,
									   dlg.chkUseHighlighted.Checked, dlg.chkOpenTargetFolder.Checked, dlg.optStartMode1.Checked}
								   Press(f, "Close")
							   End Sub)
		' The sixth value expects the first numbering option to be checked after Reset.
		Dim defaults As New GeneralSettings()
		Assert.Equal({defaults.LowerCaseExtension, defaults.PadNumbers, defaults.CopyNotRename,
			defaults.UseHighlightedFile, defaults.OpenTargetFolderAfterRename, True}, shown)
	End Sub
End Class
