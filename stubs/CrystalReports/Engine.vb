' Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports): a report document keeps
' the database logon and the record selection it is given; no report file is loaded or rendered.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property LogonUser As String = ""
        Public ReadOnly Property LogonPassword As String = ""
        Public ReadOnly Property LogonServer As String = ""
        Public ReadOnly Property LogonDatabase As String = ""

        Public Sub SetDatabaseLogon(user As String, password As String, server As String, database As String)
            _LogonUser = user
            _LogonPassword = password
            _LogonServer = server
            _LogonDatabase = database
        End Sub
    End Class

    ' A report class written for one report file; its name names the report.
    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace
