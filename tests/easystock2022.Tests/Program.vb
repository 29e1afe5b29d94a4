Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once, as its exe does, on its own UI thread; each test then drives its forms
''' there on a fresh copy of the shipped database, with MsgBox and InputBox answered from here.
''' </summary>
Public Module Program
    Public MainMenu As FrmMainMenu
    Private ReadOnly Replies As New Queue(Of String)
    Private ReadOnly Answered As New List(Of Form)
    ''' <summary>The text of each dialog the program showed during the test, in order.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    ''' <summary>The program's default form instances.</summary>
    Friend ReadOnly Property Forms As easystock2022.My.MyProject.MyForms
        Get
            Return easystock2022.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs a test's steps on the UI thread, with every screen closed.</summary>
    Public Sub Run(ByVal Steps As Action)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shipped.accdb"), New conn().DatabaseName.Replace("\", "/"), True)
        If MainMenu Is Nothing Then
            Start()
        End If
        MainMenu.Invoke(New MethodInvoker(
            Sub()
                For Each Screen In Forms.GetType().GetProperties().Where(Function(p) p.Name <> "FrmMainMenu")
                    Screen.SetValue(Forms, Nothing)
                Next
                Replies.Clear()
                Answered.Clear()
                Dialogs.Clear()
                MainMenu.RefreshForm()
                Steps()
            End Sub))
    End Sub

    Private Sub Start()
        Dim Failure As Exception = Nothing
        Dim UiThread As New Thread(
            Sub()
                Try
                    easystock2022.My.MyApplication.Main(New String() {})
                Catch ex As Exception
                    Failure = ex
                End Try
            End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        Dim Until = Now.AddSeconds(60)
        Do Until MainMenu IsNot Nothing AndAlso MainMenu.IsHandleCreated AndAlso MainMenu.Visible
            If Failure IsNot Nothing Then
                Throw New InvalidOperationException("the program did not start", Failure)
            End If
            If Now > Until Then
                Throw New TimeoutException("the main menu did not open")
            End If
            Thread.Sleep(100)
            Try
                MainMenu = Application.OpenForms.OfType(Of FrmMainMenu)().FirstOrDefault()
            Catch ex As InvalidOperationException
            End Try
        Loop
        MainMenu.Invoke(New MethodInvoker(
            Sub()
                Dim Answerer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler Answerer.Tick, AddressOf AnswerDialogs
                Answerer.Start()
            End Sub))
    End Sub

    ''' <summary>
    ''' Queues the answers to the next dialogs: a button's text ("Yes", "OK", "Cancel"), or for an
    ''' InputBox the text typed before OK. A dialog with no answer queued is cancelled.
    ''' </summary>
    Public Sub Answer(ParamArray Texts As String())
        For Each Reply In Texts
            Replies.Enqueue(Reply)
        Next
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each Dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not Answered.Contains(f)).ToList()
            Answered.Add(Dialog)
            Dim Prompt = Dialog.Controls.OfType(Of Label)().FirstOrDefault()
            Dim MessageField = Dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dialogs.Add(If(Prompt IsNot Nothing, Prompt.Text, CStr(MessageField?.GetValue(Dialog))))
            Dim Reply = If(Replies.Count > 0, Replies.Dequeue(), Nothing)
            Dim Box = Dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
            If Box IsNot Nothing AndAlso Reply IsNot Nothing Then
                Box.Text = Reply
                Reply = "OK"
            End If
            Dim Button = Dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Reply)
            If Button Is Nothing Then
                Dialog.DialogResult = DialogResult.Cancel
            Else
                Button.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Public Function Raise(Of T As EventArgs)(ByVal Target As Object, ByVal OnMethod As String, ByVal Args As T) As T
        Target.GetType().GetMethod(OnMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(T)}, Nothing).Invoke(Target, {Args})
        Return Args
    End Function

    ''' <summary>Types one key into a control; True when the form refused it.</summary>
    Public Function Press(ByVal Target As Control, ByVal Key As Char) As Boolean
        Return Raise(Target, "OnKeyPress", New KeyPressEventArgs(Key)).Handled
    End Function

    Public Sub CellClick(ByVal Grid As DataGridView, ByVal Row As Integer, Optional ByVal Twice As Boolean = False)
        Raise(Grid, If(Twice, "OnCellDoubleClick", "OnCellClick"), New DataGridViewCellEventArgs(0, Row))
    End Sub

    ''' <summary>Runs SQL on the program's database; returns the first value read, if any.</summary>
    Public Function Sql(ByVal Statement As String, ParamArray Values As Object()) As Object
        Dim Db As New conn
        Db.MyConnect()
        Dim Cmd As New OdbcCommand(Statement, Db.MyConnection)
        For Each Value In Values
            Cmd.Parameters.AddWithValue("?", Value)
        Next
        Sql = Cmd.ExecuteScalar()
        Db.MyConnection.Close()
    End Function

    ''' <summary>The report that FrmReports shows inside the main menu.</summary>
    Public Function ShownReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Assert.Contains(Forms.FrmReports, MainMenu.Panel2.Controls.Cast(Of Control)())
        Return Forms.FrmReports.CrystalReportViewer1.ReportSource
    End Function

    ''' <summary>A product, and a document of the given type moving it in or out on a dd/MM/yyyy date.</summary>
    Public Sub Move(ByVal IdDoc As String, ByVal DocDate As String, ByVal Code As String, ByVal UnitIn As Double, ByVal UnitPrice As Double, ByVal UnitOut As Double)
        If Sql("select count(*) from products where codeProduct=?", Code) = 0 Then
            Sql("insert into products(codeProduct,idType,nameProduct,checkPoint,unitProduct) values(?,'001',?,0,'รีม')", Code, "กระดาษ " & Code)
        End If
        If Sql("select count(*) from stockDocument where idDoc=?", IdDoc) = 0 Then
            Sql("insert into stockDocument(idDoc,docDate,typeDoc,docRef,nameRef,detailDoc) values(?,?,?,'บค','สมชาย ใจดี','')", IdDoc, DocDate, If(UnitOut > 0, "จ่าย", "รับ"))
        End If
        Sql("insert into stockProduct(idDoc,codeProduct,unitIn,unitPrice,unitOut) values(?,?,?,?,?)", IdDoc, Code, UnitIn, UnitPrice, UnitOut)
    End Sub

    ''' <summary>The cells of a grid, row by row, as text joined by "|".</summary>
    Public Function Rows(ByVal Grid As DataGridView) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
    End Function
End Module
