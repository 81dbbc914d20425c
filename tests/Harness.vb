' Drives the program as a user would: APP_PATH in a temporary folder, frmMain created after
' LoadSettings as Main does, and each modal box answered by a timer while a click waits on it.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Harness
	Implements IDisposable

	Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "pfr-" & Guid.NewGuid().ToString("N"))
	''' <summary>The texts of the message boxes answered so far.</summary>
	Protected ReadOnly Messages As New List(Of String)
	Protected Main As frmMain

	Protected Sub New()
		Directory.CreateDirectory(Root)
		APP_PATH = Root
		Assert.True(LoadSettings().Success)
	End Sub

	''' <summary>A folder under Root holding the named files, each file holding its own name.</summary>
	Protected Function Folder(sName As String, ParamArray files() As String) As String
		Dim sPath As String = Path.Combine(Root, sName)
		Directory.CreateDirectory(sPath)
		For Each sFile As String In files
			File.WriteAllText(Path.Combine(sPath, sFile), sFile)
		Next
		Return sPath
	End Function

	Protected Function Numbered(sPrefix As String, iFirst As Integer, iCount As Integer, sFormat As String, sExtension As String) As String()
		Return Enumerable.Range(iFirst, iCount).Select(Function(i) sPrefix & i.ToString(sFormat) & sExtension).ToArray()
	End Function

	Protected Function Names(sPath As String) As String()
		Return Directory.GetFiles(sPath).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
	End Function

	''' <summary>The settings as AppSettings.json holds them now.</summary>
	Protected Function Saved() As GeneralSettings
		Assert.True(LoadSettings().Success)
		Return AppSettings.General
	End Function

	''' <summary>Shows frmMain as Main does, with the given folder remembered.</summary>
	Protected Function Start(Optional sFolder As String = Nothing) As frmMain
		If sFolder IsNot Nothing Then AppSettings.General.PreviousFileDirectory = sFolder
		Main = New frmMain()
		Main.Show()
		Return Main
	End Function

	''' <summary>Clicks a button and answers the modal boxes it opens with the handlers, in turn.</summary>
	Protected Sub Click(btn As Button, ParamArray handlers() As Action(Of Form))
		Dim queue As New Queue(Of Action(Of Form))(handlers)
		Dim handled As New HashSet(Of Form)
		Dim failure As Exception = Nothing
		Using t As New Timer With {.Interval = 50}
			AddHandler t.Tick,
				Sub()
					For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
						If f.Modal AndAlso f.Visible AndAlso handled.Add(f) Then
							Try
								If queue.Count = 0 Then Throw New Xunit.Sdk.XunitException("unexpected box: " & Text(f))
								queue.Dequeue()(f)
							Catch ex As Exception
								' A box the test cannot answer is closed, so the click returns and the test fails.
								failure = If(failure, ex)
								f.Close()
							End Try
						End If
					Next
				End Sub
			t.Start()
			btn.PerformClick()
		End Using
		If failure IsNot Nothing Then Throw failure
		Assert.Empty(queue)
	End Sub

	''' <summary>A handler that records a message box's text and presses its button.</summary>
	Protected Function Reply(sButton As String) As Action(Of Form)
		Return Sub(f)
				   Messages.Add(Text(f))
				   Press(f, sButton)
			   End Sub
	End Function

	''' <summary>A handler that picks a folder in the folder dialog and presses OK.</summary>
	Protected Function Choose(sPath As String) As Action(Of Form)
		Return Sub(f)
				   Main.FolderBrowserDialog1.SelectedPath = sPath
				   Press(f, "OK")
			   End Sub
	End Function

	''' <summary>A handler that types a number into the Starting Value dialog and presses Okay.</summary>
	Protected Function StartAt(iValue As Integer) As Action(Of Form)
		Return Sub(f)
				   DirectCast(f, frmStartValue).nudStartValue.Value = iValue
				   Press(f, "Okay")
			   End Sub
	End Function

	Protected Sub Press(frm As Form, sText As String)
		Descendants(frm).OfType(Of Button).Single(Function(b) b.Text.Replace("&", "") = sText).PerformClick()
	End Sub

	Private Function Descendants(ctl As Control) As IEnumerable(Of Control)
		Return ctl.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
	End Function

	''' <summary>The text of Mono's message box, which draws it rather than holding it in a control.</summary>
	Private Function Text(f As Form) As String
		Dim field = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
		Return If(field Is Nothing, f.Text, CStr(field.GetValue(f)))
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		If Main IsNot Nothing Then Main.Dispose()
		Directory.Delete(Root, True)
	End Sub
End Class
