Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ws
    
    ''' <summary>
    ''' Client for the customer web service. Each operation appears three times: a blocking method,
    ''' and a Begin/End pair that runs the same call without blocking. The binding name and
    ''' namespace must match the service description, or the server will not recognize the requests.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsCustomerSoap", [Namespace]:="http://203.0.113.10/DisSales/wsCustomer")>  _
    Public Class wsCustomer
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Every instance starts at this fixed endpoint. Assign Url after construction to reach
        ''' another server. Timeout, credentials and proxy keep the base class defaults unless set.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Every call on this instance, blocking or Begin/End, goes to this address until Url
            ' is changed. The https scheme means the request travels over TLS. If the server
            ' certificate fails the platform's checks, Invoke or EndInvoke throws WebException
            ' instead of returning a value.
            Me.Url = "https://203.0.113.10/DisSales/ws/wsCustomer.asmx"
        End Sub
        
        ''' <summary>
        ''' The SOAPAction and both namespaces must match the server's exactly. Literal with Wrapped
        ''' means the body is one element named after the operation, holding one child element per
        ''' parameter. The same rules apply to every operation below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GenerateNewCustomerId", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateNewCustomerId() As Long
            ' The name passed to Invoke must be exactly this method's own name. The base class
            ' uses it to find the method's SOAP attribute, so renaming the function without this
            ' string breaks the call. New Object(-1) {} is an empty array, so the request carries
            ' no parameters.
            Dim results() As Object = Me.Invoke("GenerateNewCustomerId", New Object(-1) {})
            ' CType unboxes the deserialized reply; a reply of a different type raises
            ' InvalidCastException. When the call fails, Invoke throws instead of returning:
            ' SoapException for a fault raised by the service, WebException for network or HTTP
            ' errors.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' Begin returns at once. The callback runs on a pool thread, not the form's thread, so
        ''' controls must be reached through Control.Invoke. The returned IAsyncResult must be
        ''' passed to the matching End method.
        ''' </summary>
        Public Function BeginGenerateNewCustomerId(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin and End methods carry no SoapDocumentMethod attribute of their own. The base
            ' class uses this name string to find the blocking GenerateNewCustomerId and takes its
            ' SOAPAction and namespaces from it. The string must therefore match that method's
            ' name exactly. The same rule applies to every Begin method below.
            Return Me.BeginInvoke("GenerateNewCustomerId", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the exact IAsyncResult returned by BeginGenerateNewCustomerId. EndInvoke returns an
        ''' array with the same layout as Invoke, with the return value at index 0, so the unboxing
        ''' below mirrors the blocking version.
        ''' </summary>
        Public Function EndGenerateNewCustomerId(ByVal asyncResult As System.IAsyncResult) As Long
            ' EndInvoke blocks until the reply has arrived. Any fault from the call is thrown
            ' here, not from Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The reply is an xs:long, which spans 64 bits. Passing this value to an operation
            ' that takes an Integer, such as CreateAutoUser, needs a narrowing conversion. A value
            ' such as 3000000000 exceeds Integer.MaxValue (2147483647), so CInt raises
            ' OverflowException before any request is sent.
            Return CType(results(0),Long)
        End Function
        
        ''' <summary>
        ''' The request element holds a CustomerId child followed by a counter child, each named
        ''' after its parameter. Because the method is a Sub, the expected response element is
        ''' empty, but the call still waits for that response before it returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/UpdateCustomerCounter", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateCustomerCounter(ByVal CustomerId As Long, ByVal counter As Integer)
            ' The array must list the arguments in the same order as the method's parameters,
            ' because they are matched to the parameter declarations by position, not by name.
            ' Nothing comes back from this call, so success means only that no exception was
            ' raised.
            Me.Invoke("UpdateCustomerCounter", New Object() {CustomerId, counter})
        End Sub
        
        ''' <summary>
        ''' The arguments go into the array in the order the blocking UpdateCustomerCounter declares
        ''' them. The base class matches them against that method's parameters, not against this
        ''' method's, which also take callback and asyncState.
        ''' </summary>
        Public Function BeginUpdateCustomerCounter(ByVal CustomerId As Long, ByVal counter As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UpdateCustomerCounter", New Object() {CustomerId, counter}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' End must be called even though there is no result. It waits for completion, and it is
        ''' the only place where a fault or network error from the Begin call surfaces.
        ''' </summary>
        Public Sub EndUpdateCustomerCounter(ByVal asyncResult As System.IAsyncResult)
            ' The array that EndInvoke returns holds nothing of use for a Sub, so it is discarded.
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' One request carries both a Long id and a product string. The Boolean reply is read as
        ''' xs:boolean, so only true, false, 1 or 0 deserialize. Any other text makes the call throw
        ''' instead of returning a value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CheckCustomerIsActivated", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCustomerIsActivated(ByVal CustomerId As Long, ByVal product As String) As Boolean
            Dim results() As Object = Me.Invoke("CheckCustomerIsActivated", New Object() {CustomerId, product})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Same argument order as the blocking CheckCustomerIsActivated: id first, then product.
        ''' </summary>
        Public Function BeginCheckCustomerIsActivated(ByVal CustomerId As Long, ByVal product As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckCustomerIsActivated", New Object() {CustomerId, product}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The same Boolean unboxing as the blocking call. Faults from the request started by
        ''' BeginCheckCustomerIsActivated are raised here.
        ''' </summary>
        Public Function EndCheckCustomerIsActivated(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' GetProductVersion and GetDbVersion send the same single string and both return a string.
        ''' They are separate operations, and the server picks which answer to give by the operation
        ''' name, not by the argument.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductVersion", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductVersion(ByVal ClientProductName As String) As String
            Dim results() As Object = Me.Invoke("GetProductVersion", New Object() {ClientProductName})
            ' CType does not parse here. It only casts the deserialized object, so the version
            ' text reaches the caller exactly as the service wrote it. Any comparison between
            ' versions is up to the caller.
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetProductVersion(ByVal ClientProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The single product name is wrapped in a one-element array to match the blocking
            ' method's single parameter.
            Return Me.BeginInvoke("GetProductVersion", New Object() {ClientProductName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductVersion(ByVal asyncResult As System.IAsyncResult) As String
            ' Index 0 holds the version string; there are no ByRef parameters, so nothing else is
            ' in the array.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same request and reply shape as GetProductVersion; only the operation name and
        ''' SOAPAction differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetDbVersion", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDbVersion(ByVal ClientProductName As String) As String
            Dim results() As Object = Me.Invoke("GetDbVersion", New Object() {ClientProductName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetDbVersion(ByVal ClientProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name string routes this call through GetDbVersion's attribute, not
            ' GetProductVersion's, even though the arguments look identical.
            Return Me.BeginInvoke("GetDbVersion", New Object() {ClientProductName}, callback, asyncState)
        End Function
        
        Public Function EndGetDbVersion(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The return value carries XmlElement DataType base64Binary, so the file bytes travel as
        ''' base64 text. Every 3 bytes become 4 characters, so a 3,000,000-byte file arrives as
        ''' 4,000,000 characters. The whole reply is read and decoded before the array is returned,
        ''' so the entire file is held in memory.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductFile", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductFile(ByVal ClientProductName As String, ByRef RealFileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The ByRef file name is sent with the request and comes back as results(1). Invoke
            ' returns the return value first, then each ByRef parameter in declaration order. The
            ' caller's variable is always overwritten with whatever the server returned.
            Dim results() As Object = Me.Invoke("GetProductFile", New Object() {ClientProductName, RealFileName})
            ' RealFileName is assigned before the byte array is unboxed. If the cast on the next
            ' line failed, the caller's variable would already hold the server's name even though
            ' the call raised an exception.
            RealFileName = CType(results(1),String)
            ' CType to Byte() casts the decoded array; no copy or further decoding happens in this
            ' class.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' RealFileName is ByVal here because the server's value only exists once the call
        ''' completes. Read it from the ByRef parameter of EndGetProductFile, not from this
        ''' argument.
        ''' </summary>
        Public Function BeginGetProductFile(ByVal ClientProductName As String, ByVal RealFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Begin form sends the caller's RealFileName as an ordinary input in second
            ' position, matching the parameter list of the blocking GetProductFile that the name
            ' string points to.
            Return Me.BeginInvoke("GetProductFile", New Object() {ClientProductName, RealFileName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductFile(ByVal asyncResult As System.IAsyncResult, ByRef RealFileName As String) As Byte()
            ' The End method fills RealFileName from the reply, since the Begin call could not
            ' return it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 holds the file name from the server, because the reply array keeps the
            ' blocking method's layout: return value first, then ByRef parameters.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' A Version input sits between the product name and the ByRef file name. All three are
        ''' sent as child elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductDbFile", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductDbFile(ByVal ClientProductName As String, ByVal Version As String, ByRef RealFileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetProductDbFile", New Object() {ClientProductName, Version, RealFileName})
            ' Only ByRef parameters come back after the return value, so results(1) is the file
            ' name even though it is the third parameter. For example, sending {name, version,
            ' file} yields {bytes, file}. Version is ByVal and is not echoed.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Version and RealFileName go out in the same order as in the blocking call. The server's
        ''' file name is read back through EndGetProductDbFile.
        ''' </summary>
        Public Function BeginGetProductDbFile(ByVal ClientProductName As String, ByVal Version As String, ByVal RealFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three inputs in the blocking method's order. The file name sent here is only the
            ' request value; the server's value comes from EndGetProductDbFile.
            Return Me.BeginInvoke("GetProductDbFile", New Object() {ClientProductName, Version, RealFileName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductDbFile(ByVal asyncResult As System.IAsyncResult, ByRef RealFileName As String) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same layout as the blocking call: index 1 is the file name and index 0 is the file
            ' bytes. The name is written to the caller's variable before the bytes are cast.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Both strings are sent as plain child elements of the request body. The https endpoint
        ''' set in the constructor is what carries them over TLS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CheckCustomerLogin", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCustomerLogin(ByVal UserName As String, ByVal Password As String) As Integer
            ' The user name and password are sent as element text in the body. The meaning of the
            ' Integer result is set by the service, not by this class.
            Dim results() As Object = Me.Invoke("CheckCustomerLogin", New Object() {UserName, Password})
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginCheckCustomerLogin(ByVal UserName As String, ByVal Password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' User name first, then password, matching the blocking CheckCustomerLogin
            ' declaration.
            Return Me.BeginInvoke("CheckCustomerLogin", New Object() {UserName, Password}, callback, asyncState)
        End Function
        
        Public Function EndCheckCustomerLogin(ByVal asyncResult As System.IAsyncResult) As Integer
            ' The Integer status is read from index 0 exactly as in the blocking call; faults from
            ' the login request surface here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The customer id is a String here, while CheckCustomerIsActivated takes a Long. A numeric
        ''' id must be turned into text before the call, for example 12345 becomes "12345".
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CustomerCandUpgrade", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomerCandUpgrade(ByVal CustomerId As String) As Boolean
            Dim results() As Object = Me.Invoke("CustomerCandUpgrade", New Object() {CustomerId})
            ' The Boolean reply is unboxed with no further checks; any meaning beyond true or
            ' false is defined by the service.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCustomerCandUpgrade(ByVal CustomerId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' A single String id in the array, as in the blocking CustomerCandUpgrade.
            Return Me.BeginInvoke("CustomerCandUpgrade", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        Public Function EndCustomerCandUpgrade(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/UpdateCustomerID", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCustomerID(ByVal CustomerId As String, ByVal sUserName As String) As Boolean
            ' The id is a String here, while CreateAutoUser and CreateGlobalData take an Integer.
            ' The Boolean is whatever the service reports.
            Dim results() As Object = Me.Invoke("UpdateCustomerID", New Object() {CustomerId, sUserName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginUpdateCustomerID(ByVal CustomerId As String, ByVal sUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Id first, then user name, in the order UpdateCustomerID declares them.
            Return Me.BeginInvoke("UpdateCustomerID", New Object() {CustomerId, sUserName}, callback, asyncState)
        End Function
        
        Public Function EndUpdateCustomerID(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Faults from the UpdateCustomerID request are thrown here rather than from the Begin
            ' call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' An Integer id goes out, and an Integer reply read as xs:int comes back. What that number
        ''' means is defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CreateAutoUser", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateAutoUser(ByVal CustomerId As Integer) As Integer
            Dim results() As Object = Me.Invoke("CreateAutoUser", New Object() {CustomerId})
            ' The reply must deserialize as a 32-bit integer. Text outside that range or that is
            ' not numeric makes the call throw before this cast runs.
            Return CType(results(0),Integer)
        End Function
        
        Public Function BeginCreateAutoUser(ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same single Integer argument as CreateAutoUser.
            Return Me.BeginInvoke("CreateAutoUser", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        Public Function EndCreateAutoUser(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Because the method is a Sub, the request waits for an empty response element before it
        ''' returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CreateGlobalData", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CreateGlobalData(ByVal CustomerId As Integer)
            ' Returns no value. A failure shows only as an exception from Invoke.
            Me.Invoke("CreateGlobalData", New Object() {CustomerId})
        End Sub
        
        Public Function BeginCreateGlobalData(ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateGlobalData", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' There is no result to return, but this must still be called to find out whether the
        ''' request failed.
        ''' </summary>
        Public Sub EndCreateGlobalData(ByVal asyncResult As System.IAsyncResult)
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' Each Beta operation mirrors its non-Beta counterpart in parameters and result type. It
        ''' differs only in operation name and SOAPAction, which the server uses to route the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/CustomerRunningBeta", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CustomerRunningBeta(ByVal CustomerId As String) As Boolean
            ' CustomerId is a String here, as in CustomerCandUpgrade, and is sent as element text.
            Dim results() As Object = Me.Invoke("CustomerRunningBeta", New Object() {CustomerId})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCustomerRunningBeta(ByVal CustomerId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CustomerRunningBeta", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        Public Function EndCustomerRunningBeta(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' Boolean read from index 0, as in the blocking call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetDbVersionBeta", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDbVersionBeta(ByVal ClientProductName As String) As String
            ' Same single-string shape as GetDbVersion, routed to the Beta operation by the name
            ' string.
            Dim results() As Object = Me.Invoke("GetDbVersionBeta", New Object() {ClientProductName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetDbVersionBeta(ByVal ClientProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDbVersionBeta", New Object() {ClientProductName}, callback, asyncState)
        End Function
        
        Public Function EndGetDbVersionBeta(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductVersionBeta", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductVersionBeta(ByVal ClientProductName As String) As String
            ' Same single-string shape as GetProductVersion, routed to the Beta operation by the
            ' name string.
            Dim results() As Object = Me.Invoke("GetProductVersionBeta", New Object() {ClientProductName})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginGetProductVersionBeta(ByVal ClientProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetProductVersionBeta", New Object() {ClientProductName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductVersionBeta(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same base64Binary return as GetProductFile, so the reply text is again 4 characters for
        ''' every 3 bytes of file.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductFileBeta", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductFileBeta(ByVal ClientProductName As String, ByRef RealFileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same shape as GetProductFile: the file name is sent, then replaced by the value in
            ' results(1).
            Dim results() As Object = Me.Invoke("GetProductFileBeta", New Object() {ClientProductName, RealFileName})
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        Public Function BeginGetProductFileBeta(ByVal ClientProductName As String, ByVal RealFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Product name then file name, in the order the blocking GetProductFileBeta declares
            ' them.
            Return Me.BeginInvoke("GetProductFileBeta", New Object() {ClientProductName, RealFileName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductFileBeta(ByVal asyncResult As System.IAsyncResult, ByRef RealFileName As String) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Index 1 is the server's file name and index 0 the bytes. The name is assigned before
            ' the bytes are cast.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetProductDbFileBeta", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductDbFileBeta(ByVal ClientProductName As String, ByVal Version As String, ByRef RealFileName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same argument order as GetProductDbFile. The caller's RealFileName is replaced by
            ' the server's value.
            Dim results() As Object = Me.Invoke("GetProductDbFileBeta", New Object() {ClientProductName, Version, RealFileName})
            ' results(1) holds the file name, not Version, because only the ByRef parameter comes
            ' back after the bytes.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        Public Function BeginGetProductDbFileBeta(ByVal ClientProductName As String, ByVal Version As String, ByVal RealFileName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Three inputs in the blocking order. The server's file name is read back through
            ' EndGetProductDbFileBeta.
            Return Me.BeginInvoke("GetProductDbFileBeta", New Object() {ClientProductName, Version, RealFileName}, callback, asyncState)
        End Function
        
        Public Function EndGetProductDbFileBeta(ByVal asyncResult As System.IAsyncResult, ByRef RealFileName As String) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Same reply layout as the blocking Beta call: return value, then the one ByRef
            ' parameter.
            RealFileName = CType(results(1),String)
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Both NeedDetailsUpdate and DetailsUpdated take an Integer id. This one asks a question
        ''' and returns a Boolean; DetailsUpdated sends a notice and returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/NeedDetailsUpdate", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NeedDetailsUpdate(ByVal CustomerId As Integer) As Boolean
            Dim results() As Object = Me.Invoke("NeedDetailsUpdate", New Object() {CustomerId})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginNeedDetailsUpdate(ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Single Integer argument, as in the blocking NeedDetailsUpdate.
            Return Me.BeginInvoke("NeedDetailsUpdate", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        Public Function EndNeedDetailsUpdate(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/DetailsUpdated", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DetailsUpdated(ByVal CustomerId As Integer)
            ' Returns no value. It completes only if Invoke raises no exception.
            Me.Invoke("DetailsUpdated", New Object() {CustomerId})
        End Sub
        
        Public Function BeginDetailsUpdated(ByVal CustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Single Integer argument, as in the blocking DetailsUpdated.
            Return Me.BeginInvoke("DetailsUpdated", New Object() {CustomerId}, callback, asyncState)
        End Function
        
        Public Sub EndDetailsUpdated(ByVal asyncResult As System.IAsyncResult)
            ' Must be called to learn whether the notice reached the service without a fault.
            Me.EndInvoke(asyncResult)
        End Sub
        
        ''' <summary>
        ''' The DataSet serializes itself, writing its schema alongside its rows. The reply
        ''' therefore rebuilds the tables, columns and rows on the client.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/GetGlobalData", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGlobalData(ByVal lCustomerId As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGlobalData", New Object() {lCustomerId})
            ' The DataSet returned is a new local object built from the reply. Editing it changes
            ' nothing on the server until it is sent back, for example through SetGlobalData.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetGlobalData(ByVal lCustomerId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The Integer id is the only argument, matching GetGlobalData.
            Return Me.BeginInvoke("GetGlobalData", New Object() {lCustomerId}, callback, asyncState)
        End Function
        
        Public Function EndGetGlobalData(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The DataSet is cast from index 0 just as in the blocking call, so the same schema
            ' and rows come back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The id comes first and the DataSet second. The array below follows this order, and so
        ''' does the array in BeginSetGlobalData.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://203.0.113.10/DisSales/wsCustomer/SetGlobalData", RequestNamespace:="http://203.0.113.10/DisSales/wsCustomer", ResponseNamespace:="http://203.0.113.10/DisSales/wsCustomer", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SetGlobalData(ByVal lCustomerId As Integer, ByVal sData As System.Data.DataSet)
            ' The whole DataSet, every table and row it holds, is serialized into a single
            ' request. Large sets make the request large in the same way.
            Me.Invoke("SetGlobalData", New Object() {lCustomerId, sData})
        End Sub
        
        Public Function BeginSetGlobalData(ByVal lCustomerId As Integer, ByVal sData As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same argument order as SetGlobalData: id, then the DataSet.
            Return Me.BeginInvoke("SetGlobalData", New Object() {lCustomerId, sData}, callback, asyncState)
        End Function
        
        Public Sub EndSetGlobalData(ByVal asyncResult As System.IAsyncResult)
            ' Waits for the reply to the upload. A fault raised while the server handles the
            ' DataSet is thrown here.
            Me.EndInvoke(asyncResult)
        End Sub
    End Class
End Namespace
