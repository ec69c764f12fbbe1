Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Fills lblDay0 to lblDay38 in order with the days of the month chosen by txtYear and
    ''' ListBox1. tmpDate always holds the next day still to be placed. It moves forward only when a
    ''' cell takes that day, so cells before the month's first weekday stay empty. Once the month
    ''' number changes, every later cell is hidden.
    ''' </summary>
    Public Sub Set_Date()
        ' tmpDate is an Object, so each use below is late-bound. Fa_Date, Fa_Day and DateAdd
        ' receive the value with whatever run-time type it holds at that moment: first En_Date's
        ' result, then the Date from each advance.
        Dim tmpDate As Object

        ' The string is built as "year/MM/01", so SelectedIndex 0 gives "01" and 11 gives "12".
        ' With no selection, SelectedIndex is -1 and the month part becomes "00". txtYear.Text is
        ' passed in as typed.
        tmpDate = En_Date(txtYear.Text & "/" & Format(ListBox1.SelectedIndex + 1, "00") & "/01")

        ' Mid reads characters 6 and 7, so Fa_Date must return "yyyy/MM/dd" with a four-digit
        ' year; for "1402/07/15" this reads "07". Only the month is compared, not the year. The
        ' walk covers at most 39 days, so it never reaches the same month number again.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            ' Tag holds the value Fa_Day must return for this column. The Tags must follow the
            ' weekday order, repeating every seven cells. On a mismatch the cell is hidden and
            ' tmpDate does not advance, so the same day is tried again in the next cell.
            If Fa_Day(tmpDate) = lblDay0.Tag Then

                ' Characters 9 and 10 are the day of the month. CInt drops the leading zero, so
                ' "05" is shown as 5.
                lblDay0.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                ' DateAdd returns a Date, which tmpDate, an Object, keeps as a Date. From here
                ' on, Fa_Date and Fa_Day are given that Date rather than En_Date's text, so both
                ' forms must give the same answer. The advance happens only after the cell is
                ' filled, which keeps exactly one day per visible cell.
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                ' Visible is set to True only on this path. A cell hidden by an earlier call for
                ' another month therefore shows again as soon as it takes a day. Only tmpDate
                ' carries state on to the next cell, so setting Visible after the advance does not
                ' affect any later check.
                lblDay0.Visible = True

            Else
                ' For lblDay0, this inner branch runs when day 1 does not fall on this column's
                ' weekday. The grid then starts with at least one blank cell, and the same day 1
                ' is tested next against lblDay1's Tag.
                lblDay0.Visible = False
                ' Hidden cells are set to "0" so that no day number from a previously shown month
                ' stays in them.
                lblDay0.Text = "0"
            End If
        Else
            ' This branch is reached once the month has ended, and every later cell also lands
            ' here because tmpDate no longer moves. For this first cell it also runs when
            ' En_Date's result does not fall in the chosen month. In that case the walk never
            ' starts and all 39 cells end up hidden.
            lblDay0.Visible = False
            ' The "0" keeps the label convertible by CInt, as FarsiCalendarfrm_Load does for every
            ' day label. Format turns it into "00", which can equal a day part only if Fa_Date
            ' returns "00" in characters 9 and 10.
            lblDay0.Text = "0"
        End If
        ' This is the same step as for lblDay0, repeated for each cell up to lblDay38. The cells
        ' differ only in their Tag, and each one continues from the tmpDate left by the cell
        ' before it.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            ' Tag is a plain Object, so this = is a late-bound comparison decided by the run-time
            ' types of Fa_Day's result and the Tag. The two must be comparable kinds for a match
            ' to happen at all.
            If Fa_Day(tmpDate) = lblDay1.Tag Then

                ' Assigning the Integer to Text turns it back into a string, so a day part of "05"
                ' is shown as "5". FarsiCalendarfrm_Load pads the number again with Format "00"
                ' before comparing it with today's day.
                lblDay1.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                ' If day 1 lands in this cell, this is the first advance, and tmpDate still holds
                ' En_Date's own result. DateAdd must convert that result to a Date. If it is text,
                ' it has to be in a form the current culture can read as a date, otherwise this
                ' line throws.
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay1.Visible = True
            Else
                ' With Tags in weekday order, a filled cell always leaves tmpDate on the weekday
                ' of the next cell's Tag. This inner Else is therefore reached only for the
                ' leading blanks before day 1. If day 1 sits under lblDay3, then lblDay0 to
                ' lblDay2 end up here.
                lblDay1.Visible = False
                lblDay1.Text = "0"
            End If
        Else
            ' For lblDay1, this outer Else is reached only when lblDay0's month check already
            ' failed, or when the month has a single day. A day 1 placed in lblDay0 leaves tmpDate
            ' on day 2, and a hidden lblDay0 leaves it on day 1.
            lblDay1.Visible = False
            lblDay1.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay2.Tag Then

                lblDay2.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay2.Visible = True
            Else
                lblDay2.Visible = False
                lblDay2.Text = "0"
            End If
        Else
            lblDay2.Visible = False
            lblDay2.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay3.Tag Then

                lblDay3.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay3.Visible = True
            Else
                lblDay3.Visible = False
                lblDay3.Text = "0"
            End If
        Else
            lblDay3.Visible = False
            lblDay3.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay4.Tag Then

                lblDay4.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay4.Visible = True
            Else
                lblDay4.Visible = False
                lblDay4.Text = "0"
            End If
        Else
            lblDay4.Visible = False
            lblDay4.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay5.Tag Then

                lblDay5.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay5.Visible = True
            Else
                lblDay5.Visible = False
                lblDay5.Text = "0"
            End If
        Else
            lblDay5.Visible = False
            lblDay5.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            ' lblDay6 is the last cell that can be a leading blank when the Tags cycle every seven
            ' cells. If Fa_Day returns a value that none of lblDay0 to lblDay6 holds, tmpDate
            ' never advances and the month check keeps passing. Every cell then takes the inner
            ' Else, and the whole grid is hidden.
            If Fa_Day(tmpDate) = lblDay6.Tag Then

                lblDay6.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay6.Visible = True
            Else
                lblDay6.Visible = False
                lblDay6.Text = "0"
            End If
        Else
            lblDay6.Visible = False
            lblDay6.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            ' Example, with the Tags repeating every seven cells. lblDay7 shares lblDay0's Tag and
            ' starts the second row. If day 1 went to lblDay3, then lblDay4 to lblDay6 took days 2
            ' to 4, and this cell takes day 5.
            If Fa_Day(tmpDate) = lblDay7.Tag Then

                lblDay7.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay7.Visible = True
            Else
                lblDay7.Visible = False
                lblDay7.Text = "0"
            End If
        Else
            lblDay7.Visible = False
            lblDay7.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay8.Tag Then

                lblDay8.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay8.Visible = True
            Else
                lblDay8.Visible = False
                lblDay8.Text = "0"
            End If
        Else
            lblDay8.Visible = False
            lblDay8.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay9.Tag Then

                lblDay9.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay9.Visible = True
            Else
                lblDay9.Visible = False
                lblDay9.Text = "0"
            End If
        Else
            lblDay9.Visible = False
            lblDay9.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay10.Tag Then

                lblDay10.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay10.Visible = True
            Else
                lblDay10.Visible = False
                lblDay10.Text = "0"
            End If
        Else
            lblDay10.Visible = False
            lblDay10.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay11.Tag Then

                lblDay11.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay11.Visible = True
            Else
                lblDay11.Visible = False
                lblDay11.Text = "0"
            End If
        Else
            lblDay11.Visible = False
            lblDay11.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay12.Tag Then

                lblDay12.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay12.Visible = True
            Else
                lblDay12.Visible = False
                lblDay12.Text = "0"
            End If
        Else
            lblDay12.Visible = False
            lblDay12.Text = "0"
        End If
        ' Once the walk has started, each cell shows one more than the cell before it. The day
        ' shown is this cell's index minus the index of the cell that took day 1, plus one. With
        ' day 1 in lblDay2, lblDay13 shows 13 - 2 + 1 = 12.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay13.Tag Then

                lblDay13.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay13.Visible = True
            Else
                lblDay13.Visible = False
                lblDay13.Text = "0"
            End If
        Else
            lblDay13.Visible = False
            lblDay13.Text = "0"
        End If
        ' If a cell's Tag is out of weekday order, the Tag test fails in mid-month. The cell is
        ' then hidden as a blank inside the month and tmpDate stays put, so where the later days
        ' land depends on which following cell next matches that same day.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay14.Tag Then

                lblDay14.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay14.Visible = True
            Else
                lblDay14.Visible = False
                lblDay14.Text = "0"
            End If
        Else
            lblDay14.Visible = False
            lblDay14.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay15.Tag Then

                lblDay15.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay15.Visible = True
            Else
                lblDay15.Visible = False
                lblDay15.Text = "0"
            End If
        Else
            lblDay15.Visible = False
            lblDay15.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay16.Tag Then

                lblDay16.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay16.Visible = True
            Else
                lblDay16.Visible = False
                lblDay16.Text = "0"
            End If
        Else
            lblDay16.Visible = False
            lblDay16.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay17.Tag Then

                lblDay17.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay17.Visible = True
            Else
                lblDay17.Visible = False
                lblDay17.Text = "0"
            End If
        Else
            lblDay17.Visible = False
            lblDay17.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay18.Tag Then

                lblDay18.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay18.Visible = True
            Else
                lblDay18.Visible = False
                lblDay18.Text = "0"
            End If
        Else
            lblDay18.Visible = False
            lblDay18.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay19.Tag Then

                lblDay19.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay19.Visible = True
            Else
                lblDay19.Visible = False
                lblDay19.Text = "0"
            End If
        Else
            lblDay19.Visible = False
            lblDay19.Text = "0"
        End If
        ' In every filled cell, Fa_Date is called once for the month check and again for the day
        ' number, both on the same tmpDate. The shown day belongs to the checked month only if
        ' Fa_Date returns the same text for the same date on each call.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay20.Tag Then

                lblDay20.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay20.Visible = True
            Else
                lblDay20.Visible = False
                lblDay20.Text = "0"
            End If
        Else
            lblDay20.Visible = False
            lblDay20.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay21.Tag Then

                lblDay21.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay21.Visible = True
            Else
                lblDay21.Visible = False
                lblDay21.Text = "0"
            End If
        Else
            lblDay21.Visible = False
            lblDay21.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay22.Tag Then

                lblDay22.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay22.Visible = True
            Else
                lblDay22.Visible = False
                lblDay22.Text = "0"
            End If
        Else
            lblDay22.Visible = False
            lblDay22.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay23.Tag Then

                lblDay23.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay23.Visible = True
            Else
                lblDay23.Visible = False
                lblDay23.Text = "0"
            End If
        Else
            lblDay23.Visible = False
            lblDay23.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay24.Tag Then

                lblDay24.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay24.Visible = True
            Else
                lblDay24.Visible = False
                lblDay24.Text = "0"
            End If
        Else
            lblDay24.Visible = False
            lblDay24.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay25.Tag Then

                lblDay25.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay25.Visible = True
            Else
                lblDay25.Visible = False
                lblDay25.Text = "0"
            End If
        Else
            lblDay25.Visible = False
            lblDay25.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay26.Tag Then

                lblDay26.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay26.Visible = True
            Else
                lblDay26.Visible = False
                lblDay26.Text = "0"
            End If
        Else
            lblDay26.Visible = False
            lblDay26.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay27.Tag Then

                lblDay27.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay27.Visible = True
            Else
                lblDay27.Visible = False
                lblDay27.Text = "0"
            End If
        Else
            lblDay27.Visible = False
            lblDay27.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay28.Tag Then

                lblDay28.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay28.Visible = True
            Else
                lblDay28.Visible = False
                lblDay28.Text = "0"
            End If
        Else
            lblDay28.Visible = False
            lblDay28.Text = "0"
        End If
        ' Example: a 29-day month whose day 1 is in lblDay0 fills lblDay0 to lblDay28. tmpDate is
        ' then day 1 of the next month, so from this cell on the month part differs and every cell
        ' goes to the outer Else.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay29.Tag Then

                lblDay29.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay29.Visible = True
            Else
                lblDay29.Visible = False
                lblDay29.Text = "0"
            End If
        Else
            ' Hiding the cell here also clears a day left visible by an earlier call that showed a
            ' longer month or a later start. No cell past the month's end keeps an old number on
            ' screen.
            lblDay29.Visible = False
            lblDay29.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay30.Tag Then

                lblDay30.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay30.Visible = True
            Else
                lblDay30.Visible = False
                lblDay30.Text = "0"
            End If
        Else
            lblDay30.Visible = False
            lblDay30.Text = "0"
        End If
        ' A 30-day month starting at lblDay0 ends at lblDay29, and a 31-day one ends at lblDay30.
        ' From lblDay31 on, cells take a day only when day 1 sits further to the right.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay31.Tag Then

                lblDay31.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay31.Visible = True
            Else
                lblDay31.Visible = False
                lblDay31.Text = "0"
            End If
        Else
            lblDay31.Visible = False
            lblDay31.Text = "0"
        End If
        ' This cell takes a day only if the start offset plus the month length is at least 33. For
        ' example, a 31-day month with day 1 in lblDay2 puts day 31 here, and so does a 29-day
        ' month with day 1 in lblDay4.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay32.Tag Then

                lblDay32.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay32.Visible = True
            Else
                lblDay32.Visible = False
                lblDay32.Text = "0"
            End If
        Else
            lblDay32.Visible = False
            lblDay32.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay33.Tag Then

                lblDay33.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay33.Visible = True
            Else
                lblDay33.Visible = False
                lblDay33.Text = "0"
            End If
        Else
            lblDay33.Visible = False
            lblDay33.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay34.Tag Then

                lblDay34.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay34.Visible = True
            Else
                lblDay34.Visible = False
                lblDay34.Text = "0"
            End If
        Else
            lblDay34.Visible = False
            lblDay34.Text = "0"
        End If
        ' Example: a 30-day month with day 1 in lblDay5 fills lblDay5 to lblDay34. Here tmpDate is
        ' already the next month's day 1, so lblDay35 and every cell after it are hidden through
        ' the outer Else.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay35.Tag Then

                lblDay35.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay35.Visible = True
            Else
                lblDay35.Visible = False
                lblDay35.Text = "0"
            End If
        Else
            lblDay35.Visible = False
            lblDay35.Text = "0"
        End If
        ' This is the furthest cell a month of up to 31 days can reach with the Tags cycling every
        ' seven. A 31-day month with day 1 in lblDay6 puts day 31 here, since 6 + 31 - 1 = 36.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay36.Tag Then

                lblDay36.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay36.Visible = True
            Else
                lblDay36.Visible = False
                lblDay36.Text = "0"
            End If
        Else
            lblDay36.Visible = False
            lblDay36.Text = "0"
        End If
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            If Fa_Day(tmpDate) = lblDay37.Tag Then

                lblDay37.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay37.Visible = True
            Else
                lblDay37.Visible = False
                lblDay37.Text = "0"
            End If
        Else
            lblDay37.Visible = False
            lblDay37.Text = "0"
        End If
        ' Example, with the Tags cycling every seven cells: if day 1 matches the Tag of lblDay6, a
        ' 31-day month fills lblDay6 to lblDay36 and leaves lblDay37 and lblDay38 hidden. A
        ' first-day offset of up to 6 plus 31 days needs 37 cells, so 39 cells always hold the
        ' whole month.
        If Mid(Fa_Date(tmpDate), 6, 2) = Format(ListBox1.SelectedIndex + 1, "00") Then
            ' The fill path of this cell would need day 1 in lblDay6 and a month of 33 days or
            ' more. For the months Fa_Date gives of at most 31 days, with Tags in weekday order,
            ' it does not run.
            If Fa_Day(tmpDate) = lblDay38.Tag Then

                lblDay38.Text = CInt(Mid(Fa_Date(tmpDate), 9, 2))
                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
                lblDay38.Visible = True
            Else
                ' With Tags in weekday order and months of at most 31 days, this inner Else runs
                ' only when no day has been placed at all. In that case tmpDate still sits on day
                ' 1 of the chosen month after 38 cells, and this hides the last cell of an
                ' all-empty grid.
                lblDay38.Visible = False
                lblDay38.Text = "0"
            End If
        Else
            lblDay38.Visible = False
            ' After this line tmpDate goes out of scope. Only the labels' Text and Visible values
            ' remain from the walk, and FarsiCalendarfrm_Load reads those Text values back as
            ' numbers.
            lblDay38.Text = "0"
        End If
        ' Runs after all 39 cells have been set, on every call, so the border reset applies to the
        ' newly filled grid whatever month was shown before.
        Reset_BorderStyle_To_None()
    End Sub

End Class
