''' <summary>
''' Enumerations of list kinds for users, workspaces, issues and timesheets, plus roles; members
''' without an explicit value number upward from zero.
''' </summary>
Public Enum UserTypeList
    ID
    Company
    Workspace
End Enum
Public Enum WorkspaceTypeList
    ID
    Company
    Addedby
    Workspacestatus
End Enum
Public Enum IssuesTypeList
    ID
    Priority
    Status
    Type
    User
    Workspace
End Enum
Public Enum TimesheetTypeList
    ID
    Issue
    User
    Workspace
    Approved
    Unapproved
End Enum
Public Enum RolesTypeList
    Manager
    Developer
    User
    Administrator
    None
    ''' <summary>
    ''' Support equals Developer (1) and Client equals User (2), so each pair compares equal.
    ''' </summary>
    Support = 1
    Client = 2
End Enum
