' Client-side SOAP proxy that lets the program call a remote tracker data service as if it were
' local. Each synchronous method packs its arguments, in parameter order, into an object array,
' passes the array with the operation name to the inherited Invoke, and casts element 0 of the
' reply back to the declared type. Every operation also has a Begin/End pair built on BeginInvoke
' and EndInvoke, and the IAsyncResult returned by Begin is the only link to its End. All calls on
' one instance share its Url and the other settings of the WebServicesClientProtocol base, so
' changing them affects every later request.
Option Strict Off
Option Explicit On

Imports Tracker.BusinessLogic
Imports Microsoft.Web.Services
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Tracker.Info

Namespace Global.TrackerWS
    
    ''' <summary>
    ''' These attributes shape how the debugger, the designer and XmlSerializer treat the proxy. The
    ''' debugger steps over these methods instead of into them, and design tools open the class as
    ''' code. WebServiceBinding names the SOAP binding that every SoapDocumentMethod below belongs
    ''' to. XmlInclude adds MarshalByRefObject to the types the serializer can recognise when a
    ''' value travels under a more general declared type such as Object.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DataServ1Soap", [Namespace]:="http://www.infragistics.example/Tracker/TrackerWS/DataServ"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(System.MarshalByRefObject))>  _
    Public Class DataServ1Wse
        Inherits Microsoft.Web.Services.WebServicesClientProtocol
        
        ''' <summary>
        ''' Builds a proxy aimed at a fixed default endpoint, and nothing is sent until an operation
        ''' is called. A caller that needs another server assigns Url on the new instance before its
        ''' first request. Because the class derives from WebServicesClientProtocol, each request
        ''' also passes through that base's SOAP filter pipeline, and anything placed in its
        ''' RequestSoapContext before a call travels with that call.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Url is inherited and is read by every Invoke and BeginInvoke, so each operation
            ' below goes to whatever value Url holds at call time. The value set here is only the
            ' starting point. One instance's Url is shared by all calls made through it, so
            ' changing it from one thread redirects calls started on other threads.
            Me.Url = "http://localhost/TrackerWS/DataServ.asmx"
        End Sub
        
        ''' <summary>
        ''' SoapDocumentMethod ties this method to a SOAP action and fixes the wire form. Literal
        ''' use serialises by XML schema rather than SOAP encoding. Wrapped style puts the
        ''' parameters inside one element named after the operation in the request namespace, and
        ''' the response is wrapped the same way. The action string must equal the one the server
        ''' publishes for this operation, or the request is not matched. Every operation in this
        ''' class repeats these settings with its own action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/Ping", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Ping() As Object
            ' Invoke finds the attributed method by the name passed here, so the string must equal
            ' this method's own name. Renaming either one breaks the call at run time, not at
            ' compile time. New Object(-1) {} has an upper bound of -1 and therefore a Length of
            ' 0, which matches Ping's zero parameters.
            Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
            ' Element 0 of the result array holds the deserialised return value. Later elements
            ' would carry ByRef parameters, and this operation has none. Because the declared type
            ' is Object, the cast passes the value through unchanged. The caller receives whatever
            ' runtime type the serializer produced for the response element, and that can be
            ' Nothing.
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking and returns at once. The callback, if one is
        ''' given, runs when the call completes, on a thread other than the caller's. asyncState is
        ''' handed back untouched through the IAsyncResult so the callback can recover its context.
        ''' The returned IAsyncResult must later be passed to EndPing.
        ''' </summary>
        Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke blocks until the request tied to asyncResult has completed, then returns the
        ''' same result array that Invoke would. A SOAP fault or transport error raised during the
        ''' call is thrown here, not from BeginPing. Call it once for each BeginPing.
        ''' </summary>
        Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' GetCompanies takes no arguments and answers with an array of CompanyInfo. The serializer
        ''' rebuilds each element from the response XML through CompanyInfo's public members and the
        ''' element names in the response namespace. A change to those members on one side only can
        ''' leave fields silently unfilled rather than raising an error.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetCompanies", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompanies() As Tracker.Info.CompanyInfo()
            Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
            ' The cast works because the serializer already built a CompanyInfo array from this
            ' method's declared return type. If results(0) is Nothing, CType passes Nothing
            ' through. Callers should therefore test for Nothing as well as for a zero-length
            ' array before iterating.
            Return CType(results(0), Tracker.Info.CompanyInfo())
        End Function
        
        ''' <summary>
        ''' BeginInvoke reads the parameter list of the synchronous method with the same name, not
        ''' of this method. The argument array must therefore stay zero-length to match
        ''' GetCompanies, even though this method takes two parameters of its own.
        ''' </summary>
        Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pairs with BeginGetCompanies. The array cast mirrors the synchronous method, so both
        ''' paths give a result of the same shape and the same Nothing case.
        ''' </summary>
        Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.CompanyInfo())
        End Function
        
        ''' <summary>
        ''' GetCompany sends one integer, but the declared result is still a CompanyInfo array, so a
        ''' lookup by ID comes back as a sequence, not a single object. Code that reads element 0
        ''' directly must first check for Nothing and for Length 0. Otherwise a reply with no
        ''' element raises NullReferenceException or IndexOutOfRangeException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetCompany", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCompany(ByVal companyID As Integer) As Tracker.Info.CompanyInfo()
            ' companyID is boxed into position 0, which maps to the first parameter of GetCompany.
            ' With the Wrapped style, that parameter's name becomes the child element name in the
            ' request. Renaming the parameter therefore changes what is sent on the wire even
            ' though the method still compiles.
            Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
            Return CType(results(0), Tracker.Info.CompanyInfo())
        End Function
        
        ''' <summary>
        ''' Only the object array is sent. callback and asyncState stay on the client and are used
        ''' only when the reply arrives.
        ''' </summary>
        Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
        End Function
        
        Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.CompanyInfo())
        End Function
        
        ''' <summary>
        ''' SaveCompany sends one whole CompanyInfo, serialised from its public members, and
        ''' declares its answer as Object. The proxy fixes no result type, so the caller must
        ''' inspect the runtime value before using it. The proxy does not check company before
        ''' sending, so checking a Nothing or partly filled object is left to the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveCompany", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveCompany(ByVal company As Tracker.Info.CompanyInfo) As Object
            ' The company reference goes into the array as is. It is serialised only while Invoke
            ' writes the request, so its state at that moment is what the server receives.
            Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' The company reference is captured at once, but it is serialised only when the request
        ''' body is written, which can happen after this method returns. The caller should leave the
        ''' object unchanged until EndSaveCompany returns.
        ''' </summary>
        Public Function BeginSaveCompany(ByVal company As Tracker.Info.CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The result may be Nothing if the response carried no value. The cast cannot fail for
        ''' that reason, because any reference converts to Object.
        ''' </summary>
        Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' DeleteCompany sends an ID and a change-stamp string, in that order. Most delete
        ''' operations below cast their result to Boolean, but this one declares Object. Callers
        ''' cannot assume a True or False answer here and must check the runtime value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteCompany", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As Object
            ' Array order is the contract: element 0 is companyID and element 1 is changeStamp,
            ' matching the parameter order that Invoke reads from this method. Swapping the two
            ' would no longer match the parameter types. The proxy passes changeStamp exactly as
            ' given and does not inspect or change it.
            Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' The ID and stamp go into the argument array before callback and asyncState, and only
        ''' that two-element array reaches the server. The stamp is read when the request is
        ''' written, so it should not be changed before the call completes.
        ''' </summary>
        Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Any server fault raised for the delete surfaces from this call, not from
        ''' BeginDeleteCompany. Code that starts a delete asynchronously must call this method to
        ''' learn whether the call failed.
        ''' </summary>
        Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' GetHistory looks up by historyID but still returns a HistoryInfo array. The same checks
        ''' for Nothing and for an empty array that apply to GetCompany apply here before element 0
        ''' is read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetHistory", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistory(ByVal historyID As Integer) As Tracker.Info.HistoryInfo()
            ' historyID is the only element, so the request wraps a single child element named
            ' historyID inside the GetHistory element.
            Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast expects a HistoryInfo array. A response deserialised into another type would
        ''' raise InvalidCastException here, after the network call has already finished.
        ''' </summary>
        Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' GetHistories sends an empty argument array and leaves the choice of records entirely to
        ''' the server. The proxy adds no paging or limit, so the whole reply is deserialised into
        ''' memory in one piece.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetHistories", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistories() As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult is what EndGetHistories needs. Losing it leaves no way to
        ''' collect the array or to observe a fault from the call.
        ''' </summary>
        Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' GetHistoryByIssue, GetHistoryByUser and GetHistoryByWorkspace differ only in the filter
        ''' ID sent and in the action name. The proxy applies no filtering itself, so which records
        ''' each array holds is decided by the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetHistoryByIssue", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistoryByIssue(ByVal issueID As Integer) As Tracker.Info.HistoryInfo()
            ' issueID fills position 0, and its parameter name becomes the element name that the
            ' server reads the filter from.
            Dim results() As Object = Me.Invoke("GetHistoryByIssue", New Object() {issueID})
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        Public Function BeginGetHistoryByIssue(ByVal issueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHistoryByIssue", New Object() {issueID}, callback, asyncState)
        End Function
        
        Public Function EndGetHistoryByIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' Filters history by user ID. Apart from the action string and parameter name, it is
        ''' identical to the issue filter above, so a wrong choice between them compiles and runs
        ''' and only returns different records.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetHistoryByUser", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistoryByUser(ByVal userID As Integer) As Tracker.Info.HistoryInfo()
            ' The user ID is boxed like the other integer IDs, and a zero or negative value is
            ' sent unchanged because the proxy validates nothing.
            Dim results() As Object = Me.Invoke("GetHistoryByUser", New Object() {userID})
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        Public Function BeginGetHistoryByUser(ByVal userID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHistoryByUser", New Object() {userID}, callback, asyncState)
        End Function
        
        Public Function EndGetHistoryByUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' Filters history by workspace ID. Like its siblings, it returns an array that may be
        ''' Nothing or empty when nothing matches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetHistoryByWorkspace", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistoryByWorkspace(ByVal workspaceID As Integer) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.Invoke("GetHistoryByWorkspace", New Object() {workspaceID})
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' The workspace ID comes first, before callback and asyncState, mirroring the synchronous
        ''' signature that BeginInvoke resolves by name.
        ''' </summary>
        Public Function BeginGetHistoryByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetHistoryByWorkspace", New Object() {workspaceID}, callback, asyncState)
        End Function
        
        Public Function EndGetHistoryByWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.HistoryInfo())
        End Function
        
        ''' <summary>
        ''' SaveHistory sends a single HistoryInfo and answers with an untyped Object. The caller
        ''' decides how to read whatever the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveHistory", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveHistory(ByVal history As Tracker.Info.HistoryInfo) As Object
            Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' The history object is captured by reference and serialised later, when the request body
        ''' is written. Mutating it before EndSaveHistory returns can change what the server
        ''' receives.
        ''' </summary>
        Public Function BeginSaveHistory(ByVal history As Tracker.Info.HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
        End Function
        
        Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' DeleteHistory, unlike DeleteCompany, declares a Boolean result. The server's boolean
        ''' element is deserialised into a Boolean, which is unboxed here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteHistory", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
            ' If results(0) were Nothing, CType would convert it to False rather than throw. A
            ' False from this method therefore cannot by itself tell a False sent by the server
            ' from a missing value.
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Faults raised by the delete surface here. A call that throws returns no Boolean at all,
        ''' so exception handling and the False result must be handled as separate outcomes.
        ''' </summary>
        Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetIssueAttachment fetches by attachment ID and returns an IssueAttachmentsInfo array.
        ''' Whatever binary or text data the info type carries is fully deserialised into memory
        ''' before this method returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueAttachment", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueAttachment(ByVal issueattachmentID As Integer) As Tracker.Info.IssueAttachmentsInfo()
            ' The lower-case parameter name issueattachmentID becomes the request element name
            ' exactly as written. XML names are case-sensitive, so the server must expect this
            ' spelling.
            Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentID})
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        Public Function BeginGetIssueAttachment(ByVal issueattachmentID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        ''' <summary>
        ''' GetIssueAttachments sends no arguments, so the size of the reply depends only on the
        ''' server. Every element is deserialised before the array is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueAttachments", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueAttachments() As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        ''' <summary>
        ''' Returns the attachments for one workspace ID as an array, with the same Nothing and
        ''' empty-array cases as the other list calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByWorkspace", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.Invoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID})
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        Public Function BeginGetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueAttachmentsByWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        ''' <summary>
        ''' The parameter here is spelled IssueID with a capital I, so the wrapped request carries
        ''' an element named IssueID. Renaming it to match the lower-case style of nearby methods
        ''' would change the element name and break the match with the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByIssue", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueAttachmentsByIssue(ByVal IssueID As Integer) As Tracker.Info.IssueAttachmentsInfo()
            ' The capitalised IssueID is the value boxed into position 0 and sent as the only
            ' argument.
            Dim results() As Object = Me.Invoke("GetIssueAttachmentsByIssue", New Object() {IssueID})
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        ''' <summary>
        ''' Async counterpart of the by-issue attachment query. The IssueID spelling follows the
        ''' synchronous method, though only the array contents, not this parameter's name, reach
        ''' BeginInvoke.
        ''' </summary>
        Public Function BeginGetIssueAttachmentsByIssue(ByVal IssueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueAttachmentsByIssue", New Object() {IssueID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueAttachmentsByIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
        End Function
        
        ''' <summary>
        ''' SaveIssueAttachment sends one IssueAttachmentsInfo, through a parameter named
        ''' issueattachments, and returns an untyped Object. Large attachment payloads travel inside
        ''' the SOAP body, so request size grows with the attachment.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveIssueAttachment", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo) As Object
            ' The attachment object is serialised as a child element named issueattachments inside
            ' the SaveIssueAttachment wrapper.
            Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
        End Function
        
        Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Delete with ID and change stamp, cast to Boolean. As with the other Boolean deletes, a
        ''' missing value and a server False look the same to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteIssueAttachment", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String) As Boolean
            ' Position 0 is the attachment ID and position 1 the stamp. The stamp string may be
            ' Nothing, and the proxy forwards it without checking.
            Dim results() As Object = Me.Invoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetIssuePriority fetches by one priority ID and still returns an IssuePriorityInfo
        ''' array. Callers wanting a single record read element 0 only after checking Length.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssuePriority", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As Tracker.Info.IssuePriorityInfo()
            Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
            Return CType(results(0), Tracker.Info.IssuePriorityInfo())
        End Function
        
        Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssuePriorityInfo())
        End Function
        
        ''' <summary>
        ''' GetIssuePriorities returns an IssuePriorityInfo array with no arguments. The server
        ''' decides the order of the elements, and the proxy does not sort them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssuePriorities", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssuePriorities() As Tracker.Info.IssuePriorityInfo()
            Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
            Return CType(results(0), Tracker.Info.IssuePriorityInfo())
        End Function
        
        Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssuePriorityInfo())
        End Function
        
        ''' <summary>
        ''' Sends one IssuePriorityInfo and returns an untyped Object. The proxy neither reads nor
        ''' changes that result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveIssuePriority", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo) As Object
            Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
        End Function
        
        Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a priority by ID and change stamp and returns a Boolean. Like every operation
        ''' here, it throws on a SOAP fault instead of returning False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteIssuePriority", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
            ' Two-element array in fixed order: the priority ID, then changeStamp.
            Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetIssueByIssueID and GetIssue share the same signature and argument layout, a type
        ''' string followed by an integer ID, and differ only in action and method name. Calling the
        ''' wrong one still compiles and runs, and only the server's handling tells them apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueByIssueID", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer) As Tracker.Info.IssuesInfo()
            ' IssueType is placed first and ID second, matching the declared parameter order. The
            ' proxy does not interpret IssueType, so any string, including Nothing, is forwarded
            ' as given.
            Dim results() As Object = Me.Invoke("GetIssueByIssueID", New Object() {IssueType, ID})
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        ''' <summary>
        ''' Async form of GetIssueByIssueID. Its argument array is identical to BeginGetIssue's, so
        ''' only the name string passed to BeginInvoke decides which operation runs.
        ''' </summary>
        Public Function BeginGetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueByIssueID", New Object() {IssueType, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueByIssueID(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        ''' <summary>
        ''' GetIssues takes no arguments and returns an IssuesInfo array. The whole reply is
        ''' deserialised at once, so a large result is held fully in memory.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssues", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssues() As Tracker.Info.IssuesInfo()
            Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        ''' <summary>
        ''' GetIssue sends IssueType and ID and returns an IssuesInfo array. How the server reads
        ''' the type string is not visible here, so the same ID can give different results for
        ''' different type values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssue", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssue(ByVal IssueType As String, ByVal ID As Integer) As Tracker.Info.IssuesInfo()
            ' The argument order mirrors GetIssueByIssueID, with the string at position 0 and the
            ' integer at position 1. The two must stay in the order the parameters are declared.
            Dim results() As Object = Me.Invoke("GetIssue", New Object() {IssueType, ID})
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        Public Function BeginGetIssue(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssue", New Object() {IssueType, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the IssuesInfo array, or Nothing if results(0) was Nothing, for the request
        ''' started by BeginGetIssue.
        ''' </summary>
        Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssuesInfo())
        End Function
        
        ''' <summary>
        ''' SaveIssue sends one IssuesInfo, through a parameter named issues although it holds a
        ''' single object, and returns an untyped Object. The element name on the wire is issues.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveIssue", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIssue(ByVal issues As Tracker.Info.IssuesInfo) As Object
            Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' The issues argument is captured by reference and serialised later, when the request body
        ''' is written. Keep it unchanged until EndSaveIssue returns.
        ''' </summary>
        Public Function BeginSaveIssue(ByVal issues As Tracker.Info.IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
        End Function
        
        Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes an issue by ID and change stamp. The ID parameter is named issuesID, and that is
        ''' the element name the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteIssue", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
            ' issuesID goes at position 0 and changeStamp at 1. The Boolean cast below relies on
            ' the server answering with a boolean value.
            Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetIssueStatus fetches by status ID and returns an IssueStatusInfo array that may be
        ''' Nothing or empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueStatus(ByVal issuestatusID As Integer) As Tracker.Info.IssueStatusInfo()
            Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
            Return CType(results(0), Tracker.Info.IssueStatusInfo())
        End Function
        
        Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueStatusInfo())
        End Function
        
        ''' <summary>
        ''' GetIssueStatuses returns an IssueStatusInfo array with no arguments, following the same
        ''' get-all pattern as the other lookup lists.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueStatuses", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueStatuses() As Tracker.Info.IssueStatusInfo()
            Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
            Return CType(results(0), Tracker.Info.IssueStatusInfo())
        End Function
        
        Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueStatusInfo())
        End Function
        
        ''' <summary>
        ''' Sends one IssueStatusInfo and returns an untyped Object that the caller must inspect.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveIssueStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo) As Object
            Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
        End Function
        
        Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a status by ID and change stamp and returns a Boolean, where Nothing would
        ''' become False through CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteIssueStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetIssueType fetches by type ID and returns an IssueTypeInfo array. The integer ID here
        ''' is separate from the IssueType strings passed to GetIssue and GetIssueByIssueID, and the
        ''' proxy does not relate the two.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueType", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueType(ByVal issuetypeID As Integer) As Tracker.Info.IssueTypeInfo()
            Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
            Return CType(results(0), Tracker.Info.IssueTypeInfo())
        End Function
        
        Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueTypeInfo())
        End Function
        
        ''' <summary>
        ''' GetIssueTypes returns an IssueTypeInfo array with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetIssueTypes", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIssueTypes() As Tracker.Info.IssueTypeInfo()
            Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
            Return CType(results(0), Tracker.Info.IssueTypeInfo())
        End Function
        
        Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.IssueTypeInfo())
        End Function
        
        ''' <summary>
        ''' Sends one IssueTypeInfo and returns an untyped Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveIssueType", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo) As Object
            Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
        End Function
        
        Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes an issue type by ID and change stamp and returns a Boolean. The ID is
        ''' issuetypeID on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteIssueType", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetRole sends an ID parameter named rolesID and returns a RolesInfo array. A lookup by
        ''' ID therefore still yields a sequence, to be checked for Nothing and Length before
        ''' indexing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetRole", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRole(ByVal rolesID As Integer) As Tracker.Info.RolesInfo()
            Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
            Return CType(results(0), Tracker.Info.RolesInfo())
        End Function
        
        Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
        End Function
        
        Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.RolesInfo())
        End Function
        
        ''' <summary>
        ''' GetRoles returns a RolesInfo array with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetRoles", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRoles() As Tracker.Info.RolesInfo()
            Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
            Return CType(results(0), Tracker.Info.RolesInfo())
        End Function
        
        Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.RolesInfo())
        End Function
        
        ''' <summary>
        ''' SaveRole sends a single RolesInfo through a parameter named roles and returns an untyped
        ''' Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveRole", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveRole(ByVal roles As Tracker.Info.RolesInfo) As Object
            Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveRole(ByVal roles As Tracker.Info.RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
        End Function
        
        Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a role by rolesID and change stamp and returns a Boolean, following the same
        ''' pattern as the other Boolean deletes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteRole", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetTimesheets is the only timesheet query and takes a type string plus an integer ID.
        ''' Which records come back depends on how the server reads that pair. The proxy forwards
        ''' both unchanged and returns a TimesheetInfo array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetTimesheets", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer) As Tracker.Info.TimesheetInfo()
            ' TimesheetType occupies position 0 and ID position 1, mirroring the parameter order
            ' that Invoke reads.
            Dim results() As Object = Me.Invoke("GetTimesheets", New Object() {TimesheetType, ID})
            Return CType(results(0), Tracker.Info.TimesheetInfo())
        End Function
        
        Public Function BeginGetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetTimesheets", New Object() {TimesheetType, ID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The TimesheetInfo array cast mirrors GetTimesheets, so synchronous and asynchronous
        ''' callers get results of the same shape.
        ''' </summary>
        Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.TimesheetInfo())
        End Function
        
        ''' <summary>
        ''' Sends one TimesheetInfo and returns an untyped Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveTimesheet", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo) As Object
            Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
        End Function
        
        Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a timesheet by ID and change stamp and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteTimesheet", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetUser takes a type string and an ID, like GetIssue and GetWorkspace, and returns a
        ''' UsersInfo array. The proxy gives the type string no meaning of its own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetUser", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUser(ByVal UserType As String, ByVal ID As Integer) As Tracker.Info.UsersInfo()
            ' UserType goes at position 0 and ID at position 1, and both are forwarded without
            ' checks.
            Dim results() As Object = Me.Invoke("GetUser", New Object() {UserType, ID})
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        Public Function BeginGetUser(ByVal UserType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUser", New Object() {UserType, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        ''' <summary>
        ''' AuthenticateUser sends email and password as two wrapped body elements, in that order,
        ''' and returns a UsersInfo array. The proxy transforms neither string. The array may be
        ''' Nothing or empty, so callers must check both before treating element 0 as the signed-in
        ''' user.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/AuthenticateUser", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AuthenticateUser(ByVal email As String, ByVal password As String) As Tracker.Info.UsersInfo()
            ' email is element 0 and password element 1. Swapping them still type-checks because
            ' both are strings, so the order must be kept by hand.
            Dim results() As Object = Me.Invoke("AuthenticateUser", New Object() {email, password})
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        ''' <summary>
        ''' Async sign-in. Both strings are kept in the argument array until the request body is
        ''' written.
        ''' </summary>
        Public Function BeginAuthenticateUser(ByVal email As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AuthenticateUser", New Object() {email, password}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the UsersInfo array for the sign-in request. A fault during the call is thrown
        ''' here instead of producing an empty array.
        ''' </summary>
        Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        ''' <summary>
        ''' GetUsers returns a UsersInfo array with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetUsers", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers() As Tracker.Info.UsersInfo()
            Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.UsersInfo())
        End Function
        
        ''' <summary>
        ''' SaveUser sends one UsersInfo through a parameter named users and returns an untyped
        ''' Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveUser", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveUser(ByVal users As Tracker.Info.UsersInfo) As Object
            Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveUser(ByVal users As Tracker.Info.UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
        End Function
        
        Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a user by usersID and change stamp and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteUser", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetWorkspace sends a type string and an ID and returns a WorkspacesInfo array. It
        ''' follows the same two-argument pattern as GetIssue, GetUser and GetTimesheets.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspace", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer) As Tracker.Info.WorkspacesInfo()
            ' WorkspaceType goes at position 0 and ID at position 1.
            Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {WorkspaceType, ID})
            Return CType(results(0), Tracker.Info.WorkspacesInfo())
        End Function
        
        Public Function BeginGetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspace", New Object() {WorkspaceType, ID}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspacesInfo())
        End Function
        
        ''' <summary>
        ''' GetWorkspaces returns a WorkspacesInfo array with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspaces", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspaces() As Tracker.Info.WorkspacesInfo()
            Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
            Return CType(results(0), Tracker.Info.WorkspacesInfo())
        End Function
        
        Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspacesInfo())
        End Function
        
        ''' <summary>
        ''' Sends one WorkspacesInfo through a parameter named workspaces and returns an untyped
        ''' Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveWorkspace", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo) As Object
            Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
        End Function
        
        Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a workspace by workspacesID and change stamp and returns a Boolean. Records of
        ''' other entity types that the server may link to this workspace are not touched by the
        ''' proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteWorkspace", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetWorkspaceModule fetches by module ID and returns a WorkspaceModulesInfo array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspaceModule", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspaceModule(ByVal workspaceModulesID As Integer) As Tracker.Info.WorkspaceModulesInfo()
            Dim results() As Object = Me.Invoke("GetWorkspaceModule", New Object() {workspaceModulesID})
            Return CType(results(0), Tracker.Info.WorkspaceModulesInfo())
        End Function
        
        Public Function BeginGetWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspaceModule", New Object() {workspaceModulesID}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceModulesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspaceModulesInfo())
        End Function
        
        ''' <summary>
        ''' GetWorkspaceModules returns a WorkspaceModulesInfo array with no arguments and no
        ''' workspace filter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspaceModules", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspaceModules() As Tracker.Info.WorkspaceModulesInfo()
            Dim results() As Object = Me.Invoke("GetWorkspaceModules", New Object(-1) {})
            Return CType(results(0), Tracker.Info.WorkspaceModulesInfo())
        End Function
        
        Public Function BeginGetWorkspaceModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspaceModules", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspaceModules(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceModulesInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspaceModulesInfo())
        End Function
        
        ''' <summary>
        ''' Sends one WorkspaceModulesInfo through a parameter named workspaceModule and returns an
        ''' untyped Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveWorkspaceModule", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWorkspaceModule(ByVal workspaceModule As Tracker.Info.WorkspaceModulesInfo) As Object
            Dim results() As Object = Me.Invoke("SaveWorkspaceModule", New Object() {workspaceModule})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveWorkspaceModule(ByVal workspaceModule As Tracker.Info.WorkspaceModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveWorkspaceModule", New Object() {workspaceModule}, callback, asyncState)
        End Function
        
        Public Function EndSaveWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a workspace module by ID and change stamp and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteWorkspaceModule", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetWorkspaceStatus fetches by status ID and returns a WorkspaceStatusInfo array. These
        ''' statuses use a different info type from the issue statuses above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspaceStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As Tracker.Info.WorkspaceStatusInfo()
            Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
            Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
        End Function
        
        Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
        End Function
        
        ''' <summary>
        ''' GetWorkspaceStatuses returns a WorkspaceStatusInfo array with no arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetWorkspaceStatuses", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWorkspaceStatuses() As Tracker.Info.WorkspaceStatusInfo()
            Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
            Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
        End Function
        
        Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
        End Function
        
        Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
        End Function
        
        ''' <summary>
        ''' Sends one WorkspaceStatusInfo and returns an untyped Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/SaveWorkspaceStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo) As Object
            Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
            Return CType(results(0), Object)
        End Function
        
        Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
        End Function
        
        Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Object)
        End Function
        
        ''' <summary>
        ''' Deletes a workspace status by ID and change stamp and returns a Boolean, the last of the
        ''' delete operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/DeleteWorkspaceStatus", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
            Return CType(results(0), Boolean)
        End Function
        
        Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
        End Function
        
        Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' GetDropDowns takes a workspace ID, named workSpaceID with a capital S, which is how the
        ''' element is spelled in the request. It returns a DropDownsInfo array built from whatever
        ''' the server sends for that workspace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetDropDowns", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDropDowns(ByVal workSpaceID As Integer) As Tracker.Info.DropDownsInfo()
            ' The workspace ID is the only argument, so the wrapped request has one child element.
            Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
            Return CType(results(0), Tracker.Info.DropDownsInfo())
        End Function
        
        Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
        End Function
        
        Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.DropDownsInfo()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), Tracker.Info.DropDownsInfo())
        End Function
        
        ''' <summary>
        ''' GetReport sends a report name and returns a DataSet, the only operation here that
        ''' returns a DataSet rather than an info array or a scalar. The DataSet's schema and data
        ''' both come from the response, so the tables and columns the caller sees depend on the
        ''' server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.example/Tracker/TrackerWS/DataServ/GetReport", RequestNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.example/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReport(ByVal ReportName As String) As System.Data.DataSet
            ' ReportName is forwarded as given, and the proxy neither checks it against known
            ' names nor escapes it beyond normal XML serialisation.
            Dim results() As Object = Me.Invoke("GetReport", New Object() {ReportName})
            ' The cast succeeds when the serializer rebuilt a DataSet, and Nothing passes through.
            ' Callers should check for Nothing and for the tables they need before reading rows.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Async report request. A large DataSet is transferred and deserialised before the
        ''' callback can fetch it through EndGetReport.
        ''' </summary>
        Public Function BeginGetReport(ByVal ReportName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetReport", New Object() {ReportName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the DataSet for the report request started by BeginGetReport, or throws the
        ''' fault raised while it ran.
        ''' </summary>
        Public Function EndGetReport(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0), System.Data.DataSet)
        End Function
        
    End Class
    
End Namespace
