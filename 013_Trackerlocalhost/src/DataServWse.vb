Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Tracker.Info

''' <summary>
''' Client proxy for the tracker data service. It inherits from the Web Services Enhancements
''' client protocol, so any WSE security or routing set on this instance goes out with every
''' call. Each operation comes in three forms: a blocking call, a Begin call and an End call.
''' DebuggerStepThrough makes the debugger step over these wrappers, so put breakpoints in the
''' calling code instead. The namespace given in WebServiceBinding has to match the Request and
''' Response namespaces on every method. If they differ, the service will not recognise the
''' wrapped elements.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="DataServSoap", Namespace:="http://www.trackerservice.example/TrackerWS/DataService"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Tracker.Info.IssuePriorityInfo())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(System.MarshalByRefObject))>  _
Public Class DataServWse
    Inherits Microsoft.Web.Services.WebServicesClientProtocol

    ''' <summary>
    ''' The constructor leaves the default endpoint in place. Callers that need another server
    ''' must assign Url after the object is built and before the first call.
    ''' </summary>
    Public Sub New()
        ' VB only accepts MyBase.New as the first statement of a constructor. Whatever state the
        ' WSE base class prepares is therefore in place before this class assigns Url and before
        ' any operation below can be called.
        MyBase.New()
        ' This assignment runs after the base constructor, so it replaces any Url the base
        ' class might have set. To point at a different endpoint, set Url on the instance;
        ' this line does not need editing for that.
        Me.Url = "http://localhost/trackerws/dataserv.asmx"
    End Sub

    ''' <summary>
    ''' The call uses Literal use and Wrapped style. The arguments go inside one element named
    ''' after the operation, and each argument element takes its parameter name exactly. Here
    ''' that name is workSpaceID, capital S included. Renaming the parameter changes the XML
    ''' that is sent, and the service will no longer pick the value up.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetDropDowns", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As Tracker.Info.DropDownsInfo
        ' Invoke finds this method's SOAP metadata by the name in the string. The string must
        ' therefore stay equal to this method's own name and to the operation name in the
        ' action URI. Renaming just one of the three stops the call from binding. The Object
        ' array has to follow the method's parameter order, because the values are serialized
        ' by position. A SOAP fault from the service is raised here as a SoapException, and a
        ' transport failure is raised as a WebException.
        Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
        ' Only results(0) is read, because a wrapped response holds a single return value.
        ' CType throws InvalidCastException if the service returns some other type. If the
        ' response carries no value, Nothing passes through unchanged.
        Return CType(results(0), Tracker.Info.DropDownsInfo)
    End Function

    ''' <summary>
    ''' BeginInvoke returns as soon as the request is queued. The callback, if one is given,
    ''' runs on a thread-pool thread and not on the caller's thread. Any code that touches UI
    ''' objects from there has to marshal back to the UI thread first.
    ''' </summary>
    Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string and the argument array mirror those in GetDropDowns, so BeginInvoke finds the
        ' same SOAP metadata and sends the same XML. For workSpaceID 7 the body is a GetDropDowns
        ' wrapper holding one workSpaceID element with the text 7. The IAsyncResult returned is
        ' the only handle on the pending request, so keep it until EndGetDropDowns is called.
        Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
    End Function

    ''' <summary>
    ''' This must be called with the IAsyncResult from BeginGetDropDowns on this same proxy
    ''' instance. Faults and transport errors are raised here and not in the Begin call. Without
    ''' a matching End call the failure is never seen.
    ''' </summary>
    Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.DropDownsInfo
        ' EndInvoke blocks until the reply has arrived if the call has not yet finished.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' EndInvoke is given no operation name, so the reply read here belongs to whichever Begin
        ' call produced asyncResult. The cast to DropDownsInfo is the only check that Begin and
        ' End were paired correctly, and it throws InvalidCastException when the reply holds some
        ' other type.
        Return CType(results(0), Tracker.Info.DropDownsInfo)
    End Function

    ''' <summary>
    ''' Ping has no arguments, and its result is untyped Object. Callers can rely on it
    ''' returning without an exception more than on the value it returns. Whatever the value is,
    ''' the serializer must be able to map it to a known type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/Ping", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping() As Object
        ' New Object(-1) {} is an array of length zero. It sends an empty wrapper element for
        ' an operation that takes no arguments. Passing Nothing here is not the same as
        ' passing this empty array.
        Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
        ' No cast is applied, so the caller gets the value exactly as the serializer produced it.
        ' A reply with no value gives Nothing, and a caller that only wants to know the service
        ' answered can ignore the value altogether.
        Return results(0)
    End Function

    ''' <summary>
    ''' The empty argument array matches the one Ping sends, so the asynchronous request is the same
    ''' as the blocking one. asyncState is never sent to the service. It only comes back through the
    ''' AsyncState property of the returned IAsyncResult, which lets one shared callback tell its
    ''' calls apart.
    ''' </summary>
    Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' Pass the IAsyncResult that BeginPing returned. Called from the callback, this does not wait,
    ''' because the callback only runs after the call has finished. Called earlier from another
    ''' thread, it holds that thread until the reply arrives.
    ''' </summary>
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in Ping, the value comes back as Object without a cast, so this line cannot throw
        ' InvalidCastException. Any type mismatch only shows up where the caller converts the
        ' value.
        Return results(0)
    End Function

    ''' <summary>
    ''' GetUsername sends no arguments. Any user identity the service uses to answer must
    ''' therefore travel outside the parameter list, for example in the proxy's credentials or
    ''' its WSE request context. Those must be set before this call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetUsername", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsername() As String
        ' The body is only an empty GetUsername wrapper, so two calls on the same proxy can differ
        ' only in what the instance attaches outside the argument list.
        Dim results() As Object = Me.Invoke("GetUsername", New Object(-1) {})
        ' CType to String leaves Nothing as Nothing, so a reply with no value reaches the caller
        ' as Nothing and not as an empty string. Code that calls Length or Trim on the result has
        ' to test for Nothing first.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This builds the same empty-argument request as GetUsername. Whatever identity the service
    ''' reads therefore has to be set on the proxy before this call is started, not just before
    ''' EndGetUsername.
    ''' </summary>
    Public Function BeginGetUsername(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUsername", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetUsername(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The Nothing rule of GetUsername holds here too: a missing value comes back as Nothing
        ' through CType. Only a fault or a transport error turns into an exception.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Returns every company as an array. An empty list can come back as Nothing or as an array
    ''' of length zero, so callers should handle both.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetCompanies", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanies() As Tracker.Info.CompanyInfo()
        ' The empty wrapper gives the service no filter, so the reply holds every company it
        ' chooses to return. Its size grows with the stored data, while GetCompany sends one ID
        ' instead.
        Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
        ' The cast checks only that the reply is a CompanyInfo array. The elements inside are not
        ' examined, so a caller walking the array should not assume each entry is set.
        Return CType(results(0), Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' This sends the same empty GetCompanies request without blocking. The callback, if one is
    ''' given, fires once, after the whole array has been received. For a large company list that
    ''' can be well after this method has returned.
    ''' </summary>
    Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
    End Function

    ''' <summary>
    ''' If this method is handed the IAsyncResult of another Begin call whose reply is also a
    ''' CompanyInfo array, such as BeginGetCompany, the cast below still succeeds. Only the caller's
    ''' own bookkeeping keeps the two apart.
    ''' </summary>
    Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' GetCompany takes one ID but is typed to return an array. Callers must check for Nothing
    ''' and for a length of zero before they read element 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetCompany", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany(ByVal companyID As Integer) As Tracker.Info.CompanyInfo()
        ' companyID is boxed into a one-element array and sent as an element named companyID. For
        ' companyID 12 the body is a GetCompany wrapper holding companyID with the text 12.
        ' Nothing here checks the range, so 0 or a negative value reaches the service unchanged.
        Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
        ' An ID with no match can come back as Nothing or as a zero-length array. Both pass this
        ' cast unchanged, so an error only appears once the caller indexes into the result.
        Return CType(results(0), Tracker.Info.CompanyInfo())
    End Function

    Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The same boxed companyID goes out as in GetCompany, so the wire request is identical.
        ' Only the moment at which the reply is read changes. The Integer is boxed by value here,
        ' so later changes to the caller's variable do not affect what is sent.
        Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
    End Function

    Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing and a zero-length array both pass this cast, exactly as in GetCompany, so the
        ' asynchronous caller needs the same length check before it reads element 0.
        Return CType(results(0), Tracker.Info.CompanyInfo())
    End Function

    ''' <summary>
    ''' The whole CompanyInfo goes as one wrapped element named company. The result is untyped
    ''' Object, so callers must cast it themselves, and only a type the serializer knows can
    ''' come back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveCompany", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveCompany(ByVal company As Tracker.Info.CompanyInfo) As Object
        ' company goes into the array as given, with no check for Nothing. The serializer writes
        ' the whole object as the company element. This proxy keeps no track of changed fields, so
        ' the service always receives the full record.
        Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
        ' Because nothing is cast, this line cannot throw InvalidCastException. The type of the
        ' reply is only tested where the caller converts it, and a reply with no value gives
        ' Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveCompany(ByVal company As Tracker.Info.CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The company reference goes into the argument array when this method runs. Leaving the
        ' object unchanged until EndSaveCompany returns removes any doubt about which state went
        ' to the service.
        Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
    End Function

    Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the reply untyped, just as SaveCompany does. Callers should test for
        ' Nothing before casting it to whatever type they expect.
        Return results(0)
    End Function

    ''' <summary>
    ''' Of all the delete calls, only this one returns Object and not Boolean. Callers cannot
    ''' assume CType(..., Boolean) will succeed and have to check the value's type first.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteCompany", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As Object
        ' The ID goes first and changeStamp second, matching the parameter order. Both values
        ' are sent exactly as passed.
        Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
        ' The reply is returned without CType, so no conversion to Boolean happens here. A caller
        ' expecting a Boolean can test TypeOf result Is Boolean before converting. A reply with no
        ' value comes back as Nothing, not as False as in the other deletes.
        Return results(0)
    End Function

    Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' companyID and changeStamp keep the order used by DeleteCompany. For companyID 5 and a
        ' stamp s, the wrapper holds companyID 5 followed by changeStamp s.
        Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' As in DeleteCompany, the untyped reply is passed straight through, so Nothing stays
        ' Nothing and does not turn into False.
        Return results(0)
    End Function

    ''' <summary>
    ''' Returns an array even though one historyID is asked for. Read element 0 only after
    ''' checking the length.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetHistory", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistory(ByVal historyID As Integer) As Tracker.Info.HistoryInfo()
        ' historyID is the only child of the GetHistory wrapper. For historyID 3 that is one
        ' historyID element with the text 3, and no range check stops 0 or a negative value.
        Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
        ' The reply is typed as an array even though one ID was asked for. A match, if the service
        ' sends one, sits at element 0, and no match may appear as Nothing or as a zero-length
        ' array.
        Return CType(results(0), Tracker.Info.HistoryInfo())
    End Function

    Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' On the wire this mirrors GetHistory: same operation string, same single boxed ID. Only
        ' the timing of reading the reply differs.
        Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
    End Function

    Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same cast as in GetHistory. An asyncResult from BeginGetHistories would also
        ' pass it, since that reply is a HistoryInfo array too.
        Return CType(results(0), Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' Takes no filter and returns the full HistoryInfo array in one response, so the size of
    ''' the reply grows with the amount of stored history.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetHistories", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistories() As Tracker.Info.HistoryInfo()
        ' The empty wrapper carries no filter, so the service alone decides how many histories
        ' come back.
        Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
        ' The whole reply is deserialized into one array before this cast. With a large history,
        ' the entire array sits in client memory before the caller sees any part of it.
        Return CType(results(0), Tracker.Info.HistoryInfo())
    End Function

    Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The reply for all histories can be large, so this form leaves the calling thread free
        ' while it is transferred. The callback runs only once the full array has been received.
        Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the complete HistoryInfo array, or Nothing if the reply carried no value.
        Return CType(results(0), Tracker.Info.HistoryInfo())
    End Function

    ''' <summary>
    ''' The result is untyped Object, as with the other Save calls, and the caller must cast it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveHistory", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveHistory(ByVal history As Tracker.Info.HistoryInfo) As Object
        ' history is sent whole as the history element. No check for Nothing is made before the
        ' call.
        Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
        ' The result is passed through as Object, so its actual type is settled only by the
        ' caller's own cast.
        Return results(0)
    End Function

    Public Function BeginSaveHistory(ByVal history As Tracker.Info.HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same SaveHistory string and history element as the blocking form, and it
        ' returns as soon as the request is under way.
        Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
    End Function

    Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is untyped, exactly as from SaveHistory, so the caller converts it after
        ' testing for Nothing.
        Return results(0)
    End Function

    ''' <summary>
    ''' Deletes by historyID together with changeStamp, and the reply is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteHistory", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' changeStamp is forwarded unchanged. This method neither creates nor checks it, so the
        ' service alone decides what it means.
        Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
        ' If results(0) is Nothing, CType to Boolean gives False. A False reply and a missing
        ' value therefore look the same to the caller.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The order, historyID then changeStamp, matches DeleteHistory, so both forms send the
        ' same two elements in the same sequence.
        Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Any fault the service raised for the delete is thrown here. A True or False result
        ' therefore always means the exchange itself completed.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' The parameter issueattachmentsID becomes the element name on the wire. Its lower-case
    ''' spelling is part of the message format.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueAttachment", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachment(ByVal issueattachmentsID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' issueattachmentsID is boxed and sent as the only child element. For 9 the request is a
        ' GetIssueAttachment wrapper holding issueattachmentsID with the text 9, and no check
        ' stops 0 or a negative value.
        Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentsID})
        Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
    End Function

    Public Function BeginGetIssueAttachment(ByVal issueattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The singular GetIssueAttachment string is what carries the ID. The plural
        ' GetIssueAttachments takes no arguments, so using that name here would no longer match
        ' this one-element array.
        Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentsID}, callback, asyncState)
    End Function

    Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' An asyncResult from BeginGetIssueAttachments would also pass this cast, because both
        ' operations reply with an IssueAttachmentsInfo array. Keep each End paired with its own
        ' Begin.
        Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' Returns every issue attachment in one response with no filter. Large attachment sets
    ''' make the reply large in the same proportion.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueAttachments", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachments() As Tracker.Info.IssueAttachmentsInfo()
        ' No ID is sent, unlike GetIssueAttachment, so the service returns its full attachment
        ' list in this single response.
        Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
        ' The whole list is deserialized into one array before this cast, so client memory use
        ' follows the size of the reply.
        Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
    End Function

    Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' For a large attachment list, this form lets the caller keep working while the reply
        ' arrives. EndGetIssueAttachments then hands back the finished array.
        Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0), Tracker.Info.IssueAttachmentsInfo())
    End Function

    ''' <summary>
    ''' The parameter name issueattachments is the element name sent, and its casing must match
    ''' the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveIssueAttachment", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo) As Object
        ' The single IssueAttachmentsInfo goes out whole in the issueattachments element, and
        ' nothing here checks it for Nothing first.
        Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
        ' The reply is untyped, so the caller decides how to read it. Nothing is possible when the
        ' reply holds no value.
        Return results(0)
    End Function

    Public Function BeginSaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This keeps the singular operation name and the issueattachments element of
        ' SaveIssueAttachment. Note that these differ from the plural name used by the delete.
        Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
    End Function

    Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw Object from the reply is returned as it is, matching SaveIssueAttachment.
        Return results(0)
    End Function

    ''' <summary>
    ''' The singular/plural pattern differs between calls: the delete is named
    ''' DeleteIssueAttachments, while the get-one and save calls use IssueAttachment. Check each
    ''' operation name on its own and do not infer it from the others.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteIssueAttachments", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' The plural operation name is the delete the service offers, even though only one
        ' issueattachmentsID is sent. ID 9 with stamp s goes out as issueattachmentsID 9 followed
        ' by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp})
        ' A reply of Nothing reads as False through CType, exactly like an explicit False from the
        ' service.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has to use the same plural string. No DeleteIssueAttachment operation
        ' exists on this proxy, so BeginInvoke would find no metadata under the singular name.
        Return Me.BeginInvoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A fault raised by the delete surfaces here, not in the Begin call. A Boolean result
        ' means the exchange completed.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' IssuePriorityInfo arrays are also listed in XmlInclude on the class. Removing that entry
    ''' does not affect this typed return, but it would affect values returned as Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssuePriority", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As Tracker.Info.IssuePriorityInfo()
        ' issuepriorityID, lower case up to ID, becomes the element name. For 2 the
        ' GetIssuePriority wrapper holds issuepriorityID with the text 2.
        Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
        ' Nothing and a zero-length array both pass the cast. Neither is turned into an empty
        ' array here, so callers handle both.
        Return CType(results(0), Tracker.Info.IssuePriorityInfo())
    End Function

    Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same element under the same operation as GetIssuePriority, so the service
        ' cannot tell the two forms apart.
        Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
    End Function

    Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Handed the result of BeginGetIssuePriorities, this cast would still succeed because the
        ' reply type is the same, so the pairing has to be kept by the caller.
        Return CType(results(0), Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' Returns all priorities in one array with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssuePriorities", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriorities() As Tracker.Info.IssuePriorityInfo()
        ' No argument is sent, so every priority the service returns arrives in one reply.
        Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
        ' The array keeps the order its elements had in the reply, because no sorting or filtering
        ' happens on this side.
        Return CType(results(0), Tracker.Info.IssuePriorityInfo())
    End Function

    Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is sent without blocking. asyncState comes back unchanged through the IAsyncResult,
        ' so one callback can serve several lookups.
        Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing passes through this cast. A caller that binds the result to a list should treat
        ' Nothing as an empty set of priorities.
        Return CType(results(0), Tracker.Info.IssuePriorityInfo())
    End Function

    ''' <summary>
    ''' The single IssuePriorityInfo is sent as the element issuepriority, and the result comes
    ''' back as Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveIssuePriority", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo) As Object
        ' issuepriority is serialized as a whole, so every property the serializer includes is
        ' sent, whether or not it changed.
        Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
        ' The result is handed back without conversion, so it may be a boxed value, an object or
        ' Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same issuepriority element as the blocking save, under the same operation
        ' string.
        Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
    End Function

    Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Like SaveIssuePriority, this returns the reply value untouched.
        Return results(0)
    End Function

    ''' <summary>
    ''' The reply is read as Boolean. A missing value reads as False through CType.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteIssuePriority", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        ' issuepriorityID comes first and changeStamp second. The values are serialized by
        ' position into the elements the parameters define, so this array has to keep that order.
        Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is sent with the same two values, in the same order, as DeleteIssuePriority.
        Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A reply with no value reads as False here too, so the asynchronous result cannot
        ' separate a missing value from a False answer either.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' GetIssue takes issuesID, with a plural s, and returns an array. Check for Nothing and
    ''' for the length before indexing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssue", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssue(ByVal issuesID As Integer) As Tracker.Info.IssuesInfo()
        ' The ID travels as issuesID, the parameter's own spelling. For 15 the GetIssue wrapper
        ' holds issuesID with the text 15.
        Dim results() As Object = Me.Invoke("GetIssue", New Object() {issuesID})
        ' An IssuesInfo array comes back even for one ID. A zero-length array and Nothing both get
        ' through this cast untouched.
        Return CType(results(0), Tracker.Info.IssuesInfo())
    End Function

    Public Function BeginGetIssue(ByVal issuesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the singular GetIssue name with one argument. The plural GetIssues takes none,
        ' so swapping the names would leave the argument count mismatched.
        Return Me.BeginInvoke("GetIssue", New Object() {issuesID}, callback, asyncState)
    End Function

    Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Any fault from the service about the requested issue surfaces here and not in
        ' BeginGetIssue.
        Return CType(results(0), Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' Returns all issues at once with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssues", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssues() As Tracker.Info.IssuesInfo()
        ' The empty wrapper asks for every issue, so the size of the reply follows the number of
        ' issues the service returns.
        Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
        ' The full array is built before this cast runs. The caller therefore gets all issues at
        ' once, or on failure an exception and none of them.
        Return CType(results(0), Tracker.Info.IssuesInfo())
    End Function

    Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' For a long issue list this form keeps the calling thread free. The callback fires once,
        ' after the complete list has arrived.
        Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the same IssuesInfo array that the blocking call would, or Nothing.
        Return CType(results(0), Tracker.Info.IssuesInfo())
    End Function

    ''' <summary>
    ''' The parameter is named issues but holds a single IssuesInfo. The element name issues is
    ''' what goes on the wire.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveIssue", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssue(ByVal issues As Tracker.Info.IssuesInfo) As Object
        ' issues is sent whole under the element name issues. Renaming the parameter to the
        ' singular would change that element name on the wire.
        Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
        ' The reply stays untyped, so callers cast it themselves after testing for Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveIssue(ByVal issues As Tracker.Info.IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same single IssuesInfo as the issues element, exactly as SaveIssue does.
        Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
    End Function

    Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is untyped, as in SaveIssue.
        Return results(0)
    End Function

    ''' <summary>
    ''' issuesID comes first and changeStamp second, the same order as every other delete call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteIssue", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        ' For issuesID 15 and stamp s, the wrapper holds issuesID 15 followed by changeStamp s.
        ' The stamp is passed through without being inspected.
        Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
        ' CType maps a missing reply to False, so it looks exactly like an explicit False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form sends exactly the two values that DeleteIssue would, in the same order.
        Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Errors raised for the delete surface here, after the request has already gone out.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns an IssueStatusInfo array for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As Tracker.Info.IssueStatusInfo()
        ' issuestatusID is the element name. For 4 the GetIssueStatus wrapper holds issuestatusID
        ' with the text 4.
        Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
        ' The reply is typed as an IssueStatusInfo array. A found status, if any, sits at element
        ' 0, and nothing here guarantees that element exists.
        Return CType(results(0), Tracker.Info.IssueStatusInfo())
    End Function

    Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is the same request as GetIssueStatus. The ID is boxed by value when this method
        ' runs.
        Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
    End Function

    Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply type is checked only by this cast, so an asyncResult from
        ' BeginGetIssueStatuses would pass it as well.
        Return CType(results(0), Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' Returns every issue status with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueStatuses", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatuses() As Tracker.Info.IssueStatusInfo()
        ' GetIssueStatuses, with the plural ending es, is the operation for the full list and
        ' takes no argument.
        Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
        ' The array may be empty or Nothing when no statuses exist, and both reach the caller
        ' unchanged.
        Return CType(results(0), Tracker.Info.IssueStatusInfo())
    End Function

    Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The plural string has to match GetIssueStatuses exactly. The singular form expects an
        ' ID, which this empty array does not supply.
        Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the full status array once the asynchronous call has completed.
        Return CType(results(0), Tracker.Info.IssueStatusInfo())
    End Function

    ''' <summary>
    ''' The element is named issuestatus, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveIssueStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo) As Object
        ' issuestatus goes out as one element holding the whole object, and this method adds
        ' nothing to it.
        Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
        ' The untyped result is passed straight back to the caller.
        Return results(0)
    End Function

    Public Function BeginSaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same issuestatus element as the blocking save.
        Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
    End Function

    Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the raw reply value, as SaveIssueStatus does.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteIssueStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        ' issuestatusID is sent first and changeStamp second. For 4 and s the wrapper holds
        ' issuestatusID 4 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
        ' A Nothing from the service becomes False through CType.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This mirrors DeleteIssueStatus argument for argument, so both forms produce the same
        ' request.
        Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A fault from the delete is raised here, after the request has been sent.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns an IssueTypeInfo array for one issuetypeID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueType", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As Tracker.Info.IssueTypeInfo()
        ' issuetypeID is the element name. For 6 the GetIssueType wrapper holds issuetypeID with
        ' the text 6, and the range is not checked.
        Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
        ' Both Nothing and an empty IssueTypeInfo array come through this cast as they are.
        Return CType(results(0), Tracker.Info.IssueTypeInfo())
    End Function

    Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The ID is boxed into the array here, so the value sent is the one passed at call time.
        Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
    End Function

    Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Pair this with BeginGetIssueType. The cast would also accept a GetIssueTypes reply,
        ' since both are IssueTypeInfo arrays.
        Return CType(results(0), Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' Returns all issue types with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetIssueTypes", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueTypes() As Tracker.Info.IssueTypeInfo()
        ' With no argument, every issue type the service returns comes back in one response.
        Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
        ' No sorting or filtering is applied to the array on this side.
        Return CType(results(0), Tracker.Info.IssueTypeInfo())
    End Function

    Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the same empty request as GetIssueTypes without waiting for the reply.
        Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing, just as the blocking call does.
        Return CType(results(0), Tracker.Info.IssueTypeInfo())
    End Function

    ''' <summary>
    ''' The element is named issuetype, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveIssueType", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo) As Object
        ' issuetype is sent whole as the issuetype element.
        Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
        ' The reply is returned untouched as Object.
        Return results(0)
    End Function

    Public Function BeginSaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same element and operation string as SaveIssueType.
        Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
    End Function

    Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is untyped, matching SaveIssueType.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteIssueType", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        ' issuetypeID goes first and changeStamp second. The stamp is forwarded exactly as given,
        ' including Nothing.
        Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
        ' A missing reply and a False reply both come out as False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This builds the same two-element request as DeleteIssueType.
        Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Faults from the delete appear here, not in BeginDeleteIssueType.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' The operation names use ProductModule in the singular, while the element is named
    ''' productmodulesID in the plural. Both spellings are part of the message format.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetProductModule", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModule(ByVal productmodulesID As Integer) As Tracker.Info.ProductModulesInfo()
        ' The singular operation carries the plural-named element productmodulesID. For 8 the
        ' wrapper holds productmodulesID with the text 8.
        Dim results() As Object = Me.Invoke("GetProductModule", New Object() {productmodulesID})
        ' The reply is a ProductModulesInfo array, possibly empty or Nothing, and the cast changes
        ' neither.
        Return CType(results(0), Tracker.Info.ProductModulesInfo())
    End Function

    Public Function BeginGetProductModule(ByVal productmodulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This keeps both the singular operation name and the one-element array of
        ' GetProductModule. Changing either one alone breaks the match with the operation's
        ' metadata.
        Return Me.BeginInvoke("GetProductModule", New Object() {productmodulesID}, callback, asyncState)
    End Function

    Public Function EndGetProductModule(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A GetProductModules reply would also satisfy this cast, so keep each Begin and End
        ' paired.
        Return CType(results(0), Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' Returns every product module with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetProductModules", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModules() As Tracker.Info.ProductModulesInfo()
        ' The plural GetProductModules takes no argument and returns every module the service
        ' sends.
        Dim results() As Object = Me.Invoke("GetProductModules", New Object(-1) {})
        ' The whole module list is in client memory once this cast runs.
        Return CType(results(0), Tracker.Info.ProductModulesInfo())
    End Function

    Public Function BeginGetProductModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the plural name with an empty array, exactly as GetProductModules does.
        Return Me.BeginInvoke("GetProductModules", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetProductModules(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the module list or Nothing.
        Return CType(results(0), Tracker.Info.ProductModulesInfo())
    End Function

    ''' <summary>
    ''' The single ProductModulesInfo is sent as the element productmodules.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveProductModule", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo) As Object
        ' productmodules, in the plural, is the element that carries the single
        ' ProductModulesInfo.
        Dim results() As Object = Me.Invoke("SaveProductModule", New Object() {productmodules})
        ' The result is returned without conversion, so the caller casts it.
        Return results(0)
    End Function

    Public Function BeginSaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same productmodules element as the blocking save.
        Return Me.BeginInvoke("SaveProductModule", New Object() {productmodules}, callback, asyncState)
    End Function

    Public Function EndSaveProductModule(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The untyped result is passed back as it is.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteProductModule", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String) As Boolean
        ' productmodulesID is sent, then changeStamp, under the singular DeleteProductModule
        ' operation.
        Dim results() As Object = Me.Invoke("DeleteProductModule", New Object() {productmodulesID, changeStamp})
        ' Nothing reads as False through CType.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same operation name and argument order as DeleteProductModule.
        Return Me.BeginInvoke("DeleteProductModule", New Object() {productmodulesID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteProductModule(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Faults from the delete surface here, once the reply has been read.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a ProductsInfo array for one productsID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetProduct", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProduct(ByVal productsID As Integer) As Tracker.Info.ProductsInfo()
        ' productsID is sent as the single element. For 10 the GetProduct wrapper holds productsID
        ' with the text 10.
        Dim results() As Object = Me.Invoke("GetProduct", New Object() {productsID})
        ' An ID with no match may give Nothing or an empty ProductsInfo array, so the caller
        ' checks both before indexing.
        Return CType(results(0), Tracker.Info.ProductsInfo())
    End Function

    Public Function BeginGetProduct(ByVal productsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This reuses GetProduct's operation string and the boxed ID, so the request matches the
        ' blocking form.
        Return Me.BeginInvoke("GetProduct", New Object() {productsID}, callback, asyncState)
    End Function

    Public Function EndGetProduct(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The ProductsInfo array cast is the only check made on the reply's type.
        Return CType(results(0), Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' Returns all products with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetProducts", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProducts() As Tracker.Info.ProductsInfo()
        ' This sends an empty request that asks for all products.
        Dim results() As Object = Me.Invoke("GetProducts", New Object(-1) {})
        ' The entire product list is deserialized before this method returns.
        Return CType(results(0), Tracker.Info.ProductsInfo())
    End Function

    Public Function BeginGetProducts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This is the same request sent without blocking. asyncState returns through the
        ' IAsyncResult untouched.
        Return Me.BeginInvoke("GetProducts", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetProducts(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing, as GetProducts does.
        Return CType(results(0), Tracker.Info.ProductsInfo())
    End Function

    ''' <summary>
    ''' The element is named products, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveProduct", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProduct(ByVal products As Tracker.Info.ProductsInfo) As Object
        ' products, in the plural, names the element that holds one ProductsInfo.
        Dim results() As Object = Me.Invoke("SaveProduct", New Object() {products})
        ' The raw result is returned as Object.
        Return results(0)
    End Function

    Public Function BeginSaveProduct(ByVal products As Tracker.Info.ProductsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same products element as SaveProduct.
        Return Me.BeginInvoke("SaveProduct", New Object() {products}, callback, asyncState)
    End Function

    Public Function EndSaveProduct(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is untyped, as in SaveProduct.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteProduct", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String) As Boolean
        ' productsID goes first and changeStamp second. For 10 and s the wrapper holds productsID
        ' 10 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteProduct", New Object() {productsID, changeStamp})
        ' A missing reply gives False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same two values, in the same order, as DeleteProduct.
        Return Me.BeginInvoke("DeleteProduct", New Object() {productsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteProduct(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Any fault from the delete is thrown here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a RolesInfo array for one rolesID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetRole", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRole(ByVal rolesID As Integer) As Tracker.Info.RolesInfo()
        ' rolesID is the element name. For 1 the GetRole wrapper holds rolesID with the text 1.
        Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
        ' A RolesInfo array comes back even for one role. Empty arrays and Nothing pass through
        ' the cast unchanged.
        Return CType(results(0), Tracker.Info.RolesInfo())
    End Function

    Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same singular GetRole operation and boxed ID as the blocking call.
        Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
    End Function

    Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Only the RolesInfo array type is checked, so a GetRoles reply would also be accepted
        ' here.
        Return CType(results(0), Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' Returns all roles with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetRoles", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRoles() As Tracker.Info.RolesInfo()
        ' No argument is sent, so every role the service returns arrives in this reply.
        Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
        ' The roles are neither sorted nor filtered on this side.
        Return CType(results(0), Tracker.Info.RolesInfo())
    End Function

    Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the plural GetRoles with an empty array, matching the blocking form.
        Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the roles array or Nothing.
        Return CType(results(0), Tracker.Info.RolesInfo())
    End Function

    ''' <summary>
    ''' The element is named roles, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveRole", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveRole(ByVal roles As Tracker.Info.RolesInfo) As Object
        ' roles, in the plural, is the element name for the single RolesInfo being saved.
        Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
        ' The result is untyped, so the caller casts it after testing for Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveRole(ByVal roles As Tracker.Info.RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same roles element as SaveRole.
        Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
    End Function

    Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply value is returned untouched.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteRole", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        ' rolesID goes first and changeStamp second, both forwarded unchanged.
        Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
        ' A missing reply reads as False, the same as an explicit False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends exactly the request that DeleteRole would.
        Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A fault from the delete surfaces here rather than in BeginDeleteRole.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a TestResultsInfo array for one testresultsID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTestResult", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResult(ByVal testresultsID As Integer) As Tracker.Info.TestResultsInfo()
        ' testresultsID is the element name. For 11 the GetTestResult wrapper holds testresultsID
        ' with the text 11.
        Dim results() As Object = Me.Invoke("GetTestResult", New Object() {testresultsID})
        ' Even one test result arrives in a TestResultsInfo array, so check for Nothing and for
        ' length before reading element 0.
        Return CType(results(0), Tracker.Info.TestResultsInfo())
    End Function

    Public Function BeginGetTestResult(ByVal testresultsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The singular GetTestResult string carries the ID, while the plural takes none, so the
        ' two names cannot be swapped.
        Return Me.BeginInvoke("GetTestResult", New Object() {testresultsID}, callback, asyncState)
    End Function

    Public Function EndGetTestResult(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast is the only reply check, so a GetTestResults reply would pass it as well.
        Return CType(results(0), Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' Returns all test results with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTestResults", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResults() As Tracker.Info.TestResultsInfo()
        ' This asks for every test result, with no filter in the empty wrapper.
        Dim results() As Object = Me.Invoke("GetTestResults", New Object(-1) {})
        ' The whole result set is deserialized into one array before the caller sees it.
        Return CType(results(0), Tracker.Info.TestResultsInfo())
    End Function

    Public Function BeginGetTestResults(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the full-list request without blocking. The callback runs once the complete
        ' array has been received.
        Return Me.BeginInvoke("GetTestResults", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetTestResults(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing, as GetTestResults does.
        Return CType(results(0), Tracker.Info.TestResultsInfo())
    End Function

    ''' <summary>
    ''' The element is named testresults, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveTestResult", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo) As Object
        ' testresults, in the plural, carries the single TestResultsInfo being saved.
        Dim results() As Object = Me.Invoke("SaveTestResult", New Object() {testresults})
        ' The result is untyped, so the caller settles its type.
        Return results(0)
    End Function

    Public Function BeginSaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same testresults element as SaveTestResult.
        Return Me.BeginInvoke("SaveTestResult", New Object() {testresults}, callback, asyncState)
    End Function

    Public Function EndSaveTestResult(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw reply value is passed back.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteTestResult", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String) As Boolean
        ' testresultsID goes first and changeStamp second. For 11 and s the wrapper holds
        ' testresultsID 11 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteTestResult", New Object() {testresultsID, changeStamp})
        ' Nothing becomes False through CType.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This mirrors DeleteTestResult value for value.
        Return Me.BeginInvoke("DeleteTestResult", New Object() {testresultsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteTestResult(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Delete faults are raised here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a TestsInfo array for one testsID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTest", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTest(ByVal testsID As Integer) As Tracker.Info.TestsInfo()
        ' testsID is the element name. For 20 the GetTest wrapper holds testsID with the text 20.
        Dim results() As Object = Me.Invoke("GetTest", New Object() {testsID})
        ' The reply is a TestsInfo array, so a found test sits at element 0 and a miss may be
        ' Nothing or empty.
        Return CType(results(0), Tracker.Info.TestsInfo())
    End Function

    Public Function BeginGetTest(ByVal testsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same GetTest string and boxed ID as the blocking call.
        Return Me.BeginInvoke("GetTest", New Object() {testsID}, callback, asyncState)
    End Function

    Public Function EndGetTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Only the array type is checked, so a GetTests reply would also pass this cast.
        Return CType(results(0), Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' Returns all tests with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTests", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTests() As Tracker.Info.TestsInfo()
        ' No argument is sent, so all tests the service returns come back together.
        Dim results() As Object = Me.Invoke("GetTests", New Object(-1) {})
        ' The full TestsInfo array is built before this cast runs.
        Return CType(results(0), Tracker.Info.TestsInfo())
    End Function

    Public Function BeginGetTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same empty GetTests request without blocking.
        Return Me.BeginInvoke("GetTests", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.TestsInfo())
    End Function

    ''' <summary>
    ''' The operation is named SaveTess, and the method name, the action URI and the Invoke
    ''' string all use that spelling. They have to stay identical to each other and to the
    ''' service's operation name, or Invoke will not find the method.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveTess", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTess(ByVal tests As Tracker.Info.TestsInfo) As Object
        ' This string has to match SaveTess in the action URI exactly. It is not derived from
        ' the Tests naming used by the other test calls.
        Dim results() As Object = Me.Invoke("SaveTess", New Object() {tests})
        ' The reply comes back as Object, as with every other save, so the caller casts it after
        ' testing for Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveTess(ByVal tests As Tracker.Info.TestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has to pass the same SaveTess string. No SaveTests operation exists on
        ' this proxy, so BeginInvoke would find no metadata under that name.
        Return Me.BeginInvoke("SaveTess", New Object() {tests}, callback, asyncState)
    End Function

    Public Function EndSaveTess(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The untyped result is returned as SaveTess returns it.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete operation is named DeleteTest, while the save operation is named SaveTess.
    ''' Each name has to match the service separately.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteTest", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTest(ByVal testsID As Integer, ByVal changeStamp As String) As Boolean
        ' testsID goes first and changeStamp second, sent under the operation name DeleteTest.
        Dim results() As Object = Me.Invoke("DeleteTest", New Object() {testsID, changeStamp})
        ' A missing reply reads as False through CType.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteTest(ByVal testsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same DeleteTest string and argument order as the blocking call.
        Return Me.BeginInvoke("DeleteTest", New Object() {testsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Any fault from the delete surfaces here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a TimesheetInfo array for one timesheetID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTimesheet", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheet(ByVal timesheetID As Integer) As Tracker.Info.TimesheetInfo()
        ' timesheetID is the element name. For 30 the GetTimesheet wrapper holds timesheetID with
        ' the text 30.
        Dim results() As Object = Me.Invoke("GetTimesheet", New Object() {timesheetID})
        ' Nothing and a zero-length TimesheetInfo array both pass this cast, so check both before
        ' indexing.
        Return CType(results(0), Tracker.Info.TimesheetInfo())
    End Function

    Public Function BeginGetTimesheet(ByVal timesheetID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same singular operation and boxed ID as GetTimesheet.
        Return Me.BeginInvoke("GetTimesheet", New Object() {timesheetID}, callback, asyncState)
    End Function

    Public Function EndGetTimesheet(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A GetTimesheets reply would also satisfy this cast, so keep Begin and End paired.
        Return CType(results(0), Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' Returns every timesheet with no filter, so the size of the reply grows with the stored
    ''' entries.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetTimesheets", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheets() As Tracker.Info.TimesheetInfo()
        ' The empty wrapper asks for every timesheet, with no date or user filter sent from here.
        Dim results() As Object = Me.Invoke("GetTimesheets", New Object(-1) {})
        ' The whole set is held in one array once this cast completes.
        Return CType(results(0), Tracker.Info.TimesheetInfo())
    End Function

    Public Function BeginGetTimesheets(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This form suits the potentially large full list: the call returns at once and the
        ' callback fires after the full reply has arrived.
        Return Me.BeginInvoke("GetTimesheets", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.TimesheetInfo())
    End Function

    ''' <summary>
    ''' The element is named timesheet, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveTimesheet", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo) As Object
        ' timesheet is sent whole as the timesheet element, with no check for Nothing first.
        Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
        ' The result is untyped and is returned as it stands.
        Return results(0)
    End Function

    Public Function BeginSaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same timesheet element as SaveTimesheet.
        Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
    End Function

    Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw reply value is passed back.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteTimesheet", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        ' timesheetID goes first and changeStamp second. For 30 and s the wrapper holds
        ' timesheetID 30 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
        ' A missing reply gives False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same two values as DeleteTimesheet, in the same order.
        Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Delete faults are raised here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' The parameter is sent as an element named userID, while DeleteUser sends usersID. Each
    ''' name has to match its own operation on the service, so the two cannot be unified on this
    ''' side alone.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetUser", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUser(ByVal userID As Integer) As Tracker.Info.UsersInfo()
        ' For userID 3 the GetUser wrapper holds an element named userID with the text 3. No range
        ' check is made.
        Dim results() As Object = Me.Invoke("GetUser", New Object() {userID})
        ' The reply is a UsersInfo array even for one user, and Nothing or an empty array passes
        ' this cast.
        Return CType(results(0), Tracker.Info.UsersInfo())
    End Function

    Public Function BeginGetUser(ByVal userID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This keeps the userID element name of GetUser, so the asynchronous request matches the
        ' blocking one.
        Return Me.BeginInvoke("GetUser", New Object() {userID}, callback, asyncState)
    End Function

    Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast would also accept a GetUsers reply, since both are UsersInfo arrays.
        Return CType(results(0), Tracker.Info.UsersInfo())
    End Function

    ''' <summary>
    ''' AuthenticateUser sends no arguments, the same as GetUsername. Whatever identifies the
    ''' user has to be attached to the proxy before the call, and the only answer that comes
    ''' back is a String.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/AuthenticateUser", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuthenticateUser() As String
        ' The body is an empty AuthenticateUser wrapper, so anything that identifies the user has
        ' to travel with the proxy instance and not in the arguments.
        Dim results() As Object = Me.Invoke("AuthenticateUser", New Object(-1) {})
        ' CType leaves a missing value as Nothing, so callers must handle Nothing as well as any
        ' string the service sends.
        Return CType(results(0), String)
    End Function

    Public Function BeginAuthenticateUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This builds the same empty request as AuthenticateUser, so the proxy's identity settings
        ' must be in place before this call starts.
        Return Me.BeginInvoke("AuthenticateUser", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Faults and transport errors from the authentication call are raised here. A returned
        ' string, or Nothing, means the exchange completed.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Returns every user with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetUsers", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As Tracker.Info.UsersInfo()
        ' No argument is sent, so every user the service returns comes back in one array.
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        ' The complete UsersInfo array is deserialized before the caller receives it.
        Return CType(results(0), Tracker.Info.UsersInfo())
    End Function

    Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same empty GetUsers request without blocking.
        Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.UsersInfo())
    End Function

    ''' <summary>
    ''' The single UsersInfo is sent as the element users, and the result comes back as Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveUser", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveUser(ByVal users As Tracker.Info.UsersInfo) As Object
        ' users, in the plural, carries the single UsersInfo being saved, with no check for
        ' Nothing before the call.
        Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
        ' The untyped reply is passed straight back.
        Return results(0)
    End Function

    Public Function BeginSaveUser(ByVal users As Tracker.Info.UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same users element as SaveUser.
        Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
    End Function

    Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is untyped, as in SaveUser.
        Return results(0)
    End Function

    ''' <summary>
    ''' The element is named usersID here and userID in GetUser. Renaming either one changes the
    ''' XML that the matching operation receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteUser", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        ' usersID goes first and changeStamp second. For 3 and s the wrapper holds usersID 3
        ' followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
        ' Nothing from the service reads as False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This mirrors DeleteUser, including the usersID element name.
        Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A fault from the delete surfaces here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a WorkspaceAttachmentsInfo array for one workspaceattachmentsID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceAttachment", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer) As Tracker.Info.WorkspaceAttachmentsInfo()
        ' workspaceattachmentsID is the element name. For 14 the GetWorkspaceAttachment wrapper
        ' holds workspaceattachmentsID with the text 14.
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID})
        ' The reply is a WorkspaceAttachmentsInfo array, and Nothing or an empty array passes the
        ' cast unchanged.
        Return CType(results(0), Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    Public Function BeginGetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The singular name carries the ID, while the plural GetWorkspaceAttachments takes none.
        Return Me.BeginInvoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Only the array type is checked, so the reply of the list call would also pass.
        Return CType(results(0), Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' Returns every workspace attachment in one response with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceAttachments", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachments() As Tracker.Info.WorkspaceAttachmentsInfo()
        ' No filter is sent, so the reply holds every workspace attachment the service returns.
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachments", New Object(-1) {})
        ' The whole attachment list is deserialized into one array before this returns.
        Return CType(results(0), Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    Public Function BeginGetWorkspaceAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same full-list request without blocking. The callback fires after the
        ' complete list is in.
        Return Me.BeginInvoke("GetWorkspaceAttachments", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.WorkspaceAttachmentsInfo())
    End Function

    ''' <summary>
    ''' The element is named workspaceattachments, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveWorkspaceAttachment", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo) As Object
        ' workspaceattachments, in the plural, carries the single record being saved.
        Dim results() As Object = Me.Invoke("SaveWorkspaceAttachment", New Object() {workspaceattachments})
        ' The untyped result is returned as it stands.
        Return results(0)
    End Function

    Public Function BeginSaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same workspaceattachments element as SaveWorkspaceAttachment.
        Return Me.BeginInvoke("SaveWorkspaceAttachment", New Object() {workspaceattachments}, callback, asyncState)
    End Function

    Public Function EndSaveWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw reply value is passed back.
        Return results(0)
    End Function

    ''' <summary>
    ''' The operation is named DeleteWorkspaceAttachmens, and the method, the action URI and the
    ''' Invoke string all spell it that way. Changing any one of them alone breaks the binding.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteWorkspaceAttachmens", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' This name has to stay identical to the method name and to the action URI above.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp})
        ' A missing reply reads as False through CType, exactly like an explicit False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form must pass the same DeleteWorkspaceAttachmens string. Any other spelling
        ' has no metadata on this proxy.
        Return Me.BeginInvoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteWorkspaceAttachmens(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Faults from the delete are raised here, after the request has gone out.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a WorkspacesInfo array for one workspacesID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspace", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspace(ByVal workspacesID As Integer) As Tracker.Info.WorkspacesInfo()
        ' workspacesID is the element name. For 2 the GetWorkspace wrapper holds workspacesID with
        ' the text 2.
        Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {workspacesID})
        ' The reply is a WorkspacesInfo array, which may be empty or Nothing when no workspace
        ' matches.
        Return CType(results(0), Tracker.Info.WorkspacesInfo())
    End Function

    Public Function BeginGetWorkspace(ByVal workspacesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same singular operation and boxed ID as GetWorkspace.
        Return Me.BeginInvoke("GetWorkspace", New Object() {workspacesID}, callback, asyncState)
    End Function

    Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A GetWorkspaces reply would also pass this cast, so keep each End with its own Begin.
        Return CType(results(0), Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' Returns all workspaces with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaces", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaces() As Tracker.Info.WorkspacesInfo()
        ' No argument is sent, so all workspaces the service returns arrive in one reply.
        Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
        ' The array is returned as deserialized, without sorting.
        Return CType(results(0), Tracker.Info.WorkspacesInfo())
    End Function

    Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This starts the same empty GetWorkspaces request without waiting.
        Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.WorkspacesInfo())
    End Function

    ''' <summary>
    ''' The element is named workspaces, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveWorkspace", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo) As Object
        ' workspaces, in the plural, is the element holding the single WorkspacesInfo.
        Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
        ' The result is untyped, so the caller casts it after testing for Nothing.
        Return results(0)
    End Function

    Public Function BeginSaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same workspaces element as SaveWorkspace.
        Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
    End Function

    Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply value is returned untouched.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteWorkspace", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        ' workspacesID goes first and changeStamp second. For 2 and s the wrapper holds
        ' workspacesID 2 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
        ' A missing reply gives False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same two values, in the same order, as DeleteWorkspace.
        Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A delete fault is raised here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a WorkspaceStatusInfo array for one workspacestatusID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As Tracker.Info.WorkspaceStatusInfo()
        ' workspacestatusID is the element name. For 5 the GetWorkspaceStatus wrapper holds
        ' workspacestatusID with the text 5.
        Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
        ' Nothing and an empty WorkspaceStatusInfo array both get through this cast.
        Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
    End Function

    Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same request as GetWorkspaceStatus, with the ID boxed by value at call
        ' time.
        Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Only the array type is checked, so a GetWorkspaceStatuses reply would also pass.
        Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' Returns all workspace statuses with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceStatuses", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatuses() As Tracker.Info.WorkspaceStatusInfo()
        ' The plural ending es marks the operation for the full list, which takes no argument.
        Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
        ' The list is returned in reply order, neither filtered nor sorted here.
        Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
    End Function

    Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The plural string has to match GetWorkspaceStatuses exactly to go with this empty array.
        Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the status array or Nothing.
        Return CType(results(0), Tracker.Info.WorkspaceStatusInfo())
    End Function

    ''' <summary>
    ''' The element is named workspacestatus, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveWorkspaceStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo) As Object
        ' workspacestatus is sent whole as one element.
        Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
        ' The untyped reply is passed back for the caller to cast.
        Return results(0)
    End Function

    Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same workspacestatus element as SaveWorkspaceStatus.
        Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
    End Function

    Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw reply value is returned.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteWorkspaceStatus", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        ' workspacestatusID goes first and changeStamp second. For 5 and s the wrapper holds
        ' workspacestatusID 5 followed by changeStamp s.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
        ' Nothing becomes False through CType.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This mirrors DeleteWorkspaceStatus value for value.
        Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Delete faults surface here.
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Returns a WorkspaceTestsInfo array for one workspacetestsID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceTest", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTest(ByVal workspacetestsID As Integer) As Tracker.Info.WorkspaceTestsInfo()
        ' workspacetestsID is the element name. For 12 the GetWorkspaceTest wrapper holds
        ' workspacetestsID with the text 12.
        Dim results() As Object = Me.Invoke("GetWorkspaceTest", New Object() {workspacetestsID})
        ' The reply is a WorkspaceTestsInfo array, possibly empty or Nothing, so check it before
        ' reading element 0.
        Return CType(results(0), Tracker.Info.WorkspaceTestsInfo())
    End Function

    Public Function BeginGetWorkspaceTest(ByVal workspacetestsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the singular name with one ID, exactly as GetWorkspaceTest does.
        Return Me.BeginInvoke("GetWorkspaceTest", New Object() {workspacetestsID}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A GetWorkspaceTests reply would also satisfy this cast, so keep Begin and End paired.
        Return CType(results(0), Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' Returns all workspace tests with no argument.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/GetWorkspaceTests", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTests() As Tracker.Info.WorkspaceTestsInfo()
        ' No argument is sent, so every workspace test the service returns comes back together.
        Dim results() As Object = Me.Invoke("GetWorkspaceTests", New Object(-1) {})
        ' The full array is in memory once this cast runs.
        Return CType(results(0), Tracker.Info.WorkspaceTestsInfo())
    End Function

    Public Function BeginGetWorkspaceTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same empty request without blocking. The callback runs after the whole
        ' list arrives.
        Return Me.BeginInvoke("GetWorkspaceTests", New Object(-1) {}, callback, asyncState)
    End Function

    Public Function EndGetWorkspaceTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the array or Nothing.
        Return CType(results(0), Tracker.Info.WorkspaceTestsInfo())
    End Function

    ''' <summary>
    ''' The element is named workspacetests, and the result is untyped Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/SaveWorkspaceTest", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo) As Object
        ' workspacetests, in the plural, carries the single WorkspaceTestsInfo being saved.
        Dim results() As Object = Me.Invoke("SaveWorkspaceTest", New Object() {workspacetests})
        ' The untyped result is handed back unchanged.
        Return results(0)
    End Function

    Public Function BeginSaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same workspacetests element as SaveWorkspaceTest.
        Return Me.BeginInvoke("SaveWorkspaceTest", New Object() {workspacetests}, callback, asyncState)
    End Function

    Public Function EndSaveWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The raw reply value is returned.
        Return results(0)
    End Function

    ''' <summary>
    ''' The delete result is read as Boolean. A missing value reads as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.trackerservice.example/TrackerWS/DataService/DeleteWorkspaceTest", RequestNamespace:="http://www.trackerservice.example/TrackerWS/DataService", ResponseNamespace:="http://www.trackerservice.example/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp})
        ' workspacetestsID and changeStamp went out in parameter order. Here only the Boolean
        ' conversion remains, and it turns Nothing into False.
        Return CType(results(0), Boolean)
    End Function

    Public Function BeginDeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same two values, in the same order, as DeleteWorkspaceTest.
        Return Me.BeginInvoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp}, callback, asyncState)
    End Function

    Public Function EndDeleteWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Any fault from the delete is thrown here, so a Boolean result means the exchange
        ' completed.
        Return CType(results(0), Boolean)
    End Function

End Class
