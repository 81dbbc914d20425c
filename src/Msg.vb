''' <summary>
''' Groups fixed user-facing message strings as constants, with error texts nested in Msg.Error,
''' which is bracketed because Error is a keyword. Multi-line texts join their parts with two
''' vbNewLine values, which leaves a blank line between sentences. TooManyRecordsToProcess ends with
''' "is " and a trailing space, so a limit can be appended after it.
''' </summary>
Public Class Msg

	Public Const AreYouSureFormReset As String = "Are you sure you want to reset the form to the original (blank) settings?"
	Public Const OperationCancelled As String = "Operation cancelled."
	Public Const PressedCancelMustEnterStartValue As String = "You pressed Cancel when asked for a number to start naming files during processing." & vbNewLine & vbNewLine &
		"You must enter a value."

	Public Class [Error]

		Public Const NoRecordsInDirectory As String = "There are NO records in this directory to process."
		Public Const TooManyRecordsToProcess As String = "There are too many records to process." & vbNewLine & vbNewLine &
		"The maximum number of records allowed is "
		Public Const StartingNumberExceedsMaximum As String = "You have entered a starting number value that will exceed the maximum digits allowed."
		Public Const SpecifiedStartingValueBelowZero As String = "Your specified starting value is below zero."
		Public Const MustSelectValidFolderToCopyInto As String = "You must select a valid folder to copy the files into."
		Public Const CannotUseRootOfC As String = "You cannot work with the root of C:"

	End Class
End Class
