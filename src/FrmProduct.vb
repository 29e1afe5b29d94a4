' Maintains product records in an ODBC database. The user searches products into GridView1, clicks
' a row to load it into the edit fields, then saves, updates or deletes through the menu. The
' search handlers feed ShowGrid, and CellClick fills the fields and calls ShowType. The menu
' handlers validate the fields, ask for confirmation and call InsertData, UpdateData or
' DeleteData, which run one parameterized statement, mirror the change into the grid through
' AddGrid, EditGrid or DelGrid, then reset the form with FormNew. All queries share DbConn's
' connection and Reader, and SelectRow ties the loaded record to its grid row.
Option Compare Text

Imports System.Data.Odbc

Public Class FrmProduct
    ''' <summary>
    ''' Shared by every query in the form: each query method calls MyConnect before building its
    ''' command and closes MyConnection when done, and each one overwrites the single Reader field.
    ''' </summary>
    Dim DbConn As New conn

    ''' <summary>
    ''' Index of the last clicked grid row, held as text and converted when EditGrid and DelGrid use
    ''' it as a row index. A search that refills the grid moves it to the loaded product's row, or
    ''' empties it when that row is not among the results.
    ''' </summary>
    Public SelectRow As String

    ''' <summary>
    ''' Positional ODBC markers are bound in the order parameters are added, so the five
    ''' AddWithValue calls must keep the column order of the insert list.
    ''' </summary>
    Private Sub InsertData()
        Try
            DbConn.MyConnect()

            Dim MyString As String

            MyString = "insert into Products(idType,codeProduct,nameProduct,checkPoint,unitProduct)" & _
            "values(?," & _
            "?," & _
            "?," & _
            "?," & _
            "?)"

            Dim MyCommand As New OdbcCommand(MyString, DbConn.MyConnection)
            ' CmbType items are built as "type_id : type_name", so the first three characters are
            ' taken as the type id; for example "A01 : Paper" stores "A01".
            MyCommand.Parameters.AddWithValue("?", Mid(CmbType.Text, 1, 3))
            MyCommand.Parameters.AddWithValue("?", TxtIdProduct.Text)
            MyCommand.Parameters.AddWithValue("?", TxtNameProduct.Text)
            MyCommand.Parameters.AddWithValue("?", TxtCheck.Text)
            MyCommand.Parameters.AddWithValue("?", TxtUnitProduct.Text)
            ' The insert returns no rows; the reader is only opened to run the statement and is
            ' closed straight away.
            DbConn.Reader = MyCommand.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            ' AddGrid reads the text boxes, so it must run before FormNew empties them.
            AddGrid()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            ' On any failure, such as a rejected duplicate code, the fields and grid are left
            ' untouched so the user can correct them and try again.
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites every column except codeProduct, which is the lookup key and is bound last to match
    ''' the where clause. CellClick makes the code box read-only before Update is enabled, so the
    ''' key cannot be edited.
    ''' </summary>
    Private Sub UpdateData()
        Try
            DbConn.MyConnect()

            Dim MyString As String

            MyString = "update products set" & _
            " idType=?," & _
            "nameProduct=?," & _
            "checkPoint=?," & _
            "unitProduct=?" & _
            " where codeProduct=?"

            Dim myCom As New OdbcCommand(MyString, DbConn.MyConnection)
            myCom.Parameters.AddWithValue("?", Mid(CmbType.Text, 1, 3))
            myCom.Parameters.AddWithValue("?", TxtNameProduct.Text)
            myCom.Parameters.AddWithValue("?", TxtCheck.Text)
            myCom.Parameters.AddWithValue("?", TxtUnitProduct.Text)
            myCom.Parameters.AddWithValue("?", TxtIdProduct.Text)
            DbConn.Reader = myCom.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            ' EditGrid copies the fields into row SelectRow, or does nothing when no row is
            ' selected; it has to run before FormNew clears the fields.
            EditGrid()
            MsgBox("แก้ไขข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub

    Private Sub DeleteData()
        Try
            DbConn.MyConnect()

            Dim myString As String

            ' Deletes by the code shown in TxtIdProduct, the read-only value loaded by CellClick.
            myString = "delete from products where codeProduct=?"

            Dim myCom As New OdbcCommand(myString, DbConn.MyConnection)
            myCom.Parameters.AddWithValue("?", TxtIdProduct.Text)
            DbConn.Reader = myCom.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            ' DelGrid removes the loaded product's row, picked by the last CellClick or found again
            ' by a later search.
            DelGrid()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            ' A failed delete leaves both the form and the grid row as they were.
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub


    '===================ตรงส่วนนี้ปุ่มค้นหาครับ==========2022
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' InputBox returns an empty string on Cancel or on empty input, so the search only runs
        ' when something was typed.
        Dim MyInput As String

        MyInput = InputBox("กรุณาป้อนรหัสที่ต้องการค้นหา" & ControlChars.NewLine & _
                           "* หากต้องการค้นหาทั้งหมดให้พิมพ์  %", "ค้นหาตามรหัส")

        If MyInput <> "" Then
            ' ShowGrid wraps the input in wildcards, so "%" becomes "%%%" and lists every product,
            ' while "A0" becomes "%A0%" and matches codes containing A0 anywhere.
            Call ShowGrid(MyInput, "id")
        End If
    End Sub

    '======ตรงนี้คือการแสดงผลจ้า=============

    Private Sub ShowGrid(ByVal MyInput, ByVal SearchBy)
        ' Both callers pass only "id" or "name", and the branches below depend on that.
        DbConn.MyConnect()

        ' i starts at 0 and follows the grid row for each record read, which is valid because the
        ' rows are cleared before the loop.
        Dim i As Integer
        Dim MyString As String

        If SearchBy = "id" Then
            MyString = "select *from products where codeProduct like ? order by codeProduct"

        ElseIf SearchBy = "name" Then
            MyString = "select *from products where nameProduct like ? order by codeProduct"

        End If

        Dim myCom As New OdbcCommand(MyString, DbConn.MyConnection)
        myCom.Parameters.AddWithValue("?", "%" & MyInput & "%")
        DbConn.Reader = myCom.ExecuteReader

        With GridView1
            '===ล้าง grid เดิมด้วยเด้อ ===
            .Rows.Clear()
            ' SelectRow follows the loaded product into the new rows, or points at none.
            SelectRow = ""
            '=== วนเพิ่มข้อมูลใน grid ตามจำนวน record ====
            Do Until DbConn.Reader.Read = False
                '=== เพิ่มจำนวน row ===
                .RowCount += 1

                '== เพิ่มแถวตามลำดับ row ของ grid  1=แถว 0  2=แถว 1 3=แถว  ==

                .Rows(i).Cells(0).Value = DbConn.Reader.Item("codeProduct")
                ' Cells are filled by column position: 0 code, 1 name, 2 check value, 3 unit.
                .Rows(i).Cells(1).Value = DbConn.Reader.Item("nameProduct")
                .Rows(i).Cells(2).Value = DbConn.Reader.Item("checkPoint")
                .Rows(i).Cells(3).Value = DbConn.Reader.Item("unitProduct")
                ' The integer row index is stored as text, for example "2", so that EditGrid and
                ' DelGrid still hit the loaded product's row after a new search.
                If .Rows(i).Cells(0).Value = TxtIdProduct.Text Then SelectRow = i
                i += 1
            Loop

        End With

        DbConn.Reader.Close()
        DbConn.MyConnection.Close()

        ' Checked after the loop, so an empty result is reported only once the grid has been
        ' refilled.
        If GridView1.RowCount <= 0 Then
            MsgBox("ค้นหาข้อมูลไม่พบ", MsgBoxStyle.Information, "รายงาน")
        End If

    End Sub

    '========ส่วนนี้เริ่มเขียนปุ่มค้นหา ตามชื่อ ================
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim MyInput As String

        MyInput = InputBox("กรุณาป้อนชื่อที่ต้องการค้นหา" & ControlChars.NewLine & _
                           "* หากต้องการค้นหาทั้งหมดให้พิมพ์  %", "ค้นหาตามชื่อ")

        If MyInput <> "" Then
            Call ShowGrid(MyInput, "name")
        End If
    End Sub


    Private Sub GridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Returns the form to new-entry mode: empty fields, an empty type list, an editable code box,
    ''' and Save as the only enabled action.
    ''' </summary>
    Private Sub FormNew()
        TxtIdProduct.Text = ""
        TxtNameProduct.Text = ""
        TxtCheck.Text = ""
        TxtUnitProduct.Text = ""
        ' Emptying the list forces a fresh pick; the DropDown handler reloads the types when the
        ' list is opened.
        CmbType.Items.Clear()

        TxtNameProduct.Focus()
        ' Undoes the lock set by CellClick so that a new code can be typed.
        TxtIdProduct.ReadOnly = False

        MenuSave.Enabled = True
        MenuDel.Enabled = False
        MenuUpdate.Enabled = False

        ' This is the last Focus call, so input starts at the type combo box, not at the name box
        ' focused above.
        CmbType.Focus()
    End Sub

    Private Sub FrmProduct_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNew()
    End Sub

    ''' <summary>
    ''' Appends a row built from the text boxes without requerying, so the grid shows the values
    ''' exactly as they were typed. After RowCount grows, RowCount - 1 is the index of the new row.
    ''' </summary>
    Private Sub AddGrid()
        With GridView1
            .RowCount += 1
            .Rows(.RowCount - 1).Cells(0).Value = TxtIdProduct.Text
            .Rows(.RowCount - 1).Cells(1).Value = TxtNameProduct.Text
            .Rows(.RowCount - 1).Cells(2).Value = TxtCheck.Text
            .Rows(.RowCount - 1).Cells(3).Value = TxtUnitProduct.Text
        End With
    End Sub

    Private Sub DelGrid()
        ' The text index is converted to an integer for RemoveAt; an empty SelectRow means no row
        ' is tracked, and the grid is left alone.
        If SelectRow <> "" Then GridView1.Rows.RemoveAt(SelectRow)
    End Sub

    ''' <summary>
    ''' Overwrites the tracked row in place; a text value such as "3" is converted to row index 3 by
    ''' the indexer.
    ''' </summary>
    Private Sub EditGrid()
        If SelectRow = "" Then Exit Sub
        With GridView1
            .Rows(SelectRow).Cells(0).Value = TxtIdProduct.Text
            .Rows(SelectRow).Cells(1).Value = TxtNameProduct.Text
            .Rows(SelectRow).Cells(2).Value = TxtCheck.Text
            .Rows(SelectRow).Cells(3).Value = TxtUnitProduct.Text
        End With
    End Sub

    ''' <summary>
    ''' Reloads the type list from product_type every time it opens, ordered by type_id, with each
    ''' item formatted so that its first characters are the id cut out by InsertData and UpdateData.
    ''' </summary>
    Private Sub CmbType_DropDown(sender As Object, e As EventArgs) Handles CmbType.DropDown
        DbConn.MyConnect()
        Dim MyString As String

        MyString = "select *from product_type order by type_id"

        Dim MyCommand As New OdbcCommand(MyString, DbConn.MyConnection)
        DbConn.Reader = MyCommand.ExecuteReader

        With CmbType
            .Items.Clear()

            Do Until DbConn.Reader.Read = False
                .Items.Add(DbConn.Reader.Item("type_id") & " : " & DbConn.Reader.Item("type_name"))

            Loop
        End With

        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
    End Sub

    ''' <summary>
    ''' Replaces the list with the loaded record's one type and selects it, so that CmbType.Text
    ''' holds "id : name" for the validation checks and for UpdateData.
    ''' </summary>
    Private Sub ShowType(ByVal MyId)
        DbConn.MyConnect()
        Dim MyString As String

        MyString = "select *from product_type where type_id=?"
        Dim MyCommand As New OdbcCommand(MyString, DbConn.MyConnection)
        MyCommand.Parameters.AddWithValue("?", MyId)
        DbConn.Reader = MyCommand.ExecuteReader

        With CmbType
            .Items.Clear()
            DbConn.Reader.Read()

            .Items.Add(DbConn.Reader.Item("type_id") & " : " & DbConn.Reader.Item("type_name"))

            ' Selecting index 0 is what sets CmbType.Text; adding the item alone leaves the text
            ' empty.
            .SelectedIndex = 0
        End With

        DbConn.Reader.Close()
        DbConn.MyConnection.Close()


    End Sub


    ''' <summary>
    ''' Enter moves through the fields in a fixed chain: type, code, name, unit, then the check
    ''' value.
    ''' </summary>
    Private Sub CmbType_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbType.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtIdProduct.Focus()
        End If
    End Sub

    Private Sub TxtCheck_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCheck.KeyPress
        ' Only the digits 0 to 9 (character codes 48 to 57) and Backspace pass; every other key,
        ' Enter included, is discarded by setting Handled.
        If (e.KeyChar < Chr(48) Or e.KeyChar > Chr(57)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub TxtUnitProduct_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtUnitProduct.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtCheck.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns nameProduct for the given code, or an empty string when the query fails or finds no
    ''' row, because reading Item with no current row throws into the Catch.
    ''' </summary>
    Function ShowName(ByVal Myid)
        DbConn.MyConnect()
        Dim Mystring As String
        Try

            Mystring = "select *from products where codeProduct=?"
            Dim myCom As New OdbcCommand(Mystring, DbConn.MyConnection)
            myCom.Parameters.AddWithValue("?", Myid)
            DbConn.Reader = myCom.ExecuteReader
            DbConn.Reader.Read()

            ShowName = CStr(DbConn.Reader.Item("nameProduct"))


            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

        Catch ex As Exception
            DbConn.MyConnection.Close()
            ShowName = ""
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as ShowName, but it returns unitProduct, with an empty string on failure.
    ''' </summary>
    Function ShowTextUnit(ByVal Myid)
        DbConn.MyConnect()
        Dim Mystring As String
        Try
            Mystring = "select *from products where codeProduct=?"
            Dim myCom As New OdbcCommand(Mystring, DbConn.MyConnection)
            myCom.Parameters.AddWithValue("?", Myid)
            DbConn.Reader = myCom.ExecuteReader
            DbConn.Reader.Read()

            ShowTextUnit = CStr(DbConn.Reader.Item("unitProduct"))

            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

        Catch ex As Exception
            DbConn.MyConnection.Close()
            ShowTextUnit = ""
        End Try
    End Function

    ''' <summary>
    ''' Reads pro_price from the product table by pro_id and returns it formatted as text; any
    ''' failure gives "0.00" before formatting.
    ''' </summary>
    Function ShowPrice(ByVal Myid)
        DbConn.MyConnect()
        Dim Mystring As String
        Try
            Mystring = "select *from product where pro_id=?"  ' ตอนเช็ค ราคา/รหัส
            Dim myCom As New OdbcCommand(Mystring, DbConn.MyConnection)
            myCom.Parameters.AddWithValue("?", Myid)
            DbConn.Reader = myCom.ExecuteReader
            DbConn.Reader.Read()

            ShowPrice = CStr(DbConn.Reader.Item("pro_price"))

            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

        Catch ex As Exception
            DbConn.MyConnection.Close()
            ShowPrice = "0.00"
        End Try

        ' The pattern adds thousands separators and two decimals, and its # drops a zero integer
        ' part: 1234.5 gives "1,234.50" and the "0.00" fallback gives ".00".
        ShowPrice = Format(CDbl(ShowPrice), "#,###.00")   '==== แสดงตัวเลข แบบมีคอมม่า ====
    End Function
    Private Sub TxtIdProduct_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIdProduct.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtNameProduct.Focus()
        End If
    End Sub

    Private Sub TxtNameProduct_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNameProduct.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtUnitProduct.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Checks the fields in the same order as MenuSave_Click: type, code, name, unit, check value.
    ''' The first empty one is reported and focused, and the handler stops there.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs)

        If CmbType.Text = "" Then

            MsgBox("กรุณาเลือกประเภทวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            CmbType.Focus()

            Exit Sub
        End If

        If TxtIdProduct.Text = "" Then
            MsgBox("กรุณาป้อนรหัสวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")

            TxtIdProduct.Focus()
            Exit Sub
        End If

        If TxtNameProduct.Text = "" Then
            MsgBox("กรุณาป้อนชื่อวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtNameProduct.Focus()

            Exit Sub
        End If

        If TxtUnitProduct.Text = "" Then
            MsgBox("กรุณาป้อนหน่วยนับ", MsgBoxStyle.Critical, "ตรวจสอบ")

            TxtUnitProduct.Focus()
            Exit Sub
        End If


        If TxtCheck.Text = "" Then
            MsgBox("กรุณาป้อนการแจ้งเตือน", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtCheck.Focus()


            Exit Sub
        End If

        ' Only Yes goes on; No and Cancel both leave the form unchanged.
        If MsgBox("ยืนยันการบันทึกข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call InsertData()

        End If
    End Sub

    ''' <summary>
    ''' Runs the same confirmation and delete as MenuDel_Click.
    ''' </summary>
    Private Sub BtnDel_Click(sender As Object, e As EventArgs)
        If MsgBox("ยืนยันการลบข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call DeleteData()

        End If

    End Sub

    ''' <summary>
    ''' Runs the same checks as MenuUpdate_Click before the update.
    ''' </summary>
    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs)
        If CmbType.Text = "" Then
            MsgBox("กรุณาเลือกประเภทวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            CmbType.Focus()


            Exit Sub
        End If


        If TxtIdProduct.Text = "" Then
            MsgBox("กรุณาป้อนรหัสวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtIdProduct.Focus()


            Exit Sub
        End If

        If TxtNameProduct.Text = "" Then
            MsgBox("กรุณาป้อนชื่อวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtNameProduct.Focus()


            Exit Sub
        End If

        If TxtUnitProduct.Text = "" Then
            MsgBox("กรุณาป้อนหน่วยนับ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtUnitProduct.Focus()


            Exit Sub
        End If


        If TxtCheck.Text = "" Then
            MsgBox("กรุณาป้อนการแจ้งเตือน", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtCheck.Focus()


            Exit Sub
        End If

        If MsgBox("ยืนยันการแก้ไขข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call UpdateData()

        End If
    End Sub

    ''' <summary>
    ''' Same reset as MenuRefresh_Click: new-entry mode and an empty grid.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs)
        Call FormNew()
        GridView1.Rows.Clear()
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub GridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellClick
        ' Header clicks report a RowIndex of -1 and are ignored.
        If e.RowIndex >= 0 Then
            ' Set before the query, so SelectRow points at the clicked row even when its record is
            ' no longer found.
            SelectRow = e.RowIndex

            DbConn.MyConnect()

            Dim MyString As String


            MyString = "select *from products where codeProduct=?"

            Dim MyCommand As New OdbcCommand(MyString, DbConn.MyConnection)
            ' The key comes from the clicked row's first cell, not from TxtIdProduct, which still
            ' holds the previous record at this point.
            MyCommand.Parameters.AddWithValue("?", GridView1.Rows(e.RowIndex).Cells(0).Value)
            DbConn.Reader = MyCommand.ExecuteReader
            ' A row whose record is gone loads nothing.
            If Not DbConn.Reader.Read() Then
                DbConn.Reader.Close()
                DbConn.MyConnection.Close()
                Exit Sub
            End If

            ' The text boxes are filled before ShowType because ShowType puts its own reader into
            ' DbConn.Reader, and after that call the product row can no longer be read.
            TxtIdProduct.Text = DbConn.Reader.Item("codeProduct")
            TxtNameProduct.Text = DbConn.Reader.Item("nameProduct")
            TxtUnitProduct.Text = DbConn.Reader.Item("unitProduct")
            TxtCheck.Text = DbConn.Reader.Item("checkPoint")
            Call ShowType(DbConn.Reader.Item("idType"))

            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            ' The loaded code is locked because UpdateData and DeleteData use it as their key;
            ' Save is disabled and Delete and Update are enabled.
            TxtIdProduct.ReadOnly = True
            MenuSave.Enabled = False
            MenuDel.Enabled = True
            MenuUpdate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Validates the fields in the order type, code, name, unit, check value, then confirms and
    ''' inserts. The first empty field is reported and focused, and the handler stops there.
    ''' </summary>
    Private Sub MenuSave_Click(sender As Object, e As EventArgs) Handles MenuSave.Click
        If CmbType.Text = "" Then

            MsgBox("กรุณาเลือกประเภทวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            CmbType.Focus()

            Exit Sub
        End If

        If TxtIdProduct.Text = "" Then
            MsgBox("กรุณาป้อนรหัสวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtIdProduct.Focus()

            Exit Sub
        End If

        If TxtNameProduct.Text = "" Then
            MsgBox("กรุณาป้อนชื่อวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtNameProduct.Focus()

            Exit Sub
        End If

        If TxtUnitProduct.Text = "" Then
            MsgBox("กรุณาป้อนหน่วยนับ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtUnitProduct.Focus()

            Exit Sub
        End If


        If TxtCheck.Text = "" Then
            MsgBox("กรุณาป้อนการแจ้งเตือน", MsgBoxStyle.Critical, "ตรวจสอบ")

            TxtCheck.Focus()
            Exit Sub
        End If

        If MsgBox("ยืนยันการบันทึกข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call InsertData()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the product whose code is in TxtIdProduct, but only after Yes is chosen.
    ''' </summary>
    Private Sub MenuDel_Click(sender As Object, e As EventArgs) Handles MenuDel.Click
        If MsgBox("ยืนยันการลบข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call DeleteData()

        End If
    End Sub

    ''' <summary>
    ''' Same validation order as MenuSave_Click, followed by a confirmed UpdateData.
    ''' </summary>
    Private Sub MenuUpdate_Click(sender As Object, e As EventArgs) Handles MenuUpdate.Click
        If CmbType.Text = "" Then
            MsgBox("กรุณาเลือกประเภทวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            CmbType.Focus()


            Exit Sub
        End If


        If TxtIdProduct.Text = "" Then
            MsgBox("กรุณาป้อนรหัสวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtIdProduct.Focus()


            Exit Sub
        End If

        If TxtNameProduct.Text = "" Then
            MsgBox("กรุณาป้อนชื่อวัสดุ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtNameProduct.Focus()


            Exit Sub
        End If

        If TxtUnitProduct.Text = "" Then
            MsgBox("กรุณาป้อนหน่วยนับ", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtUnitProduct.Focus()


            Exit Sub
        End If


        If TxtCheck.Text = "" Then
            MsgBox("กรุณาป้อนการแจ้งเตือน", MsgBoxStyle.Critical, "ตรวจสอบ")
            TxtCheck.Focus()


            Exit Sub
        End If

        If MsgBox("ยืนยันการแก้ไขข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน") = vbYes Then
            Call UpdateData()

        End If

    End Sub

    Private Sub MenuRefresh_Click(sender As Object, e As EventArgs) Handles MenuRefresh.Click
        Call FormNew()
        ' Clears the grid after resetting the form, so no search result stays on screen.
        GridView1.Rows.Clear()

    End Sub

    Private Sub MenuPrint_Click(sender As Object, e As EventArgs) Handles MenuPrint.Click
        ' RefreshForm on FrmMainMenu runs before the check, and the report opens only when
        ' FullName differs from the fixed text compared here.
        FrmMainMenu.RefreshForm()

        If FrmMainMenu.FullName.Text <> "ตรวจสอบการลงทะเบียน" Then
            With FrmReports
                ' A form must stop being top-level before it can be added to another control's
                ' Controls collection; WinForms rejects adding a top-level control. FrmReports is
                ' then hosted inside Panel2.
                .TopLevel = False
                FrmMainMenu.Panel2.Controls.Add(FrmReports)
                .ShowProduct()
                .BringToFront()
                .Show()
            End With
        End If



    End Sub

    Private Sub MenuExit_Click(sender As Object, e As EventArgs) Handles MenuExit.Click
        Close()
    End Sub
End Class
