Imports System.Reflection

Public Class TimerTests

    <Fact>
    Public Sub RealTimeKeepsFollowingTheBrowserUntilUnticked()
        ' Real time runs reflect passes on a timer until it is unticked, and locks the controls
        ' that would change a running pass.
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Visit(form, MakePicture("red", Color.Red))
            ' Ticking only the check box must also check the View menu item, disable Reflect and
            ' the mode controls, and turn off maximizing.
            form.CheckBoxTimer.Checked = True
            Assert.True(form.MItemViewTimer.Checked)
            Assert.False(form.ButtonReflect.Enabled)
            Assert.Equal("Calculating", form.ButtonReflect.Text)
            Assert.False(form.RadioButtonBroMode.Enabled OrElse form.RadioButtonTransMode.Enabled OrElse form.MItemViewMode.Enabled OrElse form.MItemViewReflect.Enabled)
            Assert.False(form.MaximizeBox)
            Assert.Equal("Calculating", form.SBPCalcStatus.Text)
            ' WaitFor allows ten seconds, so at least one timed pass must convert the red page.
            Assert.True(WaitFor(Function() Reflected(form, 5, 5).G = 76))
            ' The timer keeps running through a new visit, and later passes follow the new page.
            Visit(form, MakePicture("green", Color.Lime))
            Assert.True(WaitFor(Function() Reflected(form, 5, 5).G = 149))
            Assert.Matches("^convert with \d+ms interval$", form.SBPCalcSpeed.Text)

            ' Unticking through the menu stops the timer and clears the button text, the status
            ' texts and the progress bar.
            form.MItemViewTimer.PerformClick()
            Assert.False(form.CheckBoxTimer.Checked)
            Assert.False(form.Timer1.Enabled)
            Assert.True(form.ButtonReflect.Enabled)
            Assert.Equal("Reflect", form.ButtonReflect.Text)
            Assert.Equal("", form.SBPCalcStatus.Text)
            Assert.Equal("", form.SBPCalcSpeed.Text)
            Assert.Equal(0, form.ProgressBarTransTime.Value)
        Finally
            CloseForm(form)
        End Try
    End Sub

    ' The next interval follows the time a pass took: with the ratio of the speed chosen (High 1,
    ' Low 2) plus 15 ms for gray or 100 ms for a colour filter, unless the pass fell inside the
    ' band below the interval; never under 30 ms.
    <Fact>
    Public Sub TheIntervalFollowsThePassTime()
        Dim form As ColorDoctor.Form1 = StartForm()
        Try
            Visit(form, MakePicture("red", Color.Red))
            ' OnTick is not public on Timer, so invoking it through reflection raises Tick once
            ' and runs one pass at once, without waiting for the interval.
            Dim tick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
            ' High is the speed checked at start.
            For Each step_ As Tuple(Of MenuItem, Integer, Integer) In {Tuple.Create(CType(Nothing, MenuItem), 1, 1),
                                                                      Tuple.Create(form.MItemViewSpeedL, 1, 2),
                                                                      Tuple.Create(form.MItemViewSpeedL, 0, 2),
                                                                      Tuple.Create(form.MItemViewSpeedH, 0, 1)}
                If step_.Item1 IsNot Nothing Then step_.Item1.PerformClick()
                form.ComboBoxTransFilter.SelectedIndex = step_.Item2
                Dim ratio As Integer = step_.Item3
                ' calcSpeed, read before the tick, is the interval that the pass is judged
                ' against.
                Dim interval As Integer = CShort(Field(form, "calcSpeed"))
                tick.Invoke(form.Timer1, New Object() {EventArgs.Empty})
                ' timerSpan, read after the tick, is the time the pass took.
                Dim span As Integer = CShort(Field(form, "timerSpan"))
                Dim band As Integer = If(step_.Item2 = 0, 30, 200)
                Dim margin As Integer = If(step_.Item2 = 0, 15, 100)
                ' For example, Gray at High with interval 100: a span of 120 gives 120 + 15 = 135;
                ' a span of 80 falls within 70 to 100 and keeps 100; a span of 50 gives 65.
                If span > interval * ratio OrElse span < interval * ratio - band Then interval = span * ratio + margin
                interval = Math.Max(interval, 30)
                Assert.Equal(interval, form.Timer1.Interval)
                Assert.Equal("convert with " & interval & "ms interval", form.SBPCalcSpeed.Text)
            Next
        Finally
            CloseForm(form)
        End Try
    End Sub

End Class
