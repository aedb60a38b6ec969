''' <summary>
''' Adds or removes names and reports which name was clicked.
''' </summary>
Public Interface IEmployeeList
    Sub Add(ByVal name As String)
    Sub Remove(ByVal name As String)
    Event ClickOnEmployee As IEmployeeListClickHandler
End Interface

''' <summary>
''' Receives the clicked name.
''' </summary>
Public Delegate Sub IEmployeeListClickHandler(ByVal name As String)
