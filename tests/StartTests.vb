Public Class StartTests
	Inherits Harness

	<Fact>
	Public Sub FirstRunLoadsDefaults()
		Dim result = LoadSettings()
		Assert.True(result.Success)
		Assert.Equal("Sample-", habitat.General.NewFilename)
		Assert.Equal(NumberingStartMethod.StartAtOne, habitat.General.NumberingMethod)
		Assert.True(habitat.General.PadNumbers)
		Assert.False(habitat.General.CopyNotRename)
	End Sub

	<Fact>
	Public Sub StartListsTheRememberedFolder()
		Dim sFolder = Folder("pics", "b.jpg", "a.jpg")
		File.WriteAllText(Path.Combine(Root, FILE_JSON), "{""Section1"":{""General"":{""PreviousFileDirectory"":""" & sFolder & """}}}")
		Dim frm = Start()
		Dim lst = DirectCast(Find(frm, "lstSelectedPath"), ListBox)
		Assert.Equal({"a.jpg", "b.jpg"}, lst.Items.Cast(Of Object).Select(Function(i) i.ToString()).OrderBy(Function(s) s))
		Assert.Equal("File Count: 2", Find(frm, "lblFileCount").Text)
	End Sub

	<Fact>
	Public Sub SavedSettingsComeBack()
		LoadSettings()
		habitat.General.NewFilename = "Trip-"
		habitat.General.NumberingMethod = NumberingStartMethod.AskForStartValue
		Assert.True(SaveJsonSettings().Success)
		habitat = Nothing
		Assert.True(LoadSettings().Success)
		Assert.Equal("Trip-", habitat.General.NewFilename)
		Assert.Equal(NumberingStartMethod.AskForStartValue, habitat.General.NumberingMethod)
	End Sub

	<Fact>
	Public Sub AboutShowsNameAndVersion()
		Start()
		Dim shown As String = Nothing
		Click("btnAbout", Sub(f)
							  shown = f.Controls.Find("lblTitle", True).Single().Text & " " & f.Controls.Find("lblVersion", True).Single().Text
							  Press(f, "Close")
						  End Sub)
		Assert.Equal("PhastPhileRename Version 1.0", shown)
	End Sub
End Class
