Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lok As Boolean

            Dim customerService As New ws.wsCustomer()
            customerService.Url = System.Configuration.ConfigurationManager.AppSettings("wsCustomerUrl")

            lok = customerService.CustomerCandUpgrade(1)

            ' Reached only when creating the client and calling the service raised no exception.
            MsgBox("OK")
        Catch ex As Exception
            ' The stack trace shows where the error happened.
            MsgBox(ex.Message + vbCrLf + ex.StackTrace)
        End Try
    End Sub
End Class
