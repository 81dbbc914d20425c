' Stand-in for the Utility library that PhastPhileRename imports, which no registry serves.
' It holds only the members that the program calls, each doing the real work.
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Core
	Public Structure ReturnStructure
		Public Success As Boolean
		Public Message As String
	End Structure
End Namespace

Namespace Method
	Public Module BooleanMethods
		Public Function VerifyDirectory(sPath As String) As Boolean
			Return Directory.Exists(sPath)
		End Function
		Public Function VerifyFilePath(sPath As String) As Boolean
			Return File.Exists(sPath)
		End Function
	End Module

	Public Module NumberMethods
		''' <summary>
		''' Rounds to an Integer; NaN or a value out of range gives 0.
		''' </summary>
		Public Function CInteger(dValue As Double) As Integer
			If Double.IsNaN(dValue) OrElse dValue > Integer.MaxValue OrElse dValue < Integer.MinValue Then Return 0
			Return CInt(dValue)
		End Function
	End Module

	Public Module StringMethods
		Public Function RemoveTrailingBackslash(sPath As String) As String
			Return sPath.TrimEnd("\"c)
		End Function
	End Module
End Namespace

Namespace Extension
	Public Module Extensions
		<Extension()>
		Public Function RemoveTrailingBackslash(sPath As String) As String
			Return Method.StringMethods.RemoveTrailingBackslash(sPath)
		End Function
		<Extension()>
		Public Function LeftPad(iValue As Integer, iWidth As Integer, cPad As Char) As String
			Return iValue.ToString().PadLeft(iWidth, cPad)
		End Function
		<Extension()>
		Public Function GetNumber(eValue As [Enum]) As Integer
			Return Convert.ToInt32(eValue)
		End Function
	End Module
End Namespace

Namespace Setting
	''' <summary>
	''' A JSON file of named sections. A missing file loads as empty when bCreateIfMissing is set.
	''' </summary>
	Public Class SettingManager
		Private ReadOnly m_sFile As String
		Private ReadOnly m_bCreateIfMissing As Boolean
		Private m_oSections As New JObject()

		Public Sub New(sFile As String, bCreateIfMissing As Boolean)
			m_sFile = sFile
			m_bCreateIfMissing = bCreateIfMissing
		End Sub

		Public Sub Load()
			If m_bCreateIfMissing AndAlso Not File.Exists(m_sFile) Then
				m_oSections = New JObject()
			Else
				m_oSections = JObject.Parse(File.ReadAllText(m_sFile))
			End If
		End Sub

		''' <summary>
		''' A missing section throws when bThrowIfMissing is set, else gives oDefault or a new T.
		''' </summary>
		Public Function GetSection(Of T As New)(sName As String, bThrowIfMissing As Boolean, oDefault As T) As T
			Dim oToken As JToken = m_oSections(sName)
			If oToken IsNot Nothing Then Return oToken.ToObject(Of T)()
			If bThrowIfMissing Then Throw New KeyNotFoundException(sName)
			If oDefault IsNot Nothing Then Return oDefault
			Return New T()
		End Function

		''' <summary>
		''' A value of Nothing stores oDefault instead.
		''' </summary>
		Public Sub SetSection(oValue As Object, sName As String, oDefault As Object)
			m_oSections(sName) = JToken.FromObject(If(oValue, oDefault))
		End Sub

		Public Sub Save(bIndented As Boolean)
			File.WriteAllText(m_sFile, m_oSections.ToString(If(bIndented, Formatting.Indented, Formatting.None)))
		End Sub
	End Class
End Namespace
