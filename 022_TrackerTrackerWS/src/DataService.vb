Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Client proxy for the DataService SOAP endpoint, built on SoapHttpClientProtocol. Each
''' operation comes in three forms: a blocking call, a Begin method that starts the call and
''' returns at once, and an End method that collects the result. DebuggerStepThrough makes Step
''' Into pass over these members. DesignerCategory "code" opens the file in the code editor
''' rather than the component designer. The binding name and namespace must match the service
''' description, because every SoapDocumentMethod attribute below relies on this binding. The
''' two XmlInclude entries tell the serializer about MarshalByRefObject and arrays of
''' IssuePriorityInfo. Values typed as Object, such as the Save results and the Ping reply, can
''' then be read back as those types when the reply names them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(name:="DataServiceSoap", [Namespace]:="http://www.infragistics.com/TrackerWS/DataService"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(System.MarshalByRefObject)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Tracker.Info.IssuePriorityInfo()))>  _
Public Class DataService
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each instance starts with the fixed address below. Url, Timeout, Credentials or Proxy
    ''' can be changed after construction and before the first call. The blocking calls use
    ''' Timeout, which defaults to 100000 milliseconds, that is 100 seconds.
    ''' </summary>
    Public Sub New()
        ' The base constructor sets up the protocol state that Invoke, BeginInvoke and EndInvoke
        ' use, including the per-method SOAP settings read from the attributes on this class. Url
        ' is assigned only after it has run.
        MyBase.New
        ' Every call on this instance goes to this address unless Url is reassigned. Nothing
        ' here reads it from configuration.
        Me.Url = "http://tracker-server.example/TrackerWS/DataService.asmx"
    End Sub

    ''' <summary>
    ''' GetDropDowns is scoped by workspace and returns a single DropDownsInfo rather than an
    ''' array. A caller must allow for Nothing if the server sends no element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetDropDowns", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As Tracker.Info.DropDownsInfo
        ' Invoke finds the SOAP settings by looking up a method of this class whose name
        ' equals the string. That string must stay identical to the enclosing method's name,
        ' or the call fails. The argument array is matched to the declared parameters by
        ' position, so its length and order must follow the signature, here one Integer.
        Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
        ' results(0) holds the return value. The cast throws InvalidCastException if the reply
        ' is read as some other type.
        Return CType(results(0),Tracker.Info.DropDownsInfo)
    End Function

    ''' <summary>
    ''' Starts the call and returns at once. The callback does not run on the thread that called
    ''' Begin. In Windows Forms, any control it touches must be reached through the control's
    ''' own Invoke or BeginInvoke, not the Me.Invoke of this class. The callback may be Nothing
    ''' if the caller waits on the returned IAsyncResult instead.
    ''' </summary>
    Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' asyncState is handed back unchanged through IAsyncResult.AsyncState. Callers can use
        ' it to tell several outstanding requests apart in one shared callback.
        Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Must receive the IAsyncResult that BeginGetDropDowns returned, not one from another
    ''' Begin method. A transport failure or SOAP fault from the call is thrown here rather than
    ''' in Begin.
    ''' </summary>
    Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.DropDownsInfo
        ' Blocks until the reply arrives if the call has not finished yet. Calling it from the
        ' callback does not block, because the work is already complete.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in the blocking form, a reply with no GetDropDownsResult element leaves results(0) as
        ' Nothing. The reference cast passes Nothing through instead of throwing.
        Return CType(results(0),Tracker.Info.DropDownsInfo)
    End Function

    ''' <summary>
    ''' Ping takes no arguments and returns whatever the server sends as an untyped value.
    ''' Reaching the host at all is shown by the call not throwing; the value itself says
    ''' nothing about that.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/Ping", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping() As Object
        ' New Object(-1) {} has an upper bound of -1, so its length is 0, matching the zero
        ' parameters of Ping. Passing Nothing instead of an empty array is not what Invoke
        ' expects.
        Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
        ' No cast is applied. The value is whatever the serializer built from the reply,
        ' possibly Nothing.
        Return results(0)
    End Function

    ''' <summary>
    ''' Starts a Ping without waiting. It must be paired with EndPing, because only EndPing can show
    ''' whether the host answered, by returning instead of throwing.
    ''' </summary>
    Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Same zero-length argument array as the blocking form. The name string must match the
        ' Ping method, not BeginPing.
        Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Takes the IAsyncResult from BeginPing and waits if the call is still running. Nothing in
    ''' this method limits that wait, so a caller that needs a limit should wait on AsyncWaitHandle
    ''' with its own timeout first.
    ''' </summary>
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Object
        ' The result is untyped here as well. A failed ping surfaces as an exception from this
        ' call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The value is returned as the serializer built it. Comparing it with an expected value
        ' only makes sense after checking its runtime type, for example with TypeOf ... Is.
        Return results(0)
    End Function

    ''' <summary>
    ''' GetCompanies takes no filter and returns every company the server sends in one reply.
    ''' The array grows with the data.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetCompanies", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanies() As Tracker.Info.CompanyInfo()
        ' Sends an empty GetCompanies wrapper element. The reply is read from a
        ' GetCompaniesResponse element, whose GetCompaniesResult child holds one item per company.
        Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
        ' An empty list may arrive as an empty array or as Nothing, depending on the reply, so
        ' callers should test for both.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' The request is written in the background. The returned IAsyncResult is the only handle for
    ''' collecting the company list later through EndGetCompanies.
    ''' </summary>
    Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The zero-length array matches the blocking call, so both forms put the same request on
        ' the wire.
        Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits, if needed, for the call started by BeginGetCompanies. A transport failure comes back
    ''' from here as a WebException, and a fault sent by the server as a SoapException.
    ''' </summary>
    Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same Nothing-or-empty rule as GetCompanies applies, so a loop over the result should
        ' check for Nothing before reading Length.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' GetCompany takes one ID yet returns an array. Callers must not assume exactly one
    ''' element: an unknown ID may yield zero elements or Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany(ByVal companyID As Integer) As Tracker.Info.CompanyInfo()
        ' The ID is sent as given. This proxy does no range check, so 0 or a negative value
        ' reaches the server unchanged.
        Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
        ' For companyID 7 the request carried a companyID element holding 7. Whatever records the
        ' server returns for it become the elements of this array, possibly none.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' The Integer is boxed into the argument array when the array is built. Changing the caller's
    ''' variable after this returns cannot alter the ID that is sent.
    ''' </summary>
    Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The one-element array must keep companyID at index 0, matching the parameter of
        ' GetCompany from which the serializer takes the element name.
        Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' A SOAP fault the server raises for this ID is thrown here as a SoapException, not from
    ''' BeginGetCompany, so the try block belongs around this call.
    ''' </summary>
    Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast returns the same array instance the serializer built, without copying or
        ' checking its elements.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' SaveCompany serializes the whole CompanyInfo object into the request, so every public
    ''' serializable member is sent, changed or not. The result is untyped.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveCompany(ByVal company As Tracker.Info.CompanyInfo) As Object
        ' Nothing is not rejected here and goes to the server as is. How it is handled there
        ' is not decided by this proxy.
        Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
        ' The value is returned without a cast, so the caller must check its runtime type before
        ' converting it. Under Option Strict Off an implicit conversion at the call site compiles
        ' but throws at run time when the type does not fit.
        Return results(0)
    End Function

    ''' <summary>
    ''' The callback and asyncState go straight to BeginInvoke. With a Nothing callback the caller
    ''' must poll IsCompleted or wait on AsyncWaitHandle before calling EndSaveCompany.
    ''' </summary>
    Public Function BeginSaveCompany(ByVal company As Tracker.Info.CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The object is serialized when the request is written. Changing it after Begin
        ' returns can affect what is sent.
        Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the same untyped value SaveCompany would have returned for the reply, or rethrows
    ''' the failure of the call started by BeginSaveCompany.
    ''' </summary>
    Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' No conversion is applied, so the value has the same runtime type as the blocking form
        ' returns for the same reply.
        Return results(0)
    End Function

    ''' <summary>
    ''' Unlike every other Delete operation here, this one is typed Object rather than Boolean.
    ''' The caller has to inspect what comes back before treating it as success or failure.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As Object
        ' Order is companyID then changeStamp, matching the parameter order of the method
        ' above.
        Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
        ' Returned without conversion. The runtime type depends entirely on the reply, and
        ' Nothing is possible if the server sends no value.
        Return results(0)
    End Function

    ''' <summary>
    ''' Both arguments go into the array at once. The Integer is copied by boxing, and the String is
    ''' immutable, so neither can change under the pending call.
    ''' </summary>
    Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Because the result is typed Object, a Boolean reply and a reply without a value stay
    ''' distinguishable here: one gives a Boolean, the other Nothing. The Boolean-typed deletes
    ''' cannot tell these apart.
    ''' </summary>
    Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The value is handed back untouched, so a TypeOf ... Is Boolean test should come before
        ' reading it as a flag.
        Return results(0)
    End Function

    ''' <summary>
    ''' GetHistory takes one history ID and returns an array. Callers must handle zero, one or
    ''' Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistory(ByVal historyID As Integer) As Tracker.Info.HistoryInfo()
        ' For historyID 12 the request body is a GetHistory element in the request namespace with
        ' a historyID child holding 12. The reply's GetHistoryResult element supplies the array.
        Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
        ' The cast is a reference conversion, so the caller receives the very array the serializer
        ' built for this reply.
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' Several Begin calls may be outstanding on one instance. Each returns its own IAsyncResult,
    ''' and that object, not the order in which calls complete, ties a reply to its request.
    ''' </summary>
    Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Rethrows a WebException for transport or HTTP failures and a SoapException for a fault sent
    ''' by the server. Both come out of EndInvoke on the next line.
    ''' </summary>
    Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' GetHistories takes no filter, so every history entry the server returns comes back in
    ''' one call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetHistories", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistories() As Tracker.Info.HistoryInfo()
        ' With no arguments the request is identical on every call, so any difference between two
        ' results comes only from the server's data.
        Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' With no callback, the caller can poll IsCompleted and call EndGetHistories once it is True.
    ''' EndGetHistories then returns without waiting.
    ''' </summary>
    Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same cast as GetHistories. The array may be Nothing, so Length or For Each needs a guard
        ' first.
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' SaveHistory sends the full HistoryInfo. The untyped result depends on the server's
    ''' reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveHistory(ByVal history As Tracker.Info.HistoryInfo) As Object
        ' The HistoryInfo is written as a history element inside a SaveHistory wrapper. That
        ' element name comes from the parameter name.
        Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
        ' Nothing here can mean the reply carried no result element. A failed call does not return
        ' Nothing; it throws from Invoke instead.
        Return results(0)
    End Function

    ''' <summary>
    ''' The argument array holds a reference to the caller's HistoryInfo, not a copy, until the
    ''' request body is written.
    ''' </summary>
    Public Function BeginSaveHistory(ByVal history As Tracker.Info.HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns what SaveHistory would return for the same reply, or rethrows the failure of the
    ''' call.
    ''' </summary>
    Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteHistory returns Boolean. A SOAP fault from the server is thrown as an exception
    ''' instead of returning False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' historyID and changeStamp become historyID and changeStamp elements, in that order,
        ' inside the DeleteHistory wrapper.
        Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
        ' With Option Strict Off, CType turns Nothing into False. A reply that carries no
        ' value therefore reads the same as a delete the server refused.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Starts DeleteHistory in the background. Its End method applies the same Boolean conversion
    ''' as the blocking form.
    ''' </summary>
    Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Arguments go in the same order as the blocking form: ID first, then the change
        ' stamp.
        Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the pending DeleteHistory if needed. Any SoapException or WebException raised by
    ''' that call is thrown from here, not returned as False.
    ''' </summary>
    Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The same Nothing-to-False rule applies to the asynchronous result.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' The parameter name issueattachmentsID is sent as the XML element name under the wrapped
    ''' style. Renaming the parameter changes the request the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachment(ByVal issueattachmentsID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' issueattachmentsID is written as an xsd:int, so any Integer from -2147483648 to
        ' 2147483647 is sent without change or check.
        Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentsID})
        ' Returns an array for a single ID, so an empty or Nothing result needs handling.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' The argument array must keep the single Integer at index 0 to match the signature of
    ''' GetIssueAttachment.
    ''' </summary>
    Public Function BeginGetIssueAttachment(ByVal issueattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Collects the reply to BeginGetIssueAttachment. A reply typed other than an
    ''' IssueAttachmentsInfo array makes the cast below throw InvalidCastException.
    ''' </summary>
    Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Same Nothing and empty cases as GetIssueAttachment, and they need the same handling.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' GetIssueAttachments takes no issue or attachment filter and returns every record the
    ''' server sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachments() As Tracker.Info.IssueAttachmentsInfo()
        ' There is no by-issue filter here, so a caller that needs the attachments of one issue
        ' must select them from this array itself.
        Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetIssueAttachments. Its zero-length array sends the same empty wrapper as the
    ''' blocking form.
    ''' </summary>
    Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the unfiltered attachment list if it has not arrived, then returns it as an array
    ''' or Nothing.
    ''' </summary>
    Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' SaveIssueAttachment sends the whole IssueAttachmentsInfo in one request, so the request
    ''' size follows the size of that object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo) As Object
        ' The blocking call waits for the whole upload and the reply within Timeout. A transfer
        ' that takes longer fails with a WebException instead of returning.
        Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
        ' The untyped reply is passed up as is, so the caller decides how to read it.
        Return results(0)
    End Function

    ''' <summary>
    ''' For large attachment objects the Begin form keeps the calling thread free while the request
    ''' body is written and the reply awaited.
    ''' </summary>
    Public Function BeginSaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the same untyped value as SaveIssueAttachment, or rethrows that call's failure.
    ''' </summary>
    Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' The plural name still takes a single ID and one change stamp, and returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' Only one ID travels, despite the plural name. With issueattachmentsID 5 the wrapper
        ' holds an issueattachmentsID element with 5, followed by the changeStamp element.
        Dim results() As Object = Me.Invoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp})
        ' Nothing becomes False under the CType conversion.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' The ID and stamp are captured in the array at this moment, so later changes to the caller's
    ''' variables do not reach the request.
    ''' </summary>
    Public Function BeginDeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Collects the reply of BeginDeleteIssueAttachments. An absent value converts to False, as in
    ''' the blocking form.
    ''' </summary>
    Public Function EndDeleteIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A False result and an exception mean different things: False is a completed call whose
        ' reply converted to False, while an exception is a call that did not complete normally.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetIssuePriority returns an array for one ID. IssuePriorityInfo arrays are also listed
    ''' in the class XmlInclude, so they can be recognised inside Object-typed values.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As Tracker.Info.IssuePriorityInfo()
        ' The declared return type already tells the serializer to build an IssuePriorityInfo
        ' array, so this call does not depend on the class-level XmlInclude.
        Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetIssuePriority. The Integer is boxed into the array when this call is made.
    ''' </summary>
    Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Takes the IAsyncResult from BeginGetIssuePriority and returns its reply cast to the same
    ''' array type as the blocking form.
    ''' </summary>
    Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' GetIssuePriorities returns all priorities with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssuePriorities", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriorities() As Tracker.Info.IssuePriorityInfo()
        ' GetIssuePriorities and GetIssuePriority return the same element type, so code that
        ' handles one array can handle the other.
        Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' Sends the same empty wrapper as GetIssuePriorities, without blocking the caller.
    ''' </summary>
    Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Rethrows any failure of the pending call before the cast is reached.
    ''' </summary>
    Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' SaveIssuePriority sends the full object. The untyped result must be inspected by the
    ''' caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo) As Object
        ' The IssuePriorityInfo goes out as an issuepriority element inside SaveIssuePriority. The
        ' caller's object is only read, not changed, by this proxy.
        Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
        Return results(0)
    End Function

    ''' <summary>
    ''' The reference in the argument array stays live until the request is written, so the object
    ''' should be left as it is until then.
    ''' </summary>
    Public Function BeginSaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the reply of BeginSaveIssuePriority as Object, exactly as the blocking form does.
    ''' </summary>
    Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteIssuePriority takes the ID and change stamp in that order and returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        ' A request for issuepriorityID 2 carries issuepriorityID 2 and then the changeStamp text,
        ' in the order of the array.
        Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
        ' The declared Boolean return type makes results(0) a boxed Boolean or Nothing. The
        ' conversion unboxes it, or yields False for Nothing.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Both values are fixed when the array is built, so the caller may reuse its variables at
    ''' once.
    ''' </summary>
    Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the delete to finish and applies the same Nothing-to-False conversion as
    ''' DeleteIssuePriority.
    ''' </summary>
    Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetIssue takes issuesID and returns an array of IssuesInfo, not a single issue.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssue(ByVal issuesID As Integer) As Tracker.Info.IssuesInfo()
        ' GetIssue(3) sends an issuesID element holding 3 inside a GetIssue wrapper in the request
        ' namespace.
        Dim results() As Object = Me.Invoke("GetIssue", New Object() {issuesID})
        ' An array of IssuesInfo comes back even though one issue was asked for. Reading index 0
        ' without checking Length throws IndexOutOfRangeException on an empty array.
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetIssue. The returned IAsyncResult must later go to EndGetIssue.
    ''' </summary>
    Public Function BeginGetIssue(ByVal issuesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssue", New Object() {issuesID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the same array type as GetIssue once the background call completes, or throws its
    ''' failure.
    ''' </summary>
    Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' GetIssues takes no filter. The whole set arrives in one reply, and every element is held
    ''' in memory at once.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssues", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssues() As Tracker.Info.IssuesInfo()
        ' The reply is fully read and deserialized before Invoke returns, so the blocking call
        ' holds the thread for the whole transfer, within Timeout.
        Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' While this call is pending, Abort on this instance can cancel the request. EndGetIssues then
    ''' throws instead of returning a partial list.
    ''' </summary>
    Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Collects the unfiltered issue list, possibly Nothing, from the call started by
    ''' BeginGetIssues.
    ''' </summary>
    Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' SaveIssue sends the IssuesInfo passed in. The proxy does not keep the reply or update
    ''' the object from it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssue(ByVal issues As Tracker.Info.IssuesInfo) As Object
        ' The IssuesInfo is written as an issues element inside a SaveIssue wrapper. After the
        ' call the caller's object is as it was before.
        Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
        ' Whatever the server returns is passed up untyped.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveIssue. The object should stay unchanged until the request has been sent.
    ''' </summary>
    Public Function BeginSaveIssue(ByVal issues As Tracker.Info.IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteIssue returns Boolean, and SOAP faults surface as exceptions.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        ' issuesID goes first and changeStamp second. Because the array is typed Object, swapping
        ' them still compiles, and the mismatch would show only at run time.
        Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
        ' The converted result is False for an empty reply as well as for a refused delete. Only
        ' an exception signals a failed call.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteIssue, with the same two-element array in the same order.
    ''' </summary>
    Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the pending DeleteIssue and converts its reply to Boolean as the blocking form
    ''' does.
    ''' </summary>
    Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetIssueStatus returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As Tracker.Info.IssueStatusInfo()
        ' The SOAP action given in the attribute above is sent as the SOAPAction header, and the
        ' Invoke string is how that attribute is found for this call.
        Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
        ' Same array contract as the other by-ID lookups: zero, one or more IssueStatusInfo items,
        ' or Nothing.
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' The Integer is boxed into the array when this call is made, and the call proceeds in the
    ''' background.
    ''' </summary>
    Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the reply to BeginGetIssueStatus cast to an IssueStatusInfo array.
    ''' </summary>
    Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' GetIssueStatuses returns every status.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueStatuses", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatuses() As Tracker.Info.IssueStatusInfo()
        ' The empty argument array gives a GetIssueStatuses wrapper with no children, and the
        ' reply is read from GetIssueStatusesResponse.
        Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetIssueStatuses. A callback, when given, runs once the reply has arrived or
    ''' the call has failed.
    ''' </summary>
    Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' From inside that callback this returns at once, because the call is already complete.
    ''' </summary>
    Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' SaveIssueStatus sends the whole object and returns an untyped value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo) As Object
        ' The IssueStatusInfo is written as an issuestatus element inside the SaveIssueStatus
        ' wrapper.
        Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
        ' The untyped result may be Nothing or any type the serializer recognises, including the
        ' XmlInclude types of the class.
        Return results(0)
    End Function

    ''' <summary>
    ''' Holds a reference to the caller's IssueStatusInfo until the request is written.
    ''' </summary>
    Public Function BeginSaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the same untyped value as SaveIssueStatus for the reply, or rethrows the call's
    ''' failure.
    ''' </summary>
    Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteIssueStatus returns Boolean. Nothing from the reply reads as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        ' issuestatusID then changeStamp become the two children of the DeleteIssueStatus wrapper,
        ' in that order.
        Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
        ' results(0) is a boxed Boolean or Nothing, and the conversion yields True only when the
        ' reply carried True.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteIssueStatus. Both argument values are fixed in the array at this point.
    ''' </summary>
    Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Applies the same conversion to the reply of the background delete.
    ''' </summary>
    Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetIssueType returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As Tracker.Info.IssueTypeInfo()
        ' GetIssueType(9) writes an issuetypeID element holding 9. No range check happens on this
        ' side.
        Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
        ' Returns an IssueTypeInfo array. An empty array and Nothing must both be handled before
        ' indexing.
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetIssueType, with the same one-element argument array.
    ''' </summary>
    Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the pending lookup and returns it, or throws a SoapException or WebException from
    ''' that call.
    ''' </summary>
    Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' GetIssueTypes returns all types with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueTypes", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueTypes() As Tracker.Info.IssueTypeInfo()
        ' Every type the server sends arrives in one array, fully deserialized before this line
        ' returns.
        Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered type lookup without blocking. The list is read later through
    ''' EndGetIssueTypes.
    ''' </summary>
    Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the IssueTypeInfo array, or Nothing, for the call started by BeginGetIssueTypes.
    ''' </summary>
    Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' SaveIssueType sends the full IssueTypeInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo) As Object
        ' The IssueTypeInfo becomes an issuetype element inside SaveIssueType. The caller's object
        ' is not updated from the reply.
        Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
        ' The reply is returned untyped, so the caller checks its runtime type before relying on
        ' it.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveIssueType. Until the request is written, the argument array still refers
    ''' to the caller's object.
    ''' </summary>
    Public Function BeginSaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteIssueType takes the ID and change stamp in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        ' The array order issuetypeID then changeStamp sets the element order of the
        ' DeleteIssueType request.
        Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
        ' A reply with no value converts to False, which looks the same as a delete the server
        ' declined.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Both values are captured when the array is built, so they cannot change while the call is
    ''' pending.
    ''' </summary>
    Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts the reply of BeginDeleteIssueType to Boolean in the same way as the blocking form.
    ''' </summary>
    Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetProductModule takes productmodulesID and returns an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModule(ByVal productmodulesID As Integer) As Tracker.Info.ProductModulesInfo()
        ' productmodulesID is written under its own parameter name inside the GetProductModule
        ' wrapper.
        Dim results() As Object = Me.Invoke("GetProductModule", New Object() {productmodulesID})
        ' The cast is a reference conversion, and a mismatched reply type throws
        ' InvalidCastException here instead of returning.
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetProductModule. Its IAsyncResult must go to EndGetProductModule.
    ''' </summary>
    Public Function BeginGetProductModule(ByVal productmodulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProductModule", New Object() {productmodulesID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the module lookup and returns it with the same cast as the blocking form.
    ''' </summary>
    Public Function EndGetProductModule(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' GetProductModules returns every module with no product filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProductModules", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModules() As Tracker.Info.ProductModulesInfo()
        ' No product filter is sent. A caller that needs the modules of one product must filter
        ' this array itself.
        Dim results() As Object = Me.Invoke("GetProductModules", New Object(-1) {})
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered module lookup in the background.
    ''' </summary>
    Public Function BeginGetProductModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProductModules", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the ProductModulesInfo array, or Nothing, from the pending call.
    ''' </summary>
    Public Function EndGetProductModules(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' SaveProductModule sends the full ProductModulesInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo) As Object
        ' The object goes out as a productmodules element inside SaveProductModule.
        Dim results() As Object = Me.Invoke("SaveProductModule", New Object() {productmodules})
        ' Whatever the server returns is handed back without conversion.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveProductModule. The object is serialized from the caller's reference when
    ''' the request is written.
    ''' </summary>
    Public Function BeginSaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveProductModule", New Object() {productmodules}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply, or rethrows the failure of the background save.
    ''' </summary>
    Public Function EndSaveProductModule(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteProductModule returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String) As Boolean
        ' productmodulesID and changeStamp are sent in that order as the two children of
        ' DeleteProductModule.
        Dim results() As Object = Me.Invoke("DeleteProductModule", New Object() {productmodulesID, changeStamp})
        ' The Boolean conversion turns an empty reply into False, so only an exception shows that
        ' the call itself failed.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteProductModule. Both arguments are fixed in the array here.
    ''' </summary>
    Public Function BeginDeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteProductModule", New Object() {productmodulesID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Applies the Boolean conversion to the reply of the background delete.
    ''' </summary>
    Public Function EndDeleteProductModule(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetProduct returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProduct(ByVal productsID As Integer) As Tracker.Info.ProductsInfo()
        ' productsID is sent as an xsd:int child of the GetProduct wrapper, and the reply is read
        ' from GetProductResponse.
        Dim results() As Object = Me.Invoke("GetProduct", New Object() {productsID})
        ' Yields zero, one or more ProductsInfo items, or Nothing, for the single ID.
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetProduct. The Integer is boxed when the array is built.
    ''' </summary>
    Public Function BeginGetProduct(ByVal productsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProduct", New Object() {productsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the reply of BeginGetProduct cast to a ProductsInfo array.
    ''' </summary>
    Public Function EndGetProduct(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' GetProducts takes no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProducts", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProducts() As Tracker.Info.ProductsInfo()
        ' The request has no children, so every call asks the server for the same unfiltered set.
        Dim results() As Object = Me.Invoke("GetProducts", New Object(-1) {})
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' Starts the product lookup without blocking the caller.
    ''' </summary>
    Public Function BeginGetProducts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProducts", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the product list if needed and returns it, or rethrows that call's failure.
    ''' </summary>
    Public Function EndGetProducts(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' SaveProduct sends the whole ProductsInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProduct(ByVal products As Tracker.Info.ProductsInfo) As Object
        ' The ProductsInfo is written as a products element, the name taken from the parameter.
        Dim results() As Object = Me.Invoke("SaveProduct", New Object() {products})
        ' The reply is returned untyped, so TypeOf checks belong at the call site.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveProduct. Until the request is written, it refers to the caller's object
    ''' rather than a copy.
    ''' </summary>
    Public Function BeginSaveProduct(ByVal products As Tracker.Info.ProductsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveProduct", New Object() {products}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveProduct(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteProduct returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String) As Boolean
        ' productsID first and changeStamp second form the DeleteProduct request in that order.
        Dim results() As Object = Me.Invoke("DeleteProduct", New Object() {productsID, changeStamp})
        ' The reply is a boxed Boolean or Nothing, and the conversion makes Nothing False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteProduct. Both values are captured in the array.
    ''' </summary>
    Public Function BeginDeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteProduct", New Object() {productsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Same Boolean conversion for the background delete.
    ''' </summary>
    Public Function EndDeleteProduct(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetRole returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRole(ByVal rolesID As Integer) As Tracker.Info.RolesInfo()
        ' GetRole(1) writes a rolesID element holding 1 inside a GetRole wrapper.
        Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
        ' The result is an array, so a single role is read at index 0 only after Length has been
        ' checked.
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetRole, with the same one-element array.
    ''' </summary>
    Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the RolesInfo array of the pending call, or throws its failure.
    ''' </summary>
    Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' GetRoles returns every role.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetRoles", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRoles() As Tracker.Info.RolesInfo()
        ' Every role arrives in one reply, fully read before this line returns.
        Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered role lookup in the background.
    ''' </summary>
    Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the RolesInfo array, or Nothing, from the call started by BeginGetRoles.
    ''' </summary>
    Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' SaveRole sends the full RolesInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveRole(ByVal roles As Tracker.Info.RolesInfo) As Object
        ' The RolesInfo is written as a roles element inside the SaveRole wrapper.
        Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
        ' The reply is returned without conversion.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveRole. The argument array refers to the caller's object until the request
    ''' is written.
    ''' </summary>
    Public Function BeginSaveRole(ByVal roles As Tracker.Info.RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteRole returns Boolean. The stamp is passed through unchanged.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        ' rolesID and changeStamp go out in that order. Neither is checked here, so Nothing or an
        ' empty stamp is sent as given.
        Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
        ' Converts the boxed reply to Boolean, with Nothing becoming False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteRole. The ID and stamp are fixed when the array is built.
    ''' </summary>
    Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Applies the same conversion to the reply of BeginDeleteRole.
    ''' </summary>
    Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetTestResult returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResult(ByVal testresultsID As Integer) As Tracker.Info.TestResultsInfo()
        ' testresultsID becomes a testresultsID element inside the GetTestResult wrapper.
        Dim results() As Object = Me.Invoke("GetTestResult", New Object() {testresultsID})
        ' Returns a TestResultsInfo array. Empty and Nothing both need handling before indexing.
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetTestResult. The returned handle must later go to EndGetTestResult.
    ''' </summary>
    Public Function BeginGetTestResult(ByVal testresultsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTestResult", New Object() {testresultsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the lookup and returns it with the same cast as the blocking form.
    ''' </summary>
    Public Function EndGetTestResult(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' GetTestResults takes no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTestResults", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResults() As Tracker.Info.TestResultsInfo()
        ' The request has no children, so the whole unfiltered set comes back in one reply.
        Dim results() As Object = Me.Invoke("GetTestResults", New Object(-1) {})
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered test-result lookup without blocking.
    ''' </summary>
    Public Function BeginGetTestResults(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTestResults", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the TestResultsInfo array, or Nothing, of the pending call.
    ''' </summary>
    Public Function EndGetTestResults(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' SaveTestResult sends the full TestResultsInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo) As Object
        ' The TestResultsInfo is written as a testresults element inside SaveTestResult.
        Dim results() As Object = Me.Invoke("SaveTestResult", New Object() {testresults})
        ' The reply is passed up as Object, exactly as the serializer built it.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveTestResult. The object is read when the request is written, not at this
    ''' call.
    ''' </summary>
    Public Function BeginSaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveTestResult", New Object() {testresults}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveTestResult(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteTestResult returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String) As Boolean
        ' testresultsID then changeStamp form the DeleteTestResult request in that order.
        Dim results() As Object = Me.Invoke("DeleteTestResult", New Object() {testresultsID, changeStamp})
        ' The Boolean conversion makes an empty reply read as False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteTestResult. Both values are captured in the array now.
    ''' </summary>
    Public Function BeginDeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTestResult", New Object() {testresultsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts the reply of the background delete to Boolean in the same way.
    ''' </summary>
    Public Function EndDeleteTestResult(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetTest returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTest(ByVal testsID As Integer) As Tracker.Info.TestsInfo()
        ' GetTest(8) writes a testsID element holding 8 inside a GetTest wrapper.
        Dim results() As Object = Me.Invoke("GetTest", New Object() {testsID})
        ' The result is an array of TestsInfo, which may be empty or Nothing.
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetTest, with the same one-element argument array.
    ''' </summary>
    Public Function BeginGetTest(ByVal testsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTest", New Object() {testsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the pending lookup, then casts it as the blocking form does.
    ''' </summary>
    Public Function EndGetTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' GetTests takes no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTests", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTests() As Tracker.Info.TestsInfo()
        ' No filter is sent, so each call returns the full set the server holds.
        Dim results() As Object = Me.Invoke("GetTests", New Object(-1) {})
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered lookup in the background.
    ''' </summary>
    Public Function BeginGetTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTests", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the TestsInfo array, or Nothing, from BeginGetTests.
    ''' </summary>
    Public Function EndGetTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' The method, the Invoke string and the SOAP action all read SaveTess. The server matches
    ''' the action and the wrapper element as written, and Invoke matches this method's name.
    ''' Rename all of them together or none at all; the Begin string below must follow too.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTess", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTess(ByVal tests As Tracker.Info.TestsInfo) As Object
        ' The tests argument is written as a tests element inside a SaveTess wrapper, and the
        ' reply is read from a SaveTessResponse element.
        Dim results() As Object = Me.Invoke("SaveTess", New Object() {tests})
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveTess. Like the other saves, it keeps a reference to the caller's object
    ''' until the request is written.
    ''' </summary>
    Public Function BeginSaveTess(ByVal tests As Tracker.Info.TestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form uses the same SaveTess string, which must equal the blocking method's
        ' name.
        Return Me.BeginInvoke("SaveTess", New Object() {tests}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the call started by BeginSaveTess, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveTess(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete for tests is DeleteTest. Its name differs from the save operation above, and
    ''' each string must match its own method.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTest(ByVal testsID As Integer, ByVal changeStamp As String) As Boolean
        ' testsID and changeStamp become the children of a DeleteTest wrapper in that order.
        Dim results() As Object = Me.Invoke("DeleteTest", New Object() {testsID, changeStamp})
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteTest. Both arguments are fixed in the array here.
    ''' </summary>
    Public Function BeginDeleteTest(ByVal testsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTest", New Object() {testsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts the reply of the background delete to Boolean, with Nothing giving False.
    ''' </summary>
    Public Function EndDeleteTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetTimesheet returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheet(ByVal timesheetID As Integer) As Tracker.Info.TimesheetInfo()
        ' timesheetID is written under its own parameter name inside the GetTimesheet wrapper.
        Dim results() As Object = Me.Invoke("GetTimesheet", New Object() {timesheetID})
        ' A single ID still yields an array, so index 0 exists only when Length is at least 1.
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetTimesheet. The Integer is boxed into the array at this call.
    ''' </summary>
    Public Function BeginGetTimesheet(ByVal timesheetID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimesheet", New Object() {timesheetID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the TimesheetInfo array of the pending call, or throws its failure.
    ''' </summary>
    Public Function EndGetTimesheet(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' GetTimesheets returns every timesheet with no user or date filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTimesheets", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheets() As Tracker.Info.TimesheetInfo()
        ' No user or date is sent, so the entire timesheet set is transferred and deserialized in
        ' one reply.
        Dim results() As Object = Me.Invoke("GetTimesheets", New Object(-1) {})
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' For an unfiltered set, the Begin form keeps the calling thread free while the reply
    ''' downloads.
    ''' </summary>
    Public Function BeginGetTimesheets(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimesheets", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the TimesheetInfo array, or Nothing, once the call is complete.
    ''' </summary>
    Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' SaveTimesheet sends the full TimesheetInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo) As Object
        ' The TimesheetInfo is written as a timesheet element inside SaveTimesheet.
        Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
        ' The reply is returned untyped.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveTimesheet. The object should not be changed until the request has been
    ''' written.
    ''' </summary>
    Public Function BeginSaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteTimesheet returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        ' timesheetID then changeStamp are sent in that order as the children of DeleteTimesheet.
        Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
        ' A True result needs a reply that carried True. Anything empty converts to False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteTimesheet. Both values are captured when the array is built.
    ''' </summary>
    Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Applies the same Boolean conversion to the background delete.
    ''' </summary>
    Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetUses is the name the server answers to and the name Invoke looks up. Keep the method,
    ''' both strings and the Begin string identical. This is the by-ID lookup for users, next to
    ''' GetUsers, which takes no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetUses", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUses(ByVal usersID As Integer) As Tracker.Info.UsersInfo()
        ' GetUses(4) writes a usersID element holding 4 inside a GetUses wrapper, and the reply is
        ' read from GetUsesResponse.
        Dim results() As Object = Me.Invoke("GetUses", New Object() {usersID})
        ' Returns a UsersInfo array for the single ID, which may be empty or Nothing.
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function

    Public Function BeginGetUses(ByVal usersID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin string is GetUses, the blocking method's name, not BeginGetUses.
        Return Me.BeginInvoke("GetUses", New Object() {usersID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' The IAsyncResult must come from BeginGetUses. The cast matches the blocking form.
    ''' </summary>
    Public Function EndGetUses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function

    ''' <summary>
    ''' GetUsers takes no filter and returns every user.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetUsers", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As Tracker.Info.UsersInfo()
        ' GetUsers sends an empty wrapper, unlike GetUses, which carries a usersID child.
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered user lookup in the background.
    ''' </summary>
    Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the UsersInfo array, or Nothing, from BeginGetUsers.
    ''' </summary>
    Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function

    ''' <summary>
    ''' SaveUser sends the full UsersInfo object, so every serializable member travels in the
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveUser(ByVal users As Tracker.Info.UsersInfo) As Object
        ' The UsersInfo is written as a users element inside the SaveUser wrapper.
        Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
        ' The reply is passed up without conversion.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveUser. Until the request is written, the argument array refers to the
    ''' caller's object.
    ''' </summary>
    Public Function BeginSaveUser(ByVal users As Tracker.Info.UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteUser returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        ' usersID and changeStamp are sent in that order, and neither is checked on this side.
        Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
        ' An empty reply converts to False, like a refused delete.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteUser. Both arguments are fixed in the array here.
    ''' </summary>
    Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts the reply of BeginDeleteUser to Boolean in the same way.
    ''' </summary>
    Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetWorkspaceAttachment returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer) As Tracker.Info.WorkspaceAttachmentsInfo()
        ' workspaceattachmentsID becomes the single child of the GetWorkspaceAttachment wrapper.
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID})
        ' The reference cast hands back the serializer's array, which may be empty or Nothing.
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetWorkspaceAttachment, with the same one-element array.
    ''' </summary>
    Public Function BeginGetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the lookup and returns it, or throws a SoapException or WebException from the
    ''' call.
    ''' </summary>
    Public Function EndGetWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' GetWorkspaceAttachments takes no workspace filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachments() As Tracker.Info.WorkspaceAttachmentsInfo()
        ' No workspace is named in the request, so attachments for every workspace arrive
        ' together.
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachments", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered attachment lookup without blocking.
    ''' </summary>
    Public Function BeginGetWorkspaceAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceAttachments", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the WorkspaceAttachmentsInfo array, or Nothing, from the pending call.
    ''' </summary>
    Public Function EndGetWorkspaceAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' SaveWorkspaceAttachment sends the whole object in one request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo) As Object
        ' The object is written as a workspaceattachments element. The request size grows with its
        ' contents, and the blocking call waits within Timeout.
        Dim results() As Object = Me.Invoke("SaveWorkspaceAttachment", New Object() {workspaceattachments})
        ' The reply is returned untyped.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveWorkspaceAttachment, which keeps the caller free during a large upload.
    ''' </summary>
    Public Function BeginSaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceAttachment", New Object() {workspaceattachments}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteWorkspaceAttachmens is used as written in the SOAP action, the Invoke string and
    ''' the method name. Changing any one of them alone breaks the match with the server or with
    ''' Invoke.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceAttachmens", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' The wrapper element carries the same spelling as the action, DeleteWorkspaceAttachmens,
        ' with workspaceattachmentsID and changeStamp as its children in that order.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp})
        ' Converts the reply to Boolean, with Nothing giving False.
        Return CType(results(0),Boolean)
    End Function

    Public Function BeginDeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin string must match the blocking method's name exactly as spelled.
        Return Me.BeginInvoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Collects the reply of BeginDeleteWorkspaceAttachmens and converts it as the blocking form
    ''' does.
    ''' </summary>
    Public Function EndDeleteWorkspaceAttachmens(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetWorkspace returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspace(ByVal workspacesID As Integer) As Tracker.Info.WorkspacesInfo()
        ' GetWorkspace(6) writes a workspacesID element holding 6 inside a GetWorkspace wrapper.
        Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {workspacesID})
        ' Returns a WorkspacesInfo array for the single ID. Check for Nothing and Length before
        ' indexing.
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetWorkspace. The Integer is boxed when the array is built.
    ''' </summary>
    Public Function BeginGetWorkspace(ByVal workspacesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspace", New Object() {workspacesID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the reply of BeginGetWorkspace with the same cast as the blocking form.
    ''' </summary>
    Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' GetWorkspaces returns every workspace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaces", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaces() As Tracker.Info.WorkspacesInfo()
        ' Sends an empty wrapper and receives every workspace in one reply.
        Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered workspace lookup in the background.
    ''' </summary>
    Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the WorkspacesInfo array, or Nothing, from the pending call.
    ''' </summary>
    Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' SaveWorkspace sends the full WorkspacesInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo) As Object
        ' The WorkspacesInfo is written as a workspaces element inside SaveWorkspace.
        Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
        ' The reply is passed up without conversion.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveWorkspace. The argument array refers to the caller's object until the
    ''' request is written.
    ''' </summary>
    Public Function BeginSaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteWorkspace returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        ' workspacesID and changeStamp are sent in that order as the children of DeleteWorkspace.
        Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
        ' A reply without a value converts to False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteWorkspace. Both values are captured in the array now.
    ''' </summary>
    Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Converts the reply of the background delete to Boolean.
    ''' </summary>
    Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetWorkspaceStatus returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As Tracker.Info.WorkspaceStatusInfo()
        ' workspacestatusID is written under its parameter name inside GetWorkspaceStatus.
        Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
        ' The result is an array of WorkspaceStatusInfo, which may be empty or Nothing.
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetWorkspaceStatus, with the same one-element array.
    ''' </summary>
    Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Waits for the lookup and casts its reply as the blocking form does.
    ''' </summary>
    Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' GetWorkspaceStatuses takes no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceStatuses", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatuses() As Tracker.Info.WorkspaceStatusInfo()
        ' The request has no children, so the full status set comes back each time.
        Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered status lookup without blocking.
    ''' </summary>
    Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the WorkspaceStatusInfo array, or Nothing, from BeginGetWorkspaceStatuses.
    ''' </summary>
    Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' SaveWorkspaceStatus sends the full object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo) As Object
        ' The object is written as a workspacestatus element inside SaveWorkspaceStatus.
        Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
        ' The reply is returned untyped.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveWorkspaceStatus. The object is read when the request is written.
    ''' </summary>
    Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save.
    ''' </summary>
    Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteWorkspaceStatus returns Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        ' workspacestatusID then changeStamp form the DeleteWorkspaceStatus request in that order.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
        ' Converts the boxed reply to Boolean, with Nothing giving False.
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteWorkspaceStatus. Both arguments are fixed in the array here.
    ''' </summary>
    Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Applies the same conversion to the reply of the background delete.
    ''' </summary>
    Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' GetWorkspaceTest returns an array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTest(ByVal workspacetestsID As Integer) As Tracker.Info.WorkspaceTestsInfo()
        ' workspacetestsID becomes the single child of the GetWorkspaceTest wrapper.
        Dim results() As Object = Me.Invoke("GetWorkspaceTest", New Object() {workspacetestsID})
        ' Returns a WorkspaceTestsInfo array that may be empty or Nothing.
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' Begin form of GetWorkspaceTest. The Integer is boxed into the array at this call.
    ''' </summary>
    Public Function BeginGetWorkspaceTest(ByVal workspacetestsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceTest", New Object() {workspacetestsID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the reply of BeginGetWorkspaceTest, or throws that call's failure.
    ''' </summary>
    Public Function EndGetWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' GetWorkspaceTests takes no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceTests", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTests() As Tracker.Info.WorkspaceTestsInfo()
        ' No filter is sent, so every workspace test the server holds arrives in one reply.
        Dim results() As Object = Me.Invoke("GetWorkspaceTests", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' Starts the unfiltered lookup in the background.
    ''' </summary>
    Public Function BeginGetWorkspaceTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceTests", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the WorkspaceTestsInfo array, or Nothing, from the pending call.
    ''' </summary>
    Public Function EndGetWorkspaceTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' SaveWorkspaceTest sends the full WorkspaceTestsInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo) As Object
        ' The object is written as a workspacetests element inside SaveWorkspaceTest.
        Dim results() As Object = Me.Invoke("SaveWorkspaceTest", New Object() {workspacetests})
        ' The reply is passed up without conversion.
        Return results(0)
    End Function

    ''' <summary>
    ''' Begin form of SaveWorkspaceTest. It refers to the caller's object until the request is
    ''' written.
    ''' </summary>
    Public Function BeginSaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceTest", New Object() {workspacetests}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Returns the untyped reply of the background save, or rethrows its failure.
    ''' </summary>
    Public Function EndSaveWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function

    ''' <summary>
    ''' DeleteWorkspaceTest returns Boolean. As with the other deletes, Nothing in the reply
    ''' reads as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String) As Boolean
        ' workspacetestsID and changeStamp are sent in that order, and neither is checked here.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp})
        Return CType(results(0),Boolean)
    End Function

    ''' <summary>
    ''' Begin form of DeleteWorkspaceTest. Both values are captured when the array is built.
    ''' </summary>
    Public Function BeginDeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Takes the IAsyncResult from BeginDeleteWorkspaceTest and waits for the delete to finish if
    ''' needed.
    ''' </summary>
    Public Function EndDeleteWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' End methods must be called once for each Begin, with that Begin's IAsyncResult, so
        ' the request's resources are released and any failure is observed.
        Return CType(results(0),Boolean)
    End Function
End Class
