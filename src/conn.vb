' Opens an ODBC connection to an Access file in the program's startup folder; callers run
' MyConnect first, then share MyConnection, MyCmd and Reader.
Imports System.Data.Odbc
Public Class conn
    Public MyConnString As String
    Public MyConnection As OdbcConnection
    Public Reader As OdbcDataReader
    Public MyCmd As New OdbcCommand
    Public DbPath As String
    Public MyAppPath As String

    Public Sub MyConnect()
        ' The path is rebuilt from the startup folder on each call, so Open throws if the .accdb
        ' file is not beside the executable.
        DbPath = Application.StartupPath & "\stock2022.accdb"
        MyConnString = "Driver={Microsoft Access Driver (*.mdb, *.accdb)};Dbq=" & DbPath & ";Uid=Admin;Pwd=;"
        MyConnection = New OdbcConnection(MyConnString)
        ' MyConnection stays Nothing until this runs, so callers must call MyConnect before using it.
        MyConnection.Open()

    End Sub
    ''' <summary>
    ''' This and the other path functions repeat the file name MyConnect uses, so a rename must
    ''' change every copy.
    ''' </summary>
    Public Function ServerName()
        Return Application.StartupPath & "\stock2022.accdb"
    End Function
    Public Function DatabaseName()
        Return Application.StartupPath & "\stock2022.accdb"
    End Function
    Public Function UserName()
        Return "Admin"
    End Function
    Public Function Password()
        Return ""
    End Function
    Public Function Backup()
        Return Application.StartupPath & "\stock2022.accdb"
    End Function

End Class
