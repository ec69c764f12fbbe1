''' <summary>
''' Solar Hijri (Persian) dates, written "yyyy/MM/dd" with Latin digits, and the Gregorian dates
''' they stand for. System.Globalization.PersianCalendar does the calendar.
''' </summary>
Module FarsiDate_Mod

    Private ReadOnly PersianCal As New Globalization.PersianCalendar

    ' Indexed by DayOfWeek, Sunday first; spelt as the Tags of the day cells.
    Private ReadOnly DayNames() As String = {"یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه", "شنبه"}

    ''' <summary>The Solar Hijri date of a day, as "yyyy/MM/dd".</summary>
    Public Function Fa_Date(ByVal EnDate As Date) As String
        Return PersianCal.GetYear(EnDate).ToString("0000") & "/" & PersianCal.GetMonth(EnDate).ToString("00") & "/" & PersianCal.GetDayOfMonth(EnDate).ToString("00")
    End Function

    ''' <summary>The Persian name of a day's weekday.</summary>
    Public Function Fa_Day(ByVal EnDate As Date) As String
        Return DayNames(EnDate.DayOfWeek)
    End Function

    ''' <summary>
    ''' The Gregorian date of a Solar Hijri "yyyy/MM/dd", as text that converts back to a Date. As
    ''' with DateSerial, a month or day out of range carries over: "1405/00/01" gives the first day
    ''' of the last month of 1404.
    ''' </summary>
    Public Function En_Date(ByVal FaDate As String) As String
        Dim parts() As String = FaDate.Split("/"c)
        Dim firstDay As Date = PersianCal.ToDateTime(CInt(parts(0)), 1, 1, 0, 0, 0, 0)
        Return CStr(PersianCal.AddMonths(firstDay, CInt(parts(1)) - 1).AddDays(CInt(parts(2)) - 1))
    End Function

    ''' <summary>"" when the text is a valid Solar Hijri "yyyy/MM/dd", else what is wrong with it.</summary>
    Public Function Test_Date(ByVal FaDate As String) As String
        If FaDate Is Nothing OrElse FaDate.Trim = "" Then Return "تاریخ وارد نشده است"
        If Not FaDate Like "####/##/##" Then Return "تاریخ باید به شکل سال/ماه/روز باشد"
        Dim year As Integer = CInt(FaDate.Substring(0, 4))
        Dim month As Integer = CInt(FaDate.Substring(5, 2))
        Dim day As Integer = CInt(FaDate.Substring(8, 2))
        If year < 1 Then Return "سال نادرست است"
        If month < 1 OrElse month > 12 Then Return "ماه نادرست است"
        If day < 1 OrElse day > PersianCal.GetDaysInMonth(year, month) Then Return "روز نادرست است"
        Return ""
    End Function

End Module
