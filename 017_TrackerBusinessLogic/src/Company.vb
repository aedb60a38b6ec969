' Sends company lookups and saves either to the Tracker web service or to the local data layer,
' choosing on each call by the inherited TypeOfConnection once GetConnectionString is true. Each
' method has the same shape. "WS" calls go through the proxy from GetProxy, and any failure is
' rethrown as an ApplicationException carrying the text of Exceptions.HandleError. "LAN" calls go
' straight to CompanyDB. When GetConnectionString is false, or the type is neither value, the
' function reaches End Function without a Return and so yields Nothing.
Imports Tracker.Info
Imports Tracker.DataAccess

''' <summary>
''' Sends company calls to the web service or to the database, as AppConfig.dat decides.
''' </summary>
<Serializable()> _
Public Class Company
    Inherits App

    Public Overloads Function GetCompany() As CompanyInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        ' Every exception from the service call is wrapped, so callers on the WS
                        ' path need to catch only ApplicationException.
                        Return objProxyWS.GetCompanies()
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objCompanyDB As New Tracker.DataAccess.CompanyDB
                    ' Exceptions on the LAN path are not wrapped and reach the caller as CompanyDB
                    ' throws them.
                    Return objCompanyDB.GetCompany()
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' This still returns an array for a single ID, and both paths pass their result through
    ''' unchanged.
    ''' </summary>
    Public Overloads Function GetCompany(ByVal companyID As Integer) As CompanyInfo()
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.GetCompany(companyID)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objCompanyDB As New Tracker.DataAccess.CompanyDB
                    Return objCompanyDB.GetCompany(companyID)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

    ''' <summary>
    ''' With no As clause this function returns Object, which holds whatever SaveCompany or
    ''' CompanyDB.Save returned.
    ''' </summary>
    Public Overloads Function Save(ByVal company As CompanyInfo)
        If GetConnectionString Then
            Select Case TypeOfConnection
                Case "WS"
                    Dim objProxyWS As TrackerWS.DataServ1Wse = GetProxy()
                    Try
                        Return objProxyWS.SaveCompany(company)
                    Catch ex As Exception
                        Throw New ApplicationException(Exceptions.HandleError(ex))
                    End Try
                Case "LAN"
                    Dim objCompanyDB As New Tracker.DataAccess.CompanyDB
                    Return objCompanyDB.Save(company)
                Case Else
                    'exception connection string not configured in Appconfig file
            End Select
        Else
        End If
    End Function

End Class
