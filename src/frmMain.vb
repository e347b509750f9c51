'Description: This program deals with entering and manipulating time.
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Description: This is the entry point to the program.
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Windows Forms needs the STAThread attribute on Main for dialogs and the clipboard.
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

#Region "Part 1"

    ''' <summary>
    ''' Both stay 0 until Enter time succeeds, and Part 2 and Part 3 read these same fields.
    ''' </summary>
    Dim _hours, _minutes As Integer

    'Description: 
    '   This event simply catches the necessary exceptions and information
    '   and then displays the hours and minutes that were entered (as gotten
    '   from the InTwo subroutine).
    Private Sub btnEnterTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnterTime.Click

        Try
            InTwo(_hours, _minutes)
            ' The labels are refreshed even when InTwo rejected the input, so they show whatever
            ' values the fields still hold.
            lblHours.Text = "Hours: " & _hours
            lblMinutes.Text = "Minutes: " & _minutes
        Catch exp As Exception
            MsgBox("An error occurred: " & exp.Message, MsgBoxStyle.Information, "Time time time")
        End Try

    End Sub

    'description: 
    '   These two functions actually get the Hours and Minutes that are to
    '   be returned. Basically it returns them based on what is supposed
    '   to happen, all of the checking has to do with making sure that they
    '   use proper data, all the other functions using them rely on that and
    '   therefore should *not* check for errors.
    Private Sub InTwo(ByRef h As Integer, ByRef m As Integer)
        Dim strHours, strMinutes As String

        strHours = InputBox("Enter the Hours:")

        If IsNumeric(strHours) = True Then
            ' IsNumeric also accepts decimals, so the implicit conversion rounds them, e.g. "1.6"
            ' becomes 2; a value beyond the Integer range throws OverflowException, which the
            ' caller's Try reports.
            h = strHours
            strMinutes = InputBox("Enter the Minutes:")
            If IsNumeric(strMinutes) = True Then
                ' If the hours were accepted but the minutes are not, h is already updated while m
                ' keeps its previous value.
                m = strMinutes
            Else
                MsgBox("Minutes must be a number", MsgBoxStyle.Information, "Time time time")
            End If
        Else
            MsgBox("Hours must be a number", MsgBoxStyle.Information, "Time time time")
            Exit Sub
        End If

    End Sub

    'Description:
    '   Gets the total minutes as equated by the Hours and Minutes entered
    '   during the InTwo subroutine.
    Private Function GetTotalMinutes(ByVal intHours As Integer, ByVal intMinutes As Integer) As Integer
        ' Hours and minutes are not range-checked, so 1 hour and 90 minutes gives 60 + 90 = 150,
        ' and 13:05 gives 785.
        Dim intTotMinutes As Integer = 0

        Try

            'Remember - the times entered are 24 hour times, so 13 Hours = 13:03,
            '12 Hours = 12:03, etc. Therefore there are 60 minutes in an hour,
            'so no need to do the Hours divided into 12.

            'Anyway - Get the total minutes, having 24 hours for every 1440 minutes,
            'so we take the Hours and multiply by 60, then we add the Minutes
            intTotMinutes = (intHours * 60) + intMinutes

            Return intTotMinutes
        Catch exp As Exception
            ' An overflow goes on to the caller, whose Try reports it, so no total is shown.
            Throw
        End Try
    End Function

    'Description: 
    '   This simply catches any exceptions and then displays the total
    '   minutes in a message box.
    Private Sub btnGetTotMinutes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetTotMinutes.Click

        Try
            'Do it (no silly justificaiton comments).
            MsgBox("Total minutes are: " & GetTotalMinutes(_hours, _minutes), MsgBoxStyle.Information, "Time time time")
        Catch exp As Exception
            MsgBox("An error occurred: " & exp.Message, MsgBoxStyle.Information, "Time time time")
        End Try

    End Sub

#End Region

#Region "Part 3"

    Dim _hours2, _minutes2 As Integer

    'Description:
    '   First gets the total minutes that was entered by the user (first time).
    '   To get the total minutes, the first entry is found (via the function
    '   GoetTotalMinites) and then subtracted from the total minites to get
    '   the total difference between the two times.
    Private Function TimeDifferenceInMins(ByVal intHours1 As _
        Integer, ByVal intMinutes1 As Integer, ByVal intHours2 As _
        Integer, ByVal intMinutes2 As Integer) As Integer

        Try

            ' The second time minus the first, with no wrap past midnight: 12:00 minus 13:05 is
            ' 720 - 785 = -65.
            Return GetTotalMinutes(intHours2, intMinutes2) - GetTotalMinutes(intHours1, intMinutes1)

        Catch exp As Exception
            Throw
        End Try
    End Function

    'Description:
    '   Simply executes all the part 2 functions (keeping them away from the form).
    Private Sub btnEnterTime2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnterTime2.Click

        Try
            InTwo(_hours2, _minutes2)
            lblHours2.Text = "Hours: " & _hours2
            lblMinutes2.Text = "Minutes: " & _minutes2
        Catch exp As Exception
            MsgBox("An error occurred: " & exp.Message, MsgBoxStyle.Information, "Time time time")
        End Try

    End Sub

    'Description: 
    '   This simply catches any exceptions and then displays the difference
    '   in minutes.
    Private Sub btnDifference_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDifference.Click

        Try
            ' Argument order matters: the Part 1 time goes first, so the result is second minus
            ' first.
            MsgBox("Difference in minutes (Second from first) is: " & TimeDifferenceInMins(_hours, _minutes, _hours2, _minutes2), MsgBoxStyle.Information, "Time time time")
        Catch exp As Exception
            MsgBox("An error occurred: " & exp.Message, MsgBoxStyle.Information, "Time time time")
        End Try

    End Sub

#End Region

End Class
