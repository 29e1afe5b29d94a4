''' <summary>
''' Drives the balance screen from the main menu over seeded stock movements. A search totals each
''' product up to the picked date, then locks the date and enables save. A line that cannot be
''' totalled disables save. Carry-forward is refused for the trial user number, for a number that
''' differs from the registration, and when no registration exists. Print shows document PO00000000
''' through RptOrder.
''' </summary>
Public Class BalanceTests
    <Fact> Public Sub BalancesCountOnlyTheDocumentsUpToTheDay()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                Move("PO00000002", "10/03/2026", "P001", 10, 7, 0)
                Move("PA00000001", "12/03/2026", "P001", 0, 0, 5)
                Move("PA00000002", "15/03/2026", "P001", 0, 0, 1)
                Move("PO00000003", "16/03/2026", "P001", 100, 9, 0)
                Move("PO00000001", "01/03/2026", "P002", 2, 3, 0)
                Move("PA00000003", "05/03/2026", "P002", 0, 0, 2)
                MainMenu.BtnBalance.PerformClick()
                Dim F = Forms.FrmBalance
                F.DateTimePicker1.Value = New Date(2026, 3, 15)
                F.MenuSearch.PerformClick()
                ' For P001, 10+10 received less 5+1 issued leaves 14, and 84 is 14 × 6, the
                ' quantity-weighted mean of 5 and 7. PO00000003 on 16 March is excluded. P002's 2
                ' in and 2 out leave .00 and 0.
                Assert.Equal({"P001|กระดาษ P001|14.00|รีม|6|84", "P002|กระดาษ P002|.00|รีม|0|0"}, Rows(F.GridView1))
                Assert.Equal("84.00", F.SumOfAll.Text)
                Assert.False(F.DateTimePicker1.Enabled)
                Assert.True(F.MenuSave.Enabled)

                ' A line that can't be totalled is reported, and the incomplete grid can't be saved.
                Sql("update stockProduct set unitIn=NULL where idDoc='PO00000002'")
                F.MenuSearch.PerformClick()
                Assert.StartsWith("กรุณาตรวจสอบ ", Assert.Single(Dialogs))
                Assert.False(F.MenuSave.Enabled)
            End Sub)
    End Sub

    <Fact> Public Sub CarryForwardIsRefusedForTheTrialNumberAndAnyOther()
        Run(Sub()
                Move("PO00000001", "01/03/2026", "P001", 10, 5, 0)
                MainMenu.BtnBalance.PerformClick()
                Dim F = Forms.FrmBalance
                F.MenuSearch.PerformClick()
                ' 0000000 is the number held in the seeded registration, which is the trial one,
                ' so it gets the trial refusal rather than the identity message.
                F.TxtUserId.Text = "0000000"
                F.MenuSave.PerformClick()
                F.TxtUserId.Text = "1234567"
                F.MenuSave.PerformClick()
                Sql("delete from register")
                F.MenuSave.PerformClick()
                Assert.Equal({"ไม่อนุญาตให้โปรแกรมทดลองใช้งานทำรายการ" & vbCrLf & "กรุณาลงทะเบียนใช้งานก่อนทำรายการ", "กรุณายืนยันตัวตน" & vbCrLf & "หมายเลขผู้ใช้งานไม่ถูกต้อง", "กรุณายืนยันตัวตน" & vbCrLf & "หมายเลขผู้ใช้งานไม่ถูกต้อง"}, Dialogs)
                ' Only the seeded PO00000001 remains; none of the three saves wrote the PO00000000
                ' carry-forward.
                Assert.Equal(1, Sql("select count(*) from stockDocument"))
                Assert.Equal(0, Sql("select count(*) from stockDocument where idDoc='PO00000000'"))
            End Sub)
    End Sub

    <Fact> Public Sub PrintShowsTheCarryForwardDocument()
        Run(Sub()
                MainMenu.BtnBalance.PerformClick()
                Forms.FrmBalance.MenuPrint.PerformClick()
                ' Print works on a fresh screen without a search and uses the same report class as
                ' FrmReports.ShowOrder.
                Dim Report = ShownReport()
                Assert.IsType(Of RptOrder)(Report)
                Assert.Equal("{stockDocument.idDoc}='PO00000000'", Report.RecordSelectionFormula)
            End Sub)
    End Sub
End Class
