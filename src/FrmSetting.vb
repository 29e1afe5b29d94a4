Imports System.Data.Odbc

Public Class FrmSetting
    Dim DbConn As New conn

    ''' <summary>
    ''' The registration row, or Nothing when none can be read. Nothing in the program writes it.
    ''' </summary>
    Public Function ReadRegister() As Register
        ' Any failure, such as a missing connection or a null column that CStr cannot convert,
        ' yields Nothing instead of an exception.
        Try
            DbConn.MyConnect()
            Dim Cmd As New OdbcCommand("select UserId,FullName from register", DbConn.MyConnection)
            DbConn.Reader = Cmd.ExecuteReader
            ReadRegister = Nothing
            ' Only the first row counts, and an empty table gives Nothing.
            If DbConn.Reader.Read Then
                ReadRegister = New Register With {.UserId = CStr(DbConn.Reader("UserId")), .FullName = CStr(DbConn.Reader("FullName"))}
            End If
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
        Catch ex As Exception
            ReadRegister = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Gives an empty string when no registration can be read, for example after the register table
    ''' is emptied.
    ''' </summary>
    Public Function UserId()
        Dim Reg As Register = ReadRegister()
        If Reg Is Nothing Then
            Return ""
        End If
        Return Reg.UserId
    End Function

    Private Sub FrmSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Reg As Register = ReadRegister()
        ' Without a registration, the text boxes keep whatever they already held.
        If Reg IsNot Nothing Then
            TxtUserId.Text = Reg.UserId
            TxtFullName.Text = Reg.FullName
        End If
    End Sub
End Class
