' Sets up the calendar view for the current day. It fills today's text box and year box from
' Fa_Date and Fa_Day, loads the twelve Persian month names into ListBox1 and selects the current
' month. It then checks the day labels lblDay0 through lblDay38 for today's day number and passes
' each match to lblDay_Click_Public_Code. Every date part is cut from the string Fa_Date returns,
' so the routine relies on that string keeping the year in characters 1-4, the month in 6-7 and
' the day in 9-10. The day scan runs after the month is selected and compares against whatever
' numbers the labels hold at that moment.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub FarsiCalendarfrm_Load()
        ' Reset at the start of loading, so no earlier value of this shared field carries into the
        ' new display.
        FarsiDateForReturn_Value = ""

        txtToday.Text = Fa_Day(Date.Today) & "  " & Fa_Date(DateTime.Today)
        ' The year is taken as the first four characters of the date string, so Fa_Date must
        ' return at least four characters or Substring throws.
        txtYear.Text = Fa_Date(DateTime.Today).Substring(0, 4)


        ' The list is cleared before the names are added, so loading again does not duplicate
        ' them; the order matters because list indexes 0 to 11 stand for months 1 to 12.
        ListBox1.Items.Clear()
        ListBox1.Items.Add("فروردین")
        ListBox1.Items.Add("اردیبهشت")
        ListBox1.Items.Add("خرداد")
        ListBox1.Items.Add("تیر")
        ListBox1.Items.Add("مرداد")
        ListBox1.Items.Add("شهریور")
        ListBox1.Items.Add("مهر")
        ListBox1.Items.Add("آبان")
        ListBox1.Items.Add("آذر")
        ListBox1.Items.Add("دی")
        ListBox1.Items.Add("بهمن")
        ListBox1.Items.Add("اسفند")
        ' Characters 6-7 of the date string are the month number, lowered by one to get a
        ' zero-based list index. For a date string whose month part is 07, the index is 6 and the
        ' seventh name is selected. A month part outside 01-12 would give an index the list
        ' rejects.
        ListBox1.SelectedIndex = CInt(Mid(Fa_Date(DateTime.Today), 6, 2)) - 1

        '____________________ show current day was selected_____________
        If Format(CInt(lblDay0.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            ' Format pads each label's number to two digits so it can be compared as text with
            ' characters 9-10 of the date. For a label showing 5 and a date whose day part is 05,
            ' the two strings match. CInt needs the label text to be numeric here, or it raises an
            ' exception.
            lblDay_Click_Public_Code(lblDay0)
        End If

        ' The checks are separate If blocks rather than an ElseIf chain, so every label whose
        ' number equals today's day is passed on, from lblDay0 upward. If that number appears on
        ' more than one label, the later label's call runs last.
        If Format(CInt(lblDay1.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay1)
        End If
        If Format(CInt(lblDay2.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay2)
        End If
        If Format(CInt(lblDay3.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay3)
        End If
        If Format(CInt(lblDay4.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay4)
        End If
        If Format(CInt(lblDay5.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay5)
        End If
        If Format(CInt(lblDay6.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay6)
        End If
        If Format(CInt(lblDay7.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay7)
        End If
        If Format(CInt(lblDay8.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay8)
        End If
        If Format(CInt(lblDay9.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay9)
        End If
        If Format(CInt(lblDay10.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay10)
        End If
        If Format(CInt(lblDay11.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay11)
        End If
        If Format(CInt(lblDay12.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay12)
        End If
        If Format(CInt(lblDay13.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay13)
        End If
        If Format(CInt(lblDay14.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay14)
        End If
        If Format(CInt(lblDay15.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay15)
        End If
        If Format(CInt(lblDay16.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay16)
        End If
        If Format(CInt(lblDay17.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay17)
        End If
        If Format(CInt(lblDay18.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay18)
        End If
        If Format(CInt(lblDay19.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay19)
        End If
        If Format(CInt(lblDay20.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay20)
        End If
        If Format(CInt(lblDay21.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay21)
        End If
        If Format(CInt(lblDay22.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay22)
        End If
        If Format(CInt(lblDay23.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay23)
        End If
        If Format(CInt(lblDay24.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay24)
        End If
        If Format(CInt(lblDay25.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay25)
        End If
        If Format(CInt(lblDay26.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay26)
        End If
        If Format(CInt(lblDay27.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay27)
        End If
        If Format(CInt(lblDay28.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay28)
        End If
        If Format(CInt(lblDay29.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay29)
        End If
        If Format(CInt(lblDay30.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay30)
        End If
        If Format(CInt(lblDay31.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay31)
        End If
        If Format(CInt(lblDay32.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay32)
        End If
        If Format(CInt(lblDay33.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay33)
        End If
        If Format(CInt(lblDay34.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay34)
        End If
        If Format(CInt(lblDay35.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay35)
        End If
        If Format(CInt(lblDay36.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay36)
        End If
        If Format(CInt(lblDay37.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            lblDay_Click_Public_Code(lblDay37)
        End If
        If Format(CInt(lblDay38.Text), "00") = Mid(Fa_Date(DateTime.Today), 9, 2) Then
            ' lblDay38 is the last label checked; if today's day number is on no label from 0 to
            ' 38, lblDay_Click_Public_Code is not called.
            lblDay_Click_Public_Code(lblDay38)
        End If


    End Sub

End Class
