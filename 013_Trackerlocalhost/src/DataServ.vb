Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Imports Tracker.Info


''' <summary>
''' SOAP client for the data service over HTTP. Each operation comes as a blocking method plus a
''' Begin/End pair for asynchronous use. DebuggerStepThrough makes the debugger step over these
''' methods, and DesignerCategory("code") makes this component open in the code editor instead
''' of the designer. The binding name and namespace must match the service description.
''' XmlInclude registers IssuePriorityInfo() and MarshalByRefObject with the serializer for
''' every operation, so Object-typed results (Ping, the Save operations, DeleteCompany) can
''' carry those types. A returned type the serializer does not know fails to deserialize.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="DataServSoap", [Namespace]:="http://www.infragistics.com/TrackerWS/DataService"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(Tracker.Info.IssuePriorityInfo())),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(System.MarshalByRefObject))>  _
Public Class DataServ
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Creating an instance opens no connection. Nothing is sent until one of the operation methods
    ''' runs, so a wrong or unreachable endpoint is reported only then, as a WebException from a
    ''' blocking method or from an End method.
    ''' </summary>
    Public Sub New()
        ' Visual Basic requires the base constructor call to come first. It sets up the protocol's
        ' default state, such as Timeout, before the Url assignment below replaces the endpoint.
        MyBase.New
        ' The default endpoint is a service on the local machine. To reach another server, set
        ' Url after construction and before the first call. Every later call goes to whatever
        ' Url holds at call time.
        Me.Url = "http://localhost/trackerws/dataserv.asmx"
    End Sub
    
    ''' <summary>
    ''' Literal use with wrapped parameters puts the arguments inside an element named after the
    ''' method, with each parameter name as a child element name. Renaming workSpaceID, or any
    ''' parameter in this class, changes the XML sent even when the type and order stay the
    ''' same.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetDropDowns", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetDropDowns(ByVal workSpaceID As Integer) As Tracker.Info.DropDownsInfo
        ' Invoke serializes the array in parameter order, so the array must list the arguments
        ' in the same order as the method's parameters. results(0) holds the return value. A
        ' server fault surfaces as a SoapException and a network failure as a WebException,
        ' both thrown from here. The call blocks the calling thread until the reply or the
        ' Timeout, which defaults to 100000 ms (100 s). On the Windows Forms UI thread that
        ' freezes the window for the whole wait.
        Dim results() As Object = Me.Invoke("GetDropDowns", New Object() {workSpaceID})
        ' CType throws InvalidCastException if the deserialized value is not a DropDownsInfo.
        ' A Nothing result passes through as Nothing.
        Return CType(results(0),Tracker.Info.DropDownsInfo)
    End Function
    
    ''' <summary>
    ''' Begin returns at once, and the callback later runs on a worker thread, not the UI
    ''' thread. In this Windows Forms app, controls touched from the callback must be reached
    ''' through Control.Invoke or Control.BeginInvoke. asyncState comes back unchanged as
    ''' IAsyncResult.AsyncState.
    ''' </summary>
    Public Function BeginGetDropDowns(ByVal workSpaceID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' No Begin or End method carries a SoapDocumentMethod attribute. BeginInvoke uses the name
        ' string to find the attributed blocking method, here GetDropDowns, and takes the SOAP
        ' action, namespaces and parameter layout from it. The string must therefore name that
        ' blocking method exactly.
        Return Me.BeginInvoke("GetDropDowns", New Object() {workSpaceID}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' Pass the IAsyncResult from BeginGetDropDowns on this same instance. Called before
    ''' completion, End blocks until the reply arrives. Faults and transport errors from the
    ''' call are thrown here, not from Begin.
    ''' </summary>
    Public Function EndGetDropDowns(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.DropDownsInfo
        ' EndInvoke waits if the reply has not yet arrived. It then returns the same kind of
        ' one-element array that Invoke returns, so reading element 0 and casting here matches the
        ' blocking GetDropDowns step for step.
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' A callback that calls this method is still on the worker thread. A DropDownsInfo meant
        ' to fill controls has to be handed to the UI thread before it is bound.
        Return CType(results(0),Tracker.Info.DropDownsInfo)
    End Function
    
    ''' <summary>
    ''' Ping sends only the empty wrapped request element. A return without an exception shows that
    ''' the request reached the current Url, the service answered and the reply deserialized. The
    ''' returned value is not needed to know that, and it may be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/Ping", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function Ping() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' New Object(-1) {} has an upper bound of -1, so its length is 0. That matches an
        ' operation with no parameters.
        Dim results() As Object = Me.Invoke("Ping", New Object(-1) {})
        ' The declared type is Object, so the runtime type depends on what the reply carries.
        ' With IsNullable set, an explicit nil comes back as Nothing.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The callback may be Nothing. Completion can then be watched through IsCompleted or
    ''' AsyncWaitHandle on the returned IAsyncResult. It can also be awaited by calling EndPing,
    ''' which blocks until the reply arrives.
    ''' </summary>
    Public Function BeginPing(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same zero-length argument array as Ping, so the blocking and asynchronous
        ' forms put identical requests on the wire.
        Return Me.BeginInvoke("Ping", New Object(-1) {}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' The return attribute here mirrors Ping. The reply is read using the settings of the Ping
    ''' method named in BeginInvoke, so a change to how the reply is read has to be made on Ping to
    ''' take effect.
    ''' </summary>
    Public Function EndPing(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The EndInvoke call above raises the faults from a failed ping. A callback that never
        ' calls EndPing therefore never learns that the service could not be reached.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The return is a nullable String, so callers must allow for Nothing as well as an empty
    ''' string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetUsername", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsername() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
        ' No argument is sent. Anything that lets the service tell one caller from another has to
        ' travel with the HTTP request itself, such as Credentials set on this instance before the
        ' call.
        Dim results() As Object = Me.Invoke("GetUsername", New Object(-1) {})
        ' CType of Nothing to String gives Nothing, not an empty string.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' asyncState is the only caller value that reaches the callback. It is the natural place to
    ''' pass the form or control that should receive the name.
    ''' </summary>
    Public Function BeginGetUsername(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetUsername", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetUsername(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same Nothing-preserving CType as in GetUsername. Nothing and an empty string
        ' stay distinct in the result the callback reads.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Lists the companies the service returns, in one reply. No key is sent, so any narrowing of
    ''' the list has to happen in the service or in the caller after this returns.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetCompanies", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompanies() As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.Invoke("GetCompanies", New Object(-1) {})
        ' CType needs the deserialized value to be a CompanyInfo array or Nothing. Any other
        ' runtime type throws InvalidCastException here, after the round trip has already
        ' succeeded, so that exception does not mean the service was unreachable.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' None of the company list is available until EndGetCompanies is called with the IAsyncResult
    ''' returned here.
    ''' </summary>
    Public Function BeginGetCompanies(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetCompanies", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetCompanies(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' An empty array and Nothing are both possible results, and the caller has to handle each.
        ' This method does not turn one into the other.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' A single companyID still yields an array, as every single-record Get in this class does.
    ''' Callers must check for Nothing and for a length of zero before reading element 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetCompany(ByVal companyID As Integer) As Tracker.Info.CompanyInfo()
        ' companyID is boxed into the one-element argument array with no range check, so zero or a
        ' negative value reaches the service unchanged. For GetCompany(7) the array is {7},
        ' written as the child element companyID.
        Dim results() As Object = Me.Invoke("GetCompany", New Object() {companyID})
        ' The reply array is returned without looking inside it. An ID that matches nothing raises
        ' no error here, and the caller sees only whatever array, possibly empty, the service
        ' sent.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    Public Function BeginGetCompany(ByVal companyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends the same single-key request as GetCompany, with companyID alone in the
        ' argument array.
        Return Me.BeginInvoke("GetCompany", New Object() {companyID}, callback, asyncState)
    End Function
    
    Public Function EndGetCompany(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.CompanyInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This cast is the same as in GetCompany. A callback must check for Nothing and for zero
        ' length before reading element 0.
        Return CType(results(0),Tracker.Info.CompanyInfo())
    End Function
    
    ''' <summary>
    ''' Save operations return a nullable Object whose type the reply decides. Callers must not
    ''' assume a type and must allow for Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveCompany(ByVal company As Tracker.Info.CompanyInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' The CompanyInfo is serialized during this call, so changes the caller makes to the
        ' object afterwards are not sent. The class does not check company for Nothing before
        ' passing it to Invoke.
        Dim results() As Object = Me.Invoke("SaveCompany", New Object() {company})
        ' The value is returned as deserialized, with no cast, so any interpretation is left
        ' to the caller.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Same threading rule as the other Begin methods: the callback runs off the UI thread, and
    ''' EndSaveCompany must receive this IAsyncResult.
    ''' </summary>
    Public Function BeginSaveCompany(ByVal company As Tracker.Info.CompanyInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The caller gets control back before the request is known to be written. Leave the
        ' CompanyInfo unchanged until EndSaveCompany has returned.
        Return Me.BeginInvoke("SaveCompany", New Object() {company}, callback, asyncState)
    End Function
    
    ''' <summary>
    ''' No cast is applied, so a reply of an unexpected type does not throw here. Any such error
    ''' appears later, wherever the caller converts the Object.
    ''' </summary>
    Public Function EndSaveCompany(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Unlike the other Delete operations in this class, which return Boolean, this one returns
    ''' a nullable Object. Callers cannot treat the result as a success flag directly and must
    ''' allow for Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteCompany", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' The ID and changeStamp go in that order, matching the parameter list. The stamp is
        ' sent exactly as the caller passes it, and this class neither reads nor checks it.
        Dim results() As Object = Me.Invoke("DeleteCompany", New Object() {companyID, changeStamp})
        ' This Object does not pass through CType to Boolean. Nothing stays Nothing here instead
        ' of becoming False as it does in the Boolean Delete methods.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The Begin form builds its own argument array. The order, companyID first and changeStamp
    ''' second, has to be kept in step with DeleteCompany by hand.
    ''' </summary>
    Public Function BeginDeleteCompany(ByVal companyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteCompany", New Object() {companyID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteCompany(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is returned as Object, exactly as DeleteCompany returns it. A callback that
        ' converts it with CType to Boolean will read Nothing as False.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Sends historyID as the only argument and returns the HistoryInfo array the reply holds. That
    ''' array may be Nothing, empty, or hold one or more elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistory(ByVal historyID As Integer) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.Invoke("GetHistory", New Object() {historyID})
        ' A HistoryInfo array of any length passes this cast. The method does not enforce one
        ' record per ID.
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    Public Function BeginGetHistory(ByVal historyID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' historyID sits in the same position here as in GetHistory. A parameter added to one path
        ' must also be added to the other path's array.
        Return Me.BeginInvoke("GetHistory", New Object() {historyID}, callback, asyncState)
    End Function
    
    Public Function EndGetHistory(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same unchecked array cast as GetHistory, so the callback must allow for
        ' Nothing and for an empty array.
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' The whole list arrives in one response and is fully deserialized before this returns. A
    ''' large table means a long block on the calling thread.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetHistories", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetHistories() As Tracker.Info.HistoryInfo()
        ' No arguments are sent, so the service alone decides how large the reply is. On this
        ' blocking path the caller waits for all of it.
        Dim results() As Object = Me.Invoke("GetHistories", New Object(-1) {})
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' When EndGetHistories is called from the callback, both the wait and the deserialization of
    ''' the whole list happen off the UI thread. The window stays responsive while a large list
    ''' loads.
    ''' </summary>
    Public Function BeginGetHistories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetHistories", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetHistories(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.HistoryInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The list still has to be marshalled to the UI thread before it is bound to controls,
        ' since this runs wherever EndGetHistories is called.
        Return CType(results(0),Tracker.Info.HistoryInfo())
    End Function
    
    ''' <summary>
    ''' Same contract as SaveCompany, with a HistoryInfo argument. The entity is sent as it stands
    ''' when Invoke runs, and the reply comes back as an uncast Object that may be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveHistory(ByVal history As Tracker.Info.HistoryInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveHistory", New Object() {history})
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Do not change the HistoryInfo between this call and EndSaveHistory. This class gives no
    ''' earlier point at which its serialization is known to be finished.
    ''' </summary>
    Public Function BeginSaveHistory(ByVal history As Tracker.Info.HistoryInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("SaveHistory", New Object() {history}, callback, asyncState)
    End Function
    
    Public Function EndSaveHistory(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply is returned uncast, as in SaveHistory. Faults raised by EndInvoke above are
        ' the only failure signal this method gives.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The Boolean comes back as an ordinary value, so a False result raises no exception here.
    ''' Callers have to test it themselves.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteHistory", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String) As Boolean
        ' historyID and changeStamp are sent exactly as supplied. Neither is compared with
        ' anything here, and a False reply is returned once with no retry. For DeleteHistory(12,
        ' stamp) the array is {12, stamp}.
        Dim results() As Object = Me.Invoke("DeleteHistory", New Object() {historyID, changeStamp})
        ' Under VB conversion rules a Nothing result converts to False rather than throwing,
        ' so a missing value reads the same as a False reply.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A delete started here reports its outcome only through EndDeleteHistory. The IAsyncResult
    ''' itself carries no Boolean.
    ''' </summary>
    Public Function BeginDeleteHistory(ByVal historyID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("DeleteHistory", New Object() {historyID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteHistory(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing becomes False here exactly as in DeleteHistory, so a callback cannot tell a
        ' missing value from a refusal.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The singular GetIssueAttachment and the plural DeleteIssueAttachments do not follow one
    ''' pattern. Take each Invoke string from its own method line, never from a neighbouring
    ''' operation's name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachment(ByVal issueattachmentsID As Integer) As Tracker.Info.IssueAttachmentsInfo()
        ' The key parameter is named issueattachmentsID. That name becomes the child element the
        ' service receives, so it has to stay in step with the service's own parameter name.
        Dim results() As Object = Me.Invoke("GetIssueAttachment", New Object() {issueattachmentsID})
        ' Any IssueAttachmentsInfo array passes this cast, including an empty one, and Nothing
        ' passes through as Nothing.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    Public Function BeginGetIssueAttachment(ByVal issueattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the singular name GetIssueAttachment, the same as the blocking method, not the
        ' plural used by the list operation below.
        Return Me.BeginInvoke("GetIssueAttachment", New Object() {issueattachmentsID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same cast as the blocking form. Check for Nothing and for zero length before
        ' reading an attachment from the array.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Returns the whole attachment list in one reply, with no key sent. The single-record form
    ''' above sends issueattachmentsID instead.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueAttachments() As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetIssueAttachments", New Object(-1) {})
        ' A large attachment list is fully deserialized before this cast runs, so the whole list
        ' is held in memory when the method returns.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    Public Function BeginGetIssueAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The zero-length argument array matches the parameterless GetIssueAttachments, so both
        ' forms send the same empty wrapped element.
        Return Me.BeginInvoke("GetIssueAttachments", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The callback receives the list only through this call. Skipping it loses both the data
        ' and any fault the request raised.
        Return CType(results(0),Tracker.Info.IssueAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Sends one IssueAttachmentsInfo and returns an uncast, nullable Object, as every Save
    ''' operation in this class does.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' The attachment object is serialized as a whole into the single request body during
        ' Invoke. Everything it holds travels in that one request and its wait.
        Dim results() As Object = Me.Invoke("SaveIssueAttachment", New Object() {issueattachments})
        Return results(0)
    End Function
    
    Public Function BeginSaveIssueAttachment(ByVal issueattachments As Tracker.Info.IssueAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same argument layout as SaveIssueAttachment: a one-element array holding
        ' the attachment object.
        Return Me.BeginInvoke("SaveIssueAttachment", New Object() {issueattachments}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssueAttachment(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The Object is returned as deserialized. Its type, if any, is left for the caller to
        ' check.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The plural name here differs from the singular Get and Save operations for the same
    ''' entity, and this string must still match this method exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' The string is the plural DeleteIssueAttachments, matching this method's name, even
        ' though the parameter issueattachmentsID holds a single ID.
        Dim results() As Object = Me.Invoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp})
        ' CType unboxes a boxed True or False unchanged. Only a Nothing result is folded into
        ' False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteIssueAttachments(ByVal issueattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The order is issueattachmentsID first and changeStamp second, as in the blocking form.
        ' For an ID of 9 the array is {9, changeStamp}.
        Return Me.BeginInvoke("DeleteIssueAttachments", New Object() {issueattachmentsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteIssueAttachments(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This returns the same Boolean as DeleteIssueAttachments, with Nothing read as False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' IssuePriorityInfo() is also the array type the class registers through XmlInclude. The
    ''' serializer therefore knows it for every operation, not only this one.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriority(ByVal issuepriorityID As Integer) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.Invoke("GetIssuePriority", New Object() {issuepriorityID})
        ' The cast target is the same IssuePriorityInfo array type that the class-level XmlInclude
        ' names.
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    Public Function BeginGetIssuePriority(ByVal issuepriorityID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' issuepriorityID goes alone into the argument array, in the same position as in the
        ' blocking GetIssuePriority.
        Return Me.BeginInvoke("GetIssuePriority", New Object() {issuepriorityID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssuePriority(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Check for Nothing and for zero length before reading element 0, as with every single-key
        ' Get here.
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Returns every issue priority the service sends. No key is included in the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssuePriorities", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssuePriorities() As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.Invoke("GetIssuePriorities", New Object(-1) {})
        ' Any IssuePriorityInfo array passes this cast. The list is returned in the order the
        ' reply holds it, with no sorting here.
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    Public Function BeginGetIssuePriorities(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty argument array matches the parameterless blocking method, so the two forms
        ' send identical requests.
        Return Me.BeginInvoke("GetIssuePriorities", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssuePriorities(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuePriorityInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The cast matches GetIssuePriorities, and the same handling of Nothing and of empty
        ' arrays applies in the callback.
        Return CType(results(0),Tracker.Info.IssuePriorityInfo())
    End Function
    
    ''' <summary>
    ''' Sends the IssuePriorityInfo as the wrapped child element issuepriority. The reply comes back
    ''' as an uncast Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveIssuePriority", New Object() {issuepriority})
        Return results(0)
    End Function
    
    Public Function BeginSaveIssuePriority(ByVal issuepriority As Tracker.Info.IssuePriorityInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the IssuePriorityInfo unchanged until EndSaveIssuePriority returns, as with every
        ' asynchronous Save here.
        Return Me.BeginInvoke("SaveIssuePriority", New Object() {issuepriority}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssuePriority(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The result is returned uncast and may be Nothing. Convert it only after checking its
        ' runtime type.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Returns Boolean like most Delete operations, with the ID and changeStamp sent in that order.
    ''' For DeleteIssuePriority(3, stamp) the argument array is {3, stamp}.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssuePriority", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp})
        ' A Nothing reply converts to False here, so False alone does not prove the service
        ' refused the delete.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteIssuePriority(ByVal issuepriorityID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin form repeats the two-element array. Any change to the parameter list must be
        ' copied here and into the blocking method.
        Return Me.BeginInvoke("DeleteIssuePriority", New Object() {issuepriorityID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteIssuePriority(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same Boolean conversion as DeleteIssuePriority, now run on whatever thread
        ' calls EndDeleteIssuePriority.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The key parameter is named issuesID, in the plural, and that exact name is the element the
    ''' service receives. The result type is IssuesInfo.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssue(ByVal issuesID As Integer) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.Invoke("GetIssue", New Object() {issuesID})
        ' The result is an IssuesInfo array even for one ID. The service's reply decides its
        ' length.
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    Public Function BeginGetIssue(ByVal issuesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This sends issuesID in the same single-element layout as GetIssue.
        Return Me.BeginInvoke("GetIssue", New Object() {issuesID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssue(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Check for Nothing and for zero length in the callback before reading element 0.
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Returns the whole issue list in one reply and takes no argument. The method returns only
    ''' after the list is fully parsed, so the blocking form holds the calling thread for the whole
    ''' transfer.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssues", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssues() As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.Invoke("GetIssues", New Object(-1) {})
        ' The full IssuesInfo array arrives through this cast. Any filtering is left to the
        ' caller.
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Start the issue list here and collect the IssuesInfo array in EndGetIssues. Calling End from
    ''' the callback keeps the UI thread from waiting.
    ''' </summary>
    Public Function BeginGetIssues(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssues", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssues(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssuesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The list arrives on whichever thread calls this method. Hand it to the UI thread before
        ' binding it.
        Return CType(results(0),Tracker.Info.IssuesInfo())
    End Function
    
    ''' <summary>
    ''' Sends one IssuesInfo under the element name issues and returns the reply uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssue(ByVal issues As Tracker.Info.IssuesInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' Changes made to the IssuesInfo after Invoke returns are not sent. SaveIssue has to be
        ' called again to send them.
        Dim results() As Object = Me.Invoke("SaveIssue", New Object() {issues})
        Return results(0)
    End Function
    
    Public Function BeginSaveIssue(ByVal issues As Tracker.Info.IssuesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The IssuesInfo should not be edited until EndSaveIssue returns, because this class gives
        ' no point before then at which the request is known to be written.
        Return Me.BeginInvoke("SaveIssue", New Object() {issues}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssue(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The reply is returned uncast and nullable, as from SaveIssue.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Unlike DeleteCompany, this returns Boolean, so the result can be tested directly. Nothing
    ''' still reads as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssue", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String) As Boolean
        ' For DeleteIssue(42, stamp) the array is {42, stamp}, written as issuesID and then
        ' changeStamp. Swapping the two would not match the types the serializer expects in those
        ' positions.
        Dim results() As Object = Me.Invoke("DeleteIssue", New Object() {issuesID, changeStamp})
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteIssue(ByVal issuesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument array matches DeleteIssue position for position.
        Return Me.BeginInvoke("DeleteIssue", New Object() {issuesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteIssue(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The Boolean is converted the same way as in DeleteIssue, so a Nothing reply reaches the
        ' callback as False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A single-record query for issue status, keyed by issuestatusID. Like GetCompany, it returns
    ''' an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatus(ByVal issuestatusID As Integer) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatus", New Object() {issuestatusID})
        ' Any IssueStatusInfo array passes this cast, including an empty one.
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    Public Function BeginGetIssueStatus(ByVal issuestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The key goes alone into the argument array, as in GetIssueStatus.
        Return Me.BeginInvoke("GetIssueStatus", New Object() {issuestatusID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' The plural is spelled GetIssueStatuses. The Invoke string must follow this spelling exactly.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueStatuses", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueStatuses() As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.Invoke("GetIssueStatuses", New Object(-1) {})
        ' The whole status list arrives in this one cast, already fully deserialized.
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    Public Function BeginGetIssueStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same name string and empty argument array as GetIssueStatuses.
        Return Me.BeginInvoke("GetIssueStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueStatusInfo())
    End Function
    
    ''' <summary>
    ''' Saves an IssueStatusInfo and returns the same uncast, nullable Object as the other Saves.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveIssueStatus", New Object() {issuestatus})
        ' The Object is returned without inspection. The caller decides what it means.
        Return results(0)
    End Function
    
    Public Function BeginSaveIssueStatus(ByVal issuestatus As Tracker.Info.IssueStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the IssueStatusInfo untouched until EndSaveIssueStatus returns.
        Return Me.BeginInvoke("SaveIssueStatus", New Object() {issuestatus}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssueStatus(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes issuestatusID and changeStamp in that order. The Boolean result folds Nothing into
    ''' False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp})
        ' A boxed Boolean from the reply is unboxed unchanged here.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteIssueStatus(ByVal issuestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The two-element array mirrors DeleteIssueStatus.
        Return Me.BeginInvoke("DeleteIssueStatus", New Object() {issuestatusID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteIssueStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by issuetypeID, this returns IssueTypeInfo as an array even for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueType(ByVal issuetypeID As Integer) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueType", New Object() {issuetypeID})
        ' This is the same unchecked array cast as the other single-key Gets. Check the length
        ' before indexing.
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    Public Function BeginGetIssueType(ByVal issuetypeID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' issuetypeID goes alone into the argument array, in the same position as in the blocking
        ' form.
        Return Me.BeginInvoke("GetIssueType", New Object() {issuetypeID}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueType(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Returns all issue types in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetIssueTypes", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetIssueTypes() As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.Invoke("GetIssueTypes", New Object(-1) {})
        ' The returned array is in the order the reply holds it. No sorting or filtering happens
        ' here.
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    Public Function BeginGetIssueTypes(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetIssueTypes", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetIssueTypes(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.IssueTypeInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.IssueTypeInfo())
    End Function
    
    ''' <summary>
    ''' Sends one IssueTypeInfo under the element name issuetype and returns the reply uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveIssueType", New Object() {issuetype})
        ' The reply may be Nothing, since the return is declared nullable.
        Return results(0)
    End Function
    
    Public Function BeginSaveIssueType(ByVal issuetype As Tracker.Info.IssueTypeInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Keep the IssueTypeInfo unchanged until EndSaveIssueType returns.
        Return Me.BeginInvoke("SaveIssueType", New Object() {issuetype}, callback, asyncState)
    End Function
    
    Public Function EndSaveIssueType(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes issuetypeID and changeStamp in that order and returns Boolean, with Nothing read as
    ''' False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteIssueType", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteIssueType", New Object() {issuetypeID, changeStamp})
        ' For DeleteIssueType(5, stamp) the array is {5, stamp}, and the converted reply is True
        ' or False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteIssueType(ByVal issuetypeID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This repeats the blocking method's argument order. Change both together.
        Return Me.BeginInvoke("DeleteIssueType", New Object() {issuetypeID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteIssueType(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The method name is the singular GetProductModule, while the parameter and Info type use the
    ''' plural productmodules. Keep each spelling as it is: the method name selects the SOAP
    ''' settings, and the parameter name becomes the request element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModule(ByVal productmodulesID As Integer) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.Invoke("GetProductModule", New Object() {productmodulesID})
        ' Any ProductModulesInfo array passes this cast, including an empty one, and Nothing
        ' passes through.
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function
    
    Public Function BeginGetProductModule(ByVal productmodulesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the singular name string, matching the blocking GetProductModule, not the
        ' plural list operation below.
        Return Me.BeginInvoke("GetProductModule", New Object() {productmodulesID}, callback, asyncState)
    End Function
    
    Public Function EndGetProductModule(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function
    
    ''' <summary>
    ''' Returns every product module the service sends, with no key in the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProductModules", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProductModules() As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.Invoke("GetProductModules", New Object(-1) {})
        ' The whole list is deserialized before this cast runs.
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function
    
    Public Function BeginGetProductModules(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The zero-length array matches the parameterless blocking method.
        Return Me.BeginInvoke("GetProductModules", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProductModules(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductModulesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductModulesInfo())
    End Function
    
    ''' <summary>
    ''' Sends one ProductModulesInfo under the element name productmodules and returns an uncast
    ''' Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveProductModule", New Object() {productmodules})
        ' The reply is returned as deserialized and may be Nothing.
        Return results(0)
    End Function
    
    Public Function BeginSaveProductModule(ByVal productmodules As Tracker.Info.ProductModulesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Do not change the ProductModulesInfo until EndSaveProductModule has returned.
        Return Me.BeginInvoke("SaveProductModule", New Object() {productmodules}, callback, asyncState)
    End Function
    
    Public Function EndSaveProductModule(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes productmodulesID and changeStamp in that order and returns Boolean, with Nothing read
    ''' as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteProductModule", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteProductModule", New Object() {productmodulesID, changeStamp})
        ' A False here may mean the service answered False or that no value came back. The
        ' conversion treats both the same.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteProductModule(ByVal productmodulesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This two-element array mirrors DeleteProductModule exactly.
        Return Me.BeginInvoke("DeleteProductModule", New Object() {productmodulesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteProductModule(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by productsID, this returns a ProductsInfo array rather than a single object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProduct(ByVal productsID As Integer) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.Invoke("GetProduct", New Object() {productsID})
        ' Check for Nothing and for zero length before reading element 0.
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function
    
    Public Function BeginGetProduct(ByVal productsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' productsID goes alone into the argument array, as in GetProduct.
        Return Me.BeginInvoke("GetProduct", New Object() {productsID}, callback, asyncState)
    End Function
    
    Public Function EndGetProduct(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function
    
    ''' <summary>
    ''' Returns all products in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetProducts", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetProducts() As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.Invoke("GetProducts", New Object(-1) {})
        ' The full ProductsInfo array arrives here, already deserialized.
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function
    
    Public Function BeginGetProducts(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetProducts", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetProducts(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.ProductsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.ProductsInfo())
    End Function
    
    ''' <summary>
    ''' Sends one ProductsInfo under the element name products and returns an uncast, nullable
    ''' Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveProduct(ByVal products As Tracker.Info.ProductsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveProduct", New Object() {products})
        ' The Object is returned without a cast, so its type is for the caller to check.
        Return results(0)
    End Function
    
    Public Function BeginSaveProduct(ByVal products As Tracker.Info.ProductsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the ProductsInfo unchanged until EndSaveProduct returns.
        Return Me.BeginInvoke("SaveProduct", New Object() {products}, callback, asyncState)
    End Function
    
    Public Function EndSaveProduct(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes productsID and changeStamp in that order and returns Boolean. For DeleteProduct(8,
    ''' stamp) the array is {8, stamp}.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteProduct", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteProduct", New Object() {productsID, changeStamp})
        ' Nothing converts to False here, just as a False reply does.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteProduct(ByVal productsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The argument order must stay the same as in DeleteProduct.
        Return Me.BeginInvoke("DeleteProduct", New Object() {productsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteProduct(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by rolesID, this returns a RolesInfo array even for a single role.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRole(ByVal rolesID As Integer) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.Invoke("GetRole", New Object() {rolesID})
        ' Any RolesInfo array passes this cast, including an empty one.
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    Public Function BeginGetRole(ByVal rolesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' rolesID goes alone into the argument array, as in GetRole.
        Return Me.BeginInvoke("GetRole", New Object() {rolesID}, callback, asyncState)
    End Function
    
    Public Function EndGetRole(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Returns all roles in one reply, with no key sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetRoles", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetRoles() As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.Invoke("GetRoles", New Object(-1) {})
        ' No filtering happens here. The caller receives the list as the service sent it.
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    Public Function BeginGetRoles(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetRoles", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetRoles(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.RolesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.RolesInfo())
    End Function
    
    ''' <summary>
    ''' Sends one RolesInfo under the element name roles and returns the reply uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveRole(ByVal roles As Tracker.Info.RolesInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveRole", New Object() {roles})
        ' The reply may be Nothing, since the return is declared nullable.
        Return results(0)
    End Function
    
    Public Function BeginSaveRole(ByVal roles As Tracker.Info.RolesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Do not change the RolesInfo until EndSaveRole returns.
        Return Me.BeginInvoke("SaveRole", New Object() {roles}, callback, asyncState)
    End Function
    
    Public Function EndSaveRole(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Returns Boolean like most Delete operations here. Only DeleteCompany differs and returns
    ''' a nullable Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteRole", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String) As Boolean
        ' rolesID goes first and changeStamp second. For DeleteRole(2, stamp) the array is {2,
        ' stamp}.
        Dim results() As Object = Me.Invoke("DeleteRole", New Object() {rolesID, changeStamp})
        ' A Nothing reply becomes False, the same as an explicit False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteRole(ByVal rolesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This two-element array mirrors DeleteRole.
        Return Me.BeginInvoke("DeleteRole", New Object() {rolesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteRole(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by testresultsID, this returns a TestResultsInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResult(ByVal testresultsID As Integer) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.Invoke("GetTestResult", New Object() {testresultsID})
        ' Check for Nothing and for zero length before indexing the result.
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function
    
    Public Function BeginGetTestResult(ByVal testresultsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' testresultsID goes alone into the argument array, in the same position as the blocking
        ' form.
        Return Me.BeginInvoke("GetTestResult", New Object() {testresultsID}, callback, asyncState)
    End Function
    
    Public Function EndGetTestResult(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function
    
    ''' <summary>
    ''' Returns all test results in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTestResults", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTestResults() As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.Invoke("GetTestResults", New Object(-1) {})
        ' The whole TestResultsInfo list is deserialized before this cast, so a large list is
        ' fully in memory on return.
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function
    
    Public Function BeginGetTestResults(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty argument array matches the parameterless GetTestResults.
        Return Me.BeginInvoke("GetTestResults", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetTestResults(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestResultsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestResultsInfo())
    End Function
    
    ''' <summary>
    ''' Sends one TestResultsInfo under the element name testresults and returns an uncast Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveTestResult", New Object() {testresults})
        ' The Object is returned as deserialized and may be Nothing.
        Return results(0)
    End Function
    
    Public Function BeginSaveTestResult(ByVal testresults As Tracker.Info.TestResultsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the TestResultsInfo unchanged until EndSaveTestResult returns.
        Return Me.BeginInvoke("SaveTestResult", New Object() {testresults}, callback, asyncState)
    End Function
    
    Public Function EndSaveTestResult(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes testresultsID and changeStamp in that order and returns Boolean, with Nothing read as
    ''' False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTestResult", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteTestResult", New Object() {testresultsID, changeStamp})
        ' For DeleteTestResult(11, stamp) the array is {11, stamp}. The reply converts to True or
        ' False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteTestResult(ByVal testresultsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The Begin array must match DeleteTestResult position for position.
        Return Me.BeginInvoke("DeleteTestResult", New Object() {testresultsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteTestResult(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by testsID, this returns a TestsInfo array even for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTest(ByVal testsID As Integer) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.Invoke("GetTest", New Object() {testsID})
        ' Any TestsInfo array passes this cast, including an empty one.
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function
    
    Public Function BeginGetTest(ByVal testsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' testsID goes alone into the argument array, as in GetTest.
        Return Me.BeginInvoke("GetTest", New Object() {testsID}, callback, asyncState)
    End Function
    
    Public Function EndGetTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function
    
    ''' <summary>
    ''' Returns all tests in one reply, with no key sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTests", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTests() As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.Invoke("GetTests", New Object(-1) {})
        ' The full TestsInfo list arrives here already deserialized.
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function
    
    Public Function BeginGetTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTests", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TestsInfo())
    End Function
    
    ''' <summary>
    ''' The method name, the SOAP action and the Invoke string all read SaveTess, and they have
    ''' to stay identical. Invoke finds this method's SOAP settings by that name. In wrapped
    ''' style the method name is also the request element the service matches. Renaming only the
    ''' method makes Invoke throw at run time. Renaming all three sends an element the service
    ''' must also know.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTess", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTess(ByVal tests As Tracker.Info.TestsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        ' This string names the method of this class whose attribute describes the call, not
        ' just the remote operation. It must equal the enclosing method's name character for
        ' character.
        Dim results() As Object = Me.Invoke("SaveTess", New Object() {tests})
        ' The reply is returned uncast, like every other Save here, and may be Nothing.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The Begin form of SaveTess, with the same name rules. Leave the TestsInfo unchanged until
    ''' EndSaveTess returns.
    ''' </summary>
    Public Function BeginSaveTess(ByVal tests As Tracker.Info.TestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This string must be SaveTess, the blocking method's exact name. BeginInvoke looks up
        ' that method's SOAP settings by it.
        Return Me.BeginInvoke("SaveTess", New Object() {tests}, callback, asyncState)
    End Function
    
    Public Function EndSaveTess(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The uncast, nullable reply is returned exactly as from SaveTess.
        Return results(0)
    End Function
    
    ''' <summary>
    ''' This is spelled DeleteTest, unlike SaveTess above. Each method's strings only have to agree
    ''' with that method's own name. Returns Boolean, with Nothing read as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTest(ByVal testsID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteTest", New Object() {testsID, changeStamp})
        ' For DeleteTest(6, stamp) the array is {6, stamp}, and the converted reply is True or
        ' False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteTest(ByVal testsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This two-element array mirrors DeleteTest.
        Return Me.BeginInvoke("DeleteTest", New Object() {testsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by timesheetID, this returns a TimesheetInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheet(ByVal timesheetID As Integer) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.Invoke("GetTimesheet", New Object() {timesheetID})
        ' Check for Nothing and for zero length before reading element 0.
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    Public Function BeginGetTimesheet(ByVal timesheetID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' timesheetID goes alone into the argument array, as in GetTimesheet.
        Return Me.BeginInvoke("GetTimesheet", New Object() {timesheetID}, callback, asyncState)
    End Function
    
    Public Function EndGetTimesheet(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' Returns all timesheets in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetTimesheets", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetTimesheets() As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.Invoke("GetTimesheets", New Object(-1) {})
        ' No filtering happens here. The caller receives the list as the reply holds it.
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    Public Function BeginGetTimesheets(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetTimesheets", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetTimesheets(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.TimesheetInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.TimesheetInfo())
    End Function
    
    ''' <summary>
    ''' Sends one TimesheetInfo under the element name timesheet and returns the reply uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveTimesheet", New Object() {timesheet})
        ' The reply may be Nothing, since the return is declared nullable.
        Return results(0)
    End Function
    
    Public Function BeginSaveTimesheet(ByVal timesheet As Tracker.Info.TimesheetInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the TimesheetInfo unchanged until EndSaveTimesheet returns.
        Return Me.BeginInvoke("SaveTimesheet", New Object() {timesheet}, callback, asyncState)
    End Function
    
    Public Function EndSaveTimesheet(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes timesheetID and changeStamp in that order and returns Boolean, with Nothing read as
    ''' False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteTimesheet", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteTimesheet", New Object() {timesheetID, changeStamp})
        ' For DeleteTimesheet(4, stamp) the array is {4, stamp}.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteTimesheet(ByVal timesheetID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This argument order mirrors DeleteTimesheet.
        Return Me.BeginInvoke("DeleteTimesheet", New Object() {timesheetID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteTimesheet(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' A single userID still yields an array. Check for Nothing and for zero length before
    ''' reading element 0.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUser(ByVal userID As Integer) As Tracker.Info.UsersInfo()
        ' userID is sent unchecked, so zero or a negative value reaches the service as given.
        Dim results() As Object = Me.Invoke("GetUser", New Object() {userID})
        ' Any UsersInfo array passes this cast, including an empty one, and Nothing passes
        ' through.
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    Public Function BeginGetUser(ByVal userID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' userID goes alone into the argument array, in the same position as in GetUser.
        Return Me.BeginInvoke("GetUser", New Object() {userID}, callback, asyncState)
    End Function
    
    Public Function EndGetUser(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same cast as GetUser. The callback must still check the array before
        ' indexing it.
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Like GetUsername, this takes no arguments and returns a nullable String, so the result
    ''' may be Nothing.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/AuthenticateUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function AuthenticateUser() As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
        ' Nothing is sent in the request body, so the outcome can depend only on what travels with
        ' the HTTP request, such as Credentials set on this instance. Any ordinary reply returns
        ' normally, and only a fault or a transport error throws.
        Dim results() As Object = Me.Invoke("AuthenticateUser", New Object(-1) {})
        ' The caller must read the returned string itself. This method draws no conclusion from
        ' its content.
        Return CType(results(0),String)
    End Function
    
    Public Function BeginAuthenticateUser(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the same zero-length argument array as AuthenticateUser.
        Return Me.BeginInvoke("AuthenticateUser", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndAuthenticateUser(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' The string reaches the callback unchanged, and it may be Nothing.
        Return CType(results(0),String)
    End Function
    
    ''' <summary>
    ''' Returns all users in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetUsers", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetUsers() As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.Invoke("GetUsers", New Object(-1) {})
        ' The whole UsersInfo list is deserialized before this cast runs.
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    Public Function BeginGetUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty argument array matches the parameterless GetUsers.
        Return Me.BeginInvoke("GetUsers", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.UsersInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.UsersInfo())
    End Function
    
    ''' <summary>
    ''' Sends one UsersInfo under the element name users and returns an uncast, nullable Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveUser(ByVal users As Tracker.Info.UsersInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveUser", New Object() {users})
        ' The Object is returned without a cast, so its type is for the caller to check.
        Return results(0)
    End Function
    
    Public Function BeginSaveUser(ByVal users As Tracker.Info.UsersInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the UsersInfo unchanged until EndSaveUser returns.
        Return Me.BeginInvoke("SaveUser", New Object() {users}, callback, asyncState)
    End Function
    
    Public Function EndSaveUser(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The parameter here is named usersID, while GetUser takes userID. Each name is the element
    ''' its own operation sends, so the two cannot be unified from this side alone.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteUser", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteUser(ByVal usersID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteUser", New Object() {usersID, changeStamp})
        ' A Nothing reply becomes False here, the same as an explicit False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteUser(ByVal usersID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This two-element array mirrors DeleteUser, with usersID first.
        Return Me.BeginInvoke("DeleteUser", New Object() {usersID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteUser(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by workspaceattachmentsID, this returns a WorkspaceAttachmentsInfo array even for a
    ''' single attachment.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID})
        ' Any WorkspaceAttachmentsInfo array passes this cast, including an empty one.
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function
    
    Public Function BeginGetWorkspaceAttachment(ByVal workspaceattachmentsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This uses the singular name, matching the blocking GetWorkspaceAttachment, not the
        ' plural list operation below.
        Return Me.BeginInvoke("GetWorkspaceAttachment", New Object() {workspaceattachmentsID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Returns every workspace attachment in one reply, with no key sent. The blocking form holds
    ''' the calling thread until the whole list is parsed.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceAttachments", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceAttachments() As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceAttachments", New Object(-1) {})
        ' The full list is deserialized before this cast, so all of it is in memory on return.
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function
    
    Public Function BeginGetWorkspaceAttachments(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' The empty argument array matches the parameterless GetWorkspaceAttachments.
        Return Me.BeginInvoke("GetWorkspaceAttachments", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceAttachments(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceAttachmentsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceAttachmentsInfo())
    End Function
    
    ''' <summary>
    ''' Sends one WorkspaceAttachmentsInfo under the element name workspaceattachments and returns
    ''' an uncast Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceAttachment", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceAttachment", New Object() {workspaceattachments})
        ' The reply may be Nothing, since the return is declared nullable.
        Return results(0)
    End Function
    
    Public Function BeginSaveWorkspaceAttachment(ByVal workspaceattachments As Tracker.Info.WorkspaceAttachmentsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the attachment object unchanged until EndSaveWorkspaceAttachment returns.
        Return Me.BeginInvoke("SaveWorkspaceAttachment", New Object() {workspaceattachments}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspaceAttachment(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' The spelling DeleteWorkspaceAttachmens is part of both the SOAP action and the wrapped
    ''' request element. Changing it here alone, or in the method name alone, stops the call
    ''' from matching the service operation as it stands.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceAttachmens", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String) As Boolean
        ' This string has to match the enclosing method name exactly, including its spelling,
        ' or Invoke cannot find the method's SOAP settings.
        Dim results() As Object = Me.Invoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp})
        ' For an ID of 15 the array is {15, changeStamp}. The reply converts to Boolean, with
        ' Nothing read as False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The Begin and End names carry the same DeleteWorkspaceAttachmens spelling, so all three
    ''' methods of this operation stay aligned.
    ''' </summary>
    Public Function BeginDeleteWorkspaceAttachmens(ByVal workspaceattachmentsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This string must read DeleteWorkspaceAttachmens, exactly as the blocking method is
        ' named, or BeginInvoke cannot find its SOAP settings.
        Return Me.BeginInvoke("DeleteWorkspaceAttachmens", New Object() {workspaceattachmentsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteWorkspaceAttachmens(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' This is the same Boolean conversion as the blocking form, so Nothing reaches the
        ' callback as False.
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by workspacesID, this returns a WorkspacesInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspace(ByVal workspacesID As Integer) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspace", New Object() {workspacesID})
        ' Check for Nothing and for zero length before reading element 0.
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    Public Function BeginGetWorkspace(ByVal workspacesID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' workspacesID goes alone into the argument array, as in GetWorkspace.
        Return Me.BeginInvoke("GetWorkspace", New Object() {workspacesID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspace(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Returns all workspaces in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaces", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaces() As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaces", New Object(-1) {})
        ' No filtering happens here. The list is returned as the reply holds it.
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    Public Function BeginGetWorkspaces(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaces", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaces(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspacesInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspacesInfo())
    End Function
    
    ''' <summary>
    ''' Sends one WorkspacesInfo under the element name workspaces and returns the reply uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveWorkspace", New Object() {workspaces})
        ' The Object is returned as deserialized and may be Nothing.
        Return results(0)
    End Function
    
    Public Function BeginSaveWorkspace(ByVal workspaces As Tracker.Info.WorkspacesInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the WorkspacesInfo unchanged until EndSaveWorkspace returns.
        Return Me.BeginInvoke("SaveWorkspace", New Object() {workspaces}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspace(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes workspacesID and changeStamp in that order and returns Boolean, with Nothing read as
    ''' False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspace", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspace", New Object() {workspacesID, changeStamp})
        ' For DeleteWorkspace(1, stamp) the array is {1, stamp}.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteWorkspace(ByVal workspacesID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This argument order mirrors DeleteWorkspace.
        Return Me.BeginInvoke("DeleteWorkspace", New Object() {workspacesID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteWorkspace(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by workspacestatusID, this returns a WorkspaceStatusInfo array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatus(ByVal workspacestatusID As Integer) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatus", New Object() {workspacestatusID})
        ' Any WorkspaceStatusInfo array passes this cast, including an empty one.
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    Public Function BeginGetWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' workspacestatusID goes alone into the argument array, in the same position as in the
        ' blocking form.
        Return Me.BeginInvoke("GetWorkspaceStatus", New Object() {workspacestatusID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' The plural is spelled GetWorkspaceStatuses, as with GetIssueStatuses. It returns all
    ''' workspace statuses with no key sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceStatuses", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceStatuses() As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceStatuses", New Object(-1) {})
        ' The whole list is deserialized before this cast runs.
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    Public Function BeginGetWorkspaceStatuses(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceStatuses", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceStatuses(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceStatusInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceStatusInfo())
    End Function
    
    ''' <summary>
    ''' Sends one WorkspaceStatusInfo under the element name workspacestatus and returns an uncast,
    ''' nullable Object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceStatus", New Object() {workspacestatus})
        ' The Object is returned without a cast, so its type is for the caller to check.
        Return results(0)
    End Function
    
    Public Function BeginSaveWorkspaceStatus(ByVal workspacestatus As Tracker.Info.WorkspaceStatusInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the WorkspaceStatusInfo unchanged until EndSaveWorkspaceStatus returns.
        Return Me.BeginInvoke("SaveWorkspaceStatus", New Object() {workspacestatus}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes workspacestatusID and changeStamp in that order and returns Boolean, with Nothing read
    ''' as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceStatus", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp})
        ' For DeleteWorkspaceStatus(3, stamp) the array is {3, stamp}.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteWorkspaceStatus(ByVal workspacestatusID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This two-element array mirrors DeleteWorkspaceStatus.
        Return Me.BeginInvoke("DeleteWorkspaceStatus", New Object() {workspacestatusID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteWorkspaceStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Boolean)
    End Function
    
    ''' <summary>
    ''' Keyed by workspacetestsID, this returns a WorkspaceTestsInfo array even for one ID.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTest(ByVal workspacetestsID As Integer) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceTest", New Object() {workspacetestsID})
        ' Check for Nothing and for zero length before reading element 0.
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function
    
    Public Function BeginGetWorkspaceTest(ByVal workspacetestsID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' workspacetestsID goes alone into the argument array, as in GetWorkspaceTest.
        Return Me.BeginInvoke("GetWorkspaceTest", New Object() {workspacetestsID}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function
    
    ''' <summary>
    ''' Returns all workspace tests in one reply, with no argument sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/GetWorkspaceTests", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function GetWorkspaceTests() As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.Invoke("GetWorkspaceTests", New Object(-1) {})
        ' The full WorkspaceTestsInfo list arrives here already deserialized.
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function
    
    Public Function BeginGetWorkspaceTests(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        Return Me.BeginInvoke("GetWorkspaceTests", New Object(-1) {}, callback, asyncState)
    End Function
    
    Public Function EndGetWorkspaceTests(ByVal asyncResult As System.IAsyncResult) As Tracker.Info.WorkspaceTestsInfo()
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return CType(results(0),Tracker.Info.WorkspaceTestsInfo())
    End Function
    
    ''' <summary>
    ''' Sends one WorkspaceTestsInfo under the element name workspacetests and returns the reply
    ''' uncast.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/SaveWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function SaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.Invoke("SaveWorkspaceTest", New Object() {workspacetests})
        ' The reply may be Nothing, since the return is declared nullable.
        Return results(0)
    End Function
    
    Public Function BeginSaveWorkspaceTest(ByVal workspacetests As Tracker.Info.WorkspaceTestsInfo, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' Leave the WorkspaceTestsInfo unchanged until EndSaveWorkspaceTest returns.
        Return Me.BeginInvoke("SaveWorkspaceTest", New Object() {workspacetests}, callback, asyncState)
    End Function
    
    Public Function EndSaveWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Object
        Dim results() As Object = Me.EndInvoke(asyncResult)
        Return results(0)
    End Function
    
    ''' <summary>
    ''' Takes workspacetestsID and changeStamp in that order and returns Boolean, with Nothing read
    ''' as False.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.infragistics.com/TrackerWS/DataService/DeleteWorkspaceTest", RequestNamespace:="http://www.infragistics.com/TrackerWS/DataService", ResponseNamespace:="http://www.infragistics.com/TrackerWS/DataService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function DeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String) As Boolean
        Dim results() As Object = Me.Invoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp})
        ' For DeleteWorkspaceTest(10, stamp) the array is {10, stamp}, and the reply converts to
        ' True or False.
        Return CType(results(0),Boolean)
    End Function
    
    Public Function BeginDeleteWorkspaceTest(ByVal workspacetestsID As Integer, ByVal changeStamp As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        ' This argument order must stay the same as in DeleteWorkspaceTest.
        Return Me.BeginInvoke("DeleteWorkspaceTest", New Object() {workspacetestsID, changeStamp}, callback, asyncState)
    End Function
    
    Public Function EndDeleteWorkspaceTest(ByVal asyncResult As System.IAsyncResult) As Boolean
        Dim results() As Object = Me.EndInvoke(asyncResult)
        ' Nothing becomes False here as in the blocking form, so a callback cannot tell a missing
        ' value from a refusal.
        Return CType(results(0),Boolean)
    End Function
End Class
