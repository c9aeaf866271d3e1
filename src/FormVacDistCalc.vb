Option Explicit On
Option Strict On

Public Class FormVacDistCalc

    ' ==============================================================================
    '  Purpose: This program allow the user to enter the speed they average and 
    '           the days of travel. Then will ask for their Daily speed for that
    '           number of days will do the calculations to determine the total
    '           total distance traveled.
    '                   
    '     Date: November 22, 2016
    ' ==============================================================================
    '                      Data Dictionary
    '------------------------------------------------------------------------------
    ' Variable                 |               Purpose 
    '------------------------------------------------------------------------------
    ' Dec_Days                 | User input for number of days hiking.
    ' Int_Days                 | Variable to convert decimal to integer.
    ' Dec_Speed                | User input for average speed per hour.
    ' Dec_DailyMiles           | calculated daily miles variable.
    ' Dec_TotalMiles           | calculated total miles traveled variable.
    ' Dec_WorkingTotal         | keeps all the daily mile totals for grand total.
    ' Dec_DailyHours           | Holds daily hours from Str_InputDailyHours
    ' Str_Days                 | Holds original text value for days.
    ' Str_Speed                | Holds original text value for speed.
    ' Str_InputDailyHours      | Used to get hours a day is traveling.
    '------------------------------------------------------------------------------
    Dim Dec_Days As Decimal
    Dim Int_Days As Integer
    Dim Dec_Speed As Decimal
    Dim Dec_DailyMiles As Decimal
    Dim Dec_TotalMiles As Decimal
    ''' <summary>
    ''' Sum of speed times hours over the accepted days. At speed 60 with days of 8 and 5.5 hours it
    ''' is 480 + 330 = 810, shown as 810.0.
    ''' </summary>
    Dim Dec_WorkingTotal As Decimal
    Dim Dec_DailyHours As Decimal
    Dim Str_Days As String
    Dim Str_Speed As String
    Dim Str_InputDailyHours As String

    ' ==============================================================================
    ' Name: EXITToolStripMenuItem_Click
    ' Role: Close the form.
    ' ==============================================================================
    Private Sub EXITToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EXITToolStripMenuItem.Click

        Me.Close()

    End Sub

    ' ==============================================================================
    ' Name:ClearToolStripMenuItem_Click 
    ' Role: Clear program for redo.
    ' ==============================================================================
    Private Sub ClearToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearToolStripMenuItem.Click

        ' Clear the text boxes.

        TextBoxSpeed.Clear()
        TextBoxDays.Clear()
        TextBoxTotalMiles.Clear()

        ' Clear variables.
        Dec_Days = 0
        Int_Days = 0
        Dec_Speed = 0
        Dec_DailyHours = 0
        Dec_TotalMiles = 0
        Dec_WorkingTotal = 0
        Str_InputDailyHours = ""
        TextBoxDays.Clear()
        TextBoxSpeed.Clear()

    End Sub

    ' ==============================================================================
    ' Name: ButtonEnterDailyTravel_Click
    ' Role: Validate the input, ask for the daily hours and calculate the total miles.
    ' ==============================================================================
    Private Sub ButtonEnterDailyTravel_Click(sender As Object, e As EventArgs) Handles ButtonEnterDailyTravel.Click

        ' Keep the origonal text for later.
        Str_Days = TextBoxDays.Text
        Str_Speed = TextBoxSpeed.Text

        ' Check is valid number.
        If Not (IsNumeric(TextBoxDays.Text)) Then
            ' Ask no hours for days that are not a number.
            Int_Days = 0
            TextBoxDays.Text = "ERROR"

        Else

            ' Convert the value to a integer with no decimal places.
            Int_Days = CInt(TextBoxDays.Text)

            ' Check that it is not less than or equal to zero.
            If Int_Days <= 0 Then
                ' CInt rounds .5 to even, so "2.5" gives 2 days and "3.5" gives 4. "0.4" becomes 0
                ' and the loop below runs no times.
                TextBoxDays.Text = "Error"
            End If

        End If

        ' Check is valid number.
        If Not (IsNumeric(TextBoxSpeed.Text)) Then
            ' Ask no hours without a valid speed.
            Int_Days = 0
            TextBoxSpeed.Text = "ERROR"

        Else

            ' Convert the value to a decimal.
            Dec_Speed = CDec(TextBoxSpeed.Text)

            ' Check that it is not negative or zero.
            If Dec_Speed <= 0 Then
                TextBoxSpeed.Text = "Error"
                Int_Days = 0
            End If

        End If

        ' Start this trip's total from zero.
        Dec_WorkingTotal = 0

        ' Ask the hours per day.
        For Counter As Integer = 1 To Int_Days
            ' Get Daily hours per day.

            Str_InputDailyHours = InputBox("Enter number of Travel Hours for Day # " + Counter.ToString + vbCrLf + vbCrLf + "(Cancel will compute total so far)", "Daily Travel Hours Entry Box", "")

            'Check if the string returned is empty.
            If Str_InputDailyHours = String.Empty Then
                MessageBox.Show("Please enter something.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' InputBox also returns an empty string on Cancel, so Cancel lands here and the
                ' loop moves on to the next day with nothing added.
                Continue For
            End If

            ' Check that it is numeric.
            If Not (IsNumeric(Str_InputDailyHours)) Then
                MessageBox.Show("Input should be numeric", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Continue For

            End If

            ' Convert the value to a decimal.
            Dec_DailyHours = CDec(Str_InputDailyHours)

            ' Check that it is not negative or zero.
            If Dec_DailyHours <= 0 Then
                ' There is no Continue For here. A zero still passes the range check below and
                ' adds 0 miles, while a negative value fails it and adds nothing.
                MessageBox.Show("Hours should be a positive number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Check the hours are not unsafe & receive the message.
            If Dec_DailyHours >= 20 Then
                ' Days of 20 hours or more fail the range check below, so the day is counted but
                ' adds no miles.
                MessageBox.Show("Unsafe number of hours entered. Take today off and sleep.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Check that the daily hours are between zero and 20.
            If Dec_DailyHours >= 0 And Dec_DailyHours < 20 Then

                ' Compute the daily miles traveled.
                Dec_DailyMiles = Dec_Speed * Dec_DailyHours

                ' statement to bring the working total up to date.
                Dec_WorkingTotal = Dec_WorkingTotal + Dec_DailyMiles

            End If

        Next

        ' Compute total miles traveled during a vacation.
        Dec_TotalMiles = Dec_WorkingTotal

        ' Format and display the total miles traveled. 
        TextBoxTotalMiles.Text = Dec_TotalMiles.ToString("F1")

    End Sub
End Class
