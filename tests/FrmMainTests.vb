'Description: Drives frmMain as Main starts it, clicking its buttons and answering its dialogs.
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with a fresh form and an
    ''' empty message list.
    ''' </summary>
    Private ReadOnly _form As New frmMain()
    Private ReadOnly _messages As New List(Of String)

    Public Sub New()
        ' The form is shown before any click, so it is the one open form that the dialog lookup in
        ' Click skips.
        _form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
    End Sub

    'Description:
    '   Clicks the button; each InputBox that opens gets the next answer, and each
    '   message box is read into _messages and closed.
    Private Sub Click(ByVal button As Button, ByVal ParamArray answers As String())
        ' Answers are used in the order the InputBoxes open, so "13", "5" gives the hours prompt
        ' 13 and the minutes prompt 5.
        Dim queue As New Queue(Of String)(answers)
        ' Tick runs on the UI thread through each modal dialog's message loop, which lets this
        ' handler reach dialogs while PerformClick is still blocked.
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                ' Any open form other than the main one is taken to be the dialog, and a tick with
                ' no dialog does nothing.
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot _form)
                If dialog Is Nothing Then Return
                Dim box As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                ' A dialog with no TextBox is treated as a message box, and its text is read from
                ' the private field msgbox_text.
                If box Is Nothing Then
                    _messages.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                    dialog.Close()
                Else
                    ' Dequeue throws if more InputBoxes open than answers were given.
                    box.Text = queue.Dequeue()
                    CType(dialog.AcceptButton, Button).PerformClick()
                End If
            End Sub
        timer.Start()
        button.PerformClick()
        ' The timer is disposed so that no tick fires after this click.
        timer.Dispose()
        ' Every answer must have been used, so a test passes exactly as many answers as the
        ' prompts that open.
        Assert.Empty(queue)
    End Sub

    <Fact>
    Public Sub StartShowsThreePartsAndZeroTimes()
        Assert.Equal("Some time stuff", _form.Text)
        Assert.Equal({"Part 1", "Part 2", "Part 3"}, {_form.gbPart1.Text, _form.gbPart2.Text, _form.gbPart3.Text})
        Assert.Equal({"Hours: 0", "Minutes: 0", "Hours2: 0", "Minutes2: 0"}, {_form.lblHours.Text, _form.lblMinutes.Text, _form.lblHours2.Text, _form.lblMinutes2.Text})
    End Sub

    <Fact>
    Public Sub EnterTimeShowsHoursAndMinutes()
        Click(_form.btnEnterTime, "13", "5")
        Assert.Equal({"Hours: 13", "Minutes: 5"}, {_form.lblHours.Text, _form.lblMinutes.Text})
        Assert.Empty(_messages)
    End Sub

    <Fact>
    Public Sub GetTotalMinutesOfPart1()
        ' 13 × 60 + 5 = 785.
        Click(_form.btnEnterTime, "13", "5")
        Click(_form.btnGetTotMinutes)
        Assert.Equal({"Total minutes are: 785"}, _messages)
    End Sub

    <Fact>
    Public Sub EnterSecondTimeShowsItsLabels()
        Click(_form.btnEnterTime2, "12", "0")
        Assert.Equal({"Hours: 12", "Minutes: 0"}, {_form.lblHours2.Text, _form.lblMinutes2.Text})
        Assert.Equal({"Hours: 0", "Minutes: 0"}, {_form.lblHours.Text, _form.lblMinutes.Text})
    End Sub

    <Fact>
    Public Sub DifferenceIsSecondMinusFirst()
        Click(_form.btnEnterTime, "13", "5")
        Click(_form.btnEnterTime2, "12", "0")
        Click(_form.btnDifference)
        ' 12 × 60 + 0 − 785 = −65.
        Assert.Equal({"Difference in minutes (Second from first) is: -65"}, _messages)
    End Sub

    <Theory>
    <InlineData("abc")>
    <InlineData("")>
    Public Sub HoursNotANumberChangesNothing(ByVal hours As String)
        Click(_form.btnEnterTime, "13", "5")
        ' Only one answer is given because the minutes prompt never opens after bad hours.
        Click(_form.btnEnterTime, hours)
        Assert.Equal({"Hours must be a number"}, _messages)
        Assert.Equal({"Hours: 13", "Minutes: 5"}, {_form.lblHours.Text, _form.lblMinutes.Text})
    End Sub

    <Fact>
    Public Sub MinutesNotANumberKeepsTheNewHoursAndOldMinutes()
        Click(_form.btnEnterTime, "13", "5")
        ' The hours are stored before the minutes are checked, so 3 stays while the old 5 minutes
        ' remain.
        Click(_form.btnEnterTime, "3", "x")
        Assert.Equal({"Minutes must be a number"}, _messages)
        Assert.Equal({"Hours: 3", "Minutes: 5"}, {_form.lblHours.Text, _form.lblMinutes.Text})
    End Sub

    <Fact>
    Public Sub DecimalsAreRoundedAndNumbersBeyondIntegerReported()
        ' 1.6 rounds to 2 and 2.4 rounds to 2.
        Click(_form.btnEnterTime, "1.6", "2.4")
        Assert.Equal({"Hours: 2", "Minutes: 2"}, {_form.lblHours.Text, _form.lblMinutes.Text})
        ' This value is above Integer's maximum of 2147483647, and the failure stops the click
        ' before the minutes prompt opens.
        Click(_form.btnEnterTime, "99999999999")
        Assert.StartsWith("An error occurred: ", Assert.Single(_messages))
        Assert.Equal("Hours: 2", _form.lblHours.Text)
    End Sub

    <Fact>
    Public Sub TotalMinutesOverflowIsReportedOnceWithNoTotalOrDifference()
        ' 40000000 × 60 = 2400000000, which exceeds Integer's maximum, so each of the next two
        ' clicks yields only its one error message.
        Click(_form.btnEnterTime, "40000000", "0")
        Click(_form.btnGetTotMinutes)
        Click(_form.btnDifference)
        Assert.Equal(2, _messages.Count)
        Assert.All(_messages, Sub(message) Assert.StartsWith("An error occurred: ", message))
    End Sub

End Class
