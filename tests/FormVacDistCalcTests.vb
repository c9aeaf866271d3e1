Imports System.Collections.Generic
Imports System.Drawing
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program through its own entry point, as mono runs it, and works its main window as a
''' user would. A timer on the program's thread answers each input box from Answers and closes each
''' message box, keeping its text in Messages.
''' </summary>
Public Class FormVacDistCalcTests

    ''' <summary>
    ''' Each input box the program opens takes the next answer. RunProgram asserts the queue is
    ''' empty at the end, so a test must give exactly as many answers as the boxes its job causes.
    ''' </summary>
    Private ReadOnly Answers As New Queue(Of String)
    ''' <summary>
    ''' Message box texts, in the order the boxes were closed. Tests read this after RunProgram
    ''' returns.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    Private Job As Action(Of FormVacDistCalc)
    ''' <summary>
    ''' Set on the program's thread, either by StartJob or from the entry point's exception, and
    ''' read only after Join.
    ''' </summary>
    Private Failure As Exception

    Private Sub RunProgram(ParamArray answersInOrder As String())
        For Each answer In answersInOrder
            Answers.Enqueue(answer)
        Next
        ' The program gets its own STA thread because the entry point runs the message loop and
        ' blocks until the main window closes.
        Dim program As New Thread(
            Sub()
                ' Mono fires no timer while its own Tick runs, so the job and the answers take one each.
                Dim jobTimer As New System.Windows.Forms.Timer With {.Interval = 50}
                Dim answerTimer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler jobTimer.Tick, AddressOf StartJob
                AddHandler answerTimer.Tick, AddressOf AnswerDialogs
                jobTimer.Start()
                answerTimer.Start()
                Try
                    ' Exceptions from the program arrive wrapped in TargetInvocationException, so
                    ' the inner one is kept as the real cause.
                    GetType(FormVacDistCalc).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                Catch ex As TargetInvocationException
                    Failure = ex.InnerException
                End Try
                jobTimer.Dispose()
                answerTimer.Dispose()
            End Sub)
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        ' Sixty seconds; a dialog left unanswered would otherwise hang the test run.
        Assert.True(program.Join(60000), "The program did not end.")
        If Failure IsNot Nothing Then Throw New Exception("The job failed.", Failure)
        Assert.Empty(Answers)
    End Sub

    ''' <summary>
    ''' Fires until the main window is visible, then stops its own timer so the job runs only once.
    ''' Closing the form afterwards ends the entry point, which lets RunProgram's Join return.
    ''' </summary>
    Private Sub StartJob(sender As Object, e As EventArgs)
        Dim form = Application.OpenForms.OfType(Of FormVacDistCalc)().FirstOrDefault()
        If form Is Nothing OrElse Not form.Visible Then Return
        DirectCast(sender, System.Windows.Forms.Timer).Stop()
        Try
            Job(form)
        Catch ex As Exception
            Failure = ex
        End Try
        If Not form.IsDisposed Then form.Close()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        ' Closing a form changes OpenForms, so the list is copied before looping.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf open Is FormVacDistCalc OrElse Not open.Visible Then Continue For
            ' Mono's message box is recognised by its type name and its text is read from a
            ' private field, which ties this to Mono's own types.
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                open.Close()
            Else
                ' Every other visible dialog is taken to be an input box with exactly one text
                ' box; Single throws otherwise, and Dequeue throws when the answers run out.
                open.Controls.OfType(Of TextBox)().Single().Text = Answers.Dequeue()
                open.AcceptButton.PerformClick()
            End If
        Next
    End Sub

    Private Shared Sub Enter(form As FormVacDistCalc, speed As String, days As String)
        form.TextBoxSpeed.Text = speed
        form.TextBoxDays.Text = days
        form.ButtonEnterDailyTravel.PerformClick()
    End Sub

    <Fact>
    Public Sub StartOpensTheCalculatorAsMainWindowWithItsArt()
        Job = Sub(form)
                  ' MainForm of the application framework must be this very window, not just
                  ' another instance.
                  Assert.Same(form, Global.AlsaDex.My.MyProject.Application.ApplicationContext.MainForm)
                  Assert.Equal(New Size(16, 16), form.BackgroundImage.Size)
                  Assert.Equal(Color.White.ToArgb(), form.Icon.ToBitmap().GetPixel(8, 8).ToArgb())
              End Sub
        RunProgram()
    End Sub

    <Fact>
    Public Sub TotalMilesIsSpeedTimesTheHoursOfEachDay()
        Job = Sub(form)
                  ' Two days take the answers 8 and 5.5 hours, so 60 × 13.5 = 810.0. Then one day
                  ' at 1 hour gives 10 × 1 = 10.0.
                  Enter(form, "60", "2")
                  Assert.Equal("810.0", form.TextBoxTotalMiles.Text)
                  Enter(form, "10", "1")
                  Assert.Equal("10.0", form.TextBoxTotalMiles.Text)
              End Sub
        RunProgram("8", "5.5", "1")
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SpeedAndDaysMarkNonNumericAsERRORAndNotPositiveAsErrorAndAskNoHours()
        Job = Sub(form)
                  ' Only this valid entry asks for hours, taking the single answer "8". The later
                  ' bad entries ask for none, and the total ends at 0.0.
                  Enter(form, "60", "1")
                  Enter(form, "60", "many")
                  Enter(form, "fast", "0")
                  Assert.Equal("ERROR", form.TextBoxSpeed.Text)
                  Assert.Equal("Error", form.TextBoxDays.Text)
                  Enter(form, "-5", "many")
                  Assert.Equal("Error", form.TextBoxSpeed.Text)
                  Assert.Equal("ERROR", form.TextBoxDays.Text)
                  Enter(form, "fast", "1")
                  Enter(form, "-5", "1")
                  Assert.Equal("0.0", form.TextBoxTotalMiles.Text)
              End Sub
        RunProgram("8")
    End Sub

    <Fact>
    Public Sub DailyHoursChecksWarnAndTheOtherDaysStillCount()
        Job = Sub(form)
                  ' Six days take the six answers in order. The first five are rejected with a
                  ' message each, so only the 3-hour day counts: 10 × 3 = 30.0.
                  Enter(form, "10", "6")
                  Assert.Equal("30.0", form.TextBoxTotalMiles.Text)
              End Sub
        RunProgram("", "lots", "-2", "0", "25", "3")
        Assert.Equal({"Please enter something.", "Input should be numeric", "Hours should be a positive number",
                      "Hours should be a positive number", "Unsafe number of hours entered. Take today off and sleep."}, Messages)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxes()
        Job = Sub(form)
                  Enter(form, "60", "1")
                  ' Entering first makes sure Clear has text to empty in all three boxes.
                  form.ClearToolStripMenuItem.PerformClick()
                  Assert.Equal({"", "", ""}, {form.TextBoxSpeed.Text, form.TextBoxDays.Text, form.TextBoxTotalMiles.Text})
              End Sub
        RunProgram("8")
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowAndEndsTheProgram()
        Job = Sub(form)
                  form.EXITToolStripMenuItem.PerformClick()
                  ' The form is already disposed here, so StartJob skips its own Close.
                  Assert.True(form.IsDisposed)
              End Sub
        RunProgram()
    End Sub
End Class
