' Carries stock forward into a new period. For a chosen cut-off day it works out each product's
' quantity on hand and weighted average receipt price, shows them with a grand total, and on save
' replaces every movement up to that day with one opening document built from the grid.
' MenuSearch_Click runs Balance, which walks the products on Conn1 and calls the three Sum
' functions on Conn2 for each one. MenuSave_Click then runs DeleteData, and InsertData only if the
' delete succeeds. DateTimePicker1 is the cut-off shared by the sums and the delete, FormNew
' resets the form between runs, and Option Compare Text makes this file's string comparisons
' ignore case.
Option Compare Text

Imports System.Data.Odbc

Public Class FrmBalance
    ''' <summary>
    ''' Conn1 carries the product list and the writes. Conn2 serves the per-product sums, which run
    ''' while Conn1's reader is still open on the products.
    ''' </summary>
    Dim Conn1 As New conn
    Dim Conn2 As New conn
    ''' <summary>
    ''' Grand total of column 5, reset at the start of each Balance run and shown in SumOfAll.
    ''' </summary>
    Dim mySumOfAll As Double
    Private Sub MenuExit_Click(sender As Object, e As EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    Private Sub MenuRefresh_Click(sender As Object, e As EventArgs) Handles MenuRefresh.Click
        FormNew()
    End Sub
    ''' <summary>
    ''' Fills one grid row per product, in codeProduct order: code, name, quantity on hand, unit,
    ''' average price and stock value, all counted up to the end of the cut-off day. Errors are not
    ''' caught here and pass to MenuSearch_Click.
    ''' </summary>
    Private Sub Balance()
        Dim myIn, myPrice As Double
        mySumOfAll = 0.0
        Conn1.MyConnect()
        Dim Sql As String = "select *from products order by codeProduct"
        Dim i As Integer

        Dim Cmd As New OdbcCommand(Sql, Conn1.MyConnection)
        Conn1.Reader = Cmd.ExecuteReader
        With GridView1
            .Rows.Clear()
            Do While Conn1.Reader.Read
                ' Each product costs four Sum queries, since SumUnitIn is called twice, and each
                ' query opens and closes Conn2.
                myIn = SumUnitIn(Conn1.Reader.Item("codeProduct")) - SumUnitOut(Conn1.Reader.Item("codeProduct"))
                ' Weighted average of receipt prices. Receipts of 10 at 5 and 10 at 7 give 120 /
                ' 20 = 6, and with 5 units out the row shows 15 on hand worth 90.
                myPrice = SumPrice(Conn1.Reader.Item("codeProduct")) / SumUnitIn(Conn1.Reader.Item("codeProduct"))
                ' A non-positive balance zeroes both quantity and price, so negative stock is
                ' shown and carried forward as 0.
                If myIn <= 0 Then
                    myIn = 0.0
                    myPrice = 0.0
                End If
                .RowCount = .RowCount + 1
                .Rows(i).Cells(0).Value = Conn1.Reader.Item("codeProduct")
                .Rows(i).Cells(1).Value = Conn1.Reader.Item("nameProduct")
                ' Quantity is stored as formatted text, and InsertData converts it back with CDbl.
                .Rows(i).Cells(2).Value = Format(myIn, "#,###.00")
                .Rows(i).Cells(3).Value = Conn1.Reader.Item("unitProduct")
                .Rows(i).Cells(4).Value = myPrice
                .Rows(i).Cells(5).Value = myIn * myPrice
                ' The total is read back from the value cell, so it adds up exactly the values in
                ' the rows shown.
                mySumOfAll = mySumOfAll + CDbl(.Rows(i).Cells(5).Value)
                i = i + 1
            Loop
        End With
        Conn1.Reader.Close()
        Conn1.MyConnection.Close()
        SumOfAll.Text = Format(mySumOfAll, "#,###.00")
    End Sub

    ''' <summary>
    ''' A query or conversion error closes Conn2 and is passed on to MenuSearch_Click, which
    ''' reports it.
    ''' </summary>
    Function SumUnitIn(ByVal Myid) As Object
        ' The cut-off is the picked day at 23:59:59, written month/day/year between # signs as a
        ' date literal in the SQL text, so every movement on that day counts. The product code
        ' goes in through the ? parameter.
        Dim sDate As String = DateTimePicker1.Value.Month & "/" & DateTimePicker1.Value.Day & "/" & DateTimePicker1.Value.Year & " 23:59:59"
        Dim Result As Double = 0
        Conn2.MyConnect()
        Try
            Dim Sql As String = "SELECT stockDocument.docDate, stockProduct.codeProduct, stockProduct.unitIn, stockProduct.unitPrice, stockProduct.unitOut " &
                                "FROM stockProduct INNER JOIN stockDocument ON stockProduct.idDoc = stockDocument.idDoc " &
                                "WHERE (((stockProduct.codeProduct)=?)) AND ((stockDocument.docDate)<=#" & sDate & "#)"
            Dim Cm As New OdbcCommand(Sql, Conn2.MyConnection)
            Cm.Parameters.AddWithValue("@codeProduct", Myid)
            Conn2.Reader = Cm.ExecuteReader
            Do While Conn2.Reader.Read = True
                ' Only receipts are summed here. The rows are every movement line of the product
                ' dated up to the cut-off.
                Result += Conn2.Reader.Item("unitIn")
            Loop
            Conn2.Reader.Close()
            Conn2.MyConnection.Close()
        Catch ex As Exception
            Conn2.MyConnection.Close()
            Throw
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same query and cut-off as SumUnitIn, summing unitOut instead.
    ''' </summary>
    Function SumUnitOut(ByVal Myid) As Object
        Dim sDate As String = DateTimePicker1.Value.Month & "/" & DateTimePicker1.Value.Day & "/" & DateTimePicker1.Value.Year & " 23:59:59"
        Dim Result As Double = 0
        Conn2.MyConnect()
        Try
            Dim Sql As String = "SELECT stockDocument.docDate, stockProduct.codeProduct, stockProduct.unitIn, stockProduct.unitPrice, stockProduct.unitOut " &
                                "FROM stockProduct INNER JOIN stockDocument ON stockProduct.idDoc = stockDocument.idDoc " &
                                "WHERE (((stockProduct.codeProduct)=?)) AND ((stockDocument.docDate)<=#" & sDate & "#)"
            Dim Cm As New OdbcCommand(Sql, Conn2.MyConnection)
            Cm.Parameters.AddWithValue("@codeProduct", Myid)
            Conn2.Reader = Cm.ExecuteReader
            Do While Conn2.Reader.Read = True
                Result += Conn2.Reader.Item("unitOut")
            Loop
            Conn2.Reader.Close()
            Conn2.MyConnection.Close()
        Catch ex As Exception
            Conn2.MyConnection.Close()
            Throw
        End Try
        Return Result
    End Function
    ''' <summary>
    ''' Same query again, summing unitPrice times unitIn, which is the receipt value that Balance
    ''' divides by SumUnitIn.
    ''' </summary>
    Function SumPrice(ByVal Myid) As Object
        Dim sDate As String = DateTimePicker1.Value.Month & "/" & DateTimePicker1.Value.Day & "/" & DateTimePicker1.Value.Year & " 23:59:59"
        Dim Result As Double = 0.0
        Conn2.MyConnect()
        Try
            Dim Sql As String = "SELECT stockDocument.docDate, stockProduct.codeProduct, stockProduct.unitIn, stockProduct.unitPrice, stockProduct.unitOut " &
                                "FROM stockProduct INNER JOIN stockDocument ON stockProduct.idDoc = stockDocument.idDoc " &
                                "WHERE (((stockProduct.codeProduct)=?)) AND ((stockDocument.docDate)<=#" & sDate & "#)"
            Dim Cm As New OdbcCommand(Sql, Conn2.MyConnection)
            Cm.Parameters.AddWithValue("@codeProduct", Myid)
            Conn2.Reader = Cm.ExecuteReader
            Do While Conn2.Reader.Read = True
                Result += Conn2.Reader.Item("unitPrice") * Conn2.Reader.Item("unitIn")
            Loop
            Conn2.Reader.Close()
            Conn2.MyConnection.Close()
        Catch ex As Exception
            Conn2.MyConnection.Close()
            Throw
        End Try
        Return Result
    End Function

    Private Sub MenuSearch_Click(sender As Object, e As EventArgs) Handles MenuSearch.Click
        ' A failed total leaves the grid incomplete, so it can't be saved.
        Try
            Balance()
        Catch ex As Exception
            ' Balance can fail while Conn1's reader is still open, so its connection is closed
            ' here.
            Conn1.MyConnection.Close()
            MenuSave.Enabled = False
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
            Return
        End Try
        ' Locking the cut-off after a successful search makes DeleteData use the same cut-off the
        ' grid was computed for. Print stays off until FormNew turns it back on.
        DateTimePicker1.Enabled = False
        MenuSave.Enabled = True
        MenuPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' Writes the new opening document: one header under TxtIdDoc dated DateTimePicker2, then one
    ''' line per grid row with a quantity above zero, carrying that quantity and its average price.
    ''' Success shows a message and resets the form with FormNew. Failure closes Conn1 and reports
    ''' the error.
    ''' </summary>
    Sub InsertData()
        Dim i As Integer
        Try
            Conn1.MyConnect()
            Dim Cmd1 As New OdbcCommand("insert into stockDocument(idDoc,docDate,typeDoc,docRef,nameRef,detailDoc)" _
            & "values(?,?,'รับ',?,?,?)", Conn1.MyConnection)
            Cmd1.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            Cmd1.Parameters.AddWithValue("@docDate", DateTimePicker2.Value.Date)
            Cmd1.Parameters.AddWithValue("@docRef", TxtIdDocRef.Text)
            Cmd1.Parameters.AddWithValue("@nameRef", TxtNameRef.Text)
            Cmd1.Parameters.AddWithValue("@detailDoc", TxtDetailDoc.Text)
            Conn1.Reader = Cmd1.ExecuteReader
            Conn1.Reader.Close()
            Conn1.MyConnection.Close()
            Conn1.MyConnect()
            Do While i < GridView1.RowCount
                ' Rows that Balance zeroed are skipped, so products with no stock get no line.
                If GridView1.Rows(i).Cells(2).Value > 0 Then
                    Dim Cmd2 As New OdbcCommand("insert into stockProduct(idDoc,codeProduct,unitIn,unitPrice)" _
                    & "values(?,?,?,?)", Conn1.MyConnection)
                    Cmd2.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
                    Cmd2.Parameters.AddWithValue("@codeProduct", GridView1.Rows(i).Cells(0).Value)
                    Cmd2.Parameters.AddWithValue("@unitIn", CDbl(GridView1.Rows(i).Cells(2).Value))
                    Cmd2.Parameters.AddWithValue("@unitPrice", GridView1.Rows(i).Cells(4).Value)
                    Conn1.Reader = Cmd2.ExecuteReader
                    Conn1.Reader.Close()
                End If
                i = i + 1
            Loop
            Conn1.MyConnection.Close()
            MsgBox("บันทึกข้อมูลการยกยอดเรียบร้อยแล้ว", vbInformation, "ยืนยัน")
            FormNew()
        Catch ex As Exception
            Conn1.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
        End Try
    End Sub
    ''' <summary>
    ''' Removes the stock documents up to the end of the cut-off day, the ones in the computed
    ''' totals, and then their lines. Movements after the cut-off stay. False when a delete failed.
    ''' </summary>
    Private Function DeleteData() As Boolean
        Try
            Conn1.MyConnect()
            Dim Cmd1 As New OdbcCommand("delete from stockDocument where docDate<=?", Conn1.MyConnection)
            ' The end of the cut-off day, 23:59:59, which is the same bound the Sum queries use.
            Cmd1.Parameters.AddWithValue("@docDate", DateTimePicker1.Value.Date.AddDays(1).AddSeconds(-1))
            Conn1.Reader = Cmd1.ExecuteReader
            Conn1.Reader.Close()
            Conn1.MyConnection.Close()
            Conn1.MyConnect()
            ' Run after the document delete, this drops every line whose document no longer
            ' exists, including lines that were already orphaned.
            Dim Cmd2 As New OdbcCommand("delete from stockProduct where idDoc not in (select idDoc from stockDocument)", Conn1.MyConnection)
            Conn1.Reader = Cmd2.ExecuteReader
            Conn1.Reader.Close()
            Conn1.MyConnection.Close()
            Return True
        Catch ex As Exception
            Conn1.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
            Return False
        End Try
    End Function

    Private Sub MenuSave_Click(sender As Object, e As EventArgs) Handles MenuSave.Click
        ' This fixed id is refused before any check against the stored user id.
        If TxtUserId.Text = "0000000" Then
            MsgBox("ไม่อนุญาตให้โปรแกรมทดลองใช้งานทำรายการ" & vbCrLf _
                   & "กรุณาลงทะเบียนใช้งานก่อนทำรายการ", 48, "ตรวจสอบ")
            Return
        End If
        ' The typed id must equal FrmSetting.UserId(), and under Option Compare Text letter case
        ' is ignored.
        If FrmSetting.UserId() <> TxtUserId.Text Then
            MsgBox("กรุณายืนยันตัวตน" & vbCrLf & "หมายเลขผู้ใช้งานไม่ถูกต้อง", 48, "ตรวจสอบ")
            TxtUserId.Focus()
            Return
        End If
        MsgBox("คำเตือน : กรุณาสำรองข้อมูลก่อนทำการยกยอดข้อมูล" & vbCrLf _
               & "(ข้อมูลบางส่วนอาจถูกลบทิ้งอย่างถาวร)", vbExclamation, "คำเตือน")
        ' No and Cancel leave the data untouched. The delete comes first, and the insert takes its
        ' values from the grid, not from the deleted rows; it runs only when the delete went through.
        If MsgBox("ยืนยันการบันทึกข้อมูล", vbYesNoCancel, "ยืนยัน") = vbYes Then
            If DeleteData() Then InsertData()
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: the cut-off is editable and set to now, the grid and
    ''' total are cleared, Save is off until a search succeeds, and Print is on.
    ''' </summary>
    Public Sub FormNew()
        DateTimePicker1.Enabled = True
        DateTimePicker1.Value = Now
        DateTimePicker2.Value = Now
        TxtDetailDoc.Text = ""
        TxtUserId.Text = ""
        GridView1.Rows.Clear()
        MenuSave.Enabled = False
        MenuPrint.Enabled = True
        SumOfAll.Text = "0.00"
    End Sub

    Private Sub FrmBalance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNew()
    End Sub

    ''' <summary>
    ''' Shows FrmReports inside the main menu's Panel2 for the document in TxtIdDoc. TopLevel must
    ''' be False before the form can be added as a child control. If, after RefreshForm, the main
    ''' menu's name label shows the given text, nothing is shown.
    ''' </summary>
    Private Sub MenuPrint_Click(sender As Object, e As EventArgs) Handles MenuPrint.Click
        FrmMainMenu.RefreshForm()
        If FrmMainMenu.FullName.Text = "ตรวจสอบการลงทะเบียน" Then
            Return
        End If
        With FrmReports
            .TopLevel = False
            FrmMainMenu.Panel2.Controls.Add(FrmReports)
            .ShowOrder(TxtIdDoc.Text)
            .BringToFront()
            .Show()
        End With
    End Sub

    Private Sub TxtDetailDoc_TextChanged(sender As Object, e As EventArgs) Handles TxtDetailDoc.TextChanged

    End Sub

    Private Sub TxtDetailDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDetailDoc.KeyPress
        ' Enter in the detail box moves focus to the user id field, which MenuSave_Click checks
        ' before saving.
        If e.KeyChar = ControlChars.Cr Then
            TxtUserId.Focus()
        End If
    End Sub
End Class
