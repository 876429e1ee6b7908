Imports Microsoft.Win32
Imports peldeTro.garvidex.Actinic.BOL

Namespace garvidex.Actinic.DAL
''' <summary>
''' Reads the installed versions and their sites from the current user's registry:
''' HKEY_CURRENT_USER\Software\Actinic has one subkey per installed version. Each version key has
''' a string value "Version", the ActinicSoftwareVersion number as text ("5" for Catalog11), and a
''' subkey "Sites" with one subkey per site, whose string value "Path" is the site folder.
''' Version and site keys may hold their name as written in a value "Name", since Mono keeps
''' registry key names in lower case.
''' </summary>
Public Class ActinicRegistry

    Private Const CActinicKey As String = "Software\Actinic"

    Private _installedVersions As New List(Of String)
    ''' <summary>
    ''' The version names as My.Settings.ActinicVersion holds them ("Catalog11", "2014", ...);
    ''' empty when nothing is installed.
    ''' </summary>
    Public ReadOnly Property InstalledVersions() As List(Of String)
        Get
            Return _installedVersions
        End Get
    End Property

    Public Sub New()
        Using actinicKey As RegistryKey = Registry.CurrentUser.OpenSubKey(CActinicKey)
            If actinicKey Is Nothing Then Return
            For Each keyName As String In actinicKey.GetSubKeyNames()
                Using versionKey As RegistryKey = actinicKey.OpenSubKey(keyName)
                    _installedVersions.Add(CStr(versionKey.GetValue("Name", keyName)))
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The sites of one installed version; empty when the version is Nothing or not installed.
    ''' </summary>
    Public Function GetSitesByVersion(ByVal version As String) As ActinicSiteList
        Dim result As New ActinicSiteList
        If String.IsNullOrEmpty(version) Then Return result

        Using versionKey As RegistryKey = Registry.CurrentUser.OpenSubKey(CActinicKey & "\" & version)
            If versionKey Is Nothing Then Return result
            Using sitesKey As RegistryKey = versionKey.OpenSubKey("Sites")
                If sitesKey Is Nothing Then Return result
                For Each siteName As String In sitesKey.GetSubKeyNames()
                    Using siteKey As RegistryKey = sitesKey.OpenSubKey(siteName)
                        result.Add(New ActinicSite(CStr(siteKey.GetValue("Name", siteName)), CStr(versionKey.GetValue("Version")), CStr(siteKey.GetValue("Path"))))
                    End Using
                Next
            End Using
        End Using
        Return result
    End Function

End Class
End Namespace
