Option Strict On
Option Explicit On



<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase
    
    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()),Settings)
    
    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
    Public Property ViewSalaryInfo() As Boolean
        Get
            Return CType(Me("ViewSalaryInfo"),Boolean)
        End Get
        Set
            Me("ViewSalaryInfo") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Property EmployeesOpen() As Global.System.Collections.ArrayList
        Get
            Return CType(Me("EmployeesOpen"),Global.System.Collections.ArrayList)
        End Get
        Set
            Me("EmployeesOpen") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("EmployeeApp.MyListBox")>  _
    Public Property EmployeesListControl() As String
        Get
            Return CType(Me("EmployeesListControl"),String)
        End Get
        Set
            Me("EmployeesListControl") = value
        End Set
    End Property
    
    <Global.System.Configuration.UserScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("EmployeeApp")>  _
    Public Property EmployeesListControlAssembly() As String
        Get
            Return CType(Me("EmployeesListControlAssembly"),String)
        End Get
        Set
            Me("EmployeesListControlAssembly") = value
        End Set
    End Property
    
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.DefaultSettingValueAttribute("EmployeeApp.exe.config")>  _
    Public ReadOnly Property ConfigFile() As String
        Get
            Return CType(Me("ConfigFile"),String)
        End Get
    End Property
    
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
     Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/EmployeeWebService/Employees.asmx")>  _
    Public ReadOnly Property EmployeeApp_EmployeeWebService_Employees() As String
        Get
            Return CType(Me("EmployeeApp_EmployeeWebService_Employees"),String)
        End Get
    End Property
End Class

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.EmployeeApp.Settings
            Get
                Return Global.EmployeeApp.Settings.Default
            End Get
        End Property
    End Module
End Namespace
