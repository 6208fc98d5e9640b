<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts TimeCard in the test process as it starts itself and answers its dialogs as a user
''' would. Tests run one at a time, since the program keeps its state in one module.
''' </summary>
Module Program
    Public Const c_strUser As String = "Tester"
    ''' <summary>
    ''' The save path stored for the current start.
    ''' </summary>
    Public varLogPath As String
    ''' <summary>
    ''' The text of each dialog shown, in order.
    ''' </summary>
    Public varPrompts As New List(Of String)
    Private varAnswers As New Queue(Of String)

    ''' <summary>
    ''' Queues the answers to the next dialogs: the text of a button, after "text|" to type text
    ''' into the dialog first.
    ''' </summary>
    Sub Answer(ByVal ParamArray varButtons() As String)
        For Each varButton In varButtons
            varAnswers.Enqueue(varButton)
        Next
    End Sub

    ''' <summary>
    ''' Stores the test user and a save path holding the given lines (Nothing: no file), starts
    ''' the program with its module as a new process has it, runs the steps once the window is
    ''' up, then closes the window.
    ''' </summary>
    Sub RunProgram(ByVal varLines() As String, ByVal varSteps As Action)
        varLogPath = Path.Combine(Path.GetTempPath(), "timecard-test-" & Guid.NewGuid().ToString() & ".txt")
        If varLines IsNot Nothing Then File.WriteAllLines(varLogPath, varLines)
        Microsoft.Win32.Registry.SetValue(c_strKeyName, "User", c_strUser)
        Microsoft.Win32.Registry.SetValue(c_strKeyName, "SavePath", varLogPath)
        For Each varField In GetType(timecardmodule).GetFields()
            If Not varField.IsLiteral Then varField.SetValue(Nothing, Nothing)
        Next
        GetType(timecardmodule).TypeInitializer.Invoke(Nothing, Nothing)
        varPrompts.Clear()
        varAnswers.Clear()
        Dim varError As New Exception("The window did not come up.")
        Dim varShown As EventHandler = Nothing
        varShown = Sub()
                       RemoveHandler Application.Idle, varShown
                       Dim varWindow As timecard = My.Forms.timecard
                       varError = Nothing
                       Try
                           varSteps()
                       Catch ex As Exception
                           varError = ex
                       End Try
                       If Not varWindow.IsDisposed Then varWindow.Close()
                   End Sub
        AddHandler Application.Idle, varShown
        Using tmrAnswer As New Timer With {.Interval = 50}
            AddHandler tmrAnswer.Tick, AddressOf AnswerDialog
            tmrAnswer.Start()
            My.MyApplication.Main(New String() {})
        End Using
        RemoveHandler Application.Idle, varShown
        File.Delete(varLogPath)
        If varError IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(varError).Throw()
    End Sub

    ''' <summary>
    ''' Lets the program run until the condition holds, for at most five seconds.
    ''' </summary>
    Sub WaitFor(ByVal varCondition As Func(Of Boolean))
        Dim dteUntil As Date = Date.Now.AddSeconds(5)
        While Not varCondition() AndAlso Date.Now < dteUntil
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Notes the text of the open dialog and answers it; a dialog no test expects is cancelled,
    ''' so that the test fails on its prompts instead of hanging.
    ''' </summary>
    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim varDialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If varDialog Is Nothing Then Return
        Dim varMessage = varDialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        varPrompts.Add(If(varMessage Is Nothing, varDialog.Text, varMessage.GetValue(varDialog)))
        If varAnswers.Count = 0 Then
            varDialog.DialogResult = DialogResult.Cancel
            Return
        End If
        Dim varAnswer() As String = varAnswers.Dequeue().Split("|"c)
        If varAnswer.Length = 2 Then
            FindControl(varDialog, Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = varAnswer(0)
        End If
        CType(FindControl(varDialog, Function(c) TypeOf c Is Button AndAlso c.Text.Replace("&", "") = varAnswer.Last()), Button).PerformClick()
    End Sub

    Private Function FindControl(ByVal varParent As Control, ByVal varMatch As Func(Of Control, Boolean)) As Control
        For Each varChild As Control In varParent.Controls
            If varMatch(varChild) Then Return varChild
            Dim varFound As Control = FindControl(varChild, varMatch)
            If varFound IsNot Nothing Then Return varFound
        Next
        Return Nothing
    End Function
End Module
