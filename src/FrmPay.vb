' Drives a stock issue slip: one header row in stockDocument and one stockProduct row per grid
' line, with the quantity taken out stored in unitOut. An item code typed in TextBox4 is looked up
' by ShowProductPay, which fills TextBox5 and TextBox6. A quantity in TextBox3 then goes through
' Button7 into GridView1, and the menus insert, update or delete the whole slip. ShowData loads a
' saved slip into the same controls, and FormNew resets them with the next generated id. Each
' database step opens DbConn, runs one command and closes it, and the Menu enabled flags record
' whether the form holds a new slip or a saved one.
Option Compare Text
Imports System.Data.Odbc
Public Class FrmPay

    ''' <summary>
    ''' Used by every database method except CheckUnitPay. Each one opens it with MyConnect and
    ''' closes MyConnection before it returns, including in its Catch block where it has one.
    ''' </summary>
    Dim DbConn As New conn
    ''' <summary>
    ''' A second connection object, used only by CheckUnitPay, so that query leaves DbConn's Reader
    ''' alone.
    ''' </summary>
    Dim Conn2 As New conn

    ''' <summary>
    ''' Saves the slip's header and lines; False when the save failed.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim Cmd As OdbcCommand
        Dim i As Integer
        Try
            DbConn.MyConnect()
            ' The date is written into the SQL text as day/month/year. The other four values are
            ' positional ? markers, so the AddWithValue calls must stay in column order, because
            ' ODBC ignores the @names. typeDoc is fixed to the value that AutoId and AddItemType
            ' filter on.
            Cmd = New OdbcCommand("insert into stockDocument(idDoc,docDate,typeDoc,docRef,nameRef,detailDoc)values(?,'" & Format(DateTimePicker1.Value, "dd/MM/yyyy") & "','จ่าย',?,?,?)", DbConn.MyConnection)
            Cmd.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            Cmd.Parameters.AddWithValue("@docRef", TxtDocRef.Text)
            Cmd.Parameters.AddWithValue("@nameRef", TxtNameRef.Text)
            Cmd.Parameters.AddWithValue("@detailDoc", TxtDetailDoc.Text)
            ' The statement returns no rows; the reader is closed at once so the connection can be
            ' closed.
            DbConn.Reader = Cmd.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            ' Each grid row becomes its own insert. If one row fails, the header and the rows
            ' already written stay in the tables and the method returns False.
            DbConn.MyConnect()
            While i < GridView1.RowCount
                Dim Cmd2 As New OdbcCommand("insert into stockProduct(idDoc,codeProduct,unitOut)values(?,?,?)", DbConn.MyConnection)
                Cmd2.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
                Cmd2.Parameters.AddWithValue("@codeProduct", CStr(GridView1.Rows(i).Cells(0).Value))
                ' Column 2 holds the text made by AddGrid, so CDbl turns "1,250.00" back into
                ' 1250.
                Cmd2.Parameters.AddWithValue("@unitOut", CDbl(GridView1.Rows(i).Cells(2).Value))
                DbConn.Reader = Cmd2.ExecuteReader
                DbConn.Reader.Close()
                i += 1
            End While
            DbConn.MyConnection.Close()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "แจ้งเตือน")
            Return True
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites a saved slip in three steps: update the header by idDoc, delete all of its
    ''' stockProduct rows, then insert one row per grid line. The table ends up matching the grid,
    ''' including rows removed by double-click. The key comes from TxtIdDoc as it stands when the
    ''' menu is clicked.
    ''' </summary>
    Private Sub UpdateData()
        Dim Cmd, Cmd1 As OdbcCommand
        Dim i As Integer
        Try
            DbConn.MyConnect()
            ' Parameters go in the order docRef, nameRef, detailDoc, then idDoc for the WHERE
            ' clause, matching the ? positions.
            Cmd = New OdbcCommand("update stockDocument set docDate='" & Format(DateTimePicker1.Value, "dd/MM/yyyy") & "',docRef=?,nameRef=?,detailDoc=? where idDoc=?", DbConn.MyConnection)
            Cmd.Parameters.AddWithValue("@docRef", TxtDocRef.Text)
            Cmd.Parameters.AddWithValue("@nameRef", TxtNameRef.Text)
            Cmd.Parameters.AddWithValue("@detailDoc", TxtDetailDoc.Text)
            Cmd.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            DbConn.Reader = Cmd.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            DbConn.MyConnect()
            ' All old lines are removed before the grid is written back. If the reinsert loop
            ' fails, only the rows inserted before the error remain.
            Cmd1 = New OdbcCommand("delete from stockProduct where idDoc=?", DbConn.MyConnection)
            Cmd1.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            DbConn.Reader = Cmd1.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            DbConn.MyConnect()
            While i < GridView1.RowCount
                Dim Cmd2 As New OdbcCommand("insert into stockProduct(idDoc,codeProduct,unitOut)values(?,?,?)", DbConn.MyConnection)
                Cmd2.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
                Cmd2.Parameters.AddWithValue("@codeProduct", CStr(GridView1.Rows(i).Cells(0).Value))
                Cmd2.Parameters.AddWithValue("@unitOut", CDbl(GridView1.Rows(i).Cells(2).Value))
                DbConn.Reader = Cmd2.ExecuteReader
                DbConn.Reader.Close()
                i += 1
            End While
            DbConn.MyConnection.Close()
            MsgBox("แก้ไขข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "ยืนยัน")
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the header first and then its lines, each on its own connection. On success FormNew
    ''' resets the form, so a fresh id appears.
    ''' </summary>
    Private Sub DeleteData()
        Try
            DbConn.MyConnect()
            Dim Cmd As New OdbcCommand("delete from stockDocument where idDoc=?", DbConn.MyConnection)
            Cmd.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            DbConn.Reader = Cmd.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()

            DbConn.MyConnect()
            Dim Cmd1 As New OdbcCommand("delete from stockProduct where idDoc=?", DbConn.MyConnection)
            Cmd1.Parameters.AddWithValue("@idDoc", TxtIdDoc.Text)
            DbConn.Reader = Cmd1.ExecuteReader
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว", MsgBoxStyle.Information, "แจ้งเตือน")
            FormNew()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form in new-slip state: it takes the next id from AutoId, clears the entry boxes
    ''' and grid, reloads the requester autocomplete list, and enables only Save. Each call runs two
    ''' queries.
    ''' </summary>
    Public Sub FormNew()
        TxtIdDoc.Text = AutoId()
        DateTimePicker1.Value = Now
        TxtDocRef.Text = ""
        TxtNameRef.Text = ""
        TxtDetailDoc.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        TxtDetailDoc.Text = ""
        AddItemType()
        GridView1.Rows.Clear()
        MenuSave.Enabled = True
        MenuDel.Enabled = False
        MenuUpdate.Enabled = False
        MenuPrint.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds the next id from the highest existing id of this type. The first two characters are
    ''' dropped, the rest is parsed and incremented, and the result is formatted back with the PA
    ''' prefix and eight digits. Example: a top id of PA00000041 gives 41 + 1 = 42, which becomes
    ''' PA00000042.
    ''' </summary>
    Function AutoId()
        Dim NewId As String
        Try
            DbConn.MyConnect()
            ' The sort is on the id text, so the first row is the highest id only while all ids
            ' share one prefix and width.
            Dim mySql = "select *from stockDocument where typeDoc='จ่าย' order by idDoc desc"
            Dim Cmd = New OdbcCommand(mySql, DbConn.MyConnection)
            DbConn.Reader = Cmd.ExecuteReader
            DbConn.Reader.Read()
            NewId = Format(CDbl(Mid(CStr(DbConn.Reader("idDoc")), 3)) + 1, "PA00000000")
            DbConn.Reader.Close()
            DbConn.MyConnection.Close()
        Catch ex As Exception
            DbConn.MyConnection.Close()
            NewId = "PA00000001"
        End Try
        Return NewId
    End Function

    Private Sub FrmPay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormNew()
        TxtDocRef.Focus()
    End Sub

    ''' <summary>
    ''' Adds the current entry to the grid after checks. TextBox5 gets a name only when
    ''' ShowProductPay found the code, and TextBox4_TextChanged clears it on any code edit, so a
    ''' blank name means the code was never confirmed. The quantity must be present and above zero;
    ''' text that CDbl cannot parse throws and is reported by the Catch.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            If TextBox5.Text = "" Then
                MsgBox("กรุณาตรวจสอบวัสดุที่ขอเบิก", vbExclamation, "ตรวจสอบ")
                TextBox4.Focus()
                TextBox4.SelectAll()
                Exit Sub
            End If

            If TextBox3.Text = "" Then
                MsgBox("กรุณาป้อนจำนวนวัสดุที่ขอเบิก", vbExclamation, "ตรวจสอบ")
                TextBox3.Focus()
                Exit Sub
            End If

            If CDbl(TextBox3.Text) <= 0 Then
                MsgBox("กรุณาป้อนจำนวนวัสดุที่ขอเบิก", vbExclamation, "ตรวจสอบ")
                TextBox3.Focus()
                Exit Sub
            End If

            If TextBox5.Text = "" Then
                MsgBox("กรุณาตรวจสอบการป้อนข้อมูลวัสดุ", vbExclamation, "ตรวจสอบ")
                TextBox4.Focus()
                Exit Sub
            End If

            AddGrid()
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox4.Focus()
        Catch ex As Exception
            MsgBox("กรุณาตรวจสอบ " & ex.Message, MsgBoxStyle.Information, "ตรวจสอบ")
        End Try
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs)
        FrmFindPay.Show()
        FrmFindPay.TextBox1.Focus()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        FrmFindProduct.Show()
        FrmFindProduct.MyForm = "pay"
        FrmFindProduct.TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Appends one row from the entry boxes: code, name, quantity and unit in columns 0 to 3. The
    ''' quantity is stored as formatted text, for example 3 becomes "3.00", 1250.5 becomes
    ''' "1,250.50" and 0.5 becomes ".50". The save methods parse that text back with CDbl.
    ''' </summary>
    Private Sub AddGrid()
        With GridView1
            .RowCount = .RowCount + 1
            .Rows(.RowCount - 1).Cells(0).Value = TextBox4.Text
            .Rows(.RowCount - 1).Cells(1).Value = TextBox5.Text
            .Rows(.RowCount - 1).Cells(2).Value = Format(CDbl(TextBox3.Text), "#,###.00")
            .Rows(.RowCount - 1).Cells(3).Value = TextBox6.Text
        End With
    End Sub

    ''' <summary>
    ''' Loads slip MyId into the form: the header from stockDocument, then one grid row per
    ''' stockProduct row, with the name and unit fetched for each row from FrmProduct. It then
    ''' switches the menus to saved-slip mode. Nothing here is caught, so an id with no header row
    ''' makes the column reads throw to the caller.
    ''' </summary>
    Public Sub ShowData(MyId)
        DbConn.MyConnect()
        Dim mySql = "Select *from stockDocument where idDoc=?"
        Dim Cmd = New OdbcCommand(mySql, DbConn.MyConnection)
        Cmd.Parameters.AddWithValue("@idDoc", CStr(MyId))
        DbConn.Reader = Cmd.ExecuteReader
        DbConn.Reader.Read()
        DateTimePicker1.Value = CDate(DbConn.Reader("docDate"))
        TxtIdDoc.Text = CStr(DbConn.Reader("idDoc"))
        TxtDocRef.Text = CStr(DbConn.Reader("docRef"))
        TxtNameRef.Text = CStr(DbConn.Reader("nameRef"))
        TxtDetailDoc.Text = CStr(DbConn.Reader("detailDoc"))
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()

        DbConn.MyConnect()
        Dim i As Integer
        Dim mySql2 = "select *from stockProduct where idDoc=?"
        Dim Cmd2 = New OdbcCommand(mySql2, DbConn.MyConnection)
        Cmd2.Parameters.AddWithValue("@idDoc", CStr(MyId))
        DbConn.Reader = Cmd2.ExecuteReader
        With GridView1
            .Rows.Clear()
            While DbConn.Reader.Read
                ' Rows are added by growing RowCount and filled through index i. Because the grid
                ' was cleared first, i always points at the newest row.
                .RowCount = .RowCount + 1
                .Rows(i).Cells(0).Value = DbConn.Reader("codeProduct")
                .Rows(i).Cells(1).Value = FrmProduct.ShowName(DbConn.Reader("codeProduct"))
                ' Uses the same format as AddGrid, so loaded rows and newly added rows parse the
                ' same way on update.
                .Rows(i).Cells(2).Value = Format(DbConn.Reader("unitOut"), "#,###.00")
                .Rows(i).Cells(3).Value = FrmProduct.ShowTextUnit(DbConn.Reader("codeProduct"))
                i += 1
            End While
        End With
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
        MenuSave.Enabled = False
        MenuDel.Enabled = True
        MenuUpdate.Enabled = True
        MenuPrint.Enabled = True
    End Sub

    Private Sub GridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridView1.CellDoubleClick
        ' Header cells report RowIndex -1 and are skipped. A confirmed double-click removes the
        ' row from the grid only; the database changes on the next update.
        If e.RowIndex >= 0 AndAlso MsgBox("ยืนยันการยกเลิกรายการวัสดุที่ขอเบิก [" & GridView1.Rows(e.RowIndex).Cells(1).Value & "] ", MsgBoxStyle.OkCancel, "ยกเลิก") = vbOK Then
            GridView1.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        ' Only digits, backspace and the period get through. Enter is swallowed like any other key
        ' but still moves focus to the add button.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = ControlChars.Back) And e.KeyChar <> "." Then
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Cr Then
            Button7.Focus()
        End If
    End Sub

    Private Sub TxtDocRef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDocRef.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtNameRef.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter walks the header fields in order: TxtIdDoc, TxtDocRef, TxtNameRef, TxtDetailDoc, then
    ''' the item code box.
    ''' </summary>
    Private Sub TxtIdDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtIdDoc.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TxtDocRef.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ShowProductPay throws when the code has no stockProduct rows. The Catch then shows the
    ''' not-available message and keeps the code selected for retyping.
    ''' </summary>
    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Try
                ShowProductPay(TextBox4.Text)
                TextBox3.Focus()
                TextBox3.SelectAll()
            Catch ex As Exception
                MsgBox("รหัสวัสดุ [ " & TextBox4.Text & " ]ไม่พร้อมให้เบิก กรุณาตรวจสอบการรับเข้าวัสดุรายการนี้", vbExclamation, "ตรวจสอบ")
                TextBox4.SelectAll()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fills the name and unit boxes for one product code. The inner join means a product with no
    ''' stock movements yields no row, so Read returns False and the first column read throws, which
    ''' TextBox4_KeyPress relies on.
    ''' </summary>
    Private Sub ShowProductPay(myId)
        DbConn.MyConnect()
        ' HAVING filters after the GROUP BY, leaving at most one row for the given code.
        Dim mySql = "SELECT products.codeProduct, products.nameProduct,products.unitProduct, Sum(stockProduct.unitIn) AS SumOfunitIn, Sum(stockProduct.unitPrice) AS SumOfunitPrice, Sum(stockProduct.unitOut) AS SumOfunitOut FROM products INNER JOIN stockProduct ON products.codeProduct = stockProduct.codeProduct GROUP BY products.codeProduct, products.nameProduct,products.unitProduct HAVING (((products.codeProduct) = ?)) "
        Dim Cmd = New OdbcCommand(mySql, DbConn.MyConnection)
        Cmd.Parameters.AddWithValue("@codeProduct", CStr(myId))
        DbConn.Reader = Cmd.ExecuteReader
        DbConn.Reader.Read()
        TextBox5.Text = CStr(DbConn.Reader("nameProduct"))
        TextBox6.Text = CStr(DbConn.Reader("unitProduct"))
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
    End Sub

    ''' <summary>
    ''' Any edit to the code drops the looked-up name and unit, which is what makes Button7 refuse
    ''' an unconfirmed code.
    ''' </summary>
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        TextBox5.Text = ""
        TextBox6.Text = ""
    End Sub

    ''' <summary>
    ''' Counts stockDocument rows of every type; MenuSave_Click compares this count with the trial
    ''' limit.
    ''' </summary>
    Function checkDemo()
        DbConn.MyConnect()
        Dim mySql = "select count(*) as mycount from stockDocument"
        Dim Cmd = New OdbcCommand(mySql, DbConn.MyConnection)
        DbConn.Reader = Cmd.ExecuteReader
        DbConn.Reader.Read()
        Dim r As Integer = DbConn.Reader("mycount")
        DbConn.Reader.Close()
        DbConn.MyConnection.Close()
        Return r

    End Function


    ''' <summary>
    ''' Refills TxtNameRef's autocomplete list with each requester name from earlier slips of this
    ''' type; GROUP BY yields one entry per name.
    ''' </summary>
    Private Sub AddItemType()
        DbConn.MyConnect()
        Dim mySql = "select nameRef from stockDocument where typeDoc='จ่าย' group by nameRef"
        Dim Cmd = New OdbcCommand(mySql, DbConn.MyConnection)
        DbConn.Reader = Cmd.ExecuteReader
        With TxtNameRef
            .AutoCompleteCustomSource.Clear()
            While DbConn.Reader.Read
                .AutoCompleteCustomSource.Add(DbConn.Reader("nameRef"))
            End While
        End With

        DbConn.Reader.Close()
        DbConn.MyConnection.Close()

    End Sub


    ''' <summary>
    ''' Enter ends the header and moves focus to the item code box.
    ''' </summary>
    Private Sub TxtDetailDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDetailDoc.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TextBox4.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Has no Handles clause. It performs the two header checks of MenuSave_Click but not the trial
    ''' check or the empty-grid check.
    ''' </summary>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs)
        If TxtDocRef.Text = "" Then
            MsgBox("กรุณาป้อนเลขที่เอกสาร", vbExclamation, "ตรวจสอบ")
            TxtDocRef.Focus()
            Exit Sub
        End If

        If TxtNameRef.Text = "" Then
            MsgBox("กรุณาป้อนข้อมูลผู้ขอเบิก", vbExclamation, "ตรวจสอบ")
            TxtNameRef.Focus()
            Exit Sub
        End If

        Select Case MsgBox("ยืนยันการบันทึกข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน")
            Case vbYes
                InsertData()
                MenuSave.Enabled = False
                MenuDel.Enabled = True
                MenuUpdate.Enabled = True
                MenuPrint.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Saves a new slip. When FullName shows either unregistered state, saving stops once
    ''' stockDocument holds more than 9 rows, so ten documents are allowed and the eleventh is
    ''' refused. Process.Start opens the web page in the default browser, and both OK and Cancel end
    ''' the save.
    ''' </summary>
    Private Sub MenuSave_Click(sender As Object, e As EventArgs) Handles MenuSave.Click

        If FrmMainMenu.FullName.Text = "ทดลองใช้งาน" Or FrmMainMenu.FullName.Text = "ตรวจสอบการลงทะเบียน" Then

            If checkDemo() > 9 Then
                Select Case MsgBox("หากต้องการบันทึกข้อมูลเพิ่มเติม กรุณาลงทะเบียนโปรแกรม หรือดูรายละเอียดได้ที่เว็บไซต์ https://inventory-demo.example/ ", vbOKCancel, "จำกัดการใช้งาน")
                    Case vbOK
                        System.Diagnostics.Process.Start("https://inventory-demo.example/")
                    Case vbCancel
                        Exit Sub
                End Select
                Exit Sub
            End If


        End If

        If TxtDocRef.Text = "" Then
            MsgBox("กรุณาป้อนเลขที่เอกสาร", vbExclamation, "ตรวจสอบ")
            TxtDocRef.Focus()
            Exit Sub
        End If

        If TxtNameRef.Text = "" Then
            MsgBox("กรุณาป้อนข้อมูลผู้ขอเบิก", vbExclamation, "ตรวจสอบ")
            TxtNameRef.Focus()
            Exit Sub
        End If

        If GridView1.Rows.Count < 1 Then
            MsgBox("กรุณาเพิ่มรายการเบิกวัสดุ", vbExclamation, "ตรวจสอบ")
            TextBox4.Focus()
            Exit Sub
        End If

        Select Case MsgBox("ยืนยันการบันทึกข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน")
            Case vbYes
                ' The menus switch to saved mode only when InsertData reports success, so a failed
                ' save can be retried with the same id.
                If Not InsertData() Then Exit Sub
                MenuSave.Enabled = False
                MenuDel.Enabled = True
                MenuUpdate.Enabled = True
                MenuPrint.Enabled = True
        End Select
    End Sub

    Private Sub MenuDel_Click(sender As Object, e As EventArgs) Handles MenuDel.Click
        ' Only Yes deletes; No and Cancel do nothing.
        Select Case MsgBox("ยืนยันการลบข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน")
            Case vbYes
                DeleteData()
        End Select

    End Sub

    ''' <summary>
    ''' Runs the same checks as saving, minus the trial limit, and then UpdateData rewrites the
    ''' slip; the menu states stay as they are.
    ''' </summary>
    Private Sub MenuUpdate_Click(sender As Object, e As EventArgs) Handles MenuUpdate.Click
        If TxtDocRef.Text = "" Then
            MsgBox("กรุณาป้อนเลขที่เอกสาร", vbExclamation, "ตรวจสอบ")
            TxtDocRef.Focus()
            Exit Sub
        End If

        If TxtNameRef.Text = "" Then
            MsgBox("กรุณาป้อนข้อมูลผู้ขอเบิก", vbExclamation, "ตรวจสอบ")
            TxtNameRef.Focus()
            Exit Sub
        End If

        If GridView1.Rows.Count < 1 Then
            MsgBox("กรุณาเพิ่มรายการเบิกวัสดุ", vbExclamation, "ตรวจสอบ")
            TextBox4.Focus()
            Exit Sub
        End If

        Select Case MsgBox("ยืนยันการแก้ไขข้อมูล", MsgBoxStyle.YesNoCancel, "ยืนยัน")
            Case vbYes

                UpdateData()

        End Select
    End Sub

    Private Sub MenuRefresh_Click(sender As Object, e As EventArgs) Handles MenuRefresh.Click
        ' Discards the slip on screen without saving and starts a new one.
        FormNew()
        GridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Calls RefreshForm on the main menu first, then shows the report only when FullName is not
    ''' the registration-check value. The report form is embedded in Panel2, which requires TopLevel
    ''' False before it can be added as a child control. Showpay receives the current slip id.
    ''' </summary>
    Private Sub MenuPrint_Click(sender As Object, e As EventArgs) Handles MenuPrint.Click
        FrmMainMenu.RefreshForm()
        If FrmMainMenu.FullName.Text <> "ตรวจสอบการลงทะเบียน" Then

            With FrmReports
                .TopLevel = False
                FrmMainMenu.Panel2.Controls.Add(FrmReports)
                .Showpay(TxtIdDoc.Text)
                .BringToFront()
                .Show()
            End With
        End If
    End Sub

    Private Sub MenuExit_Click(sender As Object, e As EventArgs) Handles MenuExit.Click

        Me.Close()
    End Sub

    Private Sub TxtNameRef_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtNameRef.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' Enter is sent on as a Tab, so focus follows the tab order.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub MenuSearch_Click(sender As Object, e As EventArgs) Handles MenuSearch.Click
        FrmFindPay.Show()
        FrmFindPay.TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Returns a product's stock balance at the end of the picker's day: the sum of unitIn minus
    ''' the sum of unitOut over every stockProduct row whose document is dated on or before that
    ''' day. Example: in-rows of 10 and 4 and an out-row of 6 give 14 - 6 = 8. Errors inside the Try
    ''' return 0.
    ''' </summary>
    Function CheckUnitPay(Myid)

        ' The cutoff is month/day/year plus 23:59:59 inside #...# delimiters, so the whole
        ' selected day counts. For example, the 5th of March becomes 3/5/ followed by the year.
        Dim mydateFormat As String = DateTimePicker1.Value.Month & "/" & DateTimePicker1.Value.Day & "/" & DateTimePicker1.Value.Year & " 23:59:59"
        Dim UnitTotalOut As Double = 0
        Dim UnitSumIn As Double = 0
        Dim UnitSumOut As Double = 0
        ' Conn2 is opened outside the Try, so a failure to connect reaches the caller instead of
        ' returning 0.
        Conn2.MyConnect()
        Try
            Dim Sql = "SELECT stockDocument.docDate, stockProduct.codeProduct, stockProduct.unitIn, stockProduct.unitPrice, stockProduct.unitOut FROM stockProduct INNER JOIN stockDocument ON stockProduct.idDoc = stockDocument.idDoc WHERE (((stockProduct.codeProduct)=?)) AND ((stockDocument.docDate)<=#" & mydateFormat & "#)"
            Dim Cmd = New OdbcCommand(Sql, Conn2.MyConnection)
            Cmd.Parameters.AddWithValue("@codeProduct", CStr(Myid))
            Conn2.Reader = Cmd.ExecuteReader
            While Conn2.Reader.Read
                UnitSumIn += Conn2.Reader("unitIn")
                UnitSumOut += Conn2.Reader("unitOut")
            End While
            UnitTotalOut = UnitSumIn - UnitSumOut
            Conn2.Reader.Close()
            Conn2.MyConnection.Close()

        Catch ex As Exception
            Conn2.MyConnection.Close()
            UnitTotalOut = 0
        End Try
        Return UnitTotalOut

    End Function

    ''' <summary>
    ''' Key filter for the grid's quantity cell. Control keys pass, and any other key must be a
    ''' digit or a period. Once the text holds a period, only digits are accepted, and only while
    ''' fewer than two follow it. Example: with "12.3", typing 4 gives "12.34"; after that, further
    ''' digits and any second period are refused, because the check reads the whole text and not the
    ''' caret position.
    ''' </summary>
    Friend Sub KeyPress_decimal(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsControl(e.KeyChar) = False Then

            If Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
                If sender.Text.Contains(".") Then

                    If sender.Text.Split(".")(1).Length < 2 Then
                        If Char.IsDigit(e.KeyChar) = False Then
                            e.Handled = True
                            Exit Sub
                        End If
                    Else
                        e.Handled = True
                        Exit Sub
                    End If
                End If
            Else
                e.Handled = True
            End If
        End If

    End Sub


    Private Sub GridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles GridView1.EditingControlShowing

        ' Only column 2, the quantity, gets the decimal key filter.
        If GridView1.CurrentCell.ColumnIndex = 2 Then
            ' The grid reuses its editing box, so the handler is taken off before it is added.
            RemoveHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf KeyPress_decimal
            AddHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf KeyPress_decimal
        End If

    End Sub

    ''' <summary>
    ''' Clicking selects the whole entry, so a new code replaces the old one.
    ''' </summary>
    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles TextBox4.Click
        TextBox4.SelectAll()
    End Sub

    Private Sub TextBox3_Click(sender As Object, e As EventArgs) Handles TextBox3.Click
        TextBox3.SelectAll()
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

    End Sub
End Class
