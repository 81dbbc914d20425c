''' <summary>
''' Holds shared constants and globals: the JSON settings file name and section key, fallback
''' directory and filename values, and limits where MAX_FILE_COUNT of 9999 fits
''' MAX_FILE_COUNT_LENGTH of 4 digits.
''' </summary>
Public Module Variables

#Region "Json Settings Variables"
	Public Const FILE_JSON As String = "AppSettings.json"
	Public Const SETTING_SECTION_ONE As String = "Section1"
#End Region

	Public Const EMAIL_ADDRESS As String = "contact@filerenamer.example"
	Public Const DEFAULT_DIRECTORY As String = "C:\"
	Public Const DEFAULT_FILENAME As String = "Sample-"

	Public Const MOVE_DIR As String = "Working"
	Public Const MAX_FILE_COUNT As Integer = 9999
	Public Const MAX_FILE_COUNT_LENGTH As Integer = 4

	Public SHOW_GUI As Boolean = True

	Public AppSettings As SectionOne
	Public APP_PATH As String = Application.StartupPath

End Module
