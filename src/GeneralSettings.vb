' Defines the settings object that is saved to and loaded from the JSON file. SectionOne wraps one
' GeneralSettings in its General field, and GeneralSettings cleans its string properties inside
' their setters, so null or blank input falls back to a default.
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports Utility.Method
Imports Utility.Core
Imports Utility.Setting

Public Class SectionOne
	Public General As GeneralSettings

	''' <summary>
	''' Filling General here means a new SectionOne already holds every default value.
	''' </summary>
	Public Sub New()
		General = New GeneralSettings()
	End Sub
End Class
Public Class GeneralSettings
	Private c_sNewFilename As String = DEFAULT_FILENAME

	Public Property NewFilename As String
		Get
			Return c_sNewFilename
		End Get
		Set(value As String)
			' Null becomes an empty string before trimming, so "  " or Nothing both store
			' DEFAULT_FILENAME.
			value = Trim(If(value, ""))
			If value.Length = 0 Then
				value = DEFAULT_FILENAME
			End If
			c_sNewFilename = value
		End Set
	End Property

	''' <summary>
	''' Starts empty rather than DEFAULT_DIRECTORY, so the getter returns "" until a value is
	''' assigned.
	''' </summary>
	Private c_sPreviousFileDirectory As String = ""

	Public Property PreviousFileDirectory As String
		Get
			Return c_sPreviousFileDirectory
		End Get
		Set(value As String)
			value = Trim(If(value, ""))
			If value.Length = 0 Then
				value = DEFAULT_DIRECTORY
			End If
			' Any value that VerifyDirectory rejects is also replaced by DEFAULT_DIRECTORY.
			If VerifyDirectory(value) = False Then
				value = DEFAULT_DIRECTORY
			End If
			c_sPreviousFileDirectory = value
		End Set
	End Property

	Private c_sCopyToDirectory As String = ""

	Public Property CopyToDirectory As String
		Get
			Return c_sCopyToDirectory
		End Get
		Set(value As String)
			value = Trim(If(value, ""))
			If value.Length = 0 Then
				value = DEFAULT_DIRECTORY
			End If
			If VerifyDirectory(value) = False Then
				value = DEFAULT_DIRECTORY
			End If
			c_sCopyToDirectory = value
		End Set
	End Property

	Public Property LowerCaseExtension As Boolean = True
	Public Property PadNumbers As Boolean = True
	Public Property CopyNotRename As Boolean = False

	Public Property UseHighlightedFile As Boolean = False

	Public Property OpenTargetFolderAfterRename As Boolean = False

	Public Property NumberingMethod() As NumberingStartMethod = NumberingStartMethod.StartAtOne
	Public Property StartingNumber As Integer = 1

End Class
