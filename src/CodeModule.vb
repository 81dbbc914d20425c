Imports System.IO
Imports System.Reflection
Imports Utility.Core
Imports Utility.Method
Imports Utility.Setting

Public Module CodeModule

#Region "Main Section"
	''' <summary>
	''' Settings must load before frmMain is built, because AppSettings stays Nothing until LoadSettings
	''' runs. A load failure is thrown here and ends the program.
	''' </summary>
	Public Sub Main()
        'Look here: https://learn.microsoft.com/en-us/dotnet/visual-basic/developing-apps/getting-started/application-development/enable-visual-styles?source=recommendations&view=vs-2022
        Application.EnableVisualStyles()

		Dim fReturn As ReturnStructure = LoadSettings()
		If fReturn.Success = False Then
			Throw New Exception(fReturn.Message)
		End If

		' This ONLY loads the frmMain form first.
		Dim GUI As New frmMain()
		' ShowDialog blocks until the form closes. A form shown modally is not disposed on close,
		' so Dispose is called here.
		GUI.ShowDialog()
		GUI.Dispose()
	End Sub
#End Region


#Region "Settings Section"
	''' <summary>
	''' Errors are caught and returned in ReturnStructure instead of being thrown. If reading fails,
	''' AppSettings keeps its previous value.
	''' </summary>
	Public Function LoadSettings() As ReturnStructure
		Dim fReturn = New ReturnStructure
		Try
			Dim strJsonSettingsFile As String = System.IO.Path.Combine(APP_PATH, FILE_JSON)
			Dim objSM = New SettingManager(strJsonSettingsFile, True)
			objSM.Load()
			AppSettings = objSM.GetSection(Of SectionOne)(SETTING_SECTION_ONE, False, Nothing)
			fReturn.Success = True
		Catch ex As Exception
			fReturn.Success = False
			fReturn.Message = ex.Message
		End Try
		Return fReturn
	End Function
	Public Function SaveJsonSettings() As ReturnStructure
		Dim fReturn = New ReturnStructure
		Try
			Dim strJsonSettingsFile As String = System.IO.Path.Combine(APP_PATH, FILE_JSON)
			Dim objSM = New SettingManager(strJsonSettingsFile, True)

			' Load runs before SetSection, so the manager starts from the file's current contents
			' before Section1 is written and saved.
			objSM.Load()
			objSM.SetSection(AppSettings, SETTING_SECTION_ONE, Nothing)

			objSM.Save(True)
			fReturn.Success = True
		Catch ex As Exception
			fReturn.Success = False
			fReturn.Message = ex.Message
		End Try
		Return fReturn
	End Function
#End Region

