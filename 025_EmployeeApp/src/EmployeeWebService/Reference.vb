' Holds the data and event types for an asynchronous Lookup call to an employee web service.
' Employee is an XML-serializable record with three string properties. LookupCompletedEventArgs
' carries the raw result array from a finished call. Its Result property reads element 0 as an
' Employee, and its info property reads element 1 as a string.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EmployeeWebService
    
    ''' <summary>
    ''' The Serializable and XmlType attributes let instances travel as XML in the service's
    ''' namespace, with each public property mapped to an element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.42"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Employee
        
        Private firstNameField As String
        
        Private lastNameField As String
        
        Private cellPhoneField As String
        
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property CellPhone() As String
            Get
                Return Me.cellPhoneField
            End Get
            Set
                Me.cellPhoneField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42")>  _
    Public Delegate Sub LookupCompletedEventHandler(ByVal sender As Object, ByVal e As LookupCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.42"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LookupCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The slots are positional: index 0 is the Employee and index 1 is the info string.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Being Friend, this constructor can only be called from within the same assembly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Employee
            Get
                ' Throws if the call failed or was cancelled, so a result is only read after
                ' success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Employee)
            End Get
        End Property
        
        Public ReadOnly Property info() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' This uses the same check as Result but reads the second slot.
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
End Namespace
