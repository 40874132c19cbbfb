' Stand-in for the customer web service that src/ws/wsCustomer.vb calls. It keeps its customers
' in Shared fields while the server runs, and reads products from the files under products/.
' Licence and sign-in are not rebuilt: see CheckCustomerIsActivated, CustomerCandUpgrade and
' CheckCustomerLogin.
Imports System.Collections.Generic
Imports System.Configuration
Imports System.Data
Imports System.IO
Imports System.Web.Services

Namespace ws

    ''' <summary>
    ''' Methods that read or change one customer's data first look the id up through Find, so the id
    ''' must first come from GenerateNewCustomerId; the Shared dictionaries and counters are guarded
    ''' by locking Customers. Product data comes from products/ under the site root, then the client
    ''' product name, then beta when that flag is set: the setup methods return the first file in
    ''' the setup folder, and the db methods return the file named Version.sql in the db folder.
    ''' </summary>
    <WebService([Namespace]:="http://203.0.113.10/DisSales/wsCustomer")>
    Public Class wsCustomer
        Inherits WebService

        Private Class Customer
            Public Counter As Integer
            Public GlobalData As DataSet
            Public DetailsUpdated As Boolean
        End Class

        Private Shared ReadOnly Customers As New Dictionary(Of Long, Customer)
        Private Shared ReadOnly UserNames As New Dictionary(Of String, Long)
        Private Shared LastCustomerId As Long
        Private Shared LastUserId As Integer

        ' An id that GenerateNewCustomerId never gave raises KeyNotFoundException: a SOAP fault.
        Private Shared Function Find(ByVal CustomerId As Long) As Customer
            SyncLock Customers
                Return Customers(CustomerId)
            End SyncLock
        End Function

        Private Function ProductFile(ByVal ClientProductName As String, ByVal beta As Boolean, ByVal name As String) As String
            Dim dir As String = Path.Combine(Server.MapPath("~/products"), ClientProductName)
            If beta Then dir = Path.Combine(dir, "beta")
            Return Path.Combine(dir, name)
        End Function

        Private Function ReadText(ByVal ClientProductName As String, ByVal beta As Boolean, ByVal name As String) As String
            Return File.ReadAllText(ProductFile(ClientProductName, beta, name)).Trim()
        End Function

        Private Function SetupFile(ByVal ClientProductName As String, ByVal beta As Boolean, ByRef RealFileName As String) As Byte()
            Dim setup As String = Directory.GetFiles(ProductFile(ClientProductName, beta, "setup"))(0)
            RealFileName = Path.GetFileName(setup)
            Return File.ReadAllBytes(setup)
        End Function

        Private Function DbFile(ByVal ClientProductName As String, ByVal beta As Boolean, ByVal Version As String, ByRef RealFileName As String) As Byte()
            RealFileName = Version & ".sql"
            Return File.ReadAllBytes(Path.Combine(ProductFile(ClientProductName, beta, "db"), RealFileName))
        End Function

        <WebMethod()>
        Public Function GenerateNewCustomerId() As Long
            SyncLock Customers
                LastCustomerId += 1
                Customers.Add(LastCustomerId, New Customer())
                Return LastCustomerId
            End SyncLock
        End Function

        <WebMethod()>
        Public Sub UpdateCustomerCounter(ByVal CustomerId As Long, ByVal counter As Integer)
            Find(CustomerId).Counter = counter
        End Sub

        ' Licence stand-in: no customer is ever activated.
        <WebMethod()>
        Public Function CheckCustomerIsActivated(ByVal CustomerId As Long, ByVal product As String) As Boolean
            Return False
        End Function

        <WebMethod()>
        Public Function GetProductVersion(ByVal ClientProductName As String) As String
            Return ReadText(ClientProductName, False, "version.txt")
        End Function

        <WebMethod()>
        Public Function GetDbVersion(ByVal ClientProductName As String) As String
            Return ReadText(ClientProductName, False, "dbversion.txt")
        End Function

        <WebMethod()>
        Public Function GetProductFile(ByVal ClientProductName As String, ByRef RealFileName As String) As Byte()
            Return SetupFile(ClientProductName, False, RealFileName)
        End Function

        <WebMethod()>
        Public Function GetProductDbFile(ByVal ClientProductName As String, ByVal Version As String, ByRef RealFileName As String) As Byte()
            Return DbFile(ClientProductName, False, Version, RealFileName)
        End Function

        ' Sign-in stand-in: the customer linked to the user name by UpdateCustomerID, 0 where none.
        ' It holds no passwords.
        <WebMethod()>
        Public Function CheckCustomerLogin(ByVal UserName As String, ByVal Password As String) As Integer
            Dim id As Long
            SyncLock Customers
                UserNames.TryGetValue(UserName, id)
            End SyncLock
            Return CInt(id)
        End Function

        ' Licence stand-in: no customer may ever upgrade.
        <WebMethod()>
        Public Function CustomerCandUpgrade(ByVal CustomerId As String) As Boolean
            Return False
        End Function

        <WebMethod()>
        Public Function UpdateCustomerID(ByVal CustomerId As String, ByVal sUserName As String) As Boolean
            Dim id As Long = CLng(CustomerId)
            Find(id)
            SyncLock Customers
                Dim owner As Long
                If UserNames.TryGetValue(sUserName, owner) AndAlso owner <> id Then Return False
                UserNames(sUserName) = id
                Return True
            End SyncLock
        End Function

        <WebMethod()>
        Public Function CreateAutoUser(ByVal CustomerId As Integer) As Integer
            Find(CustomerId)
            SyncLock Customers
                LastUserId += 1
                Return LastUserId
            End SyncLock
        End Function

        <WebMethod()>
        Public Sub CreateGlobalData(ByVal CustomerId As Integer)
            Find(CustomerId).GlobalData = New DataSet()
        End Sub

        <WebMethod()>
        Public Function CustomerRunningBeta(ByVal CustomerId As String) As Boolean
            Return Array.IndexOf(ConfigurationManager.AppSettings("BetaCustomers").Split(","c), CustomerId) >= 0
        End Function

        <WebMethod()>
        Public Function GetDbVersionBeta(ByVal ClientProductName As String) As String
            Return ReadText(ClientProductName, True, "dbversion.txt")
        End Function

        <WebMethod()>
        Public Function GetProductVersionBeta(ByVal ClientProductName As String) As String
            Return ReadText(ClientProductName, True, "version.txt")
        End Function

        <WebMethod()>
        Public Function GetProductFileBeta(ByVal ClientProductName As String, ByRef RealFileName As String) As Byte()
            Return SetupFile(ClientProductName, True, RealFileName)
        End Function

        <WebMethod()>
        Public Function GetProductDbFileBeta(ByVal ClientProductName As String, ByVal Version As String, ByRef RealFileName As String) As Byte()
            Return DbFile(ClientProductName, True, Version, RealFileName)
        End Function

        <WebMethod()>
        Public Function NeedDetailsUpdate(ByVal CustomerId As Integer) As Boolean
            Return Not Find(CustomerId).DetailsUpdated
        End Function

        <WebMethod()>
        Public Sub DetailsUpdated(ByVal CustomerId As Integer)
            Find(CustomerId).DetailsUpdated = True
        End Sub

        <WebMethod()>
        Public Function GetGlobalData(ByVal lCustomerId As Integer) As DataSet
            Return Find(lCustomerId).GlobalData
        End Function

        <WebMethod()>
        Public Sub SetGlobalData(ByVal lCustomerId As Integer, ByVal sData As DataSet)
            Find(lCustomerId).GlobalData = sData
        End Sub
    End Class
End Namespace
