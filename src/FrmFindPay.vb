Imports System.Data.Odbc

''' <summary>
''' Lists the withdrawal slips whose id or requester holds the typed text; a double-click loads
''' one into FrmPay.
''' </summary>
Public Class FrmFindPay
    Dim DbConn As New conn

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim i As Integer
        DbConn.MyConnect()
        ' ODBC binds the ? markers by position and ignores the parameter names, so the three
        ' AddWithValue calls must stay in this order.
        Dim Cmd As New OdbcCommand("select *from stockDocument where typeDoc=? and (idDoc like ? or nameRef like ?) order by idDoc", DbConn.MyConnection)
        Cmd.Parameters.AddWithValue("@typeDoc", "จ่าย")
        ' The query reruns on every keystroke; an empty box gives the pattern "%%", which lists
        ' every slip of this type whose idDoc is not null.
        Cmd.Parameters.AddWithValue("@idDoc", "%" & TextBox1.Text & "%")
        Cmd.Parameters.AddWithValue("@nameRef", "%" & TextBox1.Text & "%")
        DbConn.Reader = Cmd.ExecuteReader
        With GridView1
            .Rows.Clear()
            While DbConn.Reader.Read
                .RowCount = .RowCount + 1
                .Rows(i).Cells(0).Value = DbConn.Reader("idDoc")
                ' The date is shown day first, for example 05/03/2026 for 5 March 2026.
                .Rows(i).Cells(1).Value = Format(DbConn.Reader("docDate"), "dd/MM/yyyy")
                .Rows(i).Cells(2).Value = DbConn.Reader("nameRef")
                i += 1
            End While
        End With
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
    End Sub

    Private Sub GridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellDoubleClick
        ' RowIndex is -1 for the header row, so a header double-click does nothing.
        If e.RowIndex >= 0 Then
            ' Cell 0 holds idDoc, which the default FrmPay instance loads before this finder
            ' closes.
            FrmPay.ShowData(GridView1.Rows(e.RowIndex).Cells(0).Value)
            Me.Close()
        End If
    End Sub
End Class
