' Holds application-wide state and helpers: a text log, startup flags, the shared update checker
' and data-access objects. On first start it carries settings over from an older user.config into
' the current settings and leaves a marker file so this happens only once. It also selects combo
' box items, hashes and re-encodes strings, checks for updates and relaunches with elevation when
' needed, and finds the system proxy for a URL. OdbcCommandBase gives derived data classes shared
' connection fields, one command and a status message.
Imports System.Data.Odbc
Imports GarsaLix.LiveUpdate
Imports System.IO
Imports System.Net
Imports System.Globalization
Imports System.Reflection
Imports System.Security.Principal
Imports System.Text


Module AppHelpers


    ''' <summary>
    ''' Store has no initializer, so it is Nothing until something assigns it; Session is created
    ''' when the module is first used.
    ''' </summary>
    Public Store As MyobConnection
    Public Session As New OdbcDataStore


    Public LogText As String = String.Empty
    ''' <summary>
    ''' UpdateChecker sets this to True as soon as it reports an update, even if the download never
    ''' starts.
    ''' </summary>
    Public UpdateRequired As Boolean = False
    ''' <summary>
    ''' ForceSync and QuietMode are set at startup by the -startupnow and -startupbackground
    ''' switches.
    ''' </summary>
    Public ForceSync As Boolean = False
    Public QuietMode As Boolean = False
    Public UpdateChecker As New Updater


    ''' <summary>
    ''' Each entry is prefixed with CRLF, so the log begins with a line break; AppendLog("a") then
    ''' AppendLog("b") gives CRLF a CRLF b.
    ''' </summary>
    Public Sub AppendLog(ByVal sData As String)
        LogText &= vbCrLf & sData
    End Sub

    ''' <summary>
    ''' Settings are copied only from the most recently written user.config under a v1.8 folder, and
    ''' only if that file has no .migrated marker beside it.
    ''' </summary>
    Public Sub ImportSettingsFromXml()
        ' Replaces the current version segment of the per-user data path with 1.8 and then removes
        ' any \v1.8 segment, which gives the folder searched below.
        Dim LocalUserAppDataPath = Replace(Application.LocalUserAppDataPath, Application.ProductVersion, "1.8")
        LocalUserAppDataPath = LocalUserAppDataPath.Replace("\v1.8", String.Empty)

        If Not Directory.Exists(LocalUserAppDataPath) Then
            Exit Sub
        End If

        Dim dir As String = LocalUserAppDataPath
        Dim appUserDataDirs As New List(Of String)
        ' Searches all subfolders, because user.config files sit in per-build folders below this
        ' one.
        appUserDataDirs.AddRange(Directory.GetFiles(dir, "user.config", SearchOption.AllDirectories))

        Dim configFile As String = String.Empty
        ' Only paths containing v1.8 count. The newest LastWriteTime wins, and on a tie the file
        ' found first is kept.
        For Each configPath In appUserDataDirs
            If configPath.Contains("v1.8") Then
                If configFile.Length = 0 Then
                    configFile = configPath
                Else
                    Dim fl1 As New System.IO.FileInfo(configFile)
                    Dim fl2 As New System.IO.FileInfo(configPath)
                    If fl2.LastWriteTime > fl1.LastWriteTime Then
                        configFile = configPath
                    End If
                End If
            End If

        Next

        ' The marker file makes migration run at most once per config file.
        If configFile.Length = 0 Or File.Exists(configFile & ".migrated") Then Exit Sub


        Dim ds As New DataSet
        ' If the XML cannot be read, no marker is written, so migration is tried again on the next
        ' start.
        Try
            ds.ReadXml(configFile)
        Catch
            MsgBox("Configuration settings failed to migrate.", MsgBoxStyle.Critical, "Sage One Migration Error")
            Exit Sub
        End Try

        ' Each named setting row overwrites the matching current setting. Settings that have no
        ' row keep their present value, and only LastRun is parsed as a date.
        If ds.Tables.Contains("setting") Then
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().AppendJobItemComments, "AppendJobItemComments", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().CreditHold, "CreditHold", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().CustomerJSUsers, "CustomerJSUsers", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Discounts, "Discounts", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().EmailAddress, "EmailAddress", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ForceItemID, "ForceItemID", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ForceItemPrice, "ForceItemPrice", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ForceItemQty, "ForceItemQty", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Get_JobStatusID, "Get_JobStatusID", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().IncludeJobComments, "IncludeJobComments", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().InvoiceNumbering, "InvoiceNumbering", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ItemDescriptionForName, "ItemDescriptionForName", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().JobSync_MYOB_ws_Integration, "JobSync_MYOB_ws_Integration", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().LastRun, "LastRun", True)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MultiLocationSupport, "MultiLocationSupport", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_Data_Path, "MYOB_Data_Path", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_Password, "MYOB_Password", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_Path, "MYOB_Path", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_Protocol, "MYOB_Protocol", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_User, "MYOB_User", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOB_Version, "MYOB_Version", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOBInvoiceSalesPerson, "MYOBInvoiceSalesPerson", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().MYOBSalesPerson, "MYOBSalesPerson", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Password, "Password", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().PaymentAccountNumber, "PaymentAccountNumber", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Proxy, "Proxy", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().QuantityOnHandLessCommitted, "QuantityOnHandLessCommitted", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().RoundingItemID, "RoundingItemID", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ScheduleEnabled, "ScheduleEnabled", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ScheduleFull, "ScheduleFull", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().ScheduleInterval, "ScheduleInterval", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Set_JobStatusID, "Set_JobStatusID", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().StockLevels, "StockLevels", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().TaxInclusive, "TaxInclusive", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().UseJobSyncItemNameInSale, "UseJobSyncItemNameInSale", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().UseMYOBItemDescription, "UseMYOBItemDescription", False)
            GetDataRowValues(ds.Tables("setting"), AppSettingsAccess.GetSettings().Username, "Username", False)

            ' Save persists the copied values, and Reload re-reads them from storage.
            AppSettingsAccess.GetSettings().Save()
            AppSettingsAccess.GetSettings().Reload()
        End If


        ' The marker is written even when the file had no setting table, so such a file is not
        ' read again.
        System.IO.File.WriteAllText(configFile & ".migrated", "Settings migration completed")

    End Sub

    ''' <summary>
    ''' Finds the first row whose name column equals RowName; when there is none, RowValue is left
    ''' as it was. VB writes a property passed ByRef back to that property after the call.
    ''' </summary>
    Private Sub GetDataRowValues(ByVal dSettings As DataTable, ByRef RowValue As Object, ByVal RowName As String, ByVal IsDate As Boolean)
        Dim rows() As DataRow
        rows = dSettings.Select("name='" & RowName & "'")
        If rows.Length > 0 Then
            If IsDate Then
                ' An empty date becomes the default Date value, not an error.
                If rows(0)("value") = String.Empty Then
                    RowValue = CType(Nothing, Date)
                Else
                    Dim mDate As Date
                    ' Tries a current-culture conversion first, then two fixed formats. The first
                    ' format needs two-digit month and day; the second accepts 2015/3/7 09:05:00.
                    ' If all three fail, the default Date is used.
                    Try
                        mDate = CType(rows(0)("value"), Date)
                    Catch
                        Try
                            mDate = DateTime.ParseExact(CType(rows(0)("value"), String), "yyyy/MM/dd HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                        Catch
                            Try
                                mDate = DateTime.ParseExact(CType(rows(0)("value"), String), "yyyy/M/d HH:mm:ss", System.Globalization.DateTimeFormatInfo.InvariantInfo)
                            Catch
                                mDate = Nothing
                            End Try
                        End Try
                    End Try

                    RowValue = mDate
                End If
            Else
                RowValue = rows(0)("value")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns at most length characters, for example Truncate("abcdef", 3) gives "abc". A negative
    ''' length makes Substring throw.
    ''' </summary>
    Public Function Truncate(ByVal value As String, ByVal length As Integer) As String
        If value.Length <= length Then
            Return value
        Else
            Return value.Substring(0, length)
        End If
    End Function
    ''' <summary>
    ''' Selects index 0 first, so it throws on an empty list and leaves the first item selected when
    ''' nothing matches. Every item must be a LabelItem, and Code is matched case-insensitively.
    ''' </summary>
    Public Function SelectComboItem(ByVal c As ComboBox, ByVal sEntry As String) As Boolean
        c.SelectedIndex = 0
        For n As Integer = 0 To c.Items.Count - 1
            Dim cc As LabelItem = CType(c.Items(n), LabelItem)
            If UCase(cc.Code) = UCase(sEntry) Then
                c.SelectedIndex = n
                Return True
            End If
        Next
        Return False
    End Function
#Region "Crypto"
    Public Function ComputeMd5Hash(ByVal stringToHash As String) As String
        Dim hash As String
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider

        ' Hashes the bytes of the system's default ANSI code page, so non-ASCII input can hash
        ' differently on other machines; the 16-byte digest always gives 24 Base64 characters.
        hash = Convert.ToBase64String(md5.ComputeHash(System.Text.Encoding.Default.GetBytes(stringToHash)))

        Return hash
    End Function

    ''' <summary>
    ''' CheckForUpdatesAndRestart uses this to decide whether to relaunch itself with the runas
    ''' verb.
    ''' </summary>
    Private Function IsInRoleAdmin() As Boolean
        ' The Identity property of the principal object is a windows identity object.
        Dim current As WindowsIdentity = WindowsIdentity.GetCurrent()

        ' Create a WindowsPrincipal object that represents the Windows user and 
        ' what role the user belongs to, from our current Windows identity.
        Dim wp As New WindowsPrincipal(current)

        ' The WindowsPrincipal.IsInRole method determines whether the specified 
        ' principal is a member of the specified Windows group by accepting 
        ' either a string value or a WindowsBuiltInRole enumerated constant.
        ' In this case, the check is performed for membership in the Administrators group.
        If wp.IsInRole(WindowsBuiltInRole.Administrator) Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' No Base64 work happens despite the parameter names: the string is turned into bytes with e1,
    ''' and those bytes are read back with e2. For example, UTF-8 bytes of é read with a single-byte
    ''' code page give two characters. Nothing or an empty string returns an empty string.
    ''' </summary>
    Public Function ConvertEncoding(ByVal base64EncodedData As String, ByVal e1 As System.Text.Encoding, ByVal e2 As System.Text.Encoding) As String

        Dim result As String
        If base64EncodedData Is Nothing OrElse base64EncodedData.Length = 0 Then
            result = String.Empty
        Else
            Dim base64EncodedBytes As Byte()
            base64EncodedBytes = e1.GetBytes(base64EncodedData)
            Dim base64DecodedChars As Char() = e2.GetChars(base64EncodedBytes)
            Dim base64DecodedData As New String(base64DecodedChars)

            result = base64DecodedData
        End If
        Return result
    End Function
#End Region

    ''' <summary>
    ''' Returns True only when a debugger is attached or no update is available. Once an update is
    ''' found, the function returns False on every path, and every path also exits the application
    ''' except when the elevated relaunch fails to start.
    ''' </summary>
    Public Function CheckForUpdatesAndRestart() As Boolean
        UpdateChecker.SilentRestart = True


        If Not Debugger.IsAttached Then
            If UpdateChecker.UpdatesAvailable(False) Then
                UpdateRequired = True
                ' Without administrator rights, the same executable is started again with the
                ' runas verb and this instance exits.
                If Not IsInRoleAdmin() Then
                    MsgBox("Updates need to be downloaded. Please ensure you are running as an Administrator to begin the download process.", vbExclamation)
                    Dim userProcessStartInfo As ProcessStartInfo
                    userProcessStartInfo = New ProcessStartInfo
                    userProcessStartInfo.UseShellExecute = True
                    userProcessStartInfo.WorkingDirectory = Environment.CurrentDirectory
                    userProcessStartInfo.FileName = Assembly.GetExecutingAssembly().Location
                    userProcessStartInfo.Verb = "runas"
                    ' If the process cannot start, for example because the elevation prompt is
                    ' declined, the function returns False without exiting.
                    Try
                        Process.Start(userProcessStartInfo)
                    Catch
                        Return False
                    End Try
                    Application.Exit()
                    Return False
                End If

                MsgBox("Downloading PelleNia MYOB Updates. This can take a while.", vbInformation)
                ' This flag can only be True after the call if CheckForUpdates sets it through a
                ' ByRef parameter.
                Dim bCommandLineUpdate As Boolean = False
                UpdateChecker.CheckForUpdates(Nothing, bCommandLineUpdate, True)

                If bCommandLineUpdate Then
                    MsgBox("Updates have been downloaded, the program will now close and update.", vbInformation)
                    UpdateChecker.RestartCheck(True, False)
                    Application.Exit()

                    Return False
                Else
                    Application.Exit()
                    Return False

                End If

            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing when the system proxy bypasses the URL or the request has no proxy.
    ''' Otherwise it builds a WebProxy at the address chosen for the URL, with local addresses not
    ''' bypassed and the current user's default credentials. A malformed url throws in the Uri
    ''' constructor.
    ''' </summary>
    Public Function GetProxyForUrl(ByVal url As String) As System.Net.WebProxy
        Dim webProxy As System.Net.WebProxy = Nothing
        Dim uRL_Proxy = New Uri(url)
        Dim systemProxy As System.Net.IWebProxy = System.Net.WebRequest.GetSystemWebProxy
        If Not systemProxy.IsBypassed(uRL_Proxy) Then
            Dim uRL_Proxy_Request As Uri = New Uri(url)
            Dim myWebRequest As System.Net.WebRequest = System.Net.WebRequest.Create(uRL_Proxy_Request)
            Dim myProxy As System.Net.IWebProxy = myWebRequest.Proxy
            If Not myProxy Is Nothing Then
                Dim proxyURI As String = myProxy.GetProxy(myWebRequest.RequestUri).ToString()
                webProxy = New System.Net.WebProxy(proxyURI, False)
                webProxy.Credentials = System.Net.CredentialCache.DefaultCredentials
            End If
        End If

        Return webProxy

    End Function

End Module

''' <summary>
''' Derived classes fill in the connection fields and the status text; callers read or replace the
''' command through the accessors.
''' </summary>
Public MustInherit Class OdbcCommandBase
    Protected Server As String
    Protected DatabaseName As String
    Protected UserId As String
    Protected Password As String
    Protected Command As OdbcCommand

    Protected StatusText As String = String.Empty
    Public Function GetCommand() As OdbcCommand
        Return Command
    End Function
    Public Sub SetCommand(ByVal value As OdbcCommand)
        Command = value
    End Sub

    Public Function GetStatusText() As String
        Return StatusText
    End Function
End Class
