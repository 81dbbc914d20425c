''' <summary>
''' Checks how settings load and what the window shows first. The Harness constructor has already
''' loaded settings from an empty temporary folder. A test therefore either reads those first-run
''' defaults or writes its own JSON and reloads it. The written JSON nests the general settings
''' under Section1 and then General.
''' </summary>
Public Class StartTests
	Inherits Harness

	<Fact>
	Public Sub FirstRunLoadsDefaults()
		Assert.Equal("Sample-", AppSettings.General.NewFilename)
		Assert.Equal(NumberingStartMethod.StartAtOne, AppSettings.General.NumberingMethod)
		Assert.True(AppSettings.General.PadNumbers)
		Assert.True(AppSettings.General.LowerCaseExtension)
		Assert.False(AppSettings.General.CopyNotRename)
	End Sub

	<Fact>
	Public Sub BlankNameAndMissingFolderFallBack()
		' A blank name falls back to "Sample-", and a folder that does not exist falls back to the
		' drive root C:\.
		File.WriteAllText(Path.Combine(Root, FILE_JSON), "{""Section1"":{""General"":{""NewFilename"":""  "",""PreviousFileDirectory"":""/no/such/folder""}}}")
		Dim general = Saved()
		Assert.Equal("Sample-", general.NewFilename)
		Assert.Equal("C:\", general.PreviousFileDirectory)
	End Sub

	<Fact>
	Public Sub StartListsTheRememberedFolder()
		Dim sFolder = Folder("pics", "b.jpg", "a.jpg")
		File.WriteAllText(Path.Combine(Root, FILE_JSON), "{""Section1"":{""General"":{""PreviousFileDirectory"":""" & sFolder & """}}}")
		' The settings are reloaded before Start so that frmMain sees the written folder.
		LoadSettings()
		Dim frm = Start()
		Assert.Equal({"a.jpg", "b.jpg"}, frm.lstSelectedPath.Items.Cast(Of String).OrderBy(Function(s) s))
		Assert.Equal("File Count: 2", frm.lblFileCount.Text)
	End Sub

	<Fact>
	Public Sub SavedSettingsComeBack()
		AppSettings.General.NewFilename = "Trip-"
		AppSettings.General.NumberingMethod = NumberingStartMethod.AskForStartValue
		Assert.True(SaveJsonSettings().Success)
		' Clearing AppSettings makes Saved rebuild it from the file alone.
		AppSettings = Nothing
		Assert.Equal("Trip-", Saved().NewFilename)
		Assert.Equal(NumberingStartMethod.AskForStartValue, AppSettings.General.NumberingMethod)
	End Sub

	<Fact>
	Public Sub AboutShowsNameAndVersion()
		Dim frm = Start()
		Dim shown As String = Nothing
		Click(frm.btnAbout, Sub(f)
								Dim about = DirectCast(f, frmAbout)
								shown = about.lblTitle.Text & " " & about.lblVersion.Text
								Press(f, "Close")
							End Sub)
		Assert.Equal("PhastPhileRename Version 1.0", shown)
	End Sub
End Class
