''' <summary>
''' Hosts one screen at a time inside Panel2. Each button hands a default form instance to
''' ShowScreen, which first calls RefreshForm to empty Panel2 and reread the registration into
''' FullName, then adds the form as a child control and shows it. Reopening a screen reuses the same
''' instance.
''' </summary>
Public Class FrmMainMenu

    ''' <summary>
    ''' Resets the menus: the hosted screen leaves Panel2 and FullName shows the registration.
    ''' </summary>
    Public Sub RefreshForm()
        Panel2.Controls.Clear()
        Dim Reg As Register = FrmSetting.ReadRegister()
        If Reg Is Nothing Then
            FullName.Text = "ตรวจสอบการลงทะเบียน"
        Else
            FullName.Text = Reg.FullName
        End If
    End Sub

    Private Sub ShowScreen(ByVal MyForm As Form)
        RefreshForm()
        ' A form must stop being top-level before it can be added to another control's collection;
        ' Add throws otherwise.
        MyForm.TopLevel = False
        Panel2.Controls.Add(MyForm)
        MyForm.BringToFront()
        MyForm.Show()
    End Sub

    Private Sub FrmMainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshForm()
    End Sub

    Private Sub BtnType_Click(sender As Object, e As EventArgs) Handles BtnType.Click
        ShowScreen(FrmType)
    End Sub

    Private Sub BtnProduct_Click(sender As Object, e As EventArgs) Handles BtnProduct.Click
        ShowScreen(FrmProduct)
    End Sub

    Private Sub BtnPay_Click(sender As Object, e As EventArgs) Handles BtnPay.Click
        ShowScreen(FrmPay)
    End Sub

    Private Sub BtnBalance_Click(sender As Object, e As EventArgs) Handles BtnBalance.Click
        ShowScreen(FrmBalance)
    End Sub

    Private Sub BtnSetting_Click(sender As Object, e As EventArgs) Handles BtnSetting.Click
        ShowScreen(FrmSetting)
    End Sub
End Class
