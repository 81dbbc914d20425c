' Dialog that asks for a numbering start value, prefilled from the saved starting number; the
' caller reads WasCancelled and StartValue once it closes.
Imports PhastPhileRename.Variables
Imports Utility.Method
Friend Class frmStartValue
  ''' <summary>
  ''' Starts True, so closing the window any way but OK reports a cancel.
  ''' </summary>
  Dim bUserCancelledForm As Boolean = True
  Dim iTypedInStartValue As Integer = 1

  Private Sub frmStartValue_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Try
      nudStartValue.Value = AppSettings.General.StartingNumber

    Catch ex As Exception
      MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Try
  End Sub

  Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
    bUserCancelledForm = True
    Close()
  End Sub

  Private Sub btnOkay_Click(sender As Object, e As EventArgs) Handles btnOkay.Click
    bUserCancelledForm = False
    iTypedInStartValue = NumberMethods.CInteger(nudStartValue.Value)
    ' A negative value, such as -1, is reported as a cancel, though StartValue still returns it.
    If iTypedInStartValue < 0 Then bUserCancelledForm = True
    Close()
  End Sub

  Private Sub nudStartValue_KeyDown(sender As Object, e As KeyEventArgs) Handles nudStartValue.KeyDown
    Watcher_EnterTabsToNextControl(e)
  End Sub

  ReadOnly Property WasCancelled As Boolean
    Get
      Return bUserCancelledForm
    End Get
  End Property

  ReadOnly Property StartValue As Integer
    Get
      Return iTypedInStartValue
    End Get
  End Property

End Class
