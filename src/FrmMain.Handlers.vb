' Drives a calendar form that keeps one note per date. The year box and ListBox1 (index 0 is the
' first month) choose a month, and clicking one of the 39 day labels lblDay0 to lblDay38 writes
' the date into txtFa_Date as text such as "1399/07/05". Each change of txtFa_Date fills
' txtEn_Date and loads that date's event text from the Events table and its note from the Calendar
' table. Saving deletes the date's Calendar rows, inserts the note again when txtDes is not blank,
' then reloads DataGridView1, which can be narrowed by a date range and a search text;
' double-clicking a grid row moves the calendar to that row's date. The form fields objDS1, objDT1
' and CM1 hold the grid's data and position, and each database call opens its own OleDb connection
' from ModGeneral.CnString and closes it in a Finally block.
Imports System.Data.OleDb

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Set_Date()
    End Sub

    Private Sub cmdNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextYear.Click
        ' Adds one to the typed year, so "1399" becomes 1400 and the month is redrawn. CInt throws
        ' on non-numeric text, and no handler here catches it.
        txtYear.Text = CInt(txtYear.Text) + 1
        Set_Date()
    End Sub

    Private Sub cmdPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviousYear.Click
        txtYear.Text = CInt(txtYear.Text) - 1
        Set_Date()
    End Sub


    ''' <summary>
    ''' Paints red the day labels whose dates are marked as vacations in Events for the shown month.
    ''' Each FDate row yields its two day characters, and every lblDay label in PanelCalendar whose
    ''' text equals that day number is recolored. Any failure, including a failed query, ends the
    ''' loop and leaves the remaining labels as they were.
    ''' </summary>
    Private Sub Set_Vacation_Fore_Color()
        Dim vacations As DataTable
        Dim myday As String
        Dim i As Integer
        Dim ctrl As Object
        Dim lbl As System.Windows.Forms.Label
        Try


            vacations = Get_Current_Month_Vacations()

            For i = 0 To vacations.Rows.Count - 1


                ' Characters 8 and 9 of a padded date are the day: "1399/07/05" gives "05".
                myday = vacations.Rows(i)("FDate").ToString.Substring(8, 2)

                For Each ctrl In PanelCalendar.Controls
                    If TypeOf ctrl Is Windows.Forms.Label Then
                        lbl = CType(ctrl, System.Windows.Forms.Label)
                        ' Both sides are upper-cased, so the match ignores case, and the length
                        ' test skips a label named exactly "lblDay".
                        If lbl.Name.Length > 6 AndAlso lbl.Name.Substring(0, 6).ToUpper = "lblDay".ToUpper Then

                            ' CInt drops the leading zero so "05" compares equal to a label
                            ' showing "5".
                            If lbl.Text = CInt(myday).ToString Then
                                lbl.ForeColor = Color.Red
                                lbl.Refresh()
                            End If


                        End If
                    End If
                Next

            Next
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Returns True when Events has a vacation row for the given day of the shown year and month.
    ''' With no As clause the function returns Object, holding a Boolean. For year "1399",
    ''' SelectedIndex 6 and day "5" the lookup key is "1399/07/05". Zero or negative days and text
    ''' CInt cannot parse all give False, since the exception is caught.
    ''' </summary>
    Private Function IS_Vacation(ByVal day_ As String)

        Dim res As Boolean = False

        Dim monthStr As String
        Dim yearStr As String
        Dim dateStr As String

        Try
            yearStr = txtYear.Text.Trim
            monthStr = (ListBox1.SelectedIndex + 1).ToString
            dateStr = CInt(yearStr).ToString("00") & "/" & CInt(monthStr).ToString("00") & "/" & CInt(day_).ToString("00")

            If CInt(day_) > 0 Then
                res = IsVacation(dateStr)
            End If

        Catch ex As Exception
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Puts all 39 day labels back to the unselected look: no border, light gray background, and
    ''' normal text color. Labels 6, 13, 20, 27 and 34, every seventh one, get red text instead. The
    ''' vacation colors are then laid over these, and both date boxes are cleared.
    ''' </summary>
    Private Sub Reset_BorderStyle_To_None()
        lblDay0.BorderStyle = BorderStyle.None
        lblDay1.BorderStyle = BorderStyle.None
        lblDay2.BorderStyle = BorderStyle.None
        lblDay3.BorderStyle = BorderStyle.None
        lblDay4.BorderStyle = BorderStyle.None
        lblDay5.BorderStyle = BorderStyle.None
        lblDay6.BorderStyle = BorderStyle.None
        lblDay7.BorderStyle = BorderStyle.None
        lblDay8.BorderStyle = BorderStyle.None
        lblDay9.BorderStyle = BorderStyle.None
        lblDay10.BorderStyle = BorderStyle.None
        lblDay11.BorderStyle = BorderStyle.None
        lblDay12.BorderStyle = BorderStyle.None
        lblDay13.BorderStyle = BorderStyle.None
        lblDay14.BorderStyle = BorderStyle.None
        lblDay15.BorderStyle = BorderStyle.None
        lblDay16.BorderStyle = BorderStyle.None
        lblDay17.BorderStyle = BorderStyle.None
        lblDay18.BorderStyle = BorderStyle.None
        lblDay19.BorderStyle = BorderStyle.None
        lblDay20.BorderStyle = BorderStyle.None
        lblDay21.BorderStyle = BorderStyle.None
        lblDay22.BorderStyle = BorderStyle.None
        lblDay23.BorderStyle = BorderStyle.None
        lblDay24.BorderStyle = BorderStyle.None
        lblDay25.BorderStyle = BorderStyle.None
        lblDay26.BorderStyle = BorderStyle.None
        lblDay27.BorderStyle = BorderStyle.None
        lblDay28.BorderStyle = BorderStyle.None
        lblDay29.BorderStyle = BorderStyle.None
        lblDay30.BorderStyle = BorderStyle.None
        lblDay31.BorderStyle = BorderStyle.None
        lblDay32.BorderStyle = BorderStyle.None
        lblDay33.BorderStyle = BorderStyle.None
        lblDay34.BorderStyle = BorderStyle.None
        lblDay35.BorderStyle = BorderStyle.None
        lblDay36.BorderStyle = BorderStyle.None
        lblDay37.BorderStyle = BorderStyle.None
        lblDay38.BorderStyle = BorderStyle.None

        lblDay0.BackColor = Color.LightGray
        lblDay1.BackColor = Color.LightGray
        lblDay2.BackColor = Color.LightGray
        lblDay3.BackColor = Color.LightGray
        lblDay4.BackColor = Color.LightGray
        lblDay5.BackColor = Color.LightGray
        lblDay6.BackColor = Color.LightGray
        lblDay7.BackColor = Color.LightGray
        lblDay8.BackColor = Color.LightGray
        lblDay9.BackColor = Color.LightGray
        lblDay10.BackColor = Color.LightGray
        lblDay11.BackColor = Color.LightGray
        lblDay12.BackColor = Color.LightGray
        lblDay13.BackColor = Color.LightGray
        lblDay14.BackColor = Color.LightGray
        lblDay15.BackColor = Color.LightGray
        lblDay16.BackColor = Color.LightGray
        lblDay17.BackColor = Color.LightGray
        lblDay18.BackColor = Color.LightGray
        lblDay19.BackColor = Color.LightGray
        lblDay20.BackColor = Color.LightGray
        lblDay21.BackColor = Color.LightGray
        lblDay22.BackColor = Color.LightGray
        lblDay23.BackColor = Color.LightGray
        lblDay24.BackColor = Color.LightGray
        lblDay25.BackColor = Color.LightGray
        lblDay26.BackColor = Color.LightGray
        lblDay27.BackColor = Color.LightGray
        lblDay28.BackColor = Color.LightGray
        lblDay29.BackColor = Color.LightGray
        lblDay30.BackColor = Color.LightGray
        lblDay31.BackColor = Color.LightGray
        lblDay32.BackColor = Color.LightGray
        lblDay33.BackColor = Color.LightGray
        lblDay34.BackColor = Color.LightGray
        lblDay35.BackColor = Color.LightGray
        lblDay36.BackColor = Color.LightGray
        lblDay37.BackColor = Color.LightGray
        lblDay38.BackColor = Color.LightGray

        lblDay0.ForeColor = SystemColors.ControlText
        lblDay1.ForeColor = SystemColors.ControlText
        lblDay2.ForeColor = SystemColors.ControlText
        lblDay3.ForeColor = SystemColors.ControlText
        lblDay4.ForeColor = SystemColors.ControlText
        lblDay5.ForeColor = SystemColors.ControlText
        lblDay6.ForeColor = Color.Red
        lblDay7.ForeColor = SystemColors.ControlText
        lblDay8.ForeColor = SystemColors.ControlText
        lblDay9.ForeColor = SystemColors.ControlText
        lblDay10.ForeColor = SystemColors.ControlText
        lblDay11.ForeColor = SystemColors.ControlText
        lblDay12.ForeColor = SystemColors.ControlText
        lblDay13.ForeColor = Color.Red
        lblDay14.ForeColor = SystemColors.ControlText
        lblDay15.ForeColor = SystemColors.ControlText
        lblDay16.ForeColor = SystemColors.ControlText
        lblDay17.ForeColor = SystemColors.ControlText
        lblDay18.ForeColor = SystemColors.ControlText
        lblDay19.ForeColor = SystemColors.ControlText
        lblDay20.ForeColor = Color.Red
        lblDay21.ForeColor = SystemColors.ControlText
        lblDay22.ForeColor = SystemColors.ControlText
        lblDay23.ForeColor = SystemColors.ControlText
        lblDay24.ForeColor = SystemColors.ControlText
        lblDay25.ForeColor = SystemColors.ControlText
        lblDay26.ForeColor = SystemColors.ControlText
        lblDay27.ForeColor = Color.Red
        lblDay28.ForeColor = SystemColors.ControlText
        lblDay29.ForeColor = SystemColors.ControlText
        lblDay30.ForeColor = SystemColors.ControlText
        lblDay31.ForeColor = SystemColors.ControlText
        lblDay32.ForeColor = SystemColors.ControlText
        lblDay33.ForeColor = SystemColors.ControlText
        lblDay34.ForeColor = Color.Red
        lblDay35.ForeColor = SystemColors.ControlText
        lblDay36.ForeColor = SystemColors.ControlText
        lblDay37.ForeColor = SystemColors.ControlText
        lblDay38.ForeColor = SystemColors.ControlText


        ' Runs after the base colors so that vacation red is not overwritten by them.
        Set_Vacation_Fore_Color()

        ' When txtFa_Date held a date, clearing it fires txtFa_Date_TextChanged, which empties
        ' txtEn_Date and reloads the event and note for an empty date.
        txtFa_Date.Text = ""
        txtEn_Date.Text = ""

    End Sub


    ''' <summary>
    ''' A single handler serves all 39 day labels; the sender is the clicked label.
    ''' </summary>
    Private Sub lblDay0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDay20.Click, lblDay19.Click, lblDay18.Click, lblDay17.Click, lblDay16.Click, lblDay15.Click, lblDay14.Click, lblDay13.Click, lblDay12.Click, lblDay11.Click, lblDay10.Click, lblDay9.Click, lblDay8.Click, lblDay7.Click, lblDay6.Click, lblDay5.Click, lblDay4.Click, lblDay38.Click, lblDay37.Click, lblDay36.Click, lblDay35.Click, lblDay34.Click, lblDay33.Click, lblDay32.Click, lblDay31.Click, lblDay30.Click, lblDay3.Click, lblDay29.Click, lblDay28.Click, lblDay27.Click, lblDay26.Click, lblDay25.Click, lblDay24.Click, lblDay23.Click, lblDay22.Click, lblDay21.Click, lblDay2.Click, lblDay1.Click, lblDay0.Click
        lblDay_Click_Public_Code(CType(sender, System.Windows.Forms.Label))
    End Sub

    ''' <summary>
    ''' Keeps txtEn_Date in step with txtFa_Date, using the value FarsiDate_Mod.En_Date returns for
    ''' a non-empty date. Show_SelectedDate_Des then refreshes the event text, the note and the note
    ''' box's read-only state.
    ''' </summary>
    Private Sub txtFa_Date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFa_Date.TextChanged
        If txtFa_Date.Text = "" Then
            txtEn_Date.Text = ""

        Else
            txtEn_Date.Text = FarsiDate_Mod.En_Date(txtFa_Date.Text)

        End If

        Show_SelectedDate_Des()
    End Sub

    ''' <summary>
    ''' Selecting a day first resets every label, then marks the clicked one with a white background
    ''' and a 3D border. The date is built from the year text, the month index plus one and the
    ''' label's number, each padded to two digits: year "1399", SelectedIndex 6 and label "5" give
    ''' "1399/07/05". Setting txtFa_Date fires TextChanged, which loads that date's note, and the
    ''' date is then stored for FarsiDateForReturn.
    ''' </summary>
    Private Sub lblDay_Click_Public_Code(ByVal SelectedlblDay As System.Windows.Forms.Label)

        Reset_BorderStyle_To_None()

        SelectedlblDay.BackColor = Color.White
        SelectedlblDay.BorderStyle = BorderStyle.Fixed3D

        txtFa_Date.Text = txtYear.Text & "/" & Format(ListBox1.SelectedIndex + 1, "00") & "/" & Format(CInt(SelectedlblDay.Text), "00")


        Return_Farsi_Date_To_Forms()

    End Sub

    Private Sub cmdToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdToday.Click


        ' Takes the date in ModGeneral.strFarsiDate, runs FarsiCalendarfrm_Load, then stores the
        ' date for FarsiDateForReturn.
        txtFa_Date.Text = ModGeneral.strFarsiDate
        FarsiCalendarfrm_Load()
        Return_Farsi_Date_To_Forms()

    End Sub

    ''' <summary>
    ''' Copies the current txtFa_Date into the field behind FarsiDateForReturn and clears strSelect.
    ''' </summary>
    Private Sub Return_Farsi_Date_To_Forms()
        FarsiDateForReturn_Value = txtFa_Date.Text
        strSelect = ""
    End Sub

    ''' <summary>
    ''' Gives the date stored at the last day click or cmdToday click, which can differ from
    ''' txtFa_Date if that box changed afterwards.
    ''' </summary>
    Public ReadOnly Property FarsiDateForReturn() As String
        Get
            Return FarsiDateForReturn_Value
        End Get
    End Property


    ''' <summary>
    ''' The button stays disabled while saving and is re-enabled in Finally, even when Delete_ or
    ''' Insert_ rethrows; those errors are shown here.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            btnSave.Enabled = False

            Save_Data()

        Catch ex As Exception
            Msg.Err(ex.Message)
        Finally

            btnSave.Enabled = True

        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Search_and_Load_data()

    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter
                ' SuppressKeyPress keeps Enter from reaching the text box, so it only runs the
                ' search.
                e.SuppressKeyPress = True
                e.Handled = True
                Search_and_Load_data()

        End Select

    End Sub

    ''' <summary>
    ''' Deletes the Calendar rows for every selected grid row after a Yes/No confirmation; choosing
    ''' No, or having nothing selected, leaves everything as it is. The grid is not changed while
    ''' the loop runs, since only the database is touched, so row indexes stay valid until the
    ''' reload at the end.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If DataGridView1.SelectedRows.Count <= 0 Then Return

        If MsgBox("آیا از حذف کلیه موارد انتخاب شده مطمئن هستید", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight, "حذف") = MsgBoxResult.No Then Return

        btnDelete.Enabled = False

        Dim i As Integer = 0

        For i = 0 To DataGridView1.RowCount - 1

            If DataGridView1.Rows(i).Selected Then
                ' Removes every Calendar row with that row's date. Delete_By_FDate shows its own
                ' errors and returns, so one failure does not stop the other deletions.
                Delete_By_FDate(DataGridView1.Rows(i).Cells("FDate").Value.ToString)
            End If

        Next

        Search_and_Load_data()

        btnDelete.Enabled = True

    End Sub

    Private Sub btnAboutUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutUs.Click
        MsgBox(Me.Text & vbCrLf & LinkLabel1.Text, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight, btnAboutUs.Text)
    End Sub

    Private Sub chkFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilter.CheckedChanged
        ' The range boxes can be edited only while the filter is on; Select_ reads the same
        ' checkbox to decide whether the range applies.
        MaskedTextBox1.Enabled = chkFilter.Checked
        MaskedTextBox2.Enabled = chkFilter.Checked
    End Sub


    Private Sub MaskedTextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MaskedTextBox1.MouseClick, MaskedTextBox2.MouseClick
    End Sub

    Private Sub FrmSarResid_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' All first-time loading is done in ctrl_FarsiCalendarLoad.
    ''' </summary>
    Private Sub FrmSarResid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ctrl_FarsiCalendarLoad()

    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        SET_CalendarDate_Via_Grid()
    End Sub

    ''' <summary>
    ''' Home and End move the grid's current row through CM1, the CurrencyManager of the table bound
    ''' in Search_and_Load_data.
    ''' </summary>
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

        End If


        If DataGridView1.RowCount <> 0 Then
            If e.KeyCode = Keys.End Then

                ' RowCount is one past the last index: with 10 rows, End asks for position 10.
                CM1.Position = DataGridView1.RowCount
            End If
            If e.KeyCode = Keys.Home Then

                CM1.Position = DataGridView1.Rows(0).Index
            End If

        End If


    End Sub

    ''' <summary>
    ''' Fills txtEvent from the Events row for the date, or with an empty string when there is none
    ''' or the query fails. It fills txtDes from the first Calendar row for the date, or clears it.
    ''' The note box is then read-only with the Info color when FarsiDate_Mod.Test_Date returns a
    ''' non-empty result, the same test that blocks saving, so no note can be typed for a date that
    ''' cannot be saved.
    ''' </summary>
    Private Sub Show_SelectedDate_Des()



        txtEvent.Text = Select_Event_By_FDate(txtFa_Date.Text.Trim())


        ' Select_By_FDate adds an empty table on failure, so Tables(0) exists even when the query
        ' fails.
        Dim notes As DataTable = Select_By_FDate(txtFa_Date.Text.Trim()).Tables(0)

        If notes.Rows.Count > 0 Then
            ' Only the first row is used; Save_Data deletes before inserting, so a saved date has
            ' at most one row from this form.
            txtDes.Text = notes.Rows(0)("Des").ToString
        Else
            txtDes.Text = ""
        End If

        If FarsiDate_Mod.Test_Date(txtFa_Date.Text) <> "" Then
            With txtDes
                .ReadOnly = True
                .BackColor = SystemColors.Info
            End With
        Else
            With txtDes
                .ReadOnly = False
                .BackColor = SystemColors.Window
            End With
        End If


    End Sub

    ''' <summary>
    ''' Moves the calendar to the current grid row's date and selects its day. Using Mid, which
    ''' counts from 1, "1399/07/05" gives year "1399", SelectedIndex 6 and day 5. The first visible
    ''' label showing that number is clicked through lblDay_Click_Public_Code. When no label
    ''' matches, the month is shown with no day selected.
    ''' </summary>
    Private Sub SET_CalendarDate_Via_Grid()
        If DataGridView1.RowCount <= 0 Then Exit Sub

        Dim noteDate As String = DataGridView1.CurrentRow.Cells("FDate").Value.ToString

        txtYear.Text = noteDate.Substring(0, 4)

        ' Setting SelectedIndex fires SelectedIndexChanged only when the month changes, so
        ' Set_Date is called too: the day labels are rebuilt for the new year before they are
        ' searched below.
        ListBox1.SelectedIndex = CLng(Mid(noteDate, 6, 2)) - 1
        Set_Date()


        For Each ctrl As Windows.Forms.Control In PanelCalendar.Controls

            If TypeOf ctrl Is Windows.Forms.Label Then

                Dim lbl As System.Windows.Forms.Label = CType(ctrl, System.Windows.Forms.Label)


                ' And evaluates both sides, and CDbl and CLng make the comparison numeric, so "5"
                ' matches day "05". Hidden labels are passed over even when they show the same
                ' number.
                If CDbl(lbl.Text) = CLng(Mid(noteDate, 9, 2)) And lbl.Visible = True Then

                    lblDay_Click_Public_Code(lbl)

                    Exit For
                End If
            End If
        Next


    End Sub

#Region "Database section"

    ''' <summary>
    ''' A non-empty result from FarsiDate_Mod.Test_Date counts as an invalid date. The error is
    ''' shown here, and the save stops.
    ''' </summary>
    Private Function Validating_InputData() As Boolean

        If FarsiDate_Mod.Test_Date(txtFa_Date.Text) <> "" Then Msg.Err("تاریخ مشخص نشده است") : Return False

        Return True
    End Function

    ''' <summary>
    ''' Replaces the note for the date: all existing rows for it are deleted, and a new row is
    ''' inserted only when txtDes has text. Saving with a blank box therefore removes the note.
    ''' Errors from Delete_ and Insert_ propagate to btnSave_Click.
    ''' </summary>
    Private Sub Save_Data()

        If Validating_InputData() = False Then Exit Sub

        Delete_()

        If txtDes.Text.Trim.Length > 0 Then
            Insert_()
        End If

        Search_and_Load_data()


    End Sub

    ''' <summary>
    ''' Reloads the grid and keeps the user's place. The current cell and the first displayed cell
    ''' are recorded before the new table is bound and restored afterwards, using the grid indexer's
    ''' (column, row) order. The filter checkbox is saved to settings on every reload.
    ''' </summary>
    Public Sub Search_and_Load_data()



        Dim i, j, x, y As Integer
        x = 0 : y = 0 : i = 0 : j = 0
        If DataGridView1.RowCount > 0 Then
            i = DataGridView1.CurrentCell.RowIndex
            j = DataGridView1.CurrentCell.ColumnIndex
            x = DataGridView1.FirstDisplayedCell.ColumnIndex
            y = DataGridView1.FirstDisplayedCell.RowIndex
        End If



        My.Settings.ChkFilterCalendar = chkFilter.Checked
        My.Settings.Save()

        ' objDS1, objDT1 and CM1 are form-level fields, replaced on every reload, that the Home
        ' and End keys rely on.
        objDS1 = Select_()

        objDT1 = objDS1.Tables(0)

        DataGridView1.DataSource = objDT1


        CM1 = CType(Me.BindingContext(objDS1.Tables(0)), CurrencyManager)


        ' Both restores share one Try, so when the rows have shrunk the failure of the first also
        ' skips the second. For example, a saved row 12 in a grid now holding 10 rows leaves the
        ' grid at its default position.
        Try
            DataGridView1.FirstDisplayedCell = DataGridView1(x, y)

            DataGridView1.CurrentCell = DataGridView1(j, i)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each range date starts empty and is replaced with ModGeneral.strFarsiDate when Test_Date
    ''' returns a non-empty result for it; both are then written to the range boxes.
    ''' </summary>
    Private Sub Set_Search_Dates_From_Settings()
        Dim FromDate As String = ""
        Dim ToDate As String = ""


        If FarsiDate_Mod.Test_Date(FromDate) <> "" Then
            FromDate = ModGeneral.strFarsiDate
        End If

        If FarsiDate_Mod.Test_Date(ToDate) <> "" Then
            ToDate = ModGeneral.strFarsiDate
        End If

        MaskedTextBox1.Text = FromDate
        MaskedTextBox2.Text = ToDate

    End Sub

    Private Sub Save_Search_Dates_IN_Settings()
    End Sub

    ''' <summary>
    ''' Sets up the calendar, then the range dates, then restores the filter checkbox before the
    ''' first search, so that Select_ uses the restored filter. Changing Checked also enables or
    ''' disables the range boxes through chkFilter_CheckedChanged.
    ''' </summary>
    Public Sub ctrl_FarsiCalendarLoad()
        FarsiCalendarfrm_Load()
        Set_Search_Dates_From_Settings()

        chkFilter.Checked = My.Settings.ChkFilterCalendar

        Search_and_Load_data()
    End Sub


