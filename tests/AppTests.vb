Imports Microsoft.Win32

''' <summary>
''' The start, the language, About, activation, deactivation and exit.
''' </summary>
Public Class AppTests

    ''' <summary>
    ''' Writes the named value under the key that GlobalRegistry.OpenRegistry returns, or deletes it
    ''' when value is Nothing. The False argument makes deleting an absent value a no-op rather than
    ''' an error, and the key is closed after every call.
    ''' </summary>
    Private Shared Sub SaveSetting(ByVal name As String, ByVal value As String)
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        If value Is Nothing Then key.DeleteValue(name, False) Else key.SetValue(name, value)
        key.Close()
    End Sub

    ''' <summary>
    ''' Returns Nothing when the value is absent, which the activation test relies on through
    ''' Assert.Null.
    ''' </summary>
    Private Shared Function ReadSetting(ByVal name As String) As Object
        Dim key As RegistryKey = GlobalRegistry.OpenRegistry()
        Dim value As Object = key.GetValue(name)
        key.Close()
        Return value
    End Function

    ''' <summary>
    ''' Program.Main runs the whole start while Ui.Run keeps the main form hidden (showMain:=False).
    ''' Every 200 ms the timer checks whether the form has appeared, then reads its controls, queues
    ''' the answer and closes it so that Program.Main can return.
    ''' </summary>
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
                                                  ' The controls are read inside the tick because
                                                  ' Program.Main does not return until the form has
                                                  ' closed, so nothing could be read after it.
                                                  message = Ui.Main.lstAlertBox.Items(20).ToString
                                                  finalStep = Ui.Main.tlbFinalStep.Text
                                                  ' The answer is queued before Close so that the exit
                                                  ' question Close raises is taken with its first
                                                  ' button, which is the only message Ui.Messages then
                                                  ' holds.
                                                  Ui.AnswerMessage(0)
                                                  Ui.Main.Close()
                                              End Sub
                       timer.Start()
                       Program.Main()
                   Finally
                       ' Restores English even when the body throws, so later tests start in the
                       ' default language.
                       SaveSetting("defLang", "en")
                   End Try
               End Sub, showMain:=False)
        Assert.Equal(3, steps)
        Assert.Equal(3, menus)
        Assert.Equal("¿Desea salir?", message)
        Assert.Equal("Paso 3: Iniciar", finalStep)
        Assert.Equal({"¿Desea salir?"}, Ui.Messages)
    End Sub

    ''' <summary>
    ''' Waits up to WaitFor's default 20 seconds for frmMain's private field source to become
    ''' non-empty. Only then does it check that the copy is still unregistered; Ui.Run sets
    ''' IsRegistered to False before every body.
    ''' </summary>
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
                   ' Button 1 is the second button, so the exit question is declined and the form
                   ' must stay open.
                   Ui.AnswerMessage(1)
                   Ui.Main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(Ui.Main.Visible)
                   Assert.Equal({"Do you want to exit?"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsVersion()
        Dim version As String = ""
        Ui.Run(Sub()
                   ' The answer is queued before the click, so it is waiting when the About box
                   ' appears. The version text is copied into a local variable and checked only
                   ' after Ui.Run returns.
                   Ui.AnswerForm(Of AboutBox1)(Sub(f)
                                                   version = f.LabelVersion.Text
                                                   f.OKButton.PerformClick()
                                               End Sub)
                   Ui.Main.AboutToolStripMenuItem.PerformClick()
               End Sub)
        Assert.Equal("Version 6.0.0.0", version)
    End Sub

    <Fact>
    Public Sub ActivationIsRefusedAndDeactivationForgetsTheLicence()
        Dim answer As String = ""
        Ui.Run(Sub()
                   ' Removes any stored value first, so the Null check below can pass only if a
                   ' refused activation stores nothing.
                   SaveSetting("email", Nothing)
                   Ui.AnswerForm(Of BuyForm)(Sub(f)
                                                 f.txtEmail.Text = "buyer@example.com"
                                                 f.btnActivate.PerformClick()
                                                 answer = f.lblAnswer.Text
                                                 f.btnClose.PerformClick()
                                             End Sub)
                   Ui.Main.mnuActivate.PerformClick()
                   Assert.False(GlobalVariables.IsRegistered)
                   Assert.Null(ReadSetting("email"))

                   ' Stores a value by hand so the test can show that deactivation deletes it.
                   SaveSetting("email", "buyer@example.com")
                   Ui.Main.mnuDeactivate.PerformClick()
                   Assert.Null(ReadSetting("email"))
                   Assert.Equal({"This copy has been deactivated."}, Ui.Messages)
               End Sub)
        Assert.Equal("The licence service refused the request.", answer)
    End Sub

    <Fact>
    Public Sub ADeclinedLanguageSwitchKeepsTheLanguage()
        Ui.Run(Sub()
                   ' Both the stored and the in-memory language start as "en". Answer 1 declines
                   ' the restart question, so neither value may change.
                   SaveSetting("defLang", "en")
                   GlobalVariables.DefaultLanguage = "en"
                   Ui.AnswerMessage(1)
                   Ui.Main.SpanishMenuItem.PerformClick()
                   Assert.Equal("en", ReadSetting("defLang"))
                   Assert.Equal("en", GlobalVariables.DefaultLanguage)
                   Assert.Equal({"The program will restart to switch the language. Continue?"}, Ui.Messages)
               End Sub)
    End Sub
End Class
