''' <summary>
''' Enumerates the numbering start methods.
''' </summary>
Public Enum NumberingStartMethod
  ''' <summary>
  ''' Members take implicit values 0, 1 and 2 in declaration order.
  ''' </summary>
  StartAtZero
  StartAtOne
  AskForStartValue
End Enum
