''' <summary>The jobs of the main window, one test a job, through FrmMain as the program joins it.</summary>
Public Class JobTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts from empty Calendar and
    ''' Events tables and an unticked saved filter, whatever the last test left behind.
    ''' </summary>
    Public Sub New()
        ResetData()
    End Sub

    ''' <summary>Notes on three dates, stored out of date order.</summary>
    Private Sub AddThreeNotes()
        ' The rows go in newest first, so a list that comes back as 1403/05/01 before 1404/02/10
        ' proves the program sorts by date rather than echoing insertion order.
        AddNote("1404/02/10", "خرید کتاب")
        AddNote("1403/06/01", "ورزش")
        AddNote("1403/05/01", "خرید نان")
    End Sub

    <Fact>
    Sub Start_ShowsTodayItsNoteTheSavedNotesAndTheSavedFilterTick()
        ' Today's date gets both a note and an event, so the start-up selection has to read both
        ' tables; the tick is saved before Open so the new form starts from it.
        AddNote(TodayText(), "یادداشت امروز")
        AddEvent(TodayText(), "رویداد امروز", 0)
        Calendar.My.Settings.ChkFilterCalendar = True
        Using f = Open()
            ' Single fails unless exactly one cell is white and sunken; that cell's Tag is the
            ' weekday name that txtToday puts before the date, two spaces apart.
            Dim today = SelectedCells(f).Single
            Assert.Equal(today.Tag & "  " & TodayText(), f.txtToday.Text)
            ' TodayText is "yyyy/MM/dd", so Substring(0, 4) is the year, (5, 2) the month and (8,
            ' 2) the day; for "1403/12/30" these give 1403, list index 11 and the cell text "30".
            Assert.Equal(TodayText().Substring(0, 4), f.txtYear.Text)
            Assert.Equal(CInt(TodayText().Substring(5, 2)) - 1, f.ListBox1.SelectedIndex)
            Assert.Equal(CInt(TodayText().Substring(8, 2)).ToString, today.Text)
            Assert.Equal(TodayText(), f.txtFa_Date.Text)
            Assert.Equal(Date.Today, CDate(f.txtEn_Date.Text))
            Assert.Equal("رویداد امروز", f.txtEvent.Text)
            Assert.Equal("یادداشت امروز", f.txtDes.Text)
            Assert.Equal({TodayText()}, GridDates(f))
            Assert.True(f.chkFilter.Checked)
            Assert.True(f.MaskedTextBox1.Enabled)
        End Using
    End Sub

    <Fact>
    Sub PickingAMonth_LaysOutItsDaysUnderTheirWeekdaysWithHolidaysRed()
        ' Vacation 1 marks a holiday, so day 29 turns red only through this event, while day 30,
        ' with no event, must not.
        AddEvent("1403/12/29", "روز ملی شدن صنعت نفت", 1)
        Using f = Open()
            ShowMonth(f, 1403, 12)
            ' 1403/12/01 is Wednesday 2025-02-19; the leap day 1403/12/30 is Thursday 2025-03-20.
            Assert.Equal("lblDay4", Cell(f, 1).Name)
            ' Cell names run lblDay0 (Saturday) onward, so Wednesday is 4 and each day sits at day
            ' + 3: day 30 lands in lblDay33, and 33 mod 7 = 5 is Thursday.
            Assert.Equal("lblDay33", Cell(f, 30).Name)
            ' 1403/12/03 is Friday, index 6, the last column of the week; it is red with no event
            ' at all.
            Assert.Equal(Color.Red, Cell(f, 3).ForeColor)
            Assert.Equal(Color.Red, Cell(f, 29).ForeColor)
            Assert.NotEqual(Color.Red, Cell(f, 30).ForeColor)
            ' Picking a month from the list selects no day and blanks the selected date.
            Assert.Empty(SelectedCells(f))
            Assert.Equal("", f.txtFa_Date.Text)
            ' With no month selected, as while the month list is refilled, every cell is hidden.
            f.ListBox1.SelectedIndex = -1
            ' Only Labels count here; a LabelX caption on the panel is not a Label and is never
            ' seen by this walk.
            Assert.Empty(f.PanelCalendar.Controls.OfType(Of Label).Where(Function(l) l.Visible))
        End Using
    End Sub

    <Fact>
    Sub YearButtons_MoveTheYearAndRedrawTheMonth()
        Using f = Open()
            ShowMonth(f, 1403, 12)
            f.cmdNextYear.PerformClick()
            ' 1404/12/01 is Friday 2026-02-20, and 1404 has no leap day.
            Assert.Equal("1404", f.txtYear.Text)
            ' Friday is column 6; Esfand 1404 has 29 days, so no visible cell reads "30" and
            ' SingleOrDefault yields Nothing.
            Assert.Equal("lblDay6", Cell(f, 1).Name)
            Assert.Null(Cell(f, 30))
            f.cmdPreviousYear.PerformClick()
            Assert.Equal("1403", f.txtYear.Text)
            Assert.Equal("lblDay4", Cell(f, 1).Name)
        End Using
    End Sub

    <Fact>
    Sub PickingADay_ShowsItsDatesEventAndNote()
        AddEvent("1403/12/30", "پایان سال", 0)
        AddNote("1403/12/30", "خرید")
        Using f = Open()
            ShowMonth(f, 1403, 12)
            ' Click calls the protected OnClick by reflection, since a Label has no PerformClick.
            Click(Cell(f, 30))
            Assert.Equal({Cell(f, 30)}, SelectedCells(f))
            Assert.Equal("1403/12/30", f.txtFa_Date.Text)
            ' 1403/12/30 is the leap day, Gregorian 2025-03-20.
            Assert.Equal(New Date(2025, 3, 20), CDate(f.txtEn_Date.Text))
            Assert.Equal("پایان سال", f.txtEvent.Text)
            Assert.Equal("خرید", f.txtDes.Text)
            Assert.False(f.txtDes.ReadOnly)
            ' FarsiDateForReturn follows the picked day along with txtFa_Date.
            Assert.Equal("1403/12/30", f.FarsiDateForReturn)
            ' A day whose note can't be read is still selected, with no note.
            WithoutNotesTable(Sub() Click(Cell(f, 29)))
            Assert.Equal("1403/12/29", f.txtFa_Date.Text)
            Assert.Equal("", f.txtDes.Text)
        End Using
    End Sub

    <Fact>
    Sub TodayButton_GoesBackToThisMonthAndSelectsToday()
        Using f = Open()
            ShowMonth(f, 1403, 12)
            Click(Cell(f, 30))
            ' Starts from another year's month and a selected day, so the button has to change the
            ' year, the month and the selection.
            f.cmdToday.PerformClick()
            Assert.Equal(TodayText().Substring(0, 4), f.txtYear.Text)
            Assert.Equal(CInt(TodayText().Substring(5, 2)) - 1, f.ListBox1.SelectedIndex)
            Assert.Equal(CInt(TodayText().Substring(8, 2)).ToString, SelectedCells(f).Single.Text)
            Assert.Equal(TodayText(), f.txtFa_Date.Text)
        End Using
    End Sub

    <Fact>
    Sub Save_ReplacesTheSelectedDatesNote_AndAnEmptyTextRemovesIt()
        AddNote("1403/12/30", "قدیمی")
        Using f = Open()
            ShowMonth(f, 1403, 12)
            Click(Cell(f, 30))
            f.txtDes.Text = "جدید"
            f.btnSave.PerformClick()
            ' One row with the new text, not two, shows that saving replaces the date's note.
            Assert.Equal({"جدید"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Des").Value))
            Assert.Equal(1, Sql("SELECT * FROM Calendar").Rows.Count)
            f.txtDes.Text = ""
            f.btnSave.PerformClick()
            Assert.Equal(0, f.DataGridView1.RowCount)
            Assert.Equal(0, Sql("SELECT * FROM Calendar").Rows.Count)
            ' An insert that the database refuses, after the delete, shows its error.
            Sql("CREATE TRIGGER NoInsert BEFORE INSERT ON Calendar BEGIN SELECT RAISE(FAIL, 'refused'); END")
            Try
                f.txtDes.Text = "جدید"
                ' AnswerMessageBox returns the caption first, so StartsWith checks the error
                ' caption.
                Assert.StartsWith("خطا", AnswerMessageBox("OK", AddressOf f.btnSave.PerformClick))
            Finally
                ' The database file outlives the test, and ResetData only deletes rows, so the
                ' trigger must be dropped here or every later insert would fail.
                Sql("DROP TRIGGER NoInsert")
            End Try
        End Using
    End Sub

    <Fact>
    Sub Save_WithNoDaySelected_ShowsTheErrorAndSavesNothing()
        Using f = Open()
            ShowMonth(f, 1403, 12)
            f.txtDes.Text = "بی تاریخ"
            ' No day is selected after ShowMonth, as the layout test shows, so the save has no
            ' date.
            Assert.Equal("خطا" & vbLf & "تاریخ مشخص نشده است", AnswerMessageBox("OK", AddressOf f.btnSave.PerformClick))
            Assert.Equal(0, Sql("SELECT * FROM Calendar").Rows.Count)
        End Using
    End Sub

    <Fact>
    Sub Search_FindsNotesTypedWithEitherYeh_InDateOrder()
        AddThreeNotes()
        Using f = Open()
            ' The search types an Arabic yeh (U+064A), while the stored notes use the Persian one;
            ' GetFarsi makes both alike, so both "خرید" notes match.
            f.txtSearch.Text = "خر" & ChrW(&H64A) & "د"
            ' Enter in the search box runs the same search as the button.
            KeyDown(f.txtSearch, Keys.Enter)
            Assert.Equal({"1403/05/01", "1404/02/10"}, GridDates(f))
            ' A search that the database fails shows its error and an empty list.
            WithoutNotesTable(Sub() Assert.StartsWith("خطا", AnswerMessageBox("OK", AddressOf f.btnSearch.PerformClick)))
            Assert.Equal(0, f.DataGridView1.RowCount)
        End Using
    End Sub

    <Fact>
    Sub DateFilter_ListsOnlyNotesBetweenTheDates_AndTheTickIsSaved()
        AddThreeNotes()
        Using f = Open()
            ' With the tick off, the date boxes are disabled and preset to today.
            Assert.False(f.MaskedTextBox1.Enabled)
            Assert.Equal(TodayText(), f.MaskedTextBox1.Text)
            f.chkFilter.Checked = True
            Assert.True(f.MaskedTextBox1.Enabled AndAlso f.MaskedTextBox2.Enabled)
            f.MaskedTextBox1.Text = "1403/06/01"
            f.MaskedTextBox2.Text = "1404/02/10"
            f.btnSearch.PerformClick()
            ' Both bounds are inclusive: 1403/06/01 and 1404/02/10 are listed, 1403/05/01 is not.
            Assert.Equal({"1403/06/01", "1404/02/10"}, GridDates(f))
        End Using
        ' Reload reads the stored settings after the form is gone, so the tick must have been
        ' saved, not just held in memory.
        Calendar.My.Settings.Reload()
        Assert.True(Calendar.My.Settings.ChkFilterCalendar)
    End Sub

    <Fact>
    Sub Delete_AsksThenRemovesTheSelectedRowsNotes()
        AddThreeNotes()
        Using f = Open()
            f.DataGridView1.ClearSelection()
            ' In date order rows 0 and 2 are 1403/05/01 and 1404/02/10, leaving 1403/06/01.
            f.DataGridView1.Rows(0).Selected = True
            f.DataGridView1.Rows(2).Selected = True
            Assert.Contains("حذف", AnswerMessageBox("No", AddressOf f.btnDelete.PerformClick))
            Assert.Equal(3, Sql("SELECT * FROM Calendar").Rows.Count)
            AnswerMessageBox("Yes", AddressOf f.btnDelete.PerformClick)
            Assert.Equal({"1403/06/01"}, GridDates(f))
            Assert.Equal(1, Sql("SELECT * FROM Calendar").Rows.Count)
            f.DataGridView1.ClearSelection()
            ' With no row selected no question is asked, so no box shows and Nothing comes back.
            Assert.Null(AnswerMessageBox("Yes", AddressOf f.btnDelete.PerformClick))
        End Using
    End Sub

    <Fact>
    Sub DoubleClickingANote_ShowsItsYearAndMonthAndSelectsItsDay_FromTheSameMonthOfAnotherYear()
        AddNote("1403/12/30", "پایان سال")
        Using f = Open()
            ShowMonth(f, 1404, 12)
            ' The current cell chooses the note that the double click acts on.
            f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells("FDate")
            DoubleClick(f.DataGridView1)
            Assert.Equal("1403", f.txtYear.Text)
            ' Index 11 is month 12; the day cell is lblDay33, as in the layout test.
            Assert.Equal(11, f.ListBox1.SelectedIndex)
            Assert.Equal("lblDay33", SelectedCells(f).Single.Name)
            Assert.Equal("1403/12/30", f.txtFa_Date.Text)
        End Using
    End Sub

    <Fact>
    Sub HomeAndEndInTheList_MoveToItsFirstAndLastRows()
        AddThreeNotes()
        Using f = Open()
            ' KeyDown raises the protected OnKeyDown by reflection; End reaches row 2, the last of
            ' three.
            KeyDown(f.DataGridView1, Keys.End)
            Assert.Equal(2, f.DataGridView1.CurrentRow.Index)
            KeyDown(f.DataGridView1, Keys.Home)
            Assert.Equal(0, f.DataGridView1.CurrentRow.Index)
        End Using
    End Sub

    <Fact>
    Sub About_ShowsAMessageBoxAboutTheProgram()
        Using f = Open()
            Dim shown = AnswerMessageBox("OK", AddressOf f.btnAboutUs.PerformClick)
            ' The box names the program by the window's title and the link's text.
            Assert.Contains(f.Text, shown)
            Assert.Contains(f.LinkLabel1.Text, shown)
        End Using
    End Sub

End Class
