''' <summary>
''' The values the forms share: registry key names, the licence and language state, the run's
''' flags, counters and times, and the Word object in use.
''' </summary>
Public Module GlobalVariables
    Public Delegate Sub UpdateStatusBarTo(ByVal invokeControl As Object, ByVal target As Object, ByVal value As Integer, ByVal command As String)
    Public Delegate Sub AddItemsTo(ByVal firstList As Object, ByVal secondList As Object, ByVal imageIndex As Integer, ByVal Filename As String, ByVal FilePath As String)
    Public Delegate Sub SetControlText(ByVal invokeControl As Object, ByVal target As Object, ByVal [text] As String)

    ' The settings live under Software\super_category\ProductRegistryKey.
    Public super_category As String = "AdvWordFindReplace"
    Public ProductRegistryKey As String = "Pro6"
    Public DefaultLanguage As String = "en"
    Public Help As String = IO.Path.Combine(Application.StartupPath, "Help.html")

    Public HardDrive_ID As String = ""
    Public MAC_ID As String = ""
    Public Processor_ID As String = ""
    Public ProductCode As String = "AdvWordFindReplacePro6"
    Public IsRegistered As Boolean = False

    Public panelOption As String = ""
    Public stopProcess As Boolean = False
    Public pauseProcess As Boolean = False

    ' The result of each pair in each file: logArray(file index, pair index).
    Public logArray(0, 0) As String
    Public pathNew As String = ""
    Public currentFile As String = ""
    Public suffix As String = ""
    Public timeStamp As String = ""
    Public fileCtr As Integer
    Public timeStart As Date
    Public timeEnd As Date
    Public timeTaken As TimeSpan
    Public minTaken As String = ""
    Public oWord As Object
End Module
