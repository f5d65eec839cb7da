Imports System.Net

Public NotInheritable Class MyobConnection

    ''' <summary>
    ''' Created with the object and given the proxy in the constructor. Reconnect disposes it and
    ''' assigns a new one, so a reference taken from GetClient before that call points at the
    ''' disposed client.
    ''' </summary>
    Private _client As New IntegrationSoapClient()
    Private _authentication As New Authentication()
    Private _userId As Integer
    Private _passwordHash As String
    Private _companyId As Integer = 0
    Private _proxy As IWebProxy


    Public Sub New(ByVal userName As String, ByVal passwordHash As String, ByVal useProxy As Boolean)
        _proxy = AppHelpers.GetProxyForUrl(_client.GetServiceUrl())
        _client.Proxy = _proxy

        Dim foundCompanyId As Integer = 0
        foundCompanyId = _client.GetCompanyIDByCredentials(userName, passwordHash)

        ' A result of 0 means no company matched the credentials. The fields are cleared and
        ' Reconnect is skipped, so _client keeps its default timeout and has no
        ' AuthenticationValue.
        If foundCompanyId = 0 Then
            _companyId = 0
            _userId = 0
            _passwordHash = String.Empty
        Else
            Dim testUserId As Integer = _client.TestConnection(userName, passwordHash, foundCompanyId)

            If testUserId <> 0 Then
                _companyId = foundCompanyId
                _userId = testUserId
                _passwordHash = passwordHash
            Else
                _companyId = 0
                _userId = 0
                _passwordHash = String.Empty
            End If

            ' Runs after either TestConnection outcome. After a failed test, the new client still
            ' carries an Authentication built from 0, 0 and an empty hash.
            Reconnect()
        End If
    End Sub

    Public Sub Reconnect()
        ' The old client is released before the field is replaced, and the same _proxy is put on
        ' the new one.
        DisposeClient()

        _client = New IntegrationSoapClient()
        _client.Timeout = 9999999
        _client.Proxy = _proxy

        _authentication = New Authentication()
        _authentication.UserID = _userId
        _authentication.PasswordHash = _passwordHash
        _authentication.CompanyID = _companyId
        _client.AuthenticationValue = _authentication
    End Sub
    Public Sub DisposeClient()
        If _client Is Nothing = False Then _client.Dispose()
    End Sub

    Public Function GetClient() As IntegrationSoapClient
        Return _client
    End Function
    Public Function GetUserId() As Integer
        Return _userId
    End Function
    Public Function GetPasswordHash() As String
        Return _passwordHash
    End Function
    Public Function GetCompanyId() As Integer
        Return _companyId
    End Function
End Class