#Region "Assembly Attributes"
	' Using reflection to get the information from the assembly attributes of the project.
	Public Function GetCompanyName() As String
		Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).CompanyName
	End Function
	Public Function GetProductName() As String
		Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).ProductName
	End Function
	Public Function GetProductDescription() As String
		Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).Comments
	End Function
	Public Function GetCopyright() As String
		Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).LegalCopyright
	End Function

	Public Function GetVersion(Optional VersionDepth As Integer = 2) As String

		Dim sReturn As String = ""

		Try
			If VersionDepth <= 0 Then VersionDepth = 1
			sReturn = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileMajorPart.ToString()
			If VersionDepth >= 2 Then sReturn &= "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileMinorPart
			If VersionDepth >= 3 Then sReturn &= "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileBuildPart
			If VersionDepth >= 4 Then sReturn &= "." & FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FilePrivatePart
		Catch ex As Exception
		End Try

		Return sReturn

	End Function
	Public Function GetComputerName() As String
		Return System.Environment.MachineName
	End Function
	Public Function GetExecutableName() As String
		Dim sReturn As String = ""
		Try
			' MainModule can throw, for example when access is denied, and the name then comes
			' back as "".
			sReturn = (New IO.FileInfo(Process.GetCurrentProcess.MainModule.FileName)).Name
		Catch ex As Exception
			sReturn = ""
		End Try
		Return sReturn
	End Function
	Public Function GetPackageID() As String
		Return FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly.Location).FileDescription
	End Function

	Public Function GetWebsiteUrl() As String
		Dim attributes As Object() = Assembly.GetExecutingAssembly.GetCustomAttributes(GetType(AssemblyMetadataAttribute), False)
		For Each attribute As AssemblyMetadataAttribute In attributes
			' The key match is case-sensitive, and the first match wins. With no match, the result
			' is an empty string.
			If attribute.Key = "WebsiteURL" Then Return attribute.Value
		Next
		Return String.Empty
	End Function

	Public Sub CreateClientSideEmail(ByRef frmCalledFrom As System.Windows.Forms.Form, sEmailAddress As String, Optional sSubject As String = "")

		'	  ===================================================================
		'	  Description:	Generates the client-side email process, which will open 
		'					the default email client of the user's Windows OS.
		'	  ===================================================================
		'	  Parameters:	
		'					frmCalledFrom		This is the form name that you are working from.
		'					sEmailAddress		This is the email address that you wish to send the message to.
		'					sSubject			This is the subject line of the email you wish.  
		'										However, for the Subject line of the email to show up properly,
		'										you have to decode it beforehand through System.Web.WebUtility.UrlDecode(DATA)
		'										Because ASP.NET will encode it to %20 like a space into the Email.
		'										Instead, if you have white spaces in the Subject line, always use + instead.
		'										See an example here:  https://dotnetfiddle.net/mm3uH7

		Try
			'Protect my process, trim any extra spaces on either side.
			sEmailAddress = Trim(If(sEmailAddress, ""))
			If sEmailAddress.Length = 0 Then
				Throw New Exception("No email address was provided.")
			End If

			' The busy cursor is set only after the address check, but Finally resets it on every
			' path, including the early throw.
			Call BusyProgram(frmCalledFrom, True)
			Dim temp As String = "mailto:" & sEmailAddress
			If sSubject.Trim.Length > 0 Then
				temp &= "?Subject=" & sSubject.Trim
			End If
			' UseShellExecute must be True so the mailto: URI goes to the default mail handler
			' instead of being started as a program.
			Process.Start(New System.Diagnostics.ProcessStartInfo(temp) With {.WindowStyle = ProcessWindowStyle.Normal, .UseShellExecute = True})
		Catch ex As Exception
			MessageBox.Show(frmCalledFrom, ex.Message, "Error (OpenWebsiteURL)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		Finally
			Call BusyProgram(frmCalledFrom, False)
		End Try
	End Sub
	Public Sub OpenWebsiteURL(sURL As String, ByRef frmCalledFrom As System.Windows.Forms.Form, Optional eBrowser As Browser = Browser.DefaultBrowser)

		Try
			If sURL.Length = 0 Then
				Throw New Exception("No website URL was provided.")
			End If

			Call BusyProgram(frmCalledFrom, True)
			If eBrowser = Browser.DefaultBrowser Then
				Dim ps As System.Diagnostics.ProcessStartInfo
				ps = New System.Diagnostics.ProcessStartInfo(sURL) With {.WindowStyle = ProcessWindowStyle.Normal, .UseShellExecute = True}
				Process.Start(ps)
			Else
				' A Browser value matched by none of these leaves sBrowser empty, so the start
				' below fails and the Catch opens the default browser.
				Dim sBrowser As String = ""
				If eBrowser = Browser.InternetExplorer Then sBrowser = "iexplore"
				If eBrowser = Browser.Chrome Then sBrowser = "chrome"
				If eBrowser = Browser.Firefox Then sBrowser = "firefox"
				If eBrowser = Browser.Safari Then sBrowser = "safari"

				' If the named browser cannot be started, the URL is opened with the default
				' browser instead.
				Try
					Dim ps As System.Diagnostics.ProcessStartInfo
					ps = New System.Diagnostics.ProcessStartInfo(sBrowser, sURL) With {.WindowStyle = ProcessWindowStyle.Normal, .UseShellExecute = True}
					Process.Start(ps)
				Catch ex As Exception
					Dim ps As System.Diagnostics.ProcessStartInfo
					ps = New System.Diagnostics.ProcessStartInfo(sURL) With {.WindowStyle = ProcessWindowStyle.Normal, .UseShellExecute = True}
					Process.Start(ps)
				End Try

			End If

		Catch ex As Exception
			MessageBox.Show(frmCalledFrom, ex.Message, "Error (OpenWebsiteURL)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		Finally
			Call BusyProgram(frmCalledFrom, False)
		End Try
	End Sub
#End Region


#Region "Program Routines"
	Public Sub BusyProgram(ByRef frmName As System.Windows.Forms.Form, bBusy As Boolean)
		If bBusy = True Then
			frmName.Cursor = Cursors.WaitCursor
		Else
			frmName.Cursor = Cursors.Default
		End If
		' DoEvents pumps pending messages so the cursor change paints before blocking work starts.
		' Other queued UI events, such as clicks, can also run inside this call.
		DoEvents()
	End Sub
	<System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA2101:SpecifyMarshalingForPInvokeStringArguments", MessageId:="0")>
	Public Sub DoEvents()
		Call Application.DoEvents()
	End Sub
	Public Sub Watcher_EnterTabsToNextControl(ByRef e As System.Windows.Forms.KeyEventArgs)

		If e.KeyCode = Keys.Enter Then
			'=========================================================================
			'This code will mimic a TAB key press each time an ENTER key is pressed.
			'-------------------------------------------------------------------------
			'In the KeyEventArgs, you must have e.Handled = True and there will be errors.
			'-------------------------------------------------------------------------
			'In the KeyDown or KeyUp events of EACH control, you must add this code:
			' e.SuppressKeyPress = True
			'=========================================================================
			SendKeys.Send("{TAB}")
		End If

	End Sub
	''' <summary>
	''' Any existing Working folder is deleted with all its contents first, so each run starts
	''' empty. If that delete fails, a message is shown and CreateDirectory carries on with the
	''' existing folder.
	''' </summary>
	Public Sub CreateTempDirectory()
		Dim sWorkingDirectory = Path.Combine(APP_PATH, MOVE_DIR)
		If VerifyDirectory(sWorkingDirectory) = True Then
			RemoveTempDirectory()
		End If

		Directory.CreateDirectory(sWorkingDirectory)
	End Sub
	Public Sub RemoveTempDirectory()
		Try
			Dim sWorkingDirectory = Path.Combine(APP_PATH, MOVE_DIR)
			If VerifyDirectory(sWorkingDirectory) = True Then
				Dim sDirectory As String = RemoveTrailingBackslash(sWorkingDirectory)
				Directory.Delete(sDirectory, True)
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error (Removing Directory)", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub
#End Region

End Module
