Module Program
    ''' <summary>
    ''' Reads the saved language, sets it as the UI culture before any form is built, and runs the
    ''' frmMain default instance, which frmOption and the other forms call back into.
    ''' </summary>
    Sub Main()
        Dim key As Microsoft.Win32.RegistryKey = GlobalRegistry.OpenRegistry()
        If key IsNot Nothing Then
            DefaultLanguage = key.GetValue("defLang", "en")
            key.Close()
        End If
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(DefaultLanguage)
        Application.Run(frmMain)
    End Sub
End Module
