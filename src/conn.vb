Imports System.Data.Odbc
Public Class conn
    Public MyConn As String
    Public MyTool As OdbcConnection
    Public Reader As OdbcDataReader
    Public MyCmd As New OdbcCommand
    Public App_path As String
    Public MyAppPath As String

    Public Sub MyConnect()
        App_path = Application.StartupPath & "\stock2022.accdb"
        MyConn = "Driver={Microsoft Access Driver (*.mdb, *.accdb)};Dbq=" & App_path & ";Uid=Admin;Pwd=;"
        MyTool = New OdbcConnection(MyConn)
        ' MyTool stays Nothing until this runs, so callers must call MyConnect before using it.
        MyTool.Open()

    End Sub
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
    ''' <summary>
    ''' Returns the live database file itself, the same path as ServerName and DatabaseName.
    ''' </summary>
    Public Function Backup()
        Return Application.StartupPath & "\stock2022.accdb"
    End Function

End Class