#Region "DataBase Functions"

    ''' <summary>
    ''' Removes every Calendar row whose FDate equals the trimmed txtFa_Date, before Insert_ writes
    ''' the new note.
    ''' </summary>
    Private Sub Delete_()
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "DELETE FROM Calendar" & vbCrLf
            sSql &= "WHERE (FDate = @FDate)" & vbCrLf
            sSql &= "" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", txtFa_Date.Text.Trim)
            End With
            Cm.ExecuteNonQuery()
        Catch ex As Exception
            ' Save_Data stops here, before Insert_, and btnSave_Click shows the error.
            Throw
        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes one Calendar row with the trimmed date and the note text passed through
    ''' ModGeneral.GetFarsi.
    ''' </summary>
    Private Sub Insert_()
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "INSERT INTO Calendar (FDate, Des) " & vbCrLf
            sSql &= "VALUES (@FDate, @Des)" & vbCrLf

            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", txtFa_Date.Text.Trim)
                .Parameters.AddWithValue("@Des", ModGeneral.GetFarsi(txtDes.Text.Trim))
            End With
            Cm.ExecuteNonQuery()
        Catch ex As Exception
            ' The old note is already deleted: btnSave_Click shows the error, and the text stays in
            ' txtDes to be saved again.
            Throw
        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid query. WHERE (1=1) lets each optional condition start with AND. The range
    ''' compares FDate as text, which follows date order when both sides are padded like
    ''' "1399/07/05". The search wraps the transformed text in %, so Des matches it anywhere. Rows
    ''' are sorted by FDate.
    ''' </summary>
    Private Function Select_() As DataSet
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Da As New OleDbDataAdapter
        Dim Ds As New DataSet
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "SELECT * FROM Calendar" & vbCrLf
            sSql &= "WHERE (1=1)" & vbCrLf


            If chkFilter.Checked Then
                sSql &= "AND (FDate BETWEEN @FDate1 AND @FDate2)" & vbCrLf
            End If

            If txtSearch.Text.Trim.Length > 0 Then
                sSql = sSql & "AND (Des Like @Des)" & vbCrLf
            End If

            sSql &= "ORDER BY FDate ASC" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                ' OleDb binds parameters by the order in which they are added, so this order must
                ' follow the order of the placeholders in the SQL above.
                If chkFilter.Checked Then
                    .Parameters.AddWithValue("@FDate1", MaskedTextBox1.Text)
                    .Parameters.AddWithValue("@FDate2", MaskedTextBox2.Text)
                End If
                If txtSearch.Text.Trim.Length > 0 Then
                    .Parameters.AddWithValue("@Des", "%" & ModGeneral.GetFarsi(txtSearch.Text.Trim) & "%")
                End If
            End With
            Da.SelectCommand = Cm
            Da.Fill(Ds)

        Catch ex As Exception
            Msg.Err(ex.Message)
            Ds.Tables.Add()
        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
        ' On any failure the error is shown, and the DataSet still holds a table for the caller's
        ' Tables(0): the rows filled so far, or none.
        Return Ds
    End Function

    ''' <summary>
    ''' Returns all Calendar rows whose FDate equals the given text exactly.
    ''' </summary>
    Private Function Select_By_FDate(ByVal FDate_ As String) As DataSet
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Da As New OleDbDataAdapter
        Dim Ds As New DataSet
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "SELECT * FROM Calendar" & vbCrLf
            sSql &= "WHERE (FDate = @FDate)" & vbCrLf
            sSql &= "" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", FDate_)
            End With
            Da.SelectCommand = Cm
            Da.Fill(Ds)

        Catch ex As Exception
            ' An empty table is left for the caller's Tables(0). The error is not shown here: this
            ' runs twice on each day click, and Select_ shows the same failure.
            Ds.Tables.Add()
        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
        Return Ds
    End Function


    ''' <summary>
    ''' Works like Delete_ but takes the date as an argument and shows its own error instead of
    ''' rethrowing, so btnDelete_Click keeps going with the next row.
    ''' </summary>
    Private Sub Delete_By_FDate(ByVal FDate_ As String)
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "DELETE FROM Calendar" & vbCrLf
            sSql &= "WHERE (FDate = @FDate)" & vbCrLf
            sSql &= "" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", FDate_)
            End With
            Cm.ExecuteNonQuery()
        Catch ex As Exception
            Msg.Err(ex.Message)
        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Returns the Des of the first Events row for the date. When there is no row, ExecuteScalar
    ''' returns Nothing and ToString throws. The catch then leaves the empty string, as it does for
    ''' any query failure, and a null Des becomes "" through DBNull's ToString.
    ''' </summary>
    Private Function Select_Event_By_FDate(ByVal FDate_ As String) As String
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim ret_str As String = ""


        Try
            Dim sSql As String
            sSql = ""
            sSql &= "SELECT Des FROM Events" & vbCrLf
            sSql &= "WHERE (FDate = @FDate)" & vbCrLf
            sSql &= "" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", FDate_)
            End With
            ret_str = Cm.ExecuteScalar().ToString

        Catch ex As Exception

        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try

        Return ret_str
    End Function


    ''' <summary>
    ''' Returns the FDate of every Events row for the shown year and month whose Vacation is
    ''' non-zero. On failure the DataSet holds no table, so Tables(0) throws to the caller, and
    ''' Set_Vacation_Fore_Color catches it.
    ''' </summary>
    Private Function Get_Current_Month_Vacations() As DataTable
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim Da As New OleDbDataAdapter
        Dim Ds As New DataSet
        Try
            Dim sSql As String
            sSql = ""
            sSql &= "SELECT FDate FROM Events" & vbCrLf
            sSql &= "WHERE (Vacation <> 0) AND (FDate LIKE @FDate)" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                ' Every day of the year and month shown, as "1399/07/%".
                .Parameters.AddWithValue("@FDate", txtYear.Text.Trim & "/" & Format(ListBox1.SelectedIndex + 1, "00") & "/%")
            End With
            Da.SelectCommand = Cm
            Da.Fill(Ds)

        Catch ex As Exception

        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try
        Return Ds.Tables(0)
    End Function


    ''' <summary>
    ''' Counts the Events rows that match the date and have a non-zero Vacation; one or more gives
    ''' True. Any failure returns False.
    ''' </summary>
    Private Function IsVacation(ByVal FDate_ As String) As Boolean
        Dim Cn As New OleDbConnection
        Dim Cm As New OleDbCommand
        Dim res As Boolean = False


        Try
            Dim sSql As String
            sSql = ""
            sSql &= "SELECT COUNT(*) FROM Events" & vbCrLf
            sSql &= "WHERE (FDate = @FDate) AND (Vacation <> 0)" & vbCrLf


            Cn.ConnectionString = ModGeneral.CnString
            Cn.Open()
            With Cm
                .Connection = Cn
                .CommandType = CommandType.Text
                .CommandText = sSql
                .Parameters.AddWithValue("@FDate", FDate_)
            End With
            res = CInt(Cm.ExecuteScalar()) > 0

        Catch ex As Exception

        Finally
            If Cn.State = ConnectionState.Open Then Cn.Close()
        End Try

        Return res
    End Function


#End Region '-----region----



#End Region '-----region----



End Class
