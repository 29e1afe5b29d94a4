''' <summary>
''' Drives the product-type screen from the main menu, each test on a fresh database, checking grid
''' rows, table rows and dialog text after each click. Replies queued with Answer go to dialogs in
''' the order they appear, and any dialog left without one is cancelled.
''' </summary>
Public Class TypeTests
    Private Sub AddTypes()
        Sql("insert into product_type(type_id,type_name) values('001','กระดาษ')")
        Sql("insert into product_type(type_id,type_name) values('002','ปากกา')")
    End Sub

    <Fact> Public Sub AddTypeRequiresANameAndRunsTheIdOn()
        Run(Sub()
                MainMenu.BtnType.PerformClick()
                Dim F = Forms.FrmType
                Assert.Equal("001", F.TxtTypeId.Text)
                F.MenuSave.PerformClick()
                ' With no name, saving shows only the missing-name message and inserts no row.
                Assert.Equal({"กรุณาป้อนชื่อประเภทวัสดุ"}, Dialogs)
                Assert.Equal(0, Sql("select count(*) from product_type"))

                F.TxtTypeName.Text = "กระดาษ"
                ' Yes confirms the save, after which the id box moves on from 001 to 002.
                Answer("Yes")
                F.MenuSave.PerformClick()
                Assert.Equal("002", F.TxtTypeId.Text)
                F.MenuRefresh.PerformClick()
                ' The reply % is typed into the search box Button4 opens, which lists every type.
                Answer("%")
                F.Button4.PerformClick()
                Assert.Equal({"001|กระดาษ"}, Rows(F.GridView1))
            End Sub)
    End Sub

    <Fact> Public Sub ClickedTypeIsUpdatedThenDeleted()
        Run(Sub()
                AddTypes()
                MainMenu.BtnType.PerformClick()
                Dim F = Forms.FrmType
                Answer("%")
                F.Button4.PerformClick()
                ' Row 1 holds type 002; clicking it loads its name and disables Save, leaving
                ' Update and Delete to act on it.
                CellClick(F.GridView1, 1)
                Assert.Equal("ปากกา", F.TxtTypeName.Text)
                Assert.False(F.MenuSave.Enabled)
                F.TxtTypeName.Text = "ปากกาลูกลื่น"
                Answer("Yes")
                F.MenuUpdate.PerformClick()
                Assert.Equal("ปากกาลูกลื่น", Sql("select type_name from product_type where type_id='002'"))
                Assert.Equal({"001|กระดาษ", "002|ปากกาลูกลื่น"}, Rows(F.GridView1))

                CellClick(F.GridView1, 0)
                Answer("Yes")
                F.MenuDel.PerformClick()
                Assert.Equal(0, Sql("select count(*) from product_type where type_id='001'"))
                Assert.Equal({"002|ปากกาลูกลื่น"}, Rows(F.GridView1))

                ' A search between the click and the delete leaves the other types' rows alone.
                Sql("insert into product_type(type_id,type_name) values('003','ยางลบ')")
                CellClick(F.GridView1, 0)
                ' The search text goes to Button7's input box and Yes to the delete confirmation,
                ' which still targets 002, clicked before the search.
                Answer("ยาง", "Yes")
                F.Button7.PerformClick()
                F.MenuDel.PerformClick()
                Assert.Equal(0, Sql("select count(*) from product_type where type_id='002'"))
                Assert.Equal({"003|ยางลบ"}, Rows(F.GridView1))
                Sql("delete from product_type")
                ' With the table emptied behind the form, clicking the row still shown must leave
                ' Delete disabled.
                CellClick(F.GridView1, 0)
                Assert.False(F.MenuDel.Enabled)
            End Sub)
    End Sub

    <Fact> Public Sub SearchTypesByIdOrName()
        Run(Sub()
                AddTypes()
                MainMenu.BtnType.PerformClick()
                Dim F = Forms.FrmType
                Answer("%")
                F.Button4.PerformClick()
                Assert.Equal({"001|กระดาษ", "002|ปากกา"}, Rows(F.GridView1))
                Answer("กกา")
                F.Button7.PerformClick()
                Assert.Equal({"002|ปากกา"}, Rows(F.GridView1))
                Answer("ดินสอ")
                F.Button7.PerformClick()
                ' A search with no match empties the grid and ends with the not-found message.
                Assert.Empty(Rows(F.GridView1))
                Assert.Equal("ค้นหาข้อมูลไม่พบ", Dialogs.Last())
            End Sub)
    End Sub

    <Fact> Public Sub PrintShowsTheTypeReportLoggedOnToTheDatabase()
        Run(Sub()
                MainMenu.BtnType.PerformClick()
                Forms.FrmType.MenuPrint.PerformClick()
                Dim Report = ShownReport()
                Assert.IsType(Of RptType)(Report)
                Dim Db As New conn
                ' The report's logon fields must match conn's user, password, server and database,
                ' in that order.
                Assert.Equal({Db.UserName, Db.Password, Db.ServerName, Db.DatabaseName}, {Report.LogonUser, Report.LogonPassword, Report.LogonServer, Report.LogonDatabase})
            End Sub)
    End Sub
End Class
