' Maintains the product_type table from a Windows form that holds an id, a name and a grid of
' search results. Save, update and delete each open the shared conn object and run one
' parameterized ODBC command. Each then closes the connection, patches the grid in place instead
' of querying again, and resets the form through FormNew. Clicking a grid row loads that record
' and switches the menus from insert to edit mode, and SelectRow carries that row's index to
' EditGrid and DelGrid. Option Compare Text makes string comparisons here ignore case, such as the
' id match in ShowGrid.
Option Compare Text

Imports System.Data.Odbc

Public Class FrmType
    ''' <summary>
    ''' Every database call here goes through this object. Each call opens it with MyConnect and
    ''' closes MyConnection itself, and Reader holds the current result.
    ''' </summary>
    Private DbConn As New conn
    ''' <summary>
    ''' Row index kept as a string, where empty means no row is selected. It is converted back to an
    ''' integer wherever it is used as a row index.
    ''' </summary>
    Public SelectRow As String

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If TxtTypeId.Text = "" Then
            MsgBox("กรุณาป้อนรหัสประเภท", vbCritical, "ตรวจสอบ")
            TxtTypeId.Focus()
            Exit Sub
        End If
        If TxtTypeName.Text = "" Then
            MsgBox("กรุณาป้อนชื่อประเภทวัสดุ", vbCritical, "ตรวจสอบ")
            TxtTypeName.Focus()
            Exit Sub
        End If
        Select Case MsgBox("ยืนยันการบันทึกข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                InsertData()
        End Select
    End Sub

    Private Sub InsertData()
        'บันทึกข้อมูล
        Try
            DbConn.MyConnect()
            Dim Sql As String
            Sql = "insert into product_type(type_id,type_name)values(?,?)"
            ' ODBC binds ? placeholders by position, so the parameter names are ignored and the
            ' Add order must follow the order of the ? marks.
            Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
            Comm.Parameters.AddWithValue("@type_id", TxtTypeId.Text)
            Comm.Parameters.AddWithValue("@type_name", TxtTypeName.Text)
            ' ExecuteReader runs a statement that returns no rows, and the reader is closed before
            ' the connection.
            DbConn.Reader = Comm.ExecuteReader()
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
            ' AddGrid reads the text boxes, so it has to run before FormNew clears them.
            AddGrid()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว", vbInformation, "แจ้งเตือน")
            FormNew()
            TxtTypeId.Text = AutoId()
        Catch ex As Exception
            ' On failure the text boxes keep what was typed, so the user can correct it and save
            ' again.
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
        End Try
    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        If TxtTypeName.Text = "" Then
            MsgBox("กรุณาป้อนชื่อประเภทวัสดุ", vbCritical, "ตรวจสอบ")
            TxtTypeName.Focus()
            Exit Sub
        End If
        Select Case MsgBox("ยืนยันการแก้ไขข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                UpdateData()
        End Select
    End Sub

    Private Sub UpdateData()
        'แก้ไขข้อมูล
        Try
            DbConn.MyConnect()
            Dim Sql As String
            Sql = "update product_type set type_name=? where type_id=?"

            Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
            ' The name is added first because its ? comes before the id's in the statement.
            Comm.Parameters.AddWithValue("@type_name", TxtTypeName.Text)
            Comm.Parameters.AddWithValue("@type_id", TxtTypeId.Text)
            DbConn.Reader = Comm.ExecuteReader()
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
            ' EditGrid rewrites the row at SelectRow with the saved values. If no row is selected,
            ' the grid is left as it is.
            EditGrid()
            MsgBox("แก้ไขข้อมูลเรียบร้อยแล้ว", vbInformation, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
        End Try
    End Sub

    Private Sub DeleteData()
        'ลบข้อมูล
        Try
            DbConn.MyConnect()
            Dim Sql As String
            Sql = "delete from product_type where type_id=?"
            Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
            Comm.Parameters.AddWithValue("@type_id", TxtTypeId.Text)
            DbConn.Reader = Comm.ExecuteReader()
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
            ' The grid row is removed only after the delete runs. A failure jumps to Catch and the
            ' row stays.
            DelGrid()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว", vbInformation, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, vbInformation, "ตรวจสอบ")
        End Try
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim MyInput As String
        MyInput = InputBox("กรุณาป้อนรหัสประเภทที่ต้องการค้นหา" + vbCrLf + "* หากต้องการค้นหาทั้งหมดให้พิมพ์  %", "ค้นหา")
        If MyInput = "" Then
            Exit Sub
        End If
        Call ShowGrid(MyInput, "id")
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from a LIKE search on id or name, adding one row per record read. While
    ''' doing so it looks for the id currently in the text box among the results.
    ''' </summary>
    Private Sub ShowGrid(ByVal MyInput, ByVal SearchBy)
        Dim i As Integer
        DbConn.MyConnect()
        Dim Sql As String
        If SearchBy = "id" Then
            Sql = "select *from product_type where type_id like ?"
        ElseIf SearchBy = "name" Then
            Sql = "select *from product_type where type_name like ?"
        End If
        Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
        ' The input is wrapped in %, so it matches anywhere in the field. For example, "01"
        ' becomes "%01%" and finds 001, 010 and 101, while typing % gives "%%%", which matches
        ' every row.
        Comm.Parameters.AddWithValue("@search", "%" & MyInput & "%")
        DbConn.Reader = Comm.ExecuteReader()
        With GridView1
            .Rows.Clear()
            ' SelectRow follows the loaded type into the new rows, or points at none.
            SelectRow = ""
            While (DbConn.Reader.Read())
                ' The grid grows one row per record, so i is both the new row's index and the
                ' count of rows so far.
                .RowCount = .RowCount + 1
                .Rows(i).Cells(0).Value = DbConn.Reader("type_id")
                .Rows(i).Cells(1).Value = DbConn.Reader("type_name")
                If .Rows(i).Cells(0).Value = TxtTypeId.Text Then SelectRow = i

                i = i + 1
            End While
        End With
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()

        ' An empty result only shows a message, and the grid stays cleared.
        If GridView1.RowCount <= 0 Then
            MsgBox("ค้นหาข้อมูลไม่พบ", vbInformation, "รายงาน")
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim MyInput As String
        MyInput = InputBox("กรุณาป้อนชื่อประเภทวัสดุที่ต้องการค้นหา" + vbCrLf + "* หากต้องการค้นหาทั้งหมดให้พิมพ์  %", "ค้นหา")
        If MyInput = "" Then
            Exit Sub
        End If
        Call ShowGrid(MyInput, "name")
    End Sub
    ''' <summary>
    ''' Puts the form in insert mode with the next id. The id box is read-only so the running number
    ''' cannot be edited, and Delete and Update stay off until a grid row is clicked.
    ''' </summary>
    Private Sub FormNew()
        TxtTypeId.Text = AutoId()
        TxtTypeName.Text = ""
        TxtTypeName.Focus()
        TxtTypeId.ReadOnly = True
        MenuSave.Enabled = True
        MenuDel.Enabled = False
        MenuUpdate.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the next running id as text, built from the highest id in the table.
    ''' </summary>
    Public Function AutoId()
        'Running Id
        Dim TypeId As String
        Try
            DbConn.MyConnect()
            Dim Sql As String
            ' Only the first row is read, so the descending numeric order is what makes it the
            ' highest id, "1000" above "999".
            Sql = "select *from product_type order by type_id+0 desc"
            Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
            DbConn.Reader = Comm.ExecuteReader()
            DbConn.Reader.Read()
            ' Adds 1 to the highest id and pads it to three digits. For example, "007" gives
            ' "008", while "999" gives "1000" because Format keeps the extra digit.
            TypeId = Format(DbConn.Reader("type_id") + 1, "000")
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            ' Any failure falls back to "001". That includes an empty table, where Read finds no
            ' row and reading type_id throws.
            TypeId = "001"
        End Try
        Return TypeId
    End Function
    Private Sub FrmType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call FormNew()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        FormNew()
        GridView1.Rows.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Select Case MsgBox("ยืนยันการลบข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                DeleteData()
        End Select
    End Sub

    Private Sub AddGrid()
        With GridView1
            .RowCount = .RowCount + 1
            .Rows(.RowCount - 1).Cells(0).Value = TxtTypeId.Text
            .Rows(.RowCount - 1).Cells(1).Value = TxtTypeName.Text
        End With
    End Sub
    Private Sub DelGrid()
        ' SelectRow holds the row index set by the last CellClick, or by a search that refilled the
        ' grid; the grid row it points to is the one removed here.
        If SelectRow <> "" Then GridView1.Rows.RemoveAt(SelectRow)
    End Sub
    Private Sub EditGrid()
        If SelectRow = "" Then Exit Sub
        With GridView1
            .Rows(SelectRow).Cells(0).Value = TxtTypeId.Text
            .Rows(SelectRow).Cells(1).Value = TxtTypeName.Text
        End With
    End Sub

    Private Sub TxtTypeId_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTypeId.KeyPress
        ' Enter in the id box moves focus to the name box.
        If e.KeyChar = ControlChars.Cr Then
            TxtTypeName.Focus()
        End If
    End Sub

    Private Sub GridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellClick
        If e.RowIndex >= 0 Then
            SelectRow = e.RowIndex
            DbConn.MyConnect()
            Dim Sql As String
            Sql = "select *from product_type where type_id=?"
            Dim Comm As New OdbcCommand(Sql, DbConn.MyConnection)
            ' Looks the record up by the id shown in the clicked row, so the text boxes get the
            ' stored values rather than the grid cell text.
            Comm.Parameters.AddWithValue("@type_id", GridView1.Rows(e.RowIndex).Cells(0).Value)
            DbConn.Reader = Comm.ExecuteReader()
            ' A row whose record is gone loads nothing.
            If Not DbConn.Reader.Read() Then
                DbConn.Reader.Close()
                DbConn.MyConnection.Close()
                Exit Sub
            End If

            TxtTypeId.Text = DbConn.Reader("type_id")
            TxtTypeName.Text = DbConn.Reader("type_name")
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
            ' The loaded record can now be updated or deleted but not inserted again.
            TxtTypeId.ReadOnly = True
            MenuSave.Enabled = False
            MenuDel.Enabled = True
            MenuUpdate.Enabled = True
        End If
    End Sub

    Private Sub MenuSave_Click(sender As Object, e As EventArgs) Handles MenuSave.Click
        If TxtTypeId.Text = "" Then
            MsgBox("กรุณาป้อนรหัสประเภท", vbCritical, "ตรวจสอบ")
            TxtTypeId.Focus()
            Exit Sub
        End If
        If TxtTypeName.Text = "" Then
            MsgBox("กรุณาป้อนชื่อประเภทวัสดุ", vbCritical, "ตรวจสอบ")
            TxtTypeName.Focus()
            Exit Sub
        End If
        Select Case MsgBox("ยืนยันการบันทึกข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                InsertData()
        End Select
    End Sub

    Private Sub MenuDel_Click(sender As Object, e As EventArgs) Handles MenuDel.Click
        Select Case MsgBox("ยืนยันการลบข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                DeleteData()
        End Select
    End Sub

    Private Sub MenuUpdate_Click(sender As Object, e As EventArgs) Handles MenuUpdate.Click
        If TxtTypeName.Text = "" Then
            MsgBox("กรุณาป้อนชื่อประเภทวัสดุ", vbCritical, "ตรวจสอบ")
            TxtTypeName.Focus()
            Exit Sub
        End If
        Select Case MsgBox("ยืนยันการแก้ไขข้อมูล", vbYesNoCancel, "ยืนยัน")
            Case MsgBoxResult.Yes
                UpdateData()
        End Select
    End Sub

    ''' <summary>
    ''' Returns to insert mode with a fresh id and empties the grid.
    ''' </summary>
    Private Sub MenuRefresh_Click(sender As Object, e As EventArgs) Handles MenuRefresh.Click
        FormNew()
        GridView1.Rows.Clear()
    End Sub

    Private Sub MenuPrint_Click(sender As Object, e As EventArgs) Handles MenuPrint.Click
        FrmMainMenu.RefreshForm()  'เรียกใช้เพื่อรีเซ็ทเมนูทั้งหมด
        ' RefreshForm runs first. When the main menu's name label holds this text, the report form
        ' is not opened; with Option Compare Text the check ignores case.
        If FrmMainMenu.FullName.Text = "ตรวจสอบการลงทะเบียน" Then
            'ไม่สามารถเปิดเพื่อทำรายการได้
            Exit Sub
        Else
            With FrmReports
                ' With TopLevel set to False, the report form can be hosted as a child control
                ' inside the main menu's panel.
                .TopLevel = False
                FrmMainMenu.Panel2.Controls.Add(FrmReports)
                .ShowType()
                .BringToFront()
                .Show()
            End With
        End If
    End Sub

    Private Sub MenuExit_Click(sender As Object, e As EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub
End Class
