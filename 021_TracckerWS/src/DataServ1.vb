Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Proxy for the DataServ1Soap binding. Each operation has a blocking method and a Begin/End
''' pair, and all three send the same SOAP message. DebuggerStepThrough stops the debugger from
''' stepping into these wrappers. DesignerCategory("code") makes the designer open the file as
''' code. XmlInclude makes MarshalByRefObject known to the XML serializer.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(MarshalByRefObject)),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="DataServ1Soap", [Namespace]:="http://www.infragistics.com/Tracker/TrackerWS/DataServ")>  _
Public Class DataServ1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Every new instance starts at the fixed endpoint on the next line. Assign Url after
    ''' construction to reach another server. Nothing else is set here, so credentials, timeout
    ''' and proxy keep the base class defaults.
    ''' </summary>
    Public Sub New()
        ' MyBase.New has to come first in a VB constructor; it prepares the SoapHttpClientProtocol
        ' state that the Url assignment below then writes into.
        MyBase.New
        ' Url is read on each call, so a change takes effect from the next request on the same
        ' instance.
        Me.Url = "http://localhost/TrackerWS/DataServ.asmx"
    End Sub
    
    ''' <summary>
    ''' The SOAP action and the request and response namespaces must match what the service
    ''' publishes. If any of them differs, the server cannot dispatch the call and answers with
    ''' a fault. Every method below repeats the same namespace, so a namespace change has to be
    ''' made in each attribute.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/Ping", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping() As Object
        ' Invoke looks up this method's SOAP settings by the name string, so the string must
        ' match the name of the method that carries the attribute. If one is renamed without
        ' the other, every call fails at run time. New Object(-1) {} is an empty array, not
        ' Nothing, because the operation takes no arguments.
        Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
        ' In the wrapped style the return value is the first entry of the results array.
        ' Because Ping is declared As Object, whatever the reply holds is passed through with
        ' no type check.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Returns at once. The callback usually runs on a thread-pool thread, so a Windows Forms
    ''' handler has to marshal back to the UI thread before it touches controls. asyncState
    ''' comes back unchanged through IAsyncResult.AsyncState.
    ''' </summary>
    Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form has no attribute of its own. BeginInvoke reads the settings of the
        ' blocking method with the same name, so Ping and its attribute must stay even if only
        ' the asynchronous form is used.
        Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pairs with BeginPing. It returns whatever Ping's reply element held, as Object, so a caller
    ''' that needs a typed value casts it here just as it would for the blocking Ping.
    ''' </summary>
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As Object
        ' EndInvoke waits if the reply has not arrived yet. It rethrows here any fault or
        ' transport error the call produced, so exception handling belongs around the End
        ' call, not around Begin alone. Call it once for each IAsyncResult that BeginPing
        ' returned.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This cast cannot throw, unlike the array-typed End methods. Any deserialized value is
        ' returned unchanged, and so is Nothing when the reply carries no value.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' GetCompanies takes no filter and returns the companies the service sends. The wrapped
    ''' response element holds the array that Invoke places at results(0).
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetCompanies", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanies() As CompanyInfo()
        ' Invoke blocks the calling thread until the reply arrives or Timeout expires. A
        ' server fault surfaces as SoapException and a connection failure as WebException, so
        ' a UI thread stays frozen for the whole round trip.
        Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
        ' If the reply holds no array, CType yields Nothing rather than an empty array, so
        ' check for both. It throws InvalidCastException if the deserialized value is some
        ' other type.
        Return CType(results(0),CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetCompanies without blocking. Finish it with EndGetCompanies on the same proxy
    ''' instance that started it.
    ''' </summary>
    Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pass only the IAsyncResult from BeginGetCompanies. The cast below assumes the
    ''' CompanyInfo array that this operation returns.
    ''' </summary>
    Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As CompanyInfo()
        ' Nothing here checks which operation the IAsyncResult came from. BeginGetCompany also
        ' produces a CompanyInfo array, so mixing up the two results passes the cast and returns
        ' the wrong records.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Looks up one company by ID yet returns an array. Callers must check for Nothing and zero
    ''' length before indexing, because this wrapper adds no check for a missing company.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetCompany", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany(ByVal companyID As Integer) As CompanyInfo()
        ' In the wrapped literal style each argument is written as an XML element named after
        ' the VB parameter, here companyID. Renaming the parameter changes the message the
        ' server receives, even though no caller has to change.
        Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
        ' Worked example: if GetCompany(7) gets a reply listing one company, the caller receives
        ' an array of length 1 and reads element 0. A reply with no entries gives length 0 or
        ' Nothing, and reading element 0 would then throw.
        Return CType(results(0),CompanyInfo())
    End Function
    
    ''' <summary>
    ''' The Integer is boxed into the argument array here. Boxing copies the value, so changing the
    ''' caller's variable after Begin returns does not change what is sent.
    ''' </summary>
    Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the same CompanyInfo array as the blocking GetCompany. An IAsyncResult from
    ''' BeginGetCompanies would also pass this cast and hand back that call's list, so keep each
    ''' Begin paired with its own End.
    ''' </summary>
    Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),CompanyInfo())
    End Function
    
    ''' <summary>
    ''' The whole CompanyInfo is serialized at call time. The reply is typed As Object, so the
    ''' caller has to know and cast whatever the service returns. The same holds for every Save
    ''' method here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveCompany", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveCompany(ByVal company As CompanyInfo) As Object
        ' Invoke writes company through the XML serializer as an element named company. Only the
        ' members the serializer emits for CompanyInfo reach the server.
        Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
        ' No conversion is applied, so the caller decides how to read the reply. Nothing comes
        ' back when the response holds no value.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' The argument array holds a reference to the caller's CompanyInfo, not a copy of it.
    ''' </summary>
    Public Function BeginSaveCompany(ByVal company As CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Because the cast is to Object, an IAsyncResult from any other operation would not fail here.
    ''' It would quietly return that operation's result.
    ''' </summary>
    Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' This Delete returns the reply as Object rather than Boolean, unlike the other Delete
    ''' operations. Callers must check its type before treating it as a success flag.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteCompany", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As Object
        ' changeStamp follows the ID in the argument array, matching the parameter order, and
        ' is passed on unchanged, including Nothing.
        Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
        ' A reply element with no value reaches the caller as Nothing, and CBool would turn that
        ' into False. If False must mean a real answer from the service, test the type first.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' The array order below, ID then changeStamp, fixes the element order on the wire. A swapped
    ''' array would still compile because it is typed Object, and the server would receive the
    ''' values in the wrong elements.
    ''' </summary>
    Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped DeleteCompany reply. No Boolean conversion is applied here, unlike
    ''' EndDeleteHistory.
    ''' </summary>
    Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' GetHistory sends one element named historyID and expects an array of HistoryInfo back.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetHistory", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistory(ByVal historyID As Integer) As HistoryInfo()
        ' Takes one history ID but returns an array, so check its length before reading
        ' element 0.
        Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
        ' InvalidCastException is thrown only when results(0) holds something other than a
        ' HistoryInfo array or Nothing. Nothing passes through as Nothing.
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Begins GetHistory. The historyID value is fixed when the argument array is built, before the
    ''' request leaves.
    ''' </summary>
    Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Five operations here return HistoryInfo(): GetHistory, GetHistories and the three
    ''' GetHistoryBy methods. Nothing in this method tells their results apart, so an IAsyncResult
    ''' from any of them passes the cast.
    ''' </summary>
    Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Takes no filter, so the whole list arrives in one message. The blocking form holds the
    ''' caller until the reply has been read and deserialized.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetHistories", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistories() As HistoryInfo()
        ' With no argument there is no paging either, so the size of the reply grows with the
        ' number of history records the service returns.
        Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetHistories. The callback receives the IAsyncResult that EndGetHistories needs.
    ''' </summary>
    Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns Nothing or an array holding one entry per record in the reply. Loop over it only
    ''' after a Nothing check rather than assuming at least one entry.
    ''' </summary>
    Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The issue ID is the only filter sent. The reply is an array of history records, which
    ''' may be Nothing or empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetHistoryByIssue", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByIssue(ByVal issueID As Integer) As HistoryInfo()
        ' The filter goes as an element named issueID. An issue with no history yields Nothing or
        ' an empty array, not an exception from this wrapper.
        Dim results() As Object = Me.Invoke("GetHistoryByIssue", New Object() {issueID})
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetHistoryByIssue. The boxed issueID is what gets sent, whatever the caller does with
    ''' its own variable afterwards.
    ''' </summary>
    Public Function BeginGetHistoryByIssue(ByVal issueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByIssue", New Object() {issueID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetHistoryByIssue. A fault raised by the server for this issue surfaces here, not
    ''' in BeginGetHistoryByIssue.
    ''' </summary>
    Public Function EndGetHistoryByIssue(ByVal asyncResult As System.IAsyncResult) As HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The user ID is the only filter sent; the element is named userID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetHistoryByUser", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByUser(ByVal userID As Integer) As HistoryInfo()
        ' Only the element name userID tells the server that this request filters by user. The
        ' Integer is sent unchanged, zero and negative values included.
        Dim results() As Object = Me.Invoke("GetHistoryByUser", New Object() {userID})
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetHistoryByUser. The asyncState value comes back through the IAsyncResult, so a
    ''' caller can tag the request with the user it asked about.
    ''' </summary>
    Public Function BeginGetHistoryByUser(ByVal userID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByUser", New Object() {userID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the history for the user of the matching BeginGetHistoryByUser. A HistoryInfo array
    ''' from another history call would pass this cast just as well.
    ''' </summary>
    Public Function EndGetHistoryByUser(ByVal asyncResult As System.IAsyncResult) As HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The workspace ID is the only filter sent; the element is named workspaceID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetHistoryByWorkspace", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistoryByWorkspace(ByVal workspaceID As Integer) As HistoryInfo()
        ' Sends workspaceID as the single element. The reply uses the same HistoryInfo element
        ' type as the other history lookups.
        Dim results() As Object = Me.Invoke("GetHistoryByWorkspace", New Object() {workspaceID})
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetHistoryByWorkspace. The element name comes from the blocking method's parameter,
    ''' workspaceID, not from this signature.
    ''' </summary>
    Public Function BeginGetHistoryByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistoryByWorkspace", New Object() {workspaceID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetHistoryByWorkspace. It waits if the reply is still in flight, so calling it from
    ''' the UI thread before the callback fires freezes the UI.
    ''' </summary>
    Public Function EndGetHistoryByWorkspace(ByVal asyncResult As System.IAsyncResult) As HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The HistoryInfo is serialized whole, and the untyped reply must be cast by the caller.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveHistory", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveHistory(ByVal history As HistoryInfo) As Object
        ' The history argument is written as one element named history and holds the whole record.
        Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
        ' Passes the reply through untyped, as the other Save methods do.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveHistory. The HistoryInfo reference sits in the argument array until the request
    ''' is built.
    ''' </summary>
    Public Function BeginSaveHistory(ByVal history As HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes SaveHistory and returns the untyped reply. The caller casts it according to what
    ''' the service sends.
    ''' </summary>
    Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' A SOAP fault or a network error throws rather than returning False. Only a reply that
    ''' deserializes to False, or an empty result, gives False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteHistory", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' The ID comes first and changeStamp second, matching the signature, because arguments
        ' are mapped by position.
        Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
        ' Under Option Strict Off, CType converts the boxed reply at run time, and a Nothing
        ' result becomes False. False alone therefore does not show that the service answered
        ' with False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteHistory. The two arguments follow the same order as the blocking form, so both
    ''' forms produce the same request body.
    ''' </summary>
    Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteHistory with the same Boolean conversion as the blocking form. A reply with
    ''' no value becomes False.
    ''' </summary>
    Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Worked example: a reply element containing true deserializes to a boxed True, and CType
        ' returns True. A reply with no value leaves Nothing in results(0), and CType also returns
        ' False, indistinguishable from a real false.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Fetches attachment records for one attachment ID. The result is an array, as for the other
    ''' single-ID lookups.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueAttachment", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachment(ByVal issueattachmentID As Integer) As IssueAttachmentsInfo()
        ' XML element names are case-sensitive. This parameter is spelled issueattachmentID,
        ' while DeleteIssueAttachment uses issueAttachmentID. Each spelling must stay as the
        ' service expects it; aligning them by hand changes the wire format.
        Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentID})
        ' Returns the deserialized array unchanged. Callers must handle Nothing as well as a
        ' zero-length array.
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' The parameter keeps the lower-case spelling issueattachmentID so that it matches the
    ''' blocking form whose settings BeginInvoke reads.
    ''' </summary>
    Public Function BeginGetIssueAttachment(ByVal issueattachmentID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueAttachment. The same cast works for every operation that returns
    ''' IssueAttachmentsInfo(), so the IAsyncResult has to come from BeginGetIssueAttachment.
    ''' </summary>
    Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Takes no filter and returns all attachment records the service sends in one reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueAttachments", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachments() As IssueAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
        ' The cast yields Nothing, not an empty array, when the reply holds no array.
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueAttachments with an empty argument array, matching the blocking form.
    ''' </summary>
    Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the full attachment list for the matching Begin call. Exceptions from the round trip
    ''' are rethrown here.
    ''' </summary>
    Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Filters attachments by workspace; the element is named workspaceID, matching the
    ''' parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByWorkspace", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer) As IssueAttachmentsInfo()
        ' The workspace filter goes as a single workspaceID element.
        Dim results() As Object = Me.Invoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID})
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueAttachmentsByWorkspace. The workspace ID is boxed when the array is built.
    ''' </summary>
    Public Function BeginGetIssueAttachmentsByWorkspace(ByVal workspaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachmentsByWorkspace", New Object() {workspaceID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueAttachmentsByWorkspace. The result has the same element type as the other
    ''' attachment lookups, so only the pairing with the right Begin keeps it correct.
    ''' </summary>
    Public Function EndGetIssueAttachmentsByWorkspace(ByVal asyncResult As System.IAsyncResult) As IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is IssueID with a capital I, unlike issueID in GetHistoryByIssue. Each element
    ''' name on the wire follows its own parameter spelling exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueAttachmentsByIssue", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachmentsByIssue(ByVal IssueID As Integer) As IssueAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetIssueAttachmentsByIssue", New Object() {IssueID})
        ' Returns the attachments for that issue, or Nothing or an empty array when there are
        ' none.
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueAttachmentsByIssue. The capitalised IssueID must stay in step with the
    ''' blocking form's parameter.
    ''' </summary>
    Public Function BeginGetIssueAttachmentsByIssue(ByVal IssueID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueAttachmentsByIssue", New Object() {IssueID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueAttachmentsByIssue and casts to IssueAttachmentsInfo().
    ''' </summary>
    Public Function EndGetIssueAttachmentsByIssue(ByVal asyncResult As System.IAsyncResult) As IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is named issueattachments but carries one IssueAttachmentsInfo. The
    ''' element name on the wire is that exact spelling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveIssueAttachment", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueAttachment(ByVal issueattachments As IssueAttachmentsInfo) As Object
        ' The attachment record is serialized under the element name issueattachments.
        Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveIssueAttachment with the same single argument as the blocking form.
    ''' </summary>
    Public Function BeginSaveIssueAttachment(ByVal issueattachments As IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveIssueAttachment reply without conversion.
    ''' </summary>
    Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Removes one attachment record. The Boolean reply goes through the same run-time conversion
    ''' as the other Delete methods that return Boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteIssueAttachment", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String) As Boolean
        ' The camel-cased issueAttachmentID differs in case from the name used by
        ' GetIssueAttachment. The element name sent is this exact spelling, followed by
        ' changeStamp in that order.
        Dim results() As Object = Me.Invoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp})
        ' Converts the boxed reply to Boolean at run time. Nothing becomes False here too.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteIssueAttachment. The array order, ID then changeStamp, matches the blocking
    ''' form.
    ''' </summary>
    Public Function BeginDeleteIssueAttachment(ByVal issueAttachmentID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueAttachment", New Object() {issueAttachmentID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteIssueAttachment. A fault or a network error throws here rather than producing
    ''' False.
    ''' </summary>
    Public Function EndDeleteIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' One priority ID returns an array; test for Nothing and zero length before indexing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssuePriority", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As IssuePriorityInfo()
        ' The ID goes as an element named issuepriorityID, all lower case except the trailing ID.
        Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
        ' Casts the reply to an IssuePriorityInfo array. A value of another type throws
        ' InvalidCastException.
        Return CType(results(0),IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssuePriority. The priority ID is boxed into the argument array at this point.
    ''' </summary>
    Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssuePriority. GetIssuePriorities also returns IssuePriorityInfo(), so this cast
    ''' cannot tell the two results apart.
    ''' </summary>
    Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' GetIssuePriorities takes no arguments and returns the full priority list.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssuePriorities", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriorities() As IssuePriorityInfo()
        Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
        ' Returns Nothing when the reply holds no array, so check it before taking Length.
        Return CType(results(0),IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssuePriorities without blocking the caller.
    ''' </summary>
    Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssuePriorities and returns the list from the matching Begin call.
    ''' </summary>
    Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' The priority record is written as one element named issuepriority.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveIssuePriority", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssuePriority(ByVal issuepriority As IssuePriorityInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
        ' The reply is returned untyped, as for every Save method here.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveIssuePriority. The argument array holds the caller's IssuePriorityInfo reference.
    ''' </summary>
    Public Function BeginSaveIssuePriority(ByVal issuepriority As IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveIssuePriority reply for the matching Begin call.
    ''' </summary>
    Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' The element names are issuepriorityID and changeStamp, in that order. The Boolean reply
    ''' passes through the same CType conversion as the other Delete methods.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteIssuePriority", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
        ' Worked example: a boxed True from the reply returns True. A missing value returns False,
        ' so False alone does not prove the service declined.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteIssuePriority with ID and changeStamp in the same order as the blocking form.
    ''' </summary>
    Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteIssuePriority, with the same Boolean conversion as the blocking form.
    ''' </summary>
    Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Takes the same two arguments as GetIssue but is a separate operation. The name string
    ''' and SOAP action decide which one the server runs. IssueType is passed on unchecked, so
    ''' any string reaches the service.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueByIssueID", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer) As IssuesInfo()
        ' IssueType goes first and ID second, each as its own element named after its parameter.
        ' The only thing that separates this request from GetIssue is the operation name and SOAP
        ' action.
        Dim results() As Object = Me.Invoke("GetIssueByIssueID", New Object() {IssueType, ID})
        ' The result type is IssuesInfo(), the same as GetIssue and GetIssues.
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Any string for IssueType is accepted here and sent as is.
    ''' </summary>
    Public Function BeginGetIssueByIssueID(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The string is placed in the argument array as it is; a Nothing IssueType is passed along
        ' too.
        Return Me.BeginInvoke("GetIssueByIssueID", New Object() {IssueType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueByIssueID. An IAsyncResult from BeginGetIssue would pass the same cast, so
    ''' keep the pairing exact.
    ''' </summary>
    Public Function EndGetIssueByIssueID(ByVal asyncResult As System.IAsyncResult) As IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' GetIssues sends no filter and receives every issue the service returns in a single reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssues", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssues() As IssuesInfo()
        Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
        ' The cast gives Nothing when the reply holds no array, not an empty array.
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssues. The callback runs when the reply is ready, and EndGetIssues then collects
    ''' it.
    ''' </summary>
    Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssues. Errors from the whole round trip surface here.
    ''' </summary>
    Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' IssueType and ID are sent as separate elements in that order. The result is an array
    ''' even when ID names a single issue, so test its length before reading element 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssue", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssue(ByVal IssueType As String, ByVal ID As Integer) As IssuesInfo()
        ' The element names are IssueType and ID, exactly as spelled in the parameters, capitals
        ' included.
        Dim results() As Object = Me.Invoke("GetIssue", New Object() {IssueType, ID})
        ' Returns whatever array the service sent for that type and ID, unchecked.
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssue. Its argument array has the same shape as BeginGetIssueByIssueID's, so the
    ''' operation name is all that tells them apart.
    ''' </summary>
    Public Function BeginGetIssue(ByVal IssueType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssue", New Object() {IssueType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssue. Three operations return IssuesInfo(), and this method cannot tell which
    ''' one produced the IAsyncResult.
    ''' </summary>
    Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssuesInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is named issues but holds one IssuesInfo. The element sent is named issues.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveIssue", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssue(ByVal issues As IssuesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
        ' Returns the SaveIssue reply as Object with no conversion.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveIssue. The record is sent under the same element name as in the blocking form.
    ''' </summary>
    Public Function BeginSaveIssue(ByVal issues As IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes SaveIssue and returns its untyped reply.
    ''' </summary>
    Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' The element is named issuesID, plural, as the parameter is spelled.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteIssue", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
        ' Worked example: a false reply and an empty reply both come back as False, so a caller
        ' cannot tell them apart from this value alone.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteIssue. The array holds issuesID first, then changeStamp.
    ''' </summary>
    Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteIssue with the same run-time Boolean conversion as the blocking form.
    ''' </summary>
    Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' One status ID returns an array, and the element is spelled issuestatusID in lower case.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
        ' Casts to IssueStatusInfo(); InvalidCastException if the reply holds another type.
        Return CType(results(0),IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueStatus. The boxed issuestatusID is what is sent.
    ''' </summary>
    Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueStatus. GetIssueStatuses returns the same array type, so this cast cannot
    ''' catch a mismatched IAsyncResult.
    ''' </summary>
    Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Returns every issue status the service sends, with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueStatuses", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatuses() As IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
        ' Nothing here if the reply holds no array, so check before using Length.
        Return CType(results(0),IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueStatuses with an empty argument array.
    ''' </summary>
    Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueStatuses and returns the full status list.
    ''' </summary>
    Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' The status record is written as one element named issuestatus.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveIssueStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueStatus(ByVal issuestatus As IssueStatusInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
        ' Returned untyped; the caller casts it.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveIssueStatus with the same single argument as the blocking form.
    ''' </summary>
    Public Function BeginSaveIssueStatus(ByVal issuestatus As IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveIssueStatus reply.
    ''' </summary>
    Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one issue status. The element names are issuestatusID and changeStamp, in that
    ''' order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteIssueStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
        ' A boxed True gives True. Nothing gives False, the same as a real false.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteIssueStatus, with the argument order matching the blocking form.
    ''' </summary>
    Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteIssueStatus. Faults throw here rather than turning into False.
    ''' </summary>
    Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' One type ID returns an array, and the element is spelled issuetypeID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueType", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
        ' Casts the reply to IssueTypeInfo(); a reply with no array gives Nothing.
        Return CType(results(0),IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueType. The issuetypeID spelling comes from the blocking form's parameter.
    ''' </summary>
    Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueType. GetIssueTypes returns the same type, so keep each IAsyncResult with
    ''' its own Begin.
    ''' </summary>
    Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' GetIssueTypes takes no filter and returns every issue type the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetIssueTypes", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueTypes() As IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
        ' Returns Nothing when the reply holds no array.
        Return CType(results(0),IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetIssueTypes without blocking.
    ''' </summary>
    Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetIssueTypes and returns the list.
    ''' </summary>
    Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' The type record is written as one element named issuetype.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveIssueType", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueType(ByVal issuetype As IssueTypeInfo) As Object
        Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
        ' The untyped reply is passed through.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveIssueType.
    ''' </summary>
    Public Function BeginSaveIssueType(ByVal issuetype As IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveIssueType reply.
    ''' </summary>
    Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one issue type. The elements are issuetypeID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteIssueType", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
        ' Nothing from the reply becomes False here as well.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteIssueType with the same argument order as the blocking form.
    ''' </summary>
    Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteIssueType with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The parameter is rolesID, plural, and the element name follows it. The reply is an array
    ''' even for one role.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetRole", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRole(ByVal rolesID As Integer) As RolesInfo()
        Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
        ' Casts the reply to RolesInfo(); any other type throws InvalidCastException.
        Return CType(results(0),RolesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetRole. The parameter name rolesID has to stay in step with the blocking form.
    ''' </summary>
    Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetRole. An IAsyncResult from BeginGetRoles would pass the same cast.
    ''' </summary>
    Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RolesInfo())
    End Function
    
    ''' <summary>
    ''' GetRoles sends no arguments and returns every role the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetRoles", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRoles() As RolesInfo()
        Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
        ' Nothing when the reply holds no array.
        Return CType(results(0),RolesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetRoles.
    ''' </summary>
    Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetRoles and returns the full role list.
    ''' </summary>
    Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),RolesInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is named roles but holds one RolesInfo, sent under the element name roles.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveRole", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveRole(ByVal roles As RolesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
        ' Untyped reply, passed through.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveRole.
    ''' </summary>
    Public Function BeginSaveRole(ByVal roles As RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveRole reply.
    ''' </summary>
    Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one role. The elements are rolesID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteRole", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
        ' A missing value in the reply becomes False, the same as a real false.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteRole.
    ''' </summary>
    Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteRole with the same Boolean conversion as the blocking form.
    ''' </summary>
    Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' There is no single-record timesheet lookup. TimesheetType and ID together are the only
    ''' selection sent, both passed on unchanged, and the reply is an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetTimesheets", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer) As TimesheetInfo()
        ' TimesheetType goes first and ID second, each as an element named after its parameter.
        Dim results() As Object = Me.Invoke("GetTimesheets", New Object() {TimesheetType, ID})
        ' Casts to TimesheetInfo(); Nothing if the reply holds no array.
        Return CType(results(0),TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' The arguments are fixed when BeginInvoke is called.
    ''' </summary>
    Public Function BeginGetTimesheets(ByVal TimesheetType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' A Nothing TimesheetType is placed in the array as it is.
        Return Me.BeginInvoke("GetTimesheets", New Object() {TimesheetType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetTimesheets. It is the only operation here that returns TimesheetInfo(), so a
    ''' mismatched IAsyncResult fails this cast unless that reply is Nothing.
    ''' </summary>
    Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' The TimesheetInfo is serialized whole, and the reply is untyped.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveTimesheet", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTimesheet(ByVal timesheet As TimesheetInfo) As Object
        ' The timesheet record is written as one element named timesheet.
        Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
        ' Returned untyped.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveTimesheet. The argument array holds the caller's TimesheetInfo reference.
    ''' </summary>
    Public Function BeginSaveTimesheet(ByVal timesheet As TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveTimesheet reply.
    ''' </summary>
    Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one timesheet. The elements are timesheetID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteTimesheet", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
        ' Nothing becomes False, so False alone does not show that the service refused.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteTimesheet with the same argument order.
    ''' </summary>
    Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteTimesheet with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' UserType and ID are sent in that order and are not validated here. The reply is an
    ''' array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetUser", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUser(ByVal UserType As String, ByVal ID As Integer) As UsersInfo()
        ' The elements are named UserType and ID, with capitals as in the parameters.
        Dim results() As Object = Me.Invoke("GetUser", New Object() {UserType, ID})
        ' Casts to UsersInfo(). Three operations return that type: GetUser, AuthenticateUser and
        ' GetUsers.
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetUser. A Nothing UserType is passed along unchanged.
    ''' </summary>
    Public Function BeginGetUser(ByVal UserType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUser", New Object() {UserType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetUser. An IAsyncResult from BeginAuthenticateUser or BeginGetUsers would also
    ''' pass this cast.
    ''' </summary>
    Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' Email and password go as two elements of the request body through the same Invoke path
    ''' as every other call, in that order. The result is an array of users. This wrapper raises
    ''' nothing of its own when no user matches, so check for Nothing and zero length.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/AuthenticateUser", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuthenticateUser(ByVal email As String, ByVal password As String) As UsersInfo()
        ' The argument order must follow the parameter order: email first, then password.
        Dim results() As Object = Me.Invoke("AuthenticateUser", New Object() {email, password})
        ' Returns the matched users as sent by the service. Whether one, several or none match is
        ' decided by the service, not here.
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' The strings are placed in the argument array when BeginInvoke is called. The callback
    ''' and asyncState behave as for every other Begin method.
    ''' </summary>
    Public Function BeginAuthenticateUser(ByVal email As String, ByVal password As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Starts AuthenticateUser. Both strings go in the same order as the blocking form.
        Return Me.BeginInvoke("AuthenticateUser", New Object() {email, password}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes AuthenticateUser. The result has the same UsersInfo() type as GetUser and GetUsers,
    ''' so only correct pairing with the Begin call keeps the meaning right.
    ''' </summary>
    Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As UsersInfo()
        ' Rethrows any fault or connection error from the sign-in call.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing comes back when the reply holds no array; test for it before Length.
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' GetUsers takes no filter and returns every user the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetUsers", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As UsersInfo()
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        ' Nothing when the reply holds no array.
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetUsers.
    ''' </summary>
    Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetUsers and returns the full list.
    ''' </summary>
    Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),UsersInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is named users but carries one UsersInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveUser", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveUser(ByVal users As UsersInfo) As Object
        ' Serialized under the element name users, matching the parameter.
        Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
        ' Untyped reply, passed through.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveUser.
    ''' </summary>
    Public Function BeginSaveUser(ByVal users As UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveUser reply.
    ''' </summary>
    Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one user. The elements are usersID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteUser", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
        ' Nothing from the reply becomes False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteUser.
    ''' </summary>
    Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteUser with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' WorkspaceType and ID are passed unchanged in that order. The reply is an array even for
    ''' one workspace.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspace", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer) As WorkspacesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {WorkspaceType, ID})
        ' Casts to WorkspacesInfo(); InvalidCastException for any other type.
        Return CType(results(0),WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspace. WorkspaceType and ID keep their capitals on the wire.
    ''' </summary>
    Public Function BeginGetWorkspace(ByVal WorkspaceType As String, ByVal ID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspace", New Object() {WorkspaceType, ID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspace. GetWorkspaces returns the same type, so the IAsyncResult must come
    ''' from BeginGetWorkspace.
    ''' </summary>
    Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' GetWorkspaces sends no filter and returns every workspace the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspaces", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaces() As WorkspacesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
        ' Nothing when the reply holds no array.
        Return CType(results(0),WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspaces.
    ''' </summary>
    Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspaces and returns the list.
    ''' </summary>
    Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' The parameter workspaces holds one WorkspacesInfo, sent under that element name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveWorkspace", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspace(ByVal workspaces As WorkspacesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
        ' Untyped reply.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveWorkspace.
    ''' </summary>
    Public Function BeginSaveWorkspace(ByVal workspaces As WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveWorkspace reply.
    ''' </summary>
    Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one workspace. The elements are workspacesID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteWorkspace", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
        ' Nothing becomes False, just as in the other Delete methods.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteWorkspace.
    ''' </summary>
    Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteWorkspace with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' One module ID returns an array; the element is spelled workspaceModulesID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspaceModule", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceModule(ByVal workspaceModulesID As Integer) As WorkspaceModulesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceModule", New Object() {workspaceModulesID})
        ' Casts to WorkspaceModulesInfo(); Nothing if the reply holds no array.
        Return CType(results(0),WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspaceModule. The spelling workspaceModulesID must match the blocking form.
    ''' </summary>
    Public Function BeginGetWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceModule", New Object() {workspaceModulesID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspaceModule. GetWorkspaceModules returns the same type, so keep each Begin
    ''' paired with its own End.
    ''' </summary>
    Public Function EndGetWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As WorkspaceModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' GetWorkspaceModules takes no filter and returns every module the service sends.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspaceModules", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceModules() As WorkspaceModulesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceModules", New Object(-1) {})
        ' Nothing when the reply holds no array.
        Return CType(results(0),WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspaceModules.
    ''' </summary>
    Public Function BeginGetWorkspaceModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceModules", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspaceModules and returns the list.
    ''' </summary>
    Public Function EndGetWorkspaceModules(ByVal asyncResult As System.IAsyncResult) As WorkspaceModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspaceModulesInfo())
    End Function
    
    ''' <summary>
    ''' The parameter is singular, workspaceModule, unlike the plural WorkspaceModulesInfo type; the
    ''' element sent uses the singular spelling.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveWorkspaceModule", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceModule(ByVal workspaceModule As WorkspaceModulesInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceModule", New Object() {workspaceModule})
        ' Untyped reply.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveWorkspaceModule.
    ''' </summary>
    Public Function BeginSaveWorkspaceModule(ByVal workspaceModule As WorkspaceModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceModule", New Object() {workspaceModule}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveWorkspaceModule reply.
    ''' </summary>
    Public Function EndSaveWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' The element names are workspaceModulesID and changeStamp, in that order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteWorkspaceModule", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp})
        ' Nothing from the reply becomes False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteWorkspaceModule.
    ''' </summary>
    Public Function BeginDeleteWorkspaceModule(ByVal workspaceModulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceModule", New Object() {workspaceModulesID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteWorkspaceModule with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteWorkspaceModule(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' One status ID returns an array; the element is spelled workspacestatusID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
        ' Casts to WorkspaceStatusInfo(); InvalidCastException for any other type.
        Return CType(results(0),WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspaceStatus.
    ''' </summary>
    Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspaceStatus. GetWorkspaceStatuses returns the same type, so the pairing has
    ''' to be kept by the caller.
    ''' </summary>
    Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Returns every workspace status the service sends, with no filter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetWorkspaceStatuses", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatuses() As WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
        ' Nothing when the reply holds no array.
        Return CType(results(0),WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Starts GetWorkspaceStatuses.
    ''' </summary>
    Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetWorkspaceStatuses and returns the list.
    ''' </summary>
    Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' The status record is written as one element named workspacestatus.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/SaveWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As WorkspaceStatusInfo) As Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
        ' Untyped reply.
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Starts SaveWorkspaceStatus.
    ''' </summary>
    Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Returns the untyped SaveWorkspaceStatus reply.
    ''' </summary>
    Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Object)
    End Function
    
    ''' <summary>
    ''' Deletes one workspace status. The elements are workspacestatusID and changeStamp, in that
    ''' order.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/DeleteWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
        ' A missing value becomes False, the same as a real false.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Starts DeleteWorkspaceStatus.
    ''' </summary>
    Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes DeleteWorkspaceStatus with the same Boolean conversion.
    ''' </summary>
    Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The element is named workSpaceID with a capital S, following the parameter. The
    ''' drop-down data for that workspace comes back as an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetDropDowns", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As DropDownsInfo()
        ' Sends the single workSpaceID element. The other workspace filters in this class use
        ' workspaceID with a lower-case s, and element names are case-sensitive.
        Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
        ' Casts to DropDownsInfo(); Nothing if the reply holds no array.
        Return CType(results(0),DropDownsInfo())
    End Function
    
    Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' workSpaceID keeps its capital S in the asynchronous form too, because the message is
        ' built from the blocking method's parameters.
        Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Finishes GetDropDowns. It is the only operation returning DropDownsInfo(), so a mismatched
    ''' IAsyncResult fails this cast unless that reply is Nothing.
    ''' </summary>
    Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As DropDownsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),DropDownsInfo())
    End Function
    
    ''' <summary>
    ''' Returns a DataSet built from the schema and rows in the reply, not a typed array. Its
    ''' tables and columns depend on what the service sends for ReportName. ReportName is sent
    ''' unchanged and is not checked against any list here.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/Tracker/TrackerWS/DataServ/GetReport", RequestNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", ResponseNamespace:="http://www.infragistics.com/Tracker/TrackerWS/DataServ", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetReport(ByVal ReportName As String) As System.Data.DataSet
        ' ReportName goes as the single ReportName element; a Nothing name is passed along
        ' unchanged.
        Dim results() As Object = Me.Invoke("GetReport", New Object() {ReportName})
        ' The cast throws InvalidCastException if the reply does not deserialize to a DataSet.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
    ''' <summary>
    ''' Starts GetReport. The report name is fixed in the argument array when this is called.
    ''' </summary>
    Public Function BeginGetReport(ByVal ReportName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetReport", New Object() {ReportName}, callback, asyncState)
    End Function
    
    Public Function EndGetReport(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Must receive the IAsyncResult from BeginGetReport; a result from another operation
        ' fails the DataSet cast.
        Return CType(results(0),System.Data.DataSet)
    End Function
    
End Class
