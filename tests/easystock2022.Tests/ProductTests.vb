''' <summary>
''' Exercises the product screen FrmProduct from the main menu, along with its lookup functions. The
''' tests fix the save checks in field order and the type combo, which is filled on drop-down as "id
''' : name". They also cover loading a clicked row with its type and a read-only code, update and
''' delete, searches by code or by name, printing RptProduct, and lookups of name, unit and price
''' that fall back when a code is unknown.
''' </summary>
Public Class ProductTests
    <Fact> Public Sub AddProductRefusesEachEmptyFieldThenSavesWithTheChosenType()
        Run(Sub()
                Sql("insert into product_type(type_id,type_name) values('001','กระดาษ')")
                MainMenu.BtnProduct.PerformClick()
                Dim F = Forms.FrmProduct
                F.MenuSave.PerformClick()
                ' The combo is only filled when it drops down, so the test raises that event
                ' before picking index 0.
                Raise(F.CmbType, "OnDropDown", EventArgs.Empty)
                Assert.Equal({"001 : กระดาษ"}, F.CmbType.Items.Cast(Of String)())
                F.CmbType.SelectedIndex = 0
                F.MenuSave.PerformClick()
                F.TxtIdProduct.Text = "P001"
                F.MenuSave.PerformClick()
                F.TxtNameProduct.Text = "กระดาษ A4"
                F.MenuSave.PerformClick()
                F.TxtUnitProduct.Text = "รีม"
                F.MenuSave.PerformClick()
                ' Each save reports only the first empty field, in the order type, code, name,
                ' unit, alert value; nothing is written until all are filled.
                Assert.Equal({"กรุณาเลือกประเภทวัสดุ", "กรุณาป้อนรหัสวัสดุ", "กรุณาป้อนชื่อวัสดุ", "กรุณาป้อนหน่วยนับ", "กรุณาป้อนการแจ้งเตือน"}, Dialogs)
                Assert.Equal(0, Sql("select count(*) from products"))

                ' Press is expected to return True for a letter and False for a digit, which fits
                ' a key filter that admits only digits into the checkPoint field.
                Assert.True(Press(F.TxtCheck, "a"c))
                Assert.False(Press(F.TxtCheck, "5"c))
                F.TxtCheck.Text = "5"
                Answer("Yes")
                F.MenuSave.PerformClick()
                F.MenuRefresh.PerformClick()
                ' % matches every product, so the grid shows the one just saved as code, name,
                ' checkPoint and unit.
                Answer("%")
                F.Button4.PerformClick()
                Assert.Equal({"P001|กระดาษ A4|5|รีม"}, Rows(F.GridView1))
                CellClick(F.GridView1, 0)
                ' Clicking a row rebuilds the combo text from the product's idType and the type
                ' name.
                Assert.Equal("001 : กระดาษ", F.CmbType.Text)
            End Sub)
    End Sub

    <Fact> Public Sub ClickedProductLoadsWithItsTypeAndIsUpdatedThenDeleted()
        Run(Sub()
                Sql("insert into product_type(type_id,type_name) values('001','กระดาษ')")
                Sql("insert into product_type(type_id,type_name) values('002','ปากกา')")
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P001','002','ปากกาแดง',3,'ด้าม')")
                MainMenu.BtnProduct.PerformClick()
                Dim F = Forms.FrmProduct
                Answer("%")
                F.Button4.PerformClick()
                CellClick(F.GridView1, 0)
                Assert.Equal("002 : ปากกา", F.CmbType.Text)
                Assert.Equal("ปากกาแดง|3|ด้าม", String.Join("|", F.TxtNameProduct.Text, F.TxtCheck.Text, F.TxtUnitProduct.Text))
                ' The code is locked after loading, so the update applies to the same product.
                Assert.True(F.TxtIdProduct.ReadOnly)
                F.TxtNameProduct.Text = "ปากกาน้ำเงิน"
                Answer("Yes")
                F.MenuUpdate.PerformClick()
                Assert.Equal("ปากกาน้ำเงิน", Sql("select nameProduct from products where codeProduct='P001'"))
                ' Changing only the name leaves the stored type at 002.
                Assert.Equal("002", Sql("select idType from products where codeProduct='P001'"))
                Assert.Equal({"P001|ปากกาน้ำเงิน|3|ด้าม"}, Rows(F.GridView1))

                CellClick(F.GridView1, 0)
                Answer("Yes")
                F.MenuDel.PerformClick()
                Assert.Equal(0, Sql("select count(*) from products"))
                Assert.Empty(Rows(F.GridView1))

                ' A search between the click and the update leaves the other products' rows alone.
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P002','001','กระดาษ A4',0,'รีม')")
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P003','002','ปากกาแดง',3,'ด้าม')")
                Answer("%")
                F.Button4.PerformClick()
                ' Row 1 of the %-search is P003, because P002 sorts first by code.
                CellClick(F.GridView1, 1)
                Answer("แดง")
                F.Button7.PerformClick()
                F.TxtCheck.Text = "4"
                Answer("Yes")
                F.MenuUpdate.PerformClick()
                Assert.Equal({"P003|ปากกาแดง|4|ด้าม"}, Rows(F.GridView1))
                Sql("delete from products")
                ' Clicking a row whose product no longer exists leaves delete disabled.
                CellClick(F.GridView1, 0)
                Assert.False(F.MenuDel.Enabled)
            End Sub)
    End Sub

    <Fact> Public Sub SearchProductsByCodeOrName()
        Run(Sub()
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P002','001','ปากกาแดง',3,'ด้าม')")
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P001','001','กระดาษ A4',0,'รีม')")
                MainMenu.BtnProduct.PerformClick()
                Dim F = Forms.FrmProduct
                Answer("P")
                F.Button4.PerformClick()
                ' P002 was inserted first, yet the grid lists it second because results are
                ' ordered by code.
                Assert.Equal({"P001|กระดาษ A4|0|รีม", "P002|ปากกาแดง|3|ด้าม"}, Rows(F.GridView1))
                Answer("แดง")
                F.Button7.PerformClick()
                Assert.Equal({"P002|ปากกาแดง|3|ด้าม"}, Rows(F.GridView1))
                Answer("X9")
                F.Button4.PerformClick()
                Assert.Empty(Rows(F.GridView1))
                ' A search with no match clears the grid and ends with the not-found message.
                Assert.Equal("ค้นหาข้อมูลไม่พบ", Dialogs.Last())
            End Sub)
    End Sub

    <Fact> Public Sub PrintShowsTheProductReport()
        Run(Sub()
                MainMenu.BtnProduct.PerformClick()
                Forms.FrmProduct.MenuPrint.PerformClick()
                Assert.IsType(Of RptProduct)(ShownReport())
            End Sub)
    End Sub

    <Fact> Public Sub LookUpsReadNameUnitAndPriceOrFallBack()
        Run(Sub()
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P001','001','กระดาษ A4',0,'รีม')")
                Sql("insert into product(pro_id,pro_price) values('P001',1234.5)")
                ' The lookups are called on the form without opening its screen.
                Dim F = Forms.FrmProduct
                ' The price comes from the separate product table and is shown with a thousands
                ' separator and two decimals: 1234.5 becomes 1,234.50.
                Assert.Equal({"กระดาษ A4", "รีม", "1,234.50"}, {F.ShowName("P001"), F.ShowTextUnit("P001"), F.ShowPrice("P001")})
                ' An unknown code gives empty name and unit, while the price falls back to zero
                ' formatted as .00.
                Assert.Equal({"", "", ".00"}, {F.ShowName("P009"), F.ShowTextUnit("P009"), F.ShowPrice("P009")})
            End Sub)
    End Sub
End Class
