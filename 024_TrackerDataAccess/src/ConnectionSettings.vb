Imports System.Configuration

''' <summary>
''' The Tracker database's connection string: the host program's appSettings key "cn" (Tracker.exe.config,
''' which App.UpdateConfig rewrites at login, or the service's web.config, which the DatabaseInstaller
''' writes). The file is read on each use, since it may change while the program runs (Mono's
''' ConfigurationManager.RefreshSection does not reload it).
''' </summary>
Public Module ConnectionSettings

    Public ReadOnly Property cnString() As String
        Get
            Dim map As New ExeConfigurationFileMap
            map.ExeConfigFilename = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
            Dim cn As KeyValueConfigurationElement = ConfigurationManager.OpenMappedExeConfiguration(map, ConfigurationUserLevel.None).AppSettings.Settings("cn")
            If cn IsNot Nothing Then Return cn.Value
            Return Nothing
        End Get
    End Property

End Module
