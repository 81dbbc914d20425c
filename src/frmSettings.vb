Imports Utility.Core
Imports Utility.Extension
Public Class frmSettings
    Private m_bFormLoading As Boolean = False

#Region "Form Events"
    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            m_bFormLoading = True

            ' Declare the variables
            Dim oGeneral As GeneralSettings = AppSettings.General

            chkLowercaseExtensions.Checked = oGeneral.LowerCaseExtension
            chkPadNumbers.Checked = oGeneral.PadNumbers
            chkCopyNotRename.Checked = oGeneral.CopyNotRename
            chkUseHighlighted.Checked = oGeneral.UseHighlightedFile
            chkOpenTargetFolder.Checked = oGeneral.OpenTargetFolderAfterRename

            ' The array order must match the numbers of NumberingMethod, since GetNumber's result
            ' indexes it directly; a number outside 0 to 2 throws and is reported by the Catch
            ' below.
            Dim RadioButtons = New RadioButton() {optStartMode0, optStartMode1, optStartMode2}
            Dim index As Integer = oGeneral.NumberingMethod.GetNumber
            RadioButtons(index).Checked = True
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Cleared in Finally so the flag never stays set after a failed load.
            m_bFormLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' The Save button was clicked.  As such, save the form settings to the configuration file.
    ''' </summary>
    ''' <param name="sender">The button.</param>
    ''' <param name="e">No event arguments are used.</param>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' Declare the variables
            Dim oGeneral As GeneralSettings = AppSettings.General

            ' These assignments change the shared AppSettings.General values before saving, so they
            ' stay changed in memory even if the save fails.
            oGeneral.LowerCaseExtension = chkLowercaseExtensions.Checked
            oGeneral.PadNumbers = chkPadNumbers.Checked
            oGeneral.CopyNotRename = chkCopyNotRename.Checked
            oGeneral.UseHighlightedFile = chkUseHighlighted.Checked
            oGeneral.OpenTargetFolderAfterRename = chkOpenTargetFolder.Checked

            ' If no option is checked, NumberingMethod keeps its previous value.
            If optStartMode0.Checked Then oGeneral.NumberingMethod = NumberingStartMethod.StartAtZero
            If optStartMode1.Checked Then oGeneral.NumberingMethod = NumberingStartMethod.StartAtOne
            If optStartMode2.Checked Then oGeneral.NumberingMethod = NumberingStartMethod.AskForStartValue

            ' Save the configuration file
            Dim oResult As ReturnStructure = SaveJsonSettings()
            ' A failed save is raised as an exception so its message is shown and the form stays
            ' open.
            If Not oResult.Success Then Throw New Exception(oResult.Message)

            ' Close the form
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The Close button was clicked.  As such, close the form.
    ''' </summary>
    ''' <param name="sender">The button.</param>
    ''' <param name="e">No event arguments are used.</param>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Reset button was clicked.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Reset only sets the controls; nothing is stored until Save is clicked.
            chkLowercaseExtensions.Checked = True
            chkPadNumbers.Checked = True
            chkCopyNotRename.Checked = False
            chkUseHighlighted.Checked = False
            chkOpenTargetFolder.Checked = False
            optStartMode1.Checked = True
            Beep()
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

End Class
