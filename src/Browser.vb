''' <summary>
''' Represents different web browsers that can be used.
''' </summary>
Public Enum Browser
  ''' <summary>
  ''' Members take implicit values in declaration order, so reordering renumbers them.
  ''' </summary>
  DefaultBrowser   '0
  InternetExplorer '1
  Chrome           '2
  Firefox          '3
  Safari           '4
End Enum
