' Drives the program as a user would: APP_PATH in a temporary folder, frmMain created after
' LoadSettings as Main does, and each modal box answered by a timer while a click waits on it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Harness
	Implements IDisposable

	Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "pfr-" & Guid.NewGuid().ToString("N"))
	''' <summary>The texts of the message boxes answered so far.</summary>
	Protected ReadOnly Messages As New List(Of String)
	Private m_Main As Form

	Protected Sub New()
		Directory.CreateDirectory(Root)
		APP_PATH = Root
	End Sub

	''' <summary>A folder under Root holding the named files.</summary>
	Protected Function Folder(sName As String, ParamArray files() As String) As String
		Dim sPath As String = Path.Combine(Root, sName)
		Directory.CreateDirectory(sPath)
		For Each sFile As String In files
			File.WriteAllText(Path.Combine(sPath, sFile), sFile)
		Next
		Return sPath
	End Function

	Protected Function Names(sPath As String) As String()
		Return Directory.GetFiles(sPath).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
	End Function

	''' <summary>Loads the settings and shows frmMain, as Main does, with the given folder remembered.</summary>
	Protected Function Start(Optional sFolder As String = Nothing) As Form
		Assert.True(LoadSettings().Success)
		If sFolder IsNot Nothing Then habitat.General.PreviousFileDirectory = sFolder
		m_Main = New frmMain()
		m_Main.Show()
		Return m_Main
	End Function

	Protected Function Find(frm As Form, sName As String) As Control
		Return frm.Controls.Find(sName, True).Single()
	End Function

	''' <summary>Clicks a button of frmMain and answers the modal boxes it opens with the handlers, in turn.</summary>
	Protected Sub Click(sButton As String, ParamArray handlers() As Action(Of Form))
		Dim queue As New Queue(Of Action(Of Form))(handlers)
		Dim handled As New HashSet(Of Form)
		Using t As New Timer With {.Interval = 50}
			AddHandler t.Tick,
				Sub()
					For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
						If f.Modal AndAlso f.Visible AndAlso handled.Add(f) Then
							Assert.True(queue.Count > 0, "unexpected box: " & f.Text & " " & Text(f))
							queue.Dequeue()(f)
						End If
					Next
				End Sub
			t.Start()
			DirectCast(Find(m_Main, sButton), Button).PerformClick()
		End Using
		Assert.Empty(queue)
	End Sub

	''' <summary>A handler that records a message box's text and presses its button.</summary>
	Protected Function Reply(sButton As String) As Action(Of Form)
		Return Sub(f)
				   Messages.Add(Text(f))
				   Press(f, sButton)
			   End Sub
	End Function

	Protected Sub Press(frm As Form, sText As String)
		Dim buttons = Descendants(frm).OfType(Of Button).Where(Function(b) b.Text.Replace("&", "") = sText)
		buttons.Single().PerformClick()
	End Sub

	Private Function Descendants(ctl As Control) As IEnumerable(Of Control)
		Return ctl.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
	End Function

	Private Function Text(f As Form) As String
		Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
		Return If(field Is Nothing, "", CStr(field.GetValue(f)))
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		If m_Main IsNot Nothing Then m_Main.Dispose()
		Directory.Delete(Root, True)
	End Sub
End Class
