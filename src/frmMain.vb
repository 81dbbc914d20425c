' Renames or copies every non-system file in a chosen folder to a base name plus a running number,
' keeping each file's extension. Each run goes through a working folder under APP_PATH and
' MOVE_DIR in two passes. The first pass puts each file there under its new name, and the second
' moves it to the target folder, so a new name that matches another file's old name cannot clash
' partway through. lstSelectedPath holds the listed names and its Tag holds the folder path;
' lstBefore and lstAfter stay paired by index so Undo can reverse the last rename. Folder choices
' and the base name are written to AppSettings through SaveJsonSettings as soon as they change,
' and every failure is raised as an exception and shown in a message box.
Imports System.IO
Imports Utility.Core
Imports Utility.Extension
Imports Utility.Method

Public Class frmMain
  Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      Text = GetPackageID()

      RemoveTempDirectory()

      ' If the saved folder fails VerifyDirectory, the list, Tag and controls are left as they
      ' were.
      LoadFilesFromSelectedDirectoryIntoList(AppSettings.General.PreviousFileDirectory)

      ' Must follow the load, because loading calls UnlockFormControls(True), which enables Undo
      ' even though nothing has been renamed yet.
      AdjustFormAfterLoadingFolder()

      txtNewFilename.Text = AppSettings.General.NewFilename

      txtCopyTo.Text = AppSettings.General.CopyToDirectory

      SetCopyToStatus()

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnSelectFolder_Click(sender As Object, e As EventArgs) Handles btnSelectFolder.Click
    Try
      With FolderBrowserDialog1
        .Description = "Select Folder To Process"
        .RootFolder = Environment.SpecialFolder.MyComputer
        .SelectedPath = AppSettings.General.PreviousFileDirectory
        .ShowNewFolderButton = False

        If .ShowDialog = DialogResult.OK Then
          ' The path is uppercased, so "c:\" is refused as well; roots of other drives are
          ' allowed.
          If .SelectedPath.ToUpper = "C:\" Then Throw New Exception(Msg.Error.CannotUseRootOfC)
          AppSettings.General.PreviousFileDirectory = .SelectedPath

          ' The folder is saved before it is listed, so the choice persists even if listing it
          ' fails.
          Dim resultSave As ReturnStructure = SaveJsonSettings()
          If resultSave.Success = False Then Throw New Exception(resultSave.Message)

          LoadFilesFromSelectedDirectoryIntoList(.SelectedPath)

          AdjustFormAfterLoadingFolder()
        End If
      End With

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnCopyTo_Click(sender As Object, e As EventArgs) Handles btnCopyTo.Click
    Try
      With FolderBrowserDialog1
        .Description = "Select Folder To Copy Files Into"
        .RootFolder = Environment.SpecialFolder.MyComputer
        .SelectedPath = AppSettings.General.CopyToDirectory
        .ShowNewFolderButton = False

        If .ShowDialog = DialogResult.OK Then
          If .SelectedPath.ToUpper = "C:\" Then Throw New Exception(Msg.Error.CannotUseRootOfC)
          AppSettings.General.CopyToDirectory = .SelectedPath

          Dim resultSave As ReturnStructure = SaveJsonSettings()
          If resultSave.Success = False Then Throw New Exception(resultSave.Message)

          txtCopyTo.Text = .SelectedPath
          btnUndo.Enabled = False
        End If
      End With

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnRename_Click(sender As Object, e As EventArgs) Handles btnRename.Click
    Try
      ' GetNumber gives the start for the saved method; when the method asks, the dialog's value
      ' replaces it. An entry of 0 switches the saved method to StartAtZero, and any other value
      ' is stored in StartingNumber. Cancel throws, which ends the run before any file is touched.
      Dim iStartingNumber As Integer = AppSettings.General.NumberingMethod.GetNumber()
      Dim iLastNumberLength As Integer

      If AppSettings.General.NumberingMethod = NumberingStartMethod.AskForStartValue Then
        Dim dlg As New frmStartValue
        dlg.ShowDialog(Me)

        If dlg.WasCancelled Then
          dlg.Dispose()
          Throw New Exception(Msg.PressedCancelMustEnterStartValue)
        End If
        If dlg.StartValue = 0 Then
          AppSettings.General.NumberingMethod = NumberingStartMethod.StartAtZero
          iStartingNumber = 0
        Else
          iStartingNumber = dlg.StartValue
        End If

        dlg.Dispose()

        AppSettings.General.StartingNumber = iStartingNumber

        Dim resultSave As ReturnStructure = SaveJsonSettings()
        If resultSave.Success = False Then Throw New Exception(resultSave.Message)
      End If

      ' This is the last index, not the count; only an empty folder gives -1 and is refused on the
      ' next line.
      Dim iLastNumber As Integer = lstSelectedPath.Items.Count - 1

      If iLastNumber < 0 Then Throw New Exception(Msg.Error.NoRecordsInDirectory)
      ' This keeps the highest number, start plus last index, at or below MAX_FILE_COUNT. For
      ' example, with start 5 the last index may be at most MAX_FILE_COUNT - 5.
      If iLastNumber > (MAX_FILE_COUNT - iStartingNumber) Then Throw New Exception(Msg.Error.TooManyRecordsToProcess & MAX_FILE_COUNT)

      If iStartingNumber < 0 Then Throw New Exception(Msg.Error.SpecifiedStartingValueBelowZero)

      ' This is the width of the highest number. With start 1 and 120 files, the last index is 119
      ' and the highest number is 120, giving width 3, so padded names run from 001 to 120.
      iLastNumberLength = (iStartingNumber + iLastNumber).ToString.Length
      If iLastNumberLength > MAX_FILE_COUNT_LENGTH Then Throw New Exception(Msg.Error.StartingNumberExceedsMaximum)

      ' Tag is set whenever items exist, because items are only added by
      ' LoadFilesFromSelectedDirectoryIntoList, which sets Tag.
      If lstSelectedPath.Tag.ToString.ToUpper = "C:\" Then Throw New Exception(Msg.Error.CannotUseRootOfC)

      If AppSettings.General.CopyNotRename Then
        If BooleanMethods.VerifyDirectory(txtCopyTo.Text) = False Then Throw New Exception(Msg.Error.MustSelectValidFolderToCopyInto)
        ' Both sides are uppercased and stripped of a trailing backslash, so "D:\Pics\" matches
        ' "d:\pics" and copying into the source folder is refused.
        If lstSelectedPath.Tag.ToString.ToUpper.RemoveTrailingBackslash = txtCopyTo.Text.ToUpper.RemoveTrailingBackslash Then Throw New Exception(Msg.Error.MustSelectValidFolderToCopyInto)
        If txtCopyTo.Text.ToUpper = "C:\" Then Throw New Exception(Msg.Error.CannotUseRootOfC)
      End If

      lstBefore.Items.Clear()
      lstAfter.Items.Clear()

      ' lstBefore is a snapshot of the listing. Both passes and Undo read it by index.
      For i As Integer = 0 To iLastNumber
        lstBefore.Items.Add(lstSelectedPath.Items(i))
      Next

      CreateTempDirectory()

      ' The bar has one step per file. With start 1 and 3 files, it runs from 2 to 4.
      prgStatus.Minimum = iStartingNumber + 1
      prgStatus.Maximum = iLastNumber + iStartingNumber + 1

      'Put files into working directory with new name
      ShowProgress(iStartingNumber + 1, " Processing ...")
      For iRowNumber As Integer = 0 To iLastNumber
        Dim sNewName As String = ""
        ' With base "Trip", start 7 and width 2, the padded name is "Trip07" and the unpadded name
        ' is "Trip7".
        If AppSettings.General.PadNumbers Then sNewName = txtNewFilename.Text + iStartingNumber.LeftPad(iLastNumberLength, "0"c) Else sNewName = txtNewFilename.Text & iStartingNumber
        ' The extension keeps its leading dot, so ".JPG" becomes ".jpg" when lowercasing is on. A
        ' file without an extension gets none.
        Dim sExtension As String = Path.GetExtension(lstSelectedPath.Tag.ToString + "\" + lstBefore.Items(iRowNumber).ToString)
        If AppSettings.General.LowerCaseExtension Then sExtension = sExtension.ToLower()
        sNewName = sNewName + sExtension

        Dim fromLocation As String = Path.Combine(lstSelectedPath.Tag.ToString, lstBefore.Items(iRowNumber).ToString)
        ' A source file that vanished since listing is skipped, but its number is still consumed and
        ' its new name still listed, so lstAfter stays paired with lstBefore by index.
        lstAfter.Items.Add(sNewName)
        If BooleanMethods.VerifyFilePath(fromLocation) Then
          ' Rename moves the source out of the source folder into the working folder; FileCopy
          ' leaves the source in place.
          Dim toLocationWorking As String = Path.Combine(APP_PATH, MOVE_DIR, sNewName)
          If AppSettings.General.CopyNotRename = False Then
            Rename(fromLocation, toLocationWorking)
          Else
            FileCopy(fromLocation, toLocationWorking)
          End If

          ' The percentage is row*100/last index. With 5 files the last index is 4, so row 2 shows
          ' 50%.
          ShowProgress(iStartingNumber + 1, " Processing " & NumberMethods.CInteger((iRowNumber * 100) / iLastNumber) & "%")
        End If

        iStartingNumber += 1
      Next

      lblStatus.Text = " Transfering Files ..."
      iStartingNumber = prgStatus.Minimum
      For iRowNumber As Integer = 0 To iLastNumber
        Dim fromLocation As String = Path.Combine(APP_PATH, MOVE_DIR, lstAfter.Items(iRowNumber).ToString)
        Dim toLocationNormal As String = ""

        If AppSettings.General.CopyNotRename = False Then
          ' In rename mode files return to the source folder under their new names; in copy mode
          ' they land in the copy-to folder.
          toLocationNormal = Path.Combine(lstSelectedPath.Tag.ToString, lstAfter.Items(iRowNumber).ToString)
        Else
          toLocationNormal = Path.Combine(txtCopyTo.Text, lstAfter.Items(iRowNumber).ToString)
        End If

        ' A skipped source has no working file. An existing file at the destination is never
        ' overwritten: a copy then stays in the working folder, and a renamed file goes back under
        ' its old name, which lstAfter then holds so Undo leaves it alone.
        If BooleanMethods.VerifyFilePath(fromLocation) Then
          If BooleanMethods.VerifyFilePath(toLocationNormal) = False Then
            Rename(fromLocation, toLocationNormal)
          ElseIf AppSettings.General.CopyNotRename = False Then
            Rename(fromLocation, Path.Combine(lstSelectedPath.Tag.ToString, lstBefore.Items(iRowNumber).ToString))
            lstAfter.Items(iRowNumber) = lstBefore.Items(iRowNumber)
          End If
        End If

        ShowProgress(iStartingNumber + 1, " Transfering File (" & iRowNumber & " of " & iLastNumber & ")")
        iStartingNumber += 1
      Next

      lblStatus.Text = " Done Processing"

      ' Reloading shows the new names, but it also re-enables Undo through UnlockFormControls, so
      ' the next line must come after it.
      LoadFilesFromSelectedDirectoryIntoList(lstSelectedPath.Tag.ToString)

      ' Undo is offered only after a rename, since a copy leaves the source names unchanged.
      btnUndo.Enabled = (AppSettings.General.CopyNotRename = False)

      RemoveTempDirectory()

      MessageBox.Show(Me, "Done", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

      If AppSettings.General.OpenTargetFolderAfterRename Then
        Dim sLocationToOpen As String = ""
        If AppSettings.General.CopyNotRename Then sLocationToOpen = txtCopyTo.Text Else sLocationToOpen = lstSelectedPath.Tag.ToString

        ' UseShellExecute lets the shell open the folder path in a file window rather than run it
        ' as a program.
        Process.Start(New ProcessStartInfo(sLocationToOpen) With {.WindowStyle = ProcessWindowStyle.Normal, .UseShellExecute = True})
      End If

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Undo reverses the last rename in the same two passes. Each file named in lstAfter moves from
  ''' the source folder into the working folder under its lstBefore name, then back to the source
  ''' folder. An entry whose lstAfter already equals lstBefore just makes a round trip under the
  ''' same name.
  ''' </summary>
  Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
    Try
      Dim iLastNumber As Integer = lstBefore.Items.Count - 1

      prgStatus.Minimum = 1
      prgStatus.Maximum = iLastNumber + 1
      ShowProgress(0, " Performing Undo ...")

      CreateTempDirectory()

      For iRowNumber As Integer = 0 To iLastNumber
        Dim fromLocation As String = Path.Combine(lstSelectedPath.Tag.ToString, lstAfter.Items(iRowNumber).ToString)
        If BooleanMethods.VerifyFilePath(fromLocation) Then
          Dim toLocation As String = Path.Combine(APP_PATH, MOVE_DIR, lstBefore.Items(iRowNumber).ToString)

          Rename(fromLocation, toLocation)
          ' The percentage is row*100/last index. With 3 files the last index is 2, so row 1 shows
          ' 50%.
          ShowProgress(iRowNumber + 1, " Undoing " + NumberMethods.CInteger(((iRowNumber * 100) / iLastNumber)).ToString + "%")
        End If
      Next

      lblStatus.Text = " Transfering Files ..."
      For iRowNumber As Integer = 0 To iLastNumber
        Dim fromLocation As String = Path.Combine(APP_PATH, MOVE_DIR, lstBefore.Items(iRowNumber).ToString)
        If BooleanMethods.VerifyFilePath(fromLocation) Then
          Dim toLocation As String = Path.Combine(lstSelectedPath.Tag.ToString, lstBefore.Items(iRowNumber).ToString)
          ' An existing file is never overwritten; the file then keeps its new name.
          If BooleanMethods.VerifyFilePath(toLocation) Then toLocation = Path.Combine(lstSelectedPath.Tag.ToString, lstAfter.Items(iRowNumber).ToString)

          Rename(fromLocation, toLocation)
          ShowProgress(iRowNumber + 1, " Transfering File (" + (iRowNumber + 1).ToString + " of " + (iLastNumber + 1).ToString + ")")
        End If
      Next

      lblStatus.Text = " Done undoing the renaming process"

      ' This reload re-enables Undo through UnlockFormControls, which is why Undo is turned off
      ' again afterwards.
      LoadFilesFromSelectedDirectoryIntoList(lstSelectedPath.Tag.ToString)

      RemoveTempDirectory()

      btnUndo.Enabled = False

      MessageBox.Show(Me, "Done", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
    Dim dlg As New frmAbout
    dlg.ShowDialog(Me)
    dlg.Dispose()
  End Sub

  Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
    Try
      ' Answering No throws, so the cancel message appears in the same message box as errors. The
      ' reset values are not written to AppSettings here.
      If MessageBox.Show(Me, Msg.AreYouSureFormReset, "Verify", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Throw New Exception(Msg.OperationCancelled)

      lstSelectedPath.Items.Clear()
      txtNewFilename.Text = DEFAULT_FILENAME
      txtCopyTo.Text = ""
      Beep()

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click

    Dim dlg As New frmSettings
    dlg.ShowDialog(Me)
    dlg.Dispose()

    ' These two methods read PadNumbers, LowerCaseExtension and CopyNotRename, so they are
    ' refreshed once the settings dialog closes.
    MakeSampleNewFilename()
    SetCopyToStatus()
  End Sub

  Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
    Close()
  End Sub

  Private Sub txtNewFilename_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNewFilename.KeyDown
    Watcher_EnterTabsToNextControl(e)
  End Sub

  Private Sub txtNewFilename_Leave(sender As Object, e As EventArgs) Handles txtNewFilename.Leave
    Try
      ' The loop removes the nine characters Windows forbids in filenames, so "a:b?c" becomes
      ' "abc". The cleaned name is saved at once.
      Dim sTitle As String = txtNewFilename.Text.Trim

      Dim illegalFilenameCharacters As String = "\/:*?""<>|"

      For icount As Integer = 0 To illegalFilenameCharacters.Length - 1
        sTitle = sTitle.Replace(illegalFilenameCharacters.Substring(icount, 1), "")
      Next

      txtNewFilename.Text = sTitle

      AppSettings.General.NewFilename = txtNewFilename.Text

      Dim result As ReturnStructure = SaveJsonSettings()
      If result.Success = False Then Throw New Exception(result.Message)

      MakeSampleNewFilename()
    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub txtCopyTo_TextChanged(sender As Object, e As EventArgs) Handles txtCopyTo.TextChanged
    ToolTip1.SetToolTip(txtCopyTo, "Copy To Folder: " + txtCopyTo.Text.Trim)
  End Sub

  Private Sub lstSelectedPath_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSelectedPath.SelectedIndexChanged
    Try
      'Get the selected index from the listbox and proceed accordingly
      Dim iIndex As Integer = lstSelectedPath.SelectedIndex
      ' The index is -1 when nothing is selected, for example right after the list is cleared.
      If iIndex = -1 Then Exit Sub

      'set the tooltip
      Dim sFilename As String = lstSelectedPath.Items(iIndex).ToString
      ToolTip1.SetToolTip(lstSelectedPath, " Selected Filename:  " + sFilename + " ")

      If AppSettings.General.UseHighlightedFile = False Then Exit Sub

      'Get the extension
      Dim sExtension As String = Path.GetExtension(lstSelectedPath.Tag.ToString + "\" + sFilename)

      'Clean the filename to eliminate the suffix
      Dim sNewFilename As String = sFilename.Substring(0, sFilename.Length - sExtension.Length)

      'Save the naming
      txtNewFilename.Text = sNewFilename

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Lists non-system files by name only and stores the folder in Tag, which the other handlers
  ''' combine with each name to build full paths. On success the controls are unlocked; an exception
  ''' locks them.
  ''' </summary>
  Private Sub LoadFilesFromSelectedDirectoryIntoList(sDirectory As String)
    Try
      If BooleanMethods.VerifyDirectory(sDirectory) Then
        Dim diSelectedDirectory As New DirectoryInfo(sDirectory)
        Dim aryFiles() As FileInfo = diSelectedDirectory.GetFiles

        lstSelectedPath.Items.Clear()

        lstSelectedPath.Tag = sDirectory
        For Each fiFile As FileInfo In aryFiles
          ' Only the System attribute is tested, so hidden files are still listed and processed.
          If (File.GetAttributes(fiFile.FullName) And FileAttributes.System) <> FileAttributes.System Then
            lstSelectedPath.Items.Add(fiFile.Name)
          End If
        Next

        ToolTip1.SetToolTip(lstSelectedPath, " Selected Folder:  " + diSelectedDirectory.FullName + " ")

        lblFileCount.Text = "File Count: " + lstSelectedPath.Items.Count.ToString

        UnlockFormControls(True)
      End If
    Catch ex As Exception
      UnlockFormControls(False)
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Runs after a folder is loaded to cancel the Undo that UnlockFormControls just enabled, since
  ''' the newly loaded folder has no rename to reverse.
  ''' </summary>
  Private Sub AdjustFormAfterLoadingFolder()
    btnUndo.Enabled = False
  End Sub

  Private Sub UnlockFormControls(bEnableControls As Boolean)
    lstSelectedPath.Enabled = bEnableControls

    btnRename.Enabled = bEnableControls

    btnUndo.Enabled = bEnableControls
  End Sub

  Private Sub SetCopyToStatus()
    btnCopyTo.Enabled = AppSettings.General.CopyNotRename
  End Sub

  ''' <summary>
  ''' Builds the tooltip example. With base "Trip", padding on and lowercase on, it shows
  ''' "Trip001.jpg". The fixed three digits and "jpg" are for display only; a real run's pad width
  ''' comes from the highest number.
  ''' </summary>
  Public Sub MakeSampleNewFilename()
    Dim sFilename As String = " New filename example: " + txtNewFilename.Text

    'add the number portion
    If AppSettings.General.PadNumbers Then
      sFilename = sFilename + "001."
    Else
      sFilename = sFilename + "1."
    End If

    'add the extension
    If AppSettings.General.LowerCaseExtension Then
      sFilename = sFilename + "jpg"
    Else
      sFilename = sFilename + "JPG"
    End If

    'set the tooltip
    ToolTip1.SetToolTip(txtNewFilename, sFilename)
  End Sub

  ''' <summary>
  ''' Setting Value outside Minimum..Maximum throws, and the exception is swallowed here, so a
  ''' progress display can never stop a file pass. DoEvents lets the form repaint between files.
  ''' </summary>
  Public Sub ShowProgress(iProgress As Integer, sCaption As String)
    Try
      prgStatus.Value = iProgress
      lblStatus.Text = sCaption

      DoEvents()
    Catch ex As Exception
    End Try
  End Sub
End Class
