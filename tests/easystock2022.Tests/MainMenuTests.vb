''' <summary>
''' Checks the main menu against the seeded trial registration (user 0000000) and against an emptied
''' register table. Each button must leave only its own screen, visible, in Panel2, and FrmSetting
''' must show the registration. Without a registration, FullName asks for one, UserId is empty, and
''' printing from the type screen leaves Panel2 empty.
''' </summary>
Public Class MainMenuTests
    <Fact> Public Sub StartShowsTheRegistrationAndEachButtonOpensItsScreenInPanel2()
        Run(Sub()
                Assert.Equal("ทดลองใช้งาน", MainMenu.FullName.Text)
                Dim Buttons = {MainMenu.BtnType, MainMenu.BtnProduct, MainMenu.BtnPay, MainMenu.BtnBalance, MainMenu.BtnSetting}
                Dim Screens As Func(Of Form)() = {Function() Forms.FrmType, Function() Forms.FrmProduct, Function() Forms.FrmPay, Function() Forms.FrmBalance, Function() Forms.FrmSetting}
                For i = 0 To Buttons.Length - 1
                    Buttons(i).PerformClick()
                    ' Comparing the whole collection with a single element proves the previous
                    ' screen was removed, not merely covered.
                    Assert.Equal({Screens(i)()}, MainMenu.Panel2.Controls.Cast(Of Control)())
                    Assert.True(Screens(i)().Visible)
                Next
                Assert.Equal("0000000", Forms.FrmSetting.TxtUserId.Text)
                Assert.Equal("ทดลองใช้งาน", Forms.FrmSetting.TxtFullName.Text)
                Assert.Equal("0000000", Forms.FrmSetting.UserId())
            End Sub)
    End Sub

    <Fact> Public Sub WithoutARegistrationTheMenuAsksForItAndPrintIsRefused()
        Run(Sub()
                Sql("delete from register")
                MainMenu.BtnType.PerformClick()
                Assert.Equal("ตรวจสอบการลงทะเบียน", MainMenu.FullName.Text)
                Assert.Equal("", Forms.FrmSetting.UserId())
                Forms.FrmType.MenuPrint.PerformClick()
                Assert.Empty(MainMenu.Panel2.Controls)
            End Sub)
    End Sub
End Class
