Imports System.Data.Odbc

''' <summary>
''' Lists the products whose code or name holds the typed text; a double-click hands the code to
''' the form named by MyForm.
''' </summary>
Public Class FrmFindProduct
    Dim DbConn As New conn
    ''' <summary>
    ''' Only the value "pay" is acted on here: it adds the on-hand column and sends a double-clicked
    ''' code to FrmPay; any other value only lists products and closes.
    ''' </summary>
    Public MyForm As String

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim i As Integer
        DbConn.MyConnect()
        ' ? markers are bound by position, not by name, so the code pattern must be added before
        ' the name pattern.
        Dim Cmd As New OdbcCommand("select *from products where codeProduct like ? or nameProduct like ? order by codeProduct", DbConn.MyConnection)
        Cmd.Parameters.AddWithValue("@codeProduct", "%" & TextBox1.Text & "%")
        Cmd.Parameters.AddWithValue("@nameProduct", "%" & TextBox1.Text & "%")
        DbConn.Reader = Cmd.ExecuteReader
        With GridView1
            .Rows.Clear()
            While DbConn.Reader.Read
                ' Each record grows the grid by one row, and i, starting at 0, indexes that new
                ' row.
                .RowCount = .RowCount + 1
                .Rows(i).Cells(0).Value = DbConn.Reader("codeProduct")
                .Rows(i).Cells(1).Value = DbConn.Reader("nameProduct")
                .Rows(i).Cells(2).Value = DbConn.Reader("unitProduct")
                If MyForm = "pay" Then
                    ' Column 3 is filled per product from FrmPay.CheckUnitPay; for example, 10
                    ' received and 4 issued shows 6.
                    .Rows(i).Cells(3).Value = FrmPay.CheckUnitPay(DbConn.Reader("codeProduct"))
                End If
                i += 1
            End While
        End With
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
    End Sub

    Private Sub GridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            If MyForm = "pay" Then
                ' Only the code box is filled and focused; the product is looked up when Enter is
                ' pressed there.
                FrmPay.TextBox4.Text = GridView1.Rows(e.RowIndex).Cells(0).Value
                FrmPay.TextBox4.Focus()
            End If
            Me.Close()
        End If
    End Sub
End Class
