''' <summary>
''' Renames, copies and undoes on real temporary folders through the buttons, then checks the
''' resulting names, file contents and message boxes. Each file starts out holding its own name, so
''' reading the contents back shows which original ended up under which new name. A completed rename
''' or undo is answered as one "Done" box. A refusal shows a single error box and leaves the folder
''' unchanged. The start-value tests answer the Starting Value dialog before any message box.
''' </summary>
Public Class RenameTests
	Inherits Harness

	''' <summary>
	''' Ten files make the last number two digits wide, so the padding shows.
	''' </summary>
	Private ReadOnly Ten As String() = Enumerable.Range(0, 10).Select(Function(i) "IMG_" & i & ".txt").ToArray()

	<Theory>
	<InlineData(NumberingStartMethod.StartAtOne, True, 1, "00")>
	<InlineData(NumberingStartMethod.StartAtZero, False, 0, "0")>
	Public Sub RenameNumbersEveryFile(method As NumberingStartMethod, bPad As Boolean, iFirst As Integer, sFormat As String)
		AppSettings.General.NumberingMethod = method
		AppSettings.General.PadNumbers = bPad
		AppSettings.General.NewFilename = "Trip-"
		Dim sFolder = Folder("pics", Ten)
		Dim frm = Start(sFolder)
		Click(frm.btnRename, Reply("OK"))
		Assert.Equal({"Done"}, Messages)
		' Padded from one gives Trip-01 to Trip-10, and unpadded from zero gives Trip-0 to Trip-9.
		Assert.Equal(Numbered("Trip-", iFirst, 10, sFormat, ".txt"), Names(sFolder))
		' Comparing the sorted contents proves no file was lost or doubled, though it does not
		' check which original got which number.
		Assert.Equal(Ten.OrderBy(Function(s) s, StringComparer.Ordinal), Directory.GetFiles(sFolder).Select(Function(f) File.ReadAllText(f)).OrderBy(Function(s) s, StringComparer.Ordinal))
	End Sub

	<Fact>
	Public Sub AFileGoneBeforeRenameIsSkippedAndUndoStillPairs()
		Dim sFolder = Folder("pics", "a.txt", "b.txt", "c.txt")
		Dim frm = Start(sFolder)
		Dim sGone = frm.lstSelectedPath.Items(1).ToString()
		' The middle listed file is deleted after listing, so the rename meets a missing entry and
		' its number, 2, is skipped rather than reused.
		File.Delete(Path.Combine(sFolder, sGone))
		Click(frm.btnRename, Reply("OK"))
		Assert.Equal({"Sample-1.txt", "Sample-3.txt"}, Names(sFolder))
		' Undo must map Sample-1 and Sample-3 back to their own originals despite the gap.
		Click(frm.btnUndo, Reply("OK"))
		Assert.Equal({"Done", "Done"}, Messages)
		Assert.Equal({"a.txt", "b.txt", "c.txt"}.Except({sGone}), Names(sFolder))
	End Sub

	<Fact>
	Public Sub FilesThatTurnUpMeanwhileAreNeitherOverwrittenNorLost()
		Dim sFolder = Folder("pics", "a.txt", "b.txt")
		Dim frm = Start(sFolder)
		Dim listed = frm.lstSelectedPath.Items.Cast(Of String).ToArray()
		' A file named like the second planned target appears after listing. It must not be
		' overwritten, so the second original keeps its old name, and lstAfter shows that name.
		File.WriteAllText(Path.Combine(sFolder, "Sample-2.txt"), "new")
		Click(frm.btnRename, Reply("OK"))
		Assert.Equal({"Sample-1.txt", "Sample-2.txt", listed(1)}, Names(sFolder))
		Assert.Equal(listed(1), frm.lstAfter.Items(1))
		' The first original's name is taken again before undo, so undo must leave Sample-1 in
		' place rather than overwrite the new file.
		File.WriteAllText(Path.Combine(sFolder, listed(0)), "new")
		Click(frm.btnUndo, Reply("OK"))
		Assert.Equal({"Done", "Done"}, Messages)
		Dim kept = {"Sample-1.txt", "Sample-2.txt", listed(0), listed(1)}
		Assert.Equal(kept.OrderBy(Function(f) f, StringComparer.Ordinal), Names(sFolder))
		' Sample-1 still holds the first original's text, Sample-2 and the retaken name hold
		' "new", and the second original never moved.
		Assert.Equal({listed(0), "new", "new", listed(1)}, kept.Select(Function(f) File.ReadAllText(Path.Combine(sFolder, f))))
	End Sub

	<Fact>
	Public Sub RenameTakesAFolderOfOneFile()
		Dim sFolder = Folder("pics", "a.txt")
		' With padding on by default, a single file still gets no leading zero: Sample-1.txt.
		Click(Start(sFolder).btnRename, Reply("OK"))
		Assert.Equal({"Sample-1.txt"}, Names(sFolder))
	End Sub

	<Theory>
	<InlineData(False, ".JPG")>
	<InlineData(True, ".jpg")>
	Public Sub LowercaseExtensionsDecidesTheCase(bLower As Boolean, sExtension As String)
		AppSettings.General.LowerCaseExtension = bLower
		Dim sFolder = Folder("pics", "a.JPG", "b.JPG")
		Click(Start(sFolder).btnRename, Reply("OK"))
		' Only the extension's case differs between the two cases: .JPG is kept or lowered to
		' .jpg.
		Assert.Equal(Numbered("Sample-", 1, 2, "0", sExtension), Names(sFolder))
	End Sub

	<Fact>
	Public Sub RenameRefusesAnEmptyFolder()
		Click(Start(Folder("empty")).btnRename, Reply("OK"))
		Assert.Equal({Msg.Error.NoRecordsInDirectory}, Messages)
	End Sub

	<Theory>
	<InlineData(5, NumberingStartMethod.AskForStartValue)>
	<InlineData(0, NumberingStartMethod.StartAtZero)>
	Public Sub AskedStartValueIsUsedAndRemembered(iStart As Integer, expected As NumberingStartMethod)
		' The dialog comes before the Done box, and the form must be enabled again afterwards.
		AppSettings.General.NumberingMethod = NumberingStartMethod.AskForStartValue
		Dim sFolder = Folder("pics", "a.txt", "b.txt", "c.txt")
		Click(Start(sFolder).btnRename, StartAt(iStart), Reply("OK"))
		Assert.True(Main.Enabled)
		Assert.Equal(Numbered("Sample-", iStart, 3, "0", ".txt"), Names(sFolder))
		Assert.Equal(iStart, Saved().StartingNumber)
		' Entering 0 switches the stored mode to StartAtZero, while 5 keeps AskForStartValue. The
		' value itself is saved in both cases.
		Assert.Equal(expected, AppSettings.General.NumberingMethod)
	End Sub

	<Fact>
	Public Sub StartValueLeavingTooFewNumbersIsRefused()
		AppSettings.General.NumberingMethod = NumberingStartMethod.AskForStartValue
		Dim files = Enumerable.Range(0, 12).Select(Function(i) i & ".txt").ToArray()
		Dim sFolder = Folder("pics", files)
		' Starting at 9990 with twelve files is refused. The single error names MAX_FILE_COUNT,
		' and no file is renamed.
		Click(Start(sFolder).btnRename, StartAt(9990), Reply("OK"))
		Assert.StartsWith(Msg.Error.TooManyRecordsToProcess & MAX_FILE_COUNT, Messages.Single())
		Assert.Equal(files.OrderBy(Function(s) s, StringComparer.Ordinal), Names(sFolder))
	End Sub

	<Fact>
	Public Sub CancelledStartValueTouchesNothing()
		AppSettings.General.NumberingMethod = NumberingStartMethod.AskForStartValue
		Dim sFolder = Folder("pics", "a.txt")
		' Cancel in the dialog leads to one notice, and nothing is renamed.
		Click(Start(sFolder).btnRename, Sub(f) Press(f, "Cancel"), Reply("OK"))
		Assert.Equal({Msg.PressedCancelMustEnterStartValue}, Messages)
		Assert.True(Main.Enabled)
		Assert.Equal({"a.txt"}, Names(sFolder))
	End Sub

	<Fact>
	Public Sub CopyFillsTheChosenFolderAndKeepsTheOriginals()
		AppSettings.General.CopyNotRename = True
		' The target already holds Sample-1.txt with its own text. Afterwards the target has only
		' Sample-1 and Sample-2, and Sample-1 keeps that text.
		Dim sTarget = Folder("target", "Sample-1.txt")
		Dim sFolder = Folder("pics", "a.txt", "b.txt")
		Dim frm = Start(sFolder)
		Click(frm.btnCopyTo, Choose(sTarget))
		Assert.Equal(sTarget, frm.txtCopyTo.Text)
		Assert.Equal(sTarget, Saved().CopyToDirectory)
		Click(frm.btnRename, Reply("OK"))
		Assert.Equal({"a.txt", "b.txt"}, Names(sFolder))
		Assert.Equal({"Sample-1.txt", "Sample-2.txt"}, Names(sTarget))
		Assert.Equal("Sample-1.txt", File.ReadAllText(Path.Combine(sTarget, "Sample-1.txt")))
	End Sub

	<Theory>
	<InlineData(False)>
	<InlineData(True)>
	Public Sub CopyRefusesAMissingTargetOrTheSourceItself(bSource As Boolean)
		AppSettings.General.CopyNotRename = True
		Dim sFolder = Folder("pics", "a.txt")
		' True makes the target the source folder itself, while False leaves no target chosen.
		' Both give the same error and change nothing.
		If bSource Then AppSettings.General.CopyToDirectory = sFolder
		Click(Start(sFolder).btnRename, Reply("OK"))
		Assert.Equal({Msg.Error.MustSelectValidFolderToCopyInto}, Messages)
		Assert.Equal({"a.txt"}, Names(sFolder))
	End Sub

	<Fact>
	Public Sub UndoPutsBackTheOldNames()
		' Sample-3.txt already has a name in the new sequence. Rename and undo must get past that
		' clash and still restore all three names and contents.
		Dim files = {"Sample-3.txt", "x.txt", "y.txt"}
		Dim sFolder = Folder("pics", files)
		Dim frm = Start(sFolder)
		Click(frm.btnRename, Reply("OK"))
		Assert.Equal(Numbered("Sample-", 1, 3, "0", ".txt"), Names(sFolder))
		Assert.True(frm.btnUndo.Enabled)
		Click(frm.btnUndo, Reply("OK"))
		Assert.Equal({"Done", "Done"}, Messages)
		Assert.Equal(files, Names(sFolder))
		Assert.All(files, Sub(f) Assert.Equal(f, File.ReadAllText(Path.Combine(sFolder, f))))
	End Sub
End Class
