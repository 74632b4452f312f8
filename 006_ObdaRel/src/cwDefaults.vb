''' <summary>
''' Starting names the wizard offers. None contains a space or punctuation, and none starts with a
''' digit.
''' </summary>
Module cwDefaults

   ' Default values.
   ' These constants provide default values used throughout the application.
   Public Const mwProjectName As String = "GeoMediaCommand"
   Public Const mwCommandName As String = "CommandClass"
   Public Const mwModuleName As String = "CommandMod"
   Public Const mwFormName As String = "frmCommand"
   Public Const mwCompanyName As String = "Pelrenor"
   Public Const mwApplicationName As String = "GeoMedia"

End Module
