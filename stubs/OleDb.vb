' Stand-in for the OLE DB classes that FrmMain.Handlers.vb creates: the Access database engine can't
' be had here, and Mono's System.Data.OleDb is not implemented. Declared in no namespace, these are
' the classes that FrmMain.Handlers.vb's New OleDbConnection etc. bind to. They hand on to SQLite
' (Microsoft.Data.Sqlite), which runs the program's SQL as it is.

''' <summary>A connection to the SQLite database that ConnectionString names ("Data Source=file").</summary>
Public Class OleDbConnection
    Inherits Microsoft.Data.Sqlite.SqliteConnection
End Class

''' <summary>A command whose @ parameters SQLite binds by name.</summary>
Public Class OleDbCommand
    Inherits Microsoft.Data.Sqlite.SqliteCommand
End Class

''' <summary>Fills a DataSet from the rows of its SelectCommand.</summary>
Public Class OleDbDataAdapter
    Inherits System.Data.Common.DbDataAdapter
End Class
