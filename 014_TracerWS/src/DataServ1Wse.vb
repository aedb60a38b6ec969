' Client-side proxy through which the rest of the program calls a remote SOAP service for
' companies, history, issue attachments, issue priorities, issues, issue statuses, issue types,
' roles, timesheets, users, workspaces, workspace modules, workspace statuses, drop-down lists and
' reports. Each operation comes as three members: a blocking call and a Begin/End pair. The
' blocking call passes its arguments to Invoke and casts element 0 of the reply. The Begin/End
' pair does the same work through BeginInvoke and EndInvoke. Every request is posted to the Url
' the constructor sets, so that property is the state all members share. The one required order is
' that each End method receives the IAsyncResult its own Begin method returned.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.Xml.Serialization
Imports Tracker.Info
Imports Microsoft.Web.Services


''' <summary>
''' DebuggerStepThrough stops the debugger from stepping into these forwarding members, and
''' DesignerCategory("code") makes the IDE open the class as code rather than as a designer surface.
''' The binding attribute names the SOAP binding that the attributed methods belong to. XmlInclude
''' registers MarshalByRefObject with the XmlSerializer so that values typed as Object can be
''' written as that type. The base class from Microsoft.Web.Services wraps the standard SOAP client
''' and exposes request and response SOAP contexts around each call.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="DataServ1Soap", [Namespace]:="http://www.vendor.example/Tracker/TrackerWS/DataServ"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(System.MarshalByRefObject))>  _
Public Class DataServ1Wse
    Inherits Microsoft.Web.Services.WebServicesClientProtocol
    
    ''' <summary>
    ''' The base constructor runs first so the protocol's defaults exist before Url is assigned.
    ''' Callers that target another host must set Url after construction and before the first call,
    ''' because Invoke and BeginInvoke read it each time they send.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The default endpoint is the local machine, so a proxy left unchanged posts every request
        ' to localhost whatever server the caller had in mind.
        Me.Url = "http://localhost/TrackerWS/DataServ.asmx"
    End Sub
    
    ''' <summary>
    ''' Sends an empty wrapped request element named after the operation. With Wrapped style the
    ''' XmlSerializer nests any arguments inside that element, and Literal use shapes them by schema
    ''' instead of by SOAP encoding. The first attribute argument becomes the SOAPAction header. The
    ''' name string passed to Invoke must match this method's own name, because the base class looks
    ''' up the attributed proxy method by that name to get this metadata.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/Ping", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping() As Object
        ' New Object(-1) {} builds a zero-length array: an upper bound of -1 means no elements.
        ' Its length has to match the method's parameter count, which here is zero.
        Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
        ' Element 0 of the reply array holds the operation's return value. It is returned as a
        ' plain Object, so the caller decides how to read whatever the serializer produced.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Starts the same request without blocking and returns at once. When the exchange finishes,
    ''' callback runs if one was given, possibly on a different thread from the caller. asyncState
    ''' comes back as the returned IAsyncResult's AsyncState, which lets one callback tell several
    ''' pending calls apart.
    ''' </summary>
    Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult that BeginPing returned on this same proxy instance. If the
    ''' call is still running, EndInvoke waits for it. A fault raised during the exchange surfaces
    ''' here, not in BeginPing.
    ''' </summary>
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke yields the same object array a synchronous Invoke would have produced, so
        ' index 0 again holds the reply.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Fetches the whole company list and takes no arguments. The reply element is deserialized
    ''' into a CompanyInfo array, which works only while CompanyInfo's public members line up with
    ''' the service's schema for that type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetCompanies", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanies() As Tracker.Info.CompanyInfo()
        ' The empty argument array matches the empty parameter list. A server-side error arrives
        ' as an exception thrown from this line, before any cast happens.
        Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
        ' CType here casts an array reference and converts nothing. If the deserialized object is
        ' of another type, an InvalidCastException follows. If results(0) is Nothing, Nothing is
        ' returned, so callers should test for Nothing as well as for Length = 0.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous form of GetCompanies. The IAsyncResult it returns can be polled through
    ''' IsCompleted or waited on through AsyncWaitHandle instead of supplying a callback.
    ''' </summary>
    Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Applies the same CompanyInfo array cast as the blocking form, so the two paths give callers
    ''' identical results and failures.
    ''' </summary>
    Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Takes a single company ID but declares a CompanyInfo array as its result. Callers read the
    ''' match from index 0 and must handle an array of length zero, because the type does not
    ''' promise exactly one entry.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetCompany", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany(ByVal companyID As Integer) As Tracker.Info.CompanyInfo()
        ' companyID is boxed into a one-element array, and Invoke writes it as the only child of
        ' the wrapped GetCompany element. Array order must follow the attributed method's
        ' parameter order.
        Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' The extra leading companyID parameter is packed exactly as in GetCompany, so the request
    ''' body is identical whichever path is used.
    ''' </summary>
    Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pair this only with an IAsyncResult from BeginGetCompany. A result from another Begin method
    ''' would carry a different reply shape, and the CompanyInfo cast would fail.
    ''' </summary>
    Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Example: a reply holding one company yields an array of Length 1. A reply with no
        ' matching rows yields either an empty array or Nothing, and callers must check for both.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Posts one CompanyInfo object. The serializer writes its public fields and properties as
    ''' children of the company element, so any member that cannot be serialized never reaches the
    ''' service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveCompany", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveCompany(ByVal company As Tracker.Info.CompanyInfo) As Object
        ' The object is placed in the argument array as is. Any change the caller makes to company
        ' after this line has no effect on the request already sent.
        Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
        ' Unlike the typed fetch methods, this returns the reply uncast as Object. A caller that
        ' expects an ID or a flag back must check the runtime type before using it.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous save. The company object must stay unchanged until the request has been
    ''' written, because serialization may happen after this method returns.
    ''' </summary>
    Public Function BeginSaveCompany(ByVal company As Tracker.Info.CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the same uncast Object as SaveCompany, and also rethrows any fault raised while the
    ''' save was in flight.
    ''' </summary>
    Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Sends companyID together with changeStamp. Unlike the other delete operations, this one
    ''' returns Object rather than Boolean, so a caller cannot treat the result as a success flag
    ''' without first checking what it holds.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteCompany", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As Object
        ' Argument order is companyID, then changeStamp. Swapping them would pair each value with
        ' the wrong wrapped element, and the service would receive a string where it expects an
        ' integer.
        Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The two data parameters come before callback and asyncState, mirroring DeleteCompany's order
    ''' so the same argument array is built.
    ''' </summary>
    Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns Object here as well, for consistency with DeleteCompany. Its meaning depends on what
    ''' the service places in the response.
    ''' </summary>
    Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' No cast is applied, so no InvalidCastException can arise on this line whatever the
        ' service returns.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Reads history by one integer ID and returns a HistoryInfo array. The entry of interest is at
    ''' index 0 when the array is non-empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetHistory", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistory(ByVal historyID As Integer) As Tracker.Info.HistoryInfo()
        ' historyID is the single wrapped child element. Its element name comes from the parameter
        ' name, so renaming the parameter changes the XML the service receives.
        Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts the ID-based history lookup asynchronously. The ID is captured in the argument array
    ''' now, not when the call completes.
    ''' </summary>
    Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts to HistoryInfo(), as GetHistory does. A reply of another shape raises
    ''' InvalidCastException at this line.
    ''' </summary>
    Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Returns every history entry the service sends, with no filter arguments, so the reply size
    ''' depends entirely on the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetHistories", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistories() As Tracker.Info.HistoryInfo()
        ' Zero-length argument array, because GetHistories declares no parameters.
        Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous form of the unfiltered history read. A long reply does not block the caller.
    ''' </summary>
    Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes GetHistories. EndInvoke waits if the reply is still arriving.
    ''' </summary>
    Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Filters history by issue. It sends the issue ID under the element name issueID and returns
    ''' the matching HistoryInfo entries as an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetHistoryByIssue", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByIssue(ByVal issueID As Integer) As Tracker.Info.HistoryInfo()
        ' Same one-integer packing as GetHistory, but the operation name differs, so the service
        ' runs a different query.
        Dim results() As Object = Me.Invoke("GetHistoryByIssue", New Object() {issueID})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The operation name string here must stay "GetHistoryByIssue", or the reply metadata will not
    ''' match EndGetHistoryByIssue.
    ''' </summary>
    Public Function BeginGetHistoryByIssue(ByVal issueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByIssue", New Object() {issueID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Yields the issue-filtered HistoryInfo array, or Nothing if the reply held no value.
    ''' </summary>
    Public Function EndGetHistoryByIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Filters history by user ID and returns an array. An empty result is a normal outcome and not
    ''' an error.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetHistoryByUser", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByUser(ByVal userID As Integer) As Tracker.Info.HistoryInfo()
        ' userID is the only argument and is written as the wrapped element userID.
        Dim results() As Object = Me.Invoke("GetHistoryByUser", New Object() {userID})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Non-blocking form of the user history filter, with the same single integer argument.
    ''' </summary>
    Public Function BeginGetHistoryByUser(ByVal userID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByUser", New Object() {userID}, callback, asyncState)
    End Function
    
    Public Function EndGetHistoryByUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Filters history by workspace ID, following the same array-returning pattern as the issue and
    ''' user filters.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetHistoryByWorkspace", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByWorkspace(ByVal workspaceID As Integer) As Tracker.Info.HistoryInfo()
        ' workspaceID is serialized as the only child of GetHistoryByWorkspace.
        Dim results() As Object = Me.Invoke("GetHistoryByWorkspace", New Object() {workspaceID})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts the workspace history filter. Finish it with EndGetHistoryByWorkspace on the same
    ''' proxy.
    ''' </summary>
    Public Function BeginGetHistoryByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByWorkspace", New Object() {workspaceID}, callback, asyncState)
    End Function
    
    Public Function EndGetHistoryByWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Sends one HistoryInfo to be stored. The return is uncast, like the other save operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveHistory", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveHistory(ByVal history As Tracker.Info.HistoryInfo) As Object
        ' The history object is wrapped as the single child element history.
        Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous save of a history entry. Completion and faults are reported only through
    ''' EndSaveHistory.
    ''' </summary>
    Public Function BeginSaveHistory(ByVal history As Tracker.Info.HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the raw Object from the reply without a cast.
    ''' </summary>
    Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes one history entry by ID and change stamp and returns a Boolean. In contrast to
    ''' DeleteCompany, the result is cast to Boolean here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteHistory", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' Argument order is historyID, then changeStamp, matching the declared parameters.
        Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
        ' CType from Object to Boolean uses Visual Basic's conversion routines. A boxed True
        ' returns True, but a Nothing reply converts to False, so a missing value reads the same
        ' as a reported failure.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The ID and stamp are captured at call time, and the Boolean result is read later in
    ''' EndDeleteHistory.
    ''' </summary>
    Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Uses the same Boolean conversion as DeleteHistory, including Nothing becoming False.
    ''' </summary>
    Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A reply that cannot convert to Boolean raises an exception here rather than returning
        ' False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads attachments by one attachment ID and returns an IssueAttachmentsInfo array. The type
    ''' name is plural even for a single-ID lookup.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueAttachment", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachment(ByVal issueattachmentID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' issueattachmentID is written with its exact lowercase element name. The serializer uses
        ' the parameter name as given.
        Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentID})
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Starts the single-ID attachment fetch. The reply may be large if attachment content travels
    ''' inside IssueAttachmentsInfo.
    ''' </summary>
    Public Function BeginGetIssueAttachment(ByVal issueattachmentID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts the reply to IssueAttachmentsInfo() once the asynchronous exchange completes.
    ''' </summary>
    Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Returns all attachments the service supplies, with no filter arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueAttachments", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachments() As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous form of the unfiltered attachment list.
    ''' </summary>
    Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' The SOAP action string is split across two lines with &amp;. The joined value is what goes
    ''' into the SOAPAction header, so both pieces must be kept together when edited.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByWorkspa" & _
        "ce", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' The Invoke name is written in one piece even though the attribute string is split. Both
        ' must name the same operation.
        Dim results() As Object = Me.Invoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID})
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Starts the workspace-filtered attachment query with workspaceID as the only data argument.
    ''' </summary>
    Public Function BeginGetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueAttachmentsByWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Filters attachments by issue. The parameter is spelled IssueID with a capital I, and that
    ''' spelling becomes the wrapped element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByIssue", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachmentsByIssue(ByVal IssueID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' The array holds IssueID alone, so the request carries exactly one child element.
        Dim results() As Object = Me.Invoke("GetIssueAttachmentsByIssue", New Object() {IssueID})
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' The IssueID spelling must match the synchronous method so the request XML is the same on
    ''' both paths.
    ''' </summary>
    Public Function BeginGetIssueAttachmentsByIssue(ByVal IssueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachmentsByIssue", New Object() {IssueID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueAttachmentsByIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Stores one IssueAttachmentsInfo and returns the raw reply object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveIssueAttachment", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo) As Object
        ' The single element is named issueattachments after the parameter.
        Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous attachment save. Keep the object unchanged until EndSaveIssueAttachment
    ''' returns.
    ''' </summary>
    Public Function BeginSaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns Object without a cast, in line with the other save operations.
    ''' </summary>
    Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes an attachment by ID and change stamp, and the outcome comes back as a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteIssueAttachment", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp})
        ' Nothing converts to False here, so a missing reply value looks the same as a refused
        ' delete.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The ID and stamp are packed in declaration order before the callback arguments.
    ''' </summary>
    Public Function BeginDeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the attachment delete and applies the same Boolean conversion as the blocking
    ''' call.
    ''' </summary>
    Public Function EndDeleteIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Looks up one priority by ID and returns an IssuePriorityInfo array. Read index 0 after
    ''' checking Length.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssuePriority", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
        ' InvalidCastException here means the reply did not deserialize to the expected array
        ' type.
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous priority lookup with a single integer argument.
    ''' </summary>
    Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Lists all priorities with an empty argument array, following the pattern of the other list
    ''' operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssuePriorities", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriorities() As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Starts the priority list fetch without blocking the caller.
    ''' </summary>
    Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Saves one priority record, and the result comes back as an unconverted Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveIssuePriority", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo) As Object
        ' issuepriority becomes the single wrapped child element.
        Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous priority save. End it with EndSaveIssuePriority to see faults.
    ''' </summary>
    Public Function BeginSaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Removes a priority by ID and stamp and returns a Boolean flag.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteIssuePriority", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        ' Order is issuepriorityID, then changeStamp. The stamp travels as a string element.
        Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Captures both values now, and the result arrives through EndDeleteIssuePriority.
    ''' </summary>
    Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns False both when the service says False and when the reply value is Nothing.
    ''' </summary>
    Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Takes a string IssueType and an integer ID and returns an IssuesInfo array. The string is
    ''' sent to the service as is, so which values it accepts is decided on the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueByIssueID", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer) As Tracker.Info.IssuesInfo()
        ' The two-element array must stay in the order IssueType, ID. The serializer matches
        ' elements by position against the declared parameters.
        Dim results() As Object = Me.Invoke("GetIssueByIssueID", New Object() {IssueType, ID})
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Same two data arguments as the blocking call, followed by callback and asyncState.
    ''' </summary>
    Public Function BeginGetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueByIssueID", New Object() {IssueType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts the asynchronous reply to IssuesInfo(). A reply of another type throws here.
    ''' </summary>
    Public Function EndGetIssueByIssueID(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Lists issues with no arguments and returns whatever array the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssues", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssues() As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous issue list, useful when the reply may be long.
    ''' </summary>
    Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Has the same signature as GetIssueByIssueID but names a different operation, so the server
    ''' decides the difference between the two. Callers must pick by operation name, not by
    ''' parameter types.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssue", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssue(ByVal IssueType As String, ByVal ID As Integer) As Tracker.Info.IssuesInfo()
        ' Sends the same IssueType and ID pair under the GetIssue wrapper element.
        Dim results() As Object = Me.Invoke("GetIssue", New Object() {IssueType, ID})
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Begin form of GetIssue. It must not be paired with EndGetIssueByIssueID even though the
    ''' shapes look alike.
    ''' </summary>
    Public Function BeginGetIssue(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssue", New Object() {IssueType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the IssuesInfo array for the matching BeginGetIssue call.
    ''' </summary>
    Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Saves one IssuesInfo. The parameter is named issues, and that name becomes the request
    ''' element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveIssue", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssue(ByVal issues As Tracker.Info.IssuesInfo) As Object
        ' The whole object graph of issues is serialized into the request at this point.
        Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous issue save. Faults surface in EndSaveIssue.
    ''' </summary>
    Public Function BeginSaveIssue(ByVal issues As Tracker.Info.IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the uncast reply object.
    ''' </summary>
    Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes an issue by ID and change stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteIssue", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
        ' A boxed Boolean reply unboxes directly, while Nothing becomes False through the VB
        ' conversion.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Packs issuesID and changeStamp in the same order as DeleteIssue.
    ''' </summary>
    Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes the asynchronous issue delete with the same Boolean rule.
    ''' </summary>
    Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Looks up one issue status by ID and returns an array of IssueStatusInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Starts the single status lookup asynchronously.
    ''' </summary>
    Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Lists all issue statuses using an empty argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueStatuses", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatuses() As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous status list fetch.
    ''' </summary>
    Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Saves an issue status and returns Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveIssueStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous status save with the object captured in the argument array.
    ''' </summary>
    Public Function BeginSaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes an issue status by ID and stamp and reports the result as a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteIssueStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
        ' Nothing maps to False, so callers cannot tell a missing value from a refusal.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Begin form. The result is read through EndDeleteIssueStatus.
    ''' </summary>
    Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Applies the Boolean conversion after EndInvoke has waited for the reply.
    ''' </summary>
    Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads one issue type by integer ID and returns an IssueTypeInfo array. This is separate from
    ''' the string IssueType argument that GetIssue takes.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueType", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous lookup of a single issue type.
    ''' </summary>
    Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Lists every issue type the service returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetIssueTypes", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueTypes() As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Non-blocking form of the issue type list.
    ''' </summary>
    Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Saves one issue type and returns the uncast reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveIssueType", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous issue type save.
    ''' </summary>
    Public Function BeginSaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes an issue type by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteIssueType", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Packs issuetypeID, then changeStamp, for the asynchronous delete.
    ''' </summary>
    Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' A reply value of Nothing yields False here.
    ''' </summary>
    Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads one role by rolesID and returns a RolesInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetRole", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRole(ByVal rolesID As Integer) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous role lookup with a single integer argument.
    ''' </summary>
    Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
    End Function
    
    Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Lists all roles with no arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetRoles", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRoles() As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Starts the role list fetch without blocking.
    ''' </summary>
    Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Saves a RolesInfo, passed under the element name roles, and returns Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveRole", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveRole(ByVal roles As Tracker.Info.RolesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous role save, completed by EndSaveRole.
    ''' </summary>
    Public Function BeginSaveRole(ByVal roles As Tracker.Info.RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
    End Function
    
    Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a role by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteRole", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' ID and stamp are captured now, and the Boolean is read in EndDeleteRole.
    ''' </summary>
    Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Fetches timesheets selected by a string TimesheetType and an integer ID and returns a
    ''' TimesheetInfo array. The meaning of the type string is decided on the server.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetTimesheets", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer) As Tracker.Info.TimesheetInfo()
        ' Order is TimesheetType, then ID. Reversing it would put the string into the integer
        ' element.
        Dim results() As Object = Me.Invoke("GetTimesheets", New Object() {TimesheetType, ID})
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous form with the same two data arguments.
    ''' </summary>
    Public Function BeginGetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimesheets", New Object() {TimesheetType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts the completed reply to TimesheetInfo().
    ''' </summary>
    Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' Saves one timesheet and returns the raw reply object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveTimesheet", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo) As Object
        Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous timesheet save.
    ''' </summary>
    Public Function BeginSaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
    End Function
    
    Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a timesheet by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteTimesheet", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Begin form of the timesheet delete. The result is read through EndDeleteTimesheet.
    ''' </summary>
    Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Looks up users by a string UserType and an integer ID and returns a UsersInfo array. Callers
    ''' must check Length before reading index 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetUser", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUser(ByVal UserType As String, ByVal ID As Integer) As Tracker.Info.UsersInfo()
        ' The UserType and ID pair follows the same positional rule as the other type-and-ID
        ' lookups.
        Dim results() As Object = Me.Invoke("GetUser", New Object() {UserType, ID})
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous user lookup.
    ''' </summary>
    Public Function BeginGetUser(ByVal UserType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUser", New Object() {UserType, ID}, callback, asyncState)
    End Function
    
    Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Sends an email and a password to the service and returns a UsersInfo array. Whether the
    ''' credentials matched is shown only by what that array contains, since no Boolean is returned.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/AuthenticateUser", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuthenticateUser(ByVal email As String, ByVal password As String) As Tracker.Info.UsersInfo()
        ' Both strings are written as child elements of the request body in the order email,
        ' password.
        Dim results() As Object = Me.Invoke("AuthenticateUser", New Object() {email, password})
        ' If the reply holds no array, Nothing comes back, so callers must handle Nothing and an
        ' empty array alike before reading user details.
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous sign-in request. The two strings are captured before the callback arguments.
    ''' </summary>
    Public Function BeginAuthenticateUser(ByVal email As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("AuthenticateUser", New Object() {email, password}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Completes the sign-in call and applies the same UsersInfo array cast.
    ''' </summary>
    Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Lists all users with no arguments.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetUsers", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous user list.
    ''' </summary>
    Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Saves a UsersInfo, passed under the element name users, and returns Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveUser", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveUser(ByVal users As Tracker.Info.UsersInfo) As Object
        Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous user save.
    ''' </summary>
    Public Function BeginSaveUser(ByVal users As Tracker.Info.UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
    End Function
    
    Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a user by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteUser", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Packs usersID, then changeStamp, for the asynchronous delete.
    ''' </summary>
    Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads workspaces selected by a string WorkspaceType and an integer ID and returns a
    ''' WorkspacesInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspace", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer) As Tracker.Info.WorkspacesInfo()
        ' Positional order is WorkspaceType, then ID, as in the other type-and-ID calls.
        Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {WorkspaceType, ID})
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous workspace lookup.
    ''' </summary>
    Public Function BeginGetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspace", New Object() {WorkspaceType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts the completed reply to WorkspacesInfo().
    ''' </summary>
    Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Lists all workspaces with an empty argument array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspaces", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaces() As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Non-blocking form of the workspace list.
    ''' </summary>
    Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Saves a workspace and returns the uncast reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveWorkspace", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous workspace save.
    ''' </summary>
    Public Function BeginSaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a workspace by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteWorkspace", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Begin form. The Boolean is read through EndDeleteWorkspace.
    ''' </summary>
    Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads one workspace module by ID and returns a WorkspaceModulesInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspaceModule", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceModule(ByVal workspaceModulesID As Integer) As Tracker.Info.WorkspaceModulesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceModule", New Object() {workspaceModulesID})
        Return CType(results(0),Tracker.Info.WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous module lookup.
    ''' </summary>
    Public Function BeginGetWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceModule", New Object() {workspaceModulesID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Lists all workspace modules.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspaceModules", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceModules() As Tracker.Info.WorkspaceModulesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceModules", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Starts the module list fetch without blocking.
    ''' </summary>
    Public Function BeginGetWorkspaceModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceModules", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceModules(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Saves one workspace module. The parameter name workspaceModule becomes the element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveWorkspaceModule", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceModule(ByVal workspaceModule As Tracker.Info.WorkspaceModulesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceModule", New Object() {workspaceModule})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous module save.
    ''' </summary>
    Public Function BeginSaveWorkspaceModule(ByVal workspaceModule As Tracker.Info.WorkspaceModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceModule", New Object() {workspaceModule}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a workspace module by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteWorkspaceModule", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Packs workspaceModulesID, then changeStamp.
    ''' </summary>
    Public Function BeginDeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Nothing from the reply converts to False here.
    ''' </summary>
    Public Function EndDeleteWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Reads one workspace status by ID and returns a WorkspaceStatusInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspaceStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous workspace status lookup.
    ''' </summary>
    Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Lists all workspace statuses.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetWorkspaceStatuses", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatuses() As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Non-blocking workspace status list.
    ''' </summary>
    Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Saves a workspace status and returns Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/SaveWorkspaceStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Asynchronous workspace status save.
    ''' </summary>
    Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Deletes a workspace status by ID and stamp and returns a Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/DeleteWorkspaceStatus", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Begin form of the workspace status delete.
    ''' </summary>
    Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Applies the Boolean conversion, including Nothing becoming False.
    ''' </summary>
    Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Takes one workspace ID and returns a DropDownsInfo array. Its contents depend on that
    ''' workspace as the server defines it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetDropDowns", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As Tracker.Info.DropDownsInfo()
        ' The parameter is spelled workSpaceID with a capital S, and that spelling is the wrapped
        ' element name the service receives.
        Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
        Return CType(results(0),Tracker.Info.DropDownsInfo())
    End Function
    
    ''' <summary>
    ''' Asynchronous drop-down fetch for one workspace.
    ''' </summary>
    Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Casts the completed reply to DropDownsInfo().
    ''' </summary>
    Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.DropDownsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.DropDownsInfo())
    End Function
    
    ''' <summary>
    ''' Requests a report by name and gets back a DataSet rather than a typed info array. Callers
    ''' read its tables and columns by name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/Tracker/TrackerWS/DataServ/GetReport", RequestNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.vendor.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetReport(ByVal ReportName As String) As System.Data.DataSet
        ' ReportName is sent as is. An unknown name leads to whatever reply or fault the service
        ' chooses.
        Dim results() As Object = Me.Invoke("GetReport", New Object() {ReportName})
        ' The deserialized reply is cast to DataSet. A reply of another type raises
        ' InvalidCastException, and a Nothing reply returns Nothing.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    ''' <summary>
    ''' Asynchronous report request, which suits large DataSet replies.
    ''' </summary>
    Public Function BeginGetReport(ByVal ReportName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetReport", New Object() {ReportName}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Must receive the IAsyncResult from BeginGetReport on this proxy, and waits if the report is
    ''' still arriving.
    ''' </summary>
    Public Function EndGetReport(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Casts the asynchronous reply to DataSet, exactly as GetReport does.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
End Class
