Imports System.Configuration

''' <summary>
''' The Tracker database's connection string: the host program's appSettings key "cn" (Tracker.exe.config,
''' which App.UpdateConfig rewrites at login, or the service's web.config, which the DatabaseInstaller
''' writes), read afresh on each use.
''' </summary>
Public Module ConnectionSettings

    Public ReadOnly Property cnString() As String
        Get
            ConfigurationManager.RefreshSection("appSettings")
            Return ConfigurationManager.AppSettings("cn")
        End Get
    End Property

End Module
