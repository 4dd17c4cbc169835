''' <summary>
''' Holds startup settings as plain auto-properties with no logic or validation, nesting banner,
''' dashboard, announcement and maintenance groups in the classes below; version, mode and time
''' values are kept as raw strings, not parsed.
''' </summary>
Public Class StartupConfig
    Public Property status As String
    Public Property latest_version As String
    Public Property minimum_supported As String
    Public Property update_mode As String
    Public Property download_url As String
    Public Property update_file As String
    Public Property banner As BannerConfig
    Public Property dashboard As DashboardConfig
    Public Property announcement As AnnouncementConfig
    Public Property maintenance As MaintenanceConfig
    Public Property server_time As String
    Public Property api_version As String
End Class

''' <summary>
''' Same shape as DashboardConfig but a separate type, so its list takes only BannerImage items.
''' </summary>
Public Class BannerConfig
    Public Property enabled As Boolean
    Public Property rotation As String
    Public Property display_seconds As Integer
    ''' <summary>
    ''' Stays Nothing until assigned, since no constructor creates the list.
    ''' </summary>
    Public Property images As List(Of BannerImage)
End Class

Public Class BannerImage
    Public Property id As Integer
    Public Property image As String
End Class

Public Class DashboardConfig
    Public Property enabled As Boolean
    Public Property rotation As String
    Public Property display_seconds As Integer
    Public Property images As List(Of DashboardImage)
End Class

''' <summary>
''' Has the same fields as BannerImage, yet the two are not interchangeable in the typed lists.
''' </summary>
Public Class DashboardImage
    Public Property id As Integer
    Public Property image As String
End Class

Public Class AnnouncementConfig
    Public Property title As String
    Public Property message As String
End Class

Public Class MaintenanceConfig
    ''' <summary>
    ''' The flag and message are independent; nothing here ties one to the other.
    ''' </summary>
    Public Property enabled As Boolean
    Public Property message As String
End Class
