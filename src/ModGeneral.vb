''' <summary>Values and helpers that the program's forms share.</summary>
Module ModGeneral

    ''' <summary>Today's Solar Hijri date, "yyyy/MM/dd".</summary>
    Public ReadOnly Property strFarsiDate As String
        Get
            Return Fa_Date(Date.Today)
        End Get
    End Property

    ''' <summary>
    ''' The connection string of the program's database, Calendar.db in the program's folder. Where
    ''' that file doesn't exist yet, it is made from the schema in Calendar.sql beside it.
    ''' </summary>
    Public ReadOnly Property CnString As String
        Get
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            Dim dbFile As String = Path.Combine(folder, "Calendar.db")
            Dim sCn As String = "Data Source=" & dbFile
            If Not File.Exists(dbFile) Then
                Dim Cm As New OleDbCommand
                Cm.CommandText = File.ReadAllText(Path.Combine(folder, "Calendar.sql"))
                Cm.Connection = New OleDbConnection With {.ConnectionString = sCn}
                Cm.Connection.Open()
                Cm.ExecuteNonQuery()
                Cm.Connection.Close()
            End If
            Return sCn
        End Get
    End Property

    ''' <summary>
    ''' The text in one Persian form, Arabic yeh and kaf (U+064A, U+0643) made Persian yeh and keheh
    ''' (U+06CC, U+06A9), so that notes are stored and searched alike.
    ''' </summary>
    Public Function GetFarsi(ByVal Text As String) As String
        Return Text.Replace(ChrW(&H64A), ChrW(&H6CC)).Replace(ChrW(&H643), ChrW(&H6A9))
    End Function

End Module
