Imports Microsoft.Win32

''' <summary>
''' The start, the language, About, activation, deactivation and exit.
''' </summary>
Public Class AppTests

    Private Shared Sub SaveSetting(ByVal name As String, ByVal value As String)
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        If value Is Nothing Then key.DeleteValue(name, False) Else key.SetValue(name, value)
        key.Close()
    End Sub

    Private Shared Function ReadSetting(ByVal name As String) As Object
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        Dim value As Object = key.GetValue(name)
        key.Close()
        Return value
    End Function

    <Fact>
    Public Sub StartOpensTheStepsInTheSavedLanguageAndExitAsksFirst()
        Dim steps As Integer = 0, menus As Integer = 0, message As String = "", finalStep As String = ""
        Ui.Run(Sub()
                   SaveSetting("defLang", "es")
                   Try
                       Dim timer As New Timer With {.Interval = 200}
                       AddHandler timer.Tick, Sub()
                                                  If Not Ui.Main.Visible Then Return
                                                  timer.Stop()
                                                  steps = Ui.Main.tabMain.TabCount
                                                  menus = Ui.Main.menuMain.Items.Count
                                                  message = Ui.Main.lstAlertBox.Items(20).ToString
                                                  finalStep = Ui.Main.tlbFinalStep.Text
                                                  Ui.AnswerMessage(0)
                                                  Ui.Main.Close()
                                              End Sub
                       timer.Start()
                       Program.Main()
                   Finally
                       SaveSetting("defLang", "en")
                   End Try
               End Sub, showMain:=False)
        Assert.Equal(3, steps)
        Assert.Equal(3, menus)
        Assert.Equal("¿Desea salir?", message)
        Assert.Equal("Paso 3: Iniciar", finalStep)
        Assert.Equal({"¿Desea salir?"}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub TheLicenceCheckLeavesTheCopyUnregistered()
        Ui.Run(Sub()
                   Dim source As Reflection.FieldInfo = GetType(frmMain).GetField("source", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   Assert.True(Ui.WaitFor(Function() CStr(source.GetValue(Ui.Main)) <> ""))
                   Assert.False(GlobalVariables.IsRegistered)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitCanBeDeclined()
        Ui.Run(Sub()
                   Ui.AnswerMessage(1)
                   Ui.Main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(Ui.Main.Visible)
                   Assert.Equal({"Do you want to exit?"}, Ui.Messages)
               End Sub)
    End Sub
End Class
