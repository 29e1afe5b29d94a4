''' <summary>
''' Exercises the withdrawal-slip screen FrmPay, opened from the main menu, together with its two
''' finders. The tests fix the id rule, the line checks (the product must have stock and the
''' quantity must be above zero), saving and reloading a slip, and the ten-document trial limit.
''' They also cover finding, updating and deleting a slip, picking a product with its quantity on
''' hand, and printing through RptOrderDoc filtered to the slip id.
''' </summary>
Public Class PayTests
    ''' <summary>
    ''' Types a product code and presses Enter in the code box so the product is looked up, then
    ''' enters the quantity and clicks the add-line button.
    ''' </summary>
    Private Sub AddLine(ByVal F As FrmPay, ByVal Code As String, ByVal Quantity As String)
        F.TextBox4.Text = Code
        Press(F.TextBox4, Chr(13))
        F.TextBox3.Text = Quantity
        F.Button7.PerformClick()
    End Sub

    <Fact> Public Sub NewSlipTakesTheNextIdAndSuggestsEarlierRequesters()
        Run(Sub()
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                ' An empty table starts at PA00000001.
                Assert.Equal("PA00000001", F.TxtIdDoc.Text)
                Move("PA00000007", "01/03/2026", "P001", 0, 0, 1)
                F.MenuRefresh.PerformClick()
                ' PA00000007 already exists, so refresh offers the highest number plus one, not
                ' the slip count plus one, which would give PA00000002.
                Assert.Equal("PA00000008", F.TxtIdDoc.Text)
                ' Slips seeded by Move carry this requester, as the finder test shows, and refresh
                ' turns earlier requesters into autocomplete suggestions.
                Assert.Contains("สมชาย ใจดี", F.TxtNameRef.AutoCompleteCustomSource.Cast(Of String)())
            End Sub)
    End Sub

    <Fact> Public Sub LinesNeedAStockedProductAndAQuantityAboveZero()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values('P002','001','ปากกา',0,'ด้าม')")
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                AddLine(F, "P002", "1")
                ' P002 exists but has never been received, so adding it gives two messages and no
                ' row.
                Assert.Equal({"รหัสวัสดุ [ P002 ]ไม่พร้อมให้เบิก กรุณาตรวจสอบการรับเข้าวัสดุรายการนี้", "กรุณาตรวจสอบวัสดุที่ขอเบิก"}, Dialogs)
                Dialogs.Clear()
                AddLine(F, "P001", "0")
                Assert.Equal({"กรุณาป้อนจำนวนวัสดุที่ขอเบิก"}, Dialogs)
                Assert.Empty(Rows(F.GridView1))
                ' The zero quantity was refused, but the code is still loaded, so a new quantity
                ' and one click add the line, shown with two decimals.
                F.TextBox3.Text = "2.5"
                F.Button7.PerformClick()
                Assert.Equal({"P001|กระดาษ P001|2.50|รีม"}, Rows(F.GridView1))

                Answer("Cancel")
                ' Double-clicking a line asks first: with Cancel as the answer the line stays, and
                ' with OK it is removed.
                CellClick(F.GridView1, 0, Twice:=True)
                Assert.Single(Rows(F.GridView1))
                Answer("OK")
                CellClick(F.GridView1, 0, Twice:=True)
                Assert.Empty(Rows(F.GridView1))
            End Sub)
    End Sub

    <Fact> Public Sub SavedSlipHoldsHeaderAndLines()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                F.MenuSave.PerformClick()
                F.TxtDocRef.Text = "บค 1/2569"
                F.TxtNameRef.Text = "สมหญิง"
                F.MenuSave.PerformClick()
                ' Save stops at the first missing piece: with an empty form only the document
                ' number is reported, and with a header but no lines only the missing lines.
                Assert.Equal({"กรุณาป้อนเลขที่เอกสาร", "กรุณาเพิ่มรายการเบิกวัสดุ"}, Dialogs)
                AddLine(F, "P001", "3")
                Answer("Yes")
                F.MenuSave.PerformClick()
                ' A saved slip can be printed but not saved a second time.
                Assert.False(F.MenuSave.Enabled)
                Assert.True(F.MenuPrint.Enabled)
                ' The stored typeDoc is the same value FrmFindPay filters on.
                Assert.Equal("จ่าย", Sql("select typeDoc from stockDocument where idDoc='PA00000001'"))
                F.MenuRefresh.PerformClick()
                ' The picker is moved to 1 January so that the date check proves ShowData restored
                ' the stored date, which was today when the slip was saved.
                F.DateTimePicker1.Value = New Date(2026, 1, 1)
                F.ShowData("PA00000001")
                Assert.Equal("บค 1/2569|สมหญิง", F.TxtDocRef.Text & "|" & F.TxtNameRef.Text)
                Assert.Equal(Today, F.DateTimePicker1.Value.Date)
                Assert.Equal({"P001|กระดาษ P001|3.00|รีม"}, Rows(F.GridView1))
            End Sub)
    End Sub

    <Fact> Public Sub TrialSavesTheTenthDocumentButNotTheEleventh()
        Run(Sub()
                ' Eight receipts plus the two slips saved below make ten documents, the most the
                ' trial registration allows.
                For i = 1 To 8
                    Move("PO0000000" & i, "01/03/2026", "P001", 10, 5, 0)
                Next
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                For Each Requester In {"สมหญิง", "สมศรี"}
                    F.TxtDocRef.Text = "บค"
                    F.TxtNameRef.Text = Requester
                    AddLine(F, "P001", "1")
                    Answer("Yes")
                    F.MenuSave.PerformClick()
                    F.MenuRefresh.PerformClick()
                Next
                Assert.Equal(10, Sql("select count(*) from stockDocument"))
                F.TxtDocRef.Text = "บค"
                F.TxtNameRef.Text = "สมใจ"
                AddLine(F, "P001", "1")
                Answer("Cancel")
                F.MenuSave.PerformClick()
                ' The eleventh slip ends with the registration message, and the document count
                ' stays at ten.
                Assert.StartsWith("หากต้องการบันทึกข้อมูลเพิ่มเติม กรุณาลงทะเบียนโปรแกรม", Dialogs.Last())
                Assert.Equal(10, Sql("select count(*) from stockDocument"))
            End Sub)
    End Sub

    <Fact> Public Sub FoundSlipIsLoadedUpdatedAndDeleted()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                Move("PA00000001", "05/03/2026", "P001", 0, 0, 3)
                Move("PA00000002", "06/03/2026", "P002", 0, 0, 1)
                ' After the rename, PA00000001 is the only slip whose requester contains ใจดี.
                Sql("update stockDocument set nameRef='มานี' where idDoc='PA00000002'")
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                F.MenuSearch.PerformClick()
                Dim Find = Forms.FrmFindPay
                Find.TextBox1.Text = "ใจดี"
                Assert.Equal({"PA00000001|05/03/2026|สมชาย ใจดี"}, Rows(Find.GridView1))
                ' Double-clicking the found row disposes the finder and loads the slip's id, date
                ' and lines into FrmPay.
                CellClick(Find.GridView1, 0, Twice:=True)
                Assert.True(Find.IsDisposed)
                Assert.Equal("PA00000001", F.TxtIdDoc.Text)
                Assert.Equal(New Date(2026, 3, 5), F.DateTimePicker1.Value.Date)
                Assert.Equal({"P001|กระดาษ P001|3.00|รีม"}, Rows(F.GridView1))

                F.TxtDetailDoc.Text = "แก้ไขแล้ว"
                ' The update writes back the edited grid quantity, so unitOut for the slip goes
                ' from 3 to 4.
                F.GridView1.Rows(0).Cells(2).Value = "4"
                Answer("Yes")
                F.MenuUpdate.PerformClick()
                Assert.Equal("แก้ไขแล้ว", Sql("select detailDoc from stockDocument where idDoc='PA00000001'"))
                Assert.Equal(4.0, Sql("select sum(unitOut) from stockProduct where idDoc='PA00000001'"))

                Answer("Yes")
                F.MenuDel.PerformClick()
                Assert.Equal(0, Sql("select count(*) from stockDocument where idDoc='PA00000001'"))
                Assert.Equal(0, Sql("select count(*) from stockProduct where idDoc='PA00000001'"))
                ' With PA00000001 deleted, the next id is one past the remaining PA00000002, so
                ' deleted numbers are not reused.
                Assert.Equal("PA00000003", F.TxtIdDoc.Text)
            End Sub)
    End Sub

    <Fact> Public Sub FoundProductGoesIntoTheSlipWithItsStockOnHand()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                Move("PA00000001", "05/03/2026", "P001", 0, 0, 4)
                MainMenu.BtnPay.PerformClick()
                Dim F = Forms.FrmPay
                F.Button9.PerformClick()
                Dim Find = Forms.FrmFindProduct
                Find.TextBox1.Text = "P001"
                ' The fourth column shows the quantity on hand, which only a finder opened for pay
                ' fills: 10 received minus 4 issued gives 6.
                Assert.Equal({"P001|กระดาษ P001|รีม|6"}, Rows(Find.GridView1))
                CellClick(Find.GridView1, 0, Twice:=True)
                Assert.True(Find.IsDisposed)
                Assert.Equal("P001", F.TextBox4.Text)
                ' The picked code only fills the box; pressing Enter there is what looks up the
                ' name.
                Press(F.TextBox4, Chr(13))
                Assert.Equal("กระดาษ P001", F.TextBox5.Text)
            End Sub)
    End Sub

    <Fact> Public Sub PrintShowsTheLoadedSlip()
        Run(Sub()
                Move("PA00000001", "05/03/2026", "P001", 0, 0, 4)
                MainMenu.BtnPay.PerformClick()
                ' ShowData alone is enough for printing; no save happens in this session.
                Forms.FrmPay.ShowData("PA00000001")
                Forms.FrmPay.MenuPrint.PerformClick()
                Dim Report = ShownReport()
                Assert.IsType(Of RptOrderDoc)(Report)
                Assert.Equal("{stockDocument.idDoc}='PA00000001'", Report.RecordSelectionFormula)
            End Sub)
    End Sub
End Class
