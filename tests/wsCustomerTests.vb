Imports System.Data
Imports System.Text
Imports System.Web.Services.Protocols
Imports WindowsApplication1.ws
Imports Xunit

' Each test calls the program's own client, ws.wsCustomer, against the stand-in service that
' stubs/serve runs on this machine.
Public Class wsCustomerTests

    Private Shared Function Client() As wsCustomer
        Dim customerService As New wsCustomer()
        customerService.Url = "http://localhost:8080/DisSales/ws/wsCustomer.asmx"
        Return customerService
    End Function

    <Fact>
    Public Sub NewCustomerIdsCountUp()
        Dim c = Client()
        Dim first As Long = c.GenerateNewCustomerId()
        Assert.True(c.GenerateNewCustomerId() > first)
    End Sub

    <Fact>
    Public Sub CounterNeedsAGivenId()
        Dim c = Client()
        c.UpdateCustomerCounter(c.GenerateNewCustomerId(), 5)
        Assert.Throws(Of SoapException)(Sub() c.UpdateCustomerCounter(-1, 5))
    End Sub

    <Fact>
    Public Sub UserNameLinksOneCustomerAndLogsIn()
        Dim c = Client()
        Dim owner As Long = c.GenerateNewCustomerId()
        Dim name As String = Guid.NewGuid().ToString()
        Assert.True(c.UpdateCustomerID(owner.ToString(), name))
        Assert.Equal(CInt(owner), c.CheckCustomerLogin(name, "any"))
        ' A second customer may not take a name that already belongs to another customer.
        Assert.False(c.UpdateCustomerID(c.GenerateNewCustomerId().ToString(), name))
        ' An unknown name leaves TryGetValue's result at 0, and the password is never checked.
        Assert.Equal(0, c.CheckCustomerLogin(Guid.NewGuid().ToString(), "any"))
        ' Names and passwords go only to an encrypted endpoint by default.
        Assert.Equal("https", New Uri(New wsCustomer().Url).Scheme)
    End Sub

    <Fact>
    Public Sub AutoUsersGetNewIds()
        Dim c = Client()
        Dim id As Integer = CInt(c.GenerateNewCustomerId())
        ' Each call increments the Shared LastUserId, so two calls for the same customer always
        ' give different ids.
        Assert.NotEqual(c.CreateAutoUser(id), c.CreateAutoUser(id))
    End Sub

    <Fact>
    Public Sub GlobalDataKeepsWhatWasSet()
        Dim c = Client()
        Dim id As Integer = CInt(c.GenerateNewCustomerId())
        c.CreateGlobalData(id)
        ' CreateGlobalData stores an empty DataSet, so no tables come back.
        Assert.Equal(0, c.GetGlobalData(id).Tables.Count)

        Dim data As New DataSet("Global")
        Dim table As DataTable = data.Tables.Add("Settings")
        table.Columns.Add("Name")
        table.Rows.Add("first")
        table.Rows.Add("second")
        c.SetGlobalData(id, data)

        ' This checks that the DataSet survives SOAP serialisation with its table name and row
        ' order intact.
        Dim rows As DataRowCollection = c.GetGlobalData(id).Tables("Settings").Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal("second", rows(1)("Name"))
    End Sub

    <Fact>
    Public Sub DetailsNeedUpdateUntilUpdated()
        Dim c = Client()
        Dim id As Integer = CInt(c.GenerateNewCustomerId())
        ' A new Customer starts with DetailsUpdated False, so an update is needed until
        ' DetailsUpdated is called.
        Assert.True(c.NeedDetailsUpdate(id))
        c.DetailsUpdated(id)
        Assert.False(c.NeedDetailsUpdate(id))
    End Sub

    <Fact>
    Public Sub BetaIsListedAndLicenceRefuses()
        Dim c = Client()
        Dim id As Long = c.GenerateNewCustomerId()
        ' This passes only if the service's BetaCustomers setting lists "1000" and not "1001".
        ' Entries are split on commas and matched exactly, so a space next to an entry stops it
        ' from matching.
        Assert.True(c.CustomerRunningBeta("1000"))
        Assert.False(c.CustomerRunningBeta("1001"))
        Assert.False(c.CheckCustomerIsActivated(id, "Sample"))
        Assert.False(c.CustomerCandUpgrade(id.ToString()))
    End Sub

    <Fact>
    Public Sub VersionsComeFromTheProduct()
        Dim c = Client()
        ' ReadText trims the file contents, so a trailing newline in version.txt or dbversion.txt
        ' does not affect these values.
        Assert.Equal("1.0.0", c.GetProductVersion("Sample"))
        Assert.Equal("2", c.GetDbVersion("Sample"))
        Assert.Equal("1.1.0", c.GetProductVersionBeta("Sample"))
        Assert.Equal("3", c.GetDbVersionBeta("Sample"))
    End Sub

    <Fact>
    Public Sub FilesComeWithTheirNames()
        Dim c = Client()
        Dim name As String = Nothing
        ' Setup and script bytes are not trimmed, which is why the expected text ends in vbLf. The
        ' name is that of the first file found in the setup folder.
        Assert.Equal("Placeholder setup of Sample 1.0.0" & vbLf, Encoding.UTF8.GetString(c.GetProductFile("Sample", name)))
        Assert.Equal("SampleSetup.txt", name)
        Assert.Equal("-- Placeholder database script, version 1" & vbLf, Encoding.UTF8.GetString(c.GetProductDbFile("Sample", "1", name)))
        Assert.Equal("1.sql", name)
        Assert.Equal("Placeholder setup of Sample 1.1.0 beta" & vbLf, Encoding.UTF8.GetString(c.GetProductFileBeta("Sample", name)))
        Assert.Equal("SampleSetupBeta.txt", name)
        Assert.Equal("-- Placeholder beta database script, version 3" & vbLf, Encoding.UTF8.GetString(c.GetProductDbFileBeta("Sample", "3", name)))
        Assert.Equal("3.sql", name)

        Assert.Throws(Of SoapException)(Sub() c.GetProductFile("", name))
        ' Script version 3 exists only under beta, so the lookup for the non-beta product fails.
        Assert.Throws(Of SoapException)(Sub() c.GetProductDbFile("Sample", "3", name))
    End Sub

    <Fact>
    Public Sub BeginEndGivesWhatTheBlockingCallGives()
        Dim c = Client()
        Dim blockingName As String = Nothing
        Dim blocking As Byte() = c.GetProductDbFile("Sample", "2", blockingName)
        Dim name As String = Nothing
        ' The first Nothing is the RealFileName passed in, and the other two are the callback and
        ' the state. The file name comes back only through EndGetProductDbFile.
        Dim result As IAsyncResult = c.BeginGetProductDbFile("Sample", "2", Nothing, Nothing, Nothing)
        Assert.Equal(blocking, c.EndGetProductDbFile(result, name))
        Assert.Equal(blockingName, name)
    End Sub
End Class
