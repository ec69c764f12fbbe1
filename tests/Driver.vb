Imports System.Globalization
Imports System.Reflection

''' <summary>Works FrmMain as a user would, and fills its database for the tests.</summary>
Module Driver

    Private ReadOnly PersianCal As New PersianCalendar

    ''' <summary>Today's Solar Hijri date, "yyyy/MM/dd", worked out here from PersianCalendar.</summary>
    Function TodayText() As String
        Return PersianCal.GetYear(Date.Today) & "/" & PersianCal.GetMonth(Date.Today).ToString("00") & "/" & PersianCal.GetDayOfMonth(Date.Today).ToString("00")
    End Function

    ''' <summary>Runs SQL with its values as @p0, @p1, ... on the program's database.</summary>
    Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As DataTable
        Dim Cm As New OleDbCommand With {.CommandText = text}
        For i = 0 To values.Length - 1
            Cm.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Dim table As New DataTable
        Using Cn As New OleDbConnection With {.ConnectionString = ModGeneral.CnString}
            Cm.Connection = Cn
            Call New OleDbDataAdapter With {.SelectCommand = Cm}.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>An empty database and the settings' defaults.</summary>
    Sub ResetData()
        Sql("DELETE FROM Calendar; DELETE FROM Events")
        Calendar.My.Settings.ChkFilterCalendar = False
    End Sub

    ''' <summary>Runs the action while the table Calendar is away, so that its notes can't be read or written.</summary>
    Sub WithoutNotesTable(ByVal action As Action)
        Sql("ALTER TABLE Calendar RENAME TO Away")
        Try
            action()
        Finally
            Sql("ALTER TABLE Away RENAME TO Calendar")
        End Try
    End Sub

    Sub AddNote(ByVal fdate As String, ByVal des As String)
        Sql("INSERT INTO Calendar (FDate, Des) VALUES (@p0, @p1)", fdate, des)
    End Sub

    Sub AddEvent(ByVal fdate As String, ByVal des As String, ByVal vacation As Integer)
        Sql("INSERT INTO Events (FDate, Des, Vacation) VALUES (@p0, @p1, @p2)", fdate, des, vacation)
    End Sub

    ''' <summary>The main window, made and shown as the program makes it.</summary>
    Function Open() As FrmMain
        Dim f As New FrmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Shows a month with the year buttons and the month list.</summary>
    Sub ShowMonth(ByVal f As FrmMain, ByVal year As Integer, ByVal month As Integer)
        While CInt(f.txtYear.Text) > year
            f.cmdPreviousYear.PerformClick()
        End While
        While CInt(f.txtYear.Text) < year
            f.cmdNextYear.PerformClick()
        End While
        f.ListBox1.SelectedIndex = month - 1
    End Sub

    ''' <summary>The visible day cell that shows the day, or Nothing.</summary>
    Function Cell(ByVal f As FrmMain, ByVal day As Integer) As Label
        Return f.PanelCalendar.Controls.OfType(Of Label).SingleOrDefault(Function(l) l.Visible AndAlso l.Text = day.ToString)
    End Function

    ''' <summary>The selected day cells: white and sunken.</summary>
    Function SelectedCells(ByVal f As FrmMain) As Label()
        Return f.PanelCalendar.Controls.OfType(Of Label).Where(Function(l) l.BackColor = Color.White AndAlso l.BorderStyle = BorderStyle.Fixed3D).ToArray
    End Function

    Function GridDates(ByVal f As FrmMain) As String()
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("FDate").Value)).ToArray
    End Function

    Private Sub Raise(ByVal ctrl As Control, ByVal method As String, ByVal e As EventArgs)
        ctrl.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(ctrl, {e})
    End Sub

    Sub Click(ByVal ctrl As Control)
        Raise(ctrl, "OnClick", EventArgs.Empty)
    End Sub

    Sub DoubleClick(ByVal ctrl As Control)
        Raise(ctrl, "OnDoubleClick", EventArgs.Empty)
    End Sub

    Sub KeyDown(ByVal ctrl As Control, ByVal key As Keys)
        Raise(ctrl, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>
    ''' Runs the action and answers the message box it shows with the button of that text ("Yes",
    ''' "No", "OK"). Returns the box's caption and text on two lines, or Nothing where none showed.
    ''' </summary>
    Function AnswerMessageBox(ByVal answer As String, ByVal action As Action) As String
        Dim shown As String = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(b) b.GetType().Name = "MessageBoxForm")
                    If box Is Nothing Then Return
                    t.Stop()
                    shown = box.Text & vbLf & CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                    box.Controls.OfType(Of Button).Single(Function(b) b.Text = answer).PerformClick()
                End Sub
            t.Start()
            action()
        End Using
        Return shown
    End Function

End Module
