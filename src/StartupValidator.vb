''' <summary>
''' Fetches a string once in the constructor via InstallerLocator.GetInternetDate, keeps it, and
''' sets a flag when it matches the narwahl_beta_site resource; IsLicensed and GetLicenseKey only
''' return those construction-time values.
''' </summary>
Public NotInheritable Class StartupValidator

#Region "Declarations"
    Private _currentDate As String
    Private _betaEnvironment As Boolean
#End Region

#Region "Constuctors"
    Public Sub New()
        _betaEnvironment = False
        Dim netdate As New InstallerLocator
        _currentDate = netdate.GetInternetDate
        netdate = Nothing
        ' IsLicensed is True only on an exact, case-sensitive match between the fetched string and
        ' narwahl_beta_site.
        If String.Compare(My.Resources.narwahl_beta_site, _currentDate) = 0 Then
            _betaEnvironment = True
        End If
    End Sub
#End Region

#Region "Public Methods"
    Public Function IsLicensed() As Boolean
        Return _betaEnvironment
    End Function
    ''' <summary>
    ''' Returns the fetched string unchanged, whether or not it matched.
    ''' </summary>
    Public Function GetLicenseKey() As String
        Return Me._currentDate
    End Function
#End Region
End Class
