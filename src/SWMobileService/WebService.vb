' Wraps a remote SOAP service in a typed .NET client by inheriting SoapHttpClientProtocol, which
' sends the XML requests and reads the replies. Each remote operation has three members. The
' blocking one packs its arguments into an array in declared order, passes that array and the
' operation name to Invoke, and casts element 0 of the reply. The Begin method starts the same
' request without waiting and returns an IAsyncResult; that object must later go to the matching
' End method, which waits, rethrows any failure and casts the reply. Every call on an instance is
' sent to its Url, which the constructor sets.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace SWMobileService
    
    ''' <summary>
    ''' The binding name and namespace apply to every SOAP action declared below.
    ''' DebuggerStepThrough makes the debugger step over these methods, so a breakpoint is needed to
    ''' stop inside one.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ' The config file's WebServiceUrl setting, read before the first instance: under Mono, the
        ' base constructor replaces the configuration system with the web one.
        Private Shared ReadOnly ConfiguredUrl As String = System.Configuration.ConfigurationManager.AppSettings("WebServiceUrl")

        Public Sub New()
            ' The base constructor runs first, so the Url assigned below replaces whatever address
            ' the base class set up.
            MyBase.New
            ' The configured address, else this default, is the endpoint for every call on this
            ' instance. Callers can assign Url before calling to target another server.
            Me.Url = If(ConfiguredUrl, "https://api-iis.example/AcsControlServices/WebService.asmx")
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style puts each argument in a child element named after its
        ''' parameter. Renaming a parameter therefore changes the XML sent and can break the call
        ''' even though it still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function login(ByVal uname As String, ByVal password As String, ByVal branchId As Long, ByVal terminalUid As String, ByVal appVersion As String) As Date
            ' Invoke finds this method's SOAP metadata by the name string, so the name must equal
            ' the method's own name. The array must list the arguments in parameter order. A SOAP
            ' fault from the server is raised here as an exception, and no value is returned.
            Dim results() As Object = Me.Invoke("login", New Object() {uname, password, branchId, terminalUid, appVersion})
            ' Element 0 holds the deserialized return value. The cast only turns the Object back
            ' into the Date the serializer produced.
            Return CType(results(0),Date)
        End Function
        
        Public Function Beginlogin(ByVal uname As String, ByVal password As String, ByVal branchId As Long, ByVal terminalUid As String, ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Returns at once without waiting for the reply. The callback runs when the reply
            ' arrives, and asyncState is handed back unchanged through the IAsyncResult.
            Return Me.BeginInvoke("login", New Object() {uname, password, branchId, terminalUid, appVersion}, callback, asyncState)
        End Function
        
        Public Function Endlogin(ByVal asyncResult As System.IAsyncResult) As Date
            ' Blocks until the request started by Beginlogin finishes, and rethrows here any fault
            ' or transport error from that request. The IAsyncResult must be the one Beginlogin
            ' returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Date)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/logout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub logout(ByVal uname As String, ByVal branchId As Long, ByVal terminalUid As String, ByVal appVersion As String)
            ' The operation has no return value, so the reply array is ignored. A server fault
            ' still raises an exception, which lets the caller see a failed logout.
            Me.Invoke("logout", New Object() {uname, branchId, terminalUid, appVersion})
        End Sub
        
        Public Function Beginlogout(ByVal uname As String, ByVal branchId As Long, ByVal terminalUid As String, ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Carries the same four arguments as logout, in the same order, but the request runs
            ' without waiting.
            Return Me.BeginInvoke("logout", New Object() {uname, branchId, terminalUid, appVersion}, callback, asyncState)
        End Function
        
        Public Sub Endlogout(ByVal asyncResult As System.IAsyncResult)
            ' Needed even though there is no result, because it is the only place an error from
            ' the asynchronous logout comes to light.
            Me.EndInvoke(asyncResult)
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getRepositoryURL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRepositoryURL(ByVal appVersion As String) As String
            ' Sends only appVersion and returns whatever string the server puts in the reply,
            ' without checking or parsing it.
            Dim results() As Object = Me.Invoke("getRepositoryURL", New Object() {appVersion})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetRepositoryURL(ByVal appVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name and the argument array must match those in getRepositoryURL, or
            ' the request fails.
            Return Me.BeginInvoke("getRepositoryURL", New Object() {appVersion}, callback, asyncState)
        End Function
        
        Public Function EndgetRepositoryURL(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/createRecord", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function createRecord(ByVal pCode As String, ByVal pBranchId As Long, ByVal pUsername As String) As String
            ' pBranchId is a Long, so it travels as a 64-bit integer element between the code and
            ' user name elements.
            Dim results() As Object = Me.Invoke("createRecord", New Object() {pCode, pBranchId, pUsername})
            Return CType(results(0),String)
        End Function
        
        Public Function BegincreateRecord(ByVal pCode As String, ByVal pBranchId As Long, ByVal pUsername As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' As with every Begin method here, calling EndcreateRecord with the result is what
            ' ends the call and reports its errors.
            Return Me.BeginInvoke("createRecord", New Object() {pCode, pBranchId, pUsername}, callback, asyncState)
        End Function
        
        Public Function EndcreateRecord(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getVmtnBranchesView1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVmtnBranchesView1(ByVal SortExpression As String, ByVal Take As Long) As String
            ' SortExpression and Take go to the server unchanged, with no checks here. The reply
            ' is a single string, and any parsing falls to the caller.
            Dim results() As Object = Me.Invoke("getVmtnBranchesView1", New Object() {SortExpression, Take})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetVmtnBranchesView1(ByVal SortExpression As String, ByVal Take As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name string as the blocking call, so both send the same SOAP
            ' action.
            Return Me.BeginInvoke("getVmtnBranchesView1", New Object() {SortExpression, Take}, callback, asyncState)
        End Function
        
        Public Function EndgetVmtnBranchesView1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getVmtnCitiesView1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVmtnCitiesView1(ByVal SortExpression As String, ByVal Take As Long) As String
            ' Follows the same sort-and-take pattern as getVmtnBranchesView1. Only the operation
            ' name differs, so a mix-up here sends the request to the wrong operation.
            Dim results() As Object = Me.Invoke("getVmtnCitiesView1", New Object() {SortExpression, Take})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetVmtnCitiesView1(ByVal SortExpression As String, ByVal Take As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument order is sort expression first, then take count, the same as the
            ' blocking call.
            Return Me.BeginInvoke("getVmtnCitiesView1", New Object() {SortExpression, Take}, callback, asyncState)
        End Function
        
        Public Function EndgetVmtnCitiesView1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getTrecConnectionLogsView1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTrecConnectionLogsView1(ByVal SortExpression As String, ByVal Take As Long) As String
            ' Returns the server's reply as a string. Because Take is a Long, values above the
            ' 32-bit range are sent unchanged.
            Dim results() As Object = Me.Invoke("getTrecConnectionLogsView1", New Object() {SortExpression, Take})
            Return CType(results(0),String)
        End Function
        
        Public Function BegingetTrecConnectionLogsView1(ByVal SortExpression As String, ByVal Take As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the request on the same instance, so it uses that instance's Url as it stands
            ' when this method is called.
            Return Me.BeginInvoke("getTrecConnectionLogsView1", New Object() {SortExpression, Take}, callback, asyncState)
        End Function
        
        Public Function EndgetTrecConnectionLogsView1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VmtnPersonsView1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VmtnPersonsView1(ByVal SortExpression As String, ByVal Take As Long) As String
            ' Unlike the other view operations, this one has no "get" prefix. The string passed to
            ' Invoke must still equal the method name exactly, or the metadata lookup fails.
            Dim results() As Object = Me.Invoke("VmtnPersonsView1", New Object() {SortExpression, Take})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginVmtnPersonsView1(ByVal SortExpression As String, ByVal Take As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("VmtnPersonsView1", New Object() {SortExpression, Take}, callback, asyncState)
        End Function
        
        Public Function EndVmtnPersonsView1(ByVal asyncResult As System.IAsyncResult) As String
            ' Waits for the request begun by BeginVmtnPersonsView1, and like the other End methods
            ' it takes the reply from element 0 and casts it to String.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
    End Class
    
End Namespace
