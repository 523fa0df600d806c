Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body on the UI thread, where the forms' default instances live (they belong to
''' the thread that asks for them), with no form open at first, and answers the dialogs the body
''' opens, in the order they are queued. A message box nobody queued an answer for is closed
''' with its first button. The text of every message box shown is kept in Messages. An answer
''' runs after the timer's tick, because a dialog it opens would otherwise stop the timer.
''' </summary>
Public Class Ui
    Public Shared ReadOnly Messages As New List(Of String)
    Private Shared ReadOnly answers As New Queue(Of Func(Of Form, Action))
    Private Shared ReadOnly seen As New HashSet(Of Form)
    Private Shared ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private Shared uiThread As Threading.Thread

    Public Shared ReadOnly Property Main As frmMain
        Get
            Return AdvWordFindReplacePro6.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Shared Sub Run(ByVal body As Action, Optional ByVal showMain As Boolean = True)
        Dim failure As Exception = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        ' One thread serves every test: under Mono, Windows Forms posts the BackgroundWorkers'
        ' completions to the first thread that used them.
        If uiThread Is Nothing Then
            uiThread = New Threading.Thread(Sub()
                                                For Each job As Action In work.GetConsumingEnumerable()
                                                    job()
                                                Next
                                            End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(Threading.ApartmentState.STA)
            uiThread.Start()
        End If
        work.Add(Sub()
                     Messages.Clear()
                     answers.Clear()
                     seen.Clear()
                     GlobalVariables.IsRegistered = False
                     Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.InvariantCulture
                     Dim timer As New Timer With {.Interval = 100}
                     AddHandler timer.Tick, AddressOf Answer
                     timer.Start()
                     Try
                         If showMain Then
                             Main.Show()
                             Application.DoEvents()
                         End If
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         timer.Stop()
                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                             f.Hide()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(180000) Then Throw New TimeoutException("The test's UI thread did not end.")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>A new empty folder holding the given text files (name, text, name, text ...).</summary>
    Public Shared Function Folder(ByVal ParamArray namesAndTexts As String()) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "awfr-test-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        For i As Integer = 0 To namesAndTexts.Length - 2 Step 2
            IO.File.WriteAllText(IO.Path.Combine(path, namesAndTexts(i)), namesAndTexts(i + 1))
        Next
        Return path
    End Function

    ''' <summary>Adds the given files through Add Files, as a user picks them in its dialog.</summary>
    Public Shared Sub AddFiles(ByVal ParamArray paths As String())
        AnswerFileDialog(paths)
        Main.tlbAddFiles.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds a pair on step 2, as a user types it and clicks Add. Step 2 opens only once there are
    ''' files, so a file is added first where the list has none.
    ''' </summary>
    Public Shared Sub AddPair(ByVal find As String, ByVal replace As String)
        If Main.lstFiles.Items.Count = 0 Then AddFiles(IO.Path.Combine(Folder("a.txt", ""), "a.txt"))
        Main.tabMain.SelectedIndex = 1
        Main.txtFindWord.Text = find
        Main.txtReplaceWord.Text = replace
        Main.btnAddSet.PerformClick()
    End Sub

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim endTime As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > endTime Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Clicks the message box button at the given position (0 is the first).</summary>
    Public Shared Sub AnswerMessage(ByVal button As Integer)
        answers.Enqueue(Function(f) If(IsMessageBox(f), Sub() Buttons(f)(button).PerformClick(), Nothing))
    End Sub

    ''' <summary>Types the given paths into the next open or save dialog and accepts it.</summary>
    Public Shared Sub AnswerFileDialog(ByVal ParamArray paths As String())
        answers.Enqueue(Function(f)
                            Dim name As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                            If name Is Nothing OrElse IsMessageBox(f) Then Return Nothing
                            Return Sub()
                                       name.Text = If(paths.Length = 1, paths(0), String.Join(" ", paths.Select(Function(p) """" & p & """")))
                                       Buttons(f).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                                   End Sub
                        End Function)
    End Sub

    ''' <summary>Presses Cancel in the next dialog that is not a message box.</summary>
    Public Shared Sub AnswerCancel()
        answers.Enqueue(Function(f) If(IsMessageBox(f), Nothing, New Action(Sub() Buttons(f).First(Function(b) b.Text = "Cancel").PerformClick())))
    End Sub

    ''' <summary>Picks the given folder in the next folder dialog (Nothing cancels it).</summary>
    Public Shared Sub AnswerFolderDialog(ByVal dialog As FolderBrowserDialog, ByVal path As String)
        answers.Enqueue(Function(f)
                            If Not f.Controls.Cast(Of Control).Any(Function(c) c.GetType().Name = "FolderBrowserTreeView") Then Return Nothing
                            Return Sub()
                                       Buttons(f).First(Function(b) b.Text = If(path Is Nothing, "Cancel", "OK")).PerformClick()
                                       ' The dialog ends once this call is over, with the folder the user picked.
                                       If path IsNot Nothing Then dialog.SelectedPath = path
                                   End Sub
                        End Function)
    End Sub

    ''' <summary>Hands the next form of type T that opens to the given action.</summary>
    Public Shared Sub AnswerForm(Of T As Form)(ByVal action As Action(Of T))
        answers.Enqueue(Function(f) If(TypeOf f Is T, Sub() action(CType(f, T)), Nothing))
    End Sub

    Private Shared Function IsMessageBox(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Private Shared Function Buttons(ByVal f As Form) As List(Of Button)
        Return f.Controls.OfType(Of Button).ToList()
    End Function

    ''' <summary>A dialog that closes may be shown again, as frmOption and the file dialogs are.</summary>
    Private Shared Sub Answered(ByVal f As Form)
        Dim hidden As EventHandler = Nothing
        hidden = Sub()
                     If f.Visible Then Return
                     seen.Remove(f)
                     RemoveHandler f.VisibleChanged, hidden
                 End Sub
        seen.Add(f)
        AddHandler f.VisibleChanged, hidden
    End Sub

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse seen.Contains(f) OrElse f Is Main Then Continue For
            If IsMessageBox(f) Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
            End If
            Dim reply As Action = If(answers.Count > 0, answers.Peek()(f), Nothing)
            If reply IsNot Nothing Then
                Answered(f)
                answers.Dequeue()
                f.BeginInvoke(reply)
            ElseIf IsMessageBox(f) Then
                Answered(f)
                Buttons(f)(0).PerformClick()
            End If
        Next
    End Sub
End Class
