Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Public Class TDateTime
    ''' <summary>
    ''' Maps 1–7 to three-letter names starting at Sunday, matching VB Weekday with Sunday as the
    ''' first day. Any other number leaves the return value at its default, Nothing.
    ''' </summary>
    Public Shared Function GetEnglishWeekdayName(WeekdaySN As Integer) As String
        On Error Resume Next
        Select Case WeekdaySN
            Case 1
                GetEnglishWeekdayName = "Sun"
            Case 2
                GetEnglishWeekdayName = "Mon"
            Case 3
                GetEnglishWeekdayName = "Tue"
            Case 4
                GetEnglishWeekdayName = "Wed"
            Case 5
                GetEnglishWeekdayName = "Thu"
            Case 6
                GetEnglishWeekdayName = "Fri"
            Case 7
                GetEnglishWeekdayName = "Sat"
        End Select
    End Function

    ''' <summary>
    ''' Maps 1–12 to three-letter month names; numbers out of that range return Nothing.
    ''' </summary>
    Public Shared Function GetEnglishMonthName(MonthSN As Integer) As String
        On Error Resume Next
        Select Case MonthSN
            Case 1
                GetEnglishMonthName = "Jan"
            Case 2
                GetEnglishMonthName = "Feb"
            Case 3
                GetEnglishMonthName = "Mar"
            Case 4
                GetEnglishMonthName = "Apr"
            Case 5
                GetEnglishMonthName = "May"
            Case 6
                GetEnglishMonthName = "Jun"
            Case 7
                GetEnglishMonthName = "Jul"
            Case 8
                GetEnglishMonthName = "Aug"
            Case 9
                GetEnglishMonthName = "Sep"
            Case 10
                GetEnglishMonthName = "Oct"
            Case 11
                GetEnglishMonthName = "Nov"
            Case 12
                GetEnglishMonthName = "Dec"
        End Select

    End Function

    ''' <summary>
    ''' Describes dat by its position among the same weekday in its month, as "MM|n|w", where w runs
    ''' from 0 for Sunday to 6 for Saturday.
    ''' </summary>
    Public Shared Function GetWeekdayOrdinal(dat As DateTime) As String
        On Error Resume Next
        Dim retStr As String
        Dim myweekday As Integer = VB.Weekday(dat, FirstDayOfWeek.Sunday)
        Dim daysThisMonth As Integer = DateTime.DaysInMonth(Year(dat), Month(dat))
        myweekday = VB.Weekday(dat, FirstDayOfWeek.Sunday)
        daysThisMonth = DateTime.DaysInMonth(Year(dat), Month(dat))
        Dim i As Integer
        Dim myCnt As Integer
        Dim retOrd As Integer
        ' Scans every day of the month. myCnt ends as the total count of dat's weekday, and retOrd
        ' as dat's position among them.
        For i = 1 To daysThisMonth
            If (myweekday = VB.Weekday(DateSerial(Year(dat), Month(dat), i), FirstDayOfWeek.Sunday)) Then
                myCnt = myCnt + 1
                If (i = Day(dat)) Then
                    retOrd = myCnt
                End If
            End If
        Next
        ' When dat is the last such weekday, a second "MM|L|w" entry is appended after "!!". For
        ' the fourth and last Friday of month 03 this gives "03|4|5!!03|L|5", while the second of
        ' four gives "03|2|5".
        If (myCnt = retOrd) Then
            retStr = Format(dat, "MM") & "|" & retOrd.ToString() & "|" & (myweekday - 1).ToString() & "!!" & Format(dat, "MM") & "|" & "L" & "|" & (myweekday - 1).ToString()
        Else
            retStr = Format(dat, "MM") & "|" & retOrd.ToString() & "|" & (myweekday - 1).ToString()
        End If
        Return retStr
    End Function
End Class
