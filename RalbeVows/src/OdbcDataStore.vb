Imports System.IO
Imports System.Data.Odbc


''' <summary>
''' Holds one ODBC connection to the accounting company file plus the codes and versions read on
''' connect, and keeps local settings in a DataSet saved as XML.
''' </summary>
Public NotInheritable Class OdbcDataStore
    Private WithEvents mocnConnection As OdbcConnection
    Private mstrMYOBUsernName As String
    Private mstrMYOBFilePath As String
    Private mstrDefaultCompanyName As String
    Private mstrMYOBPassword As String
    Private mstrFileVersion As String
    Private mstrClientVersion As String
    Private mstrServerVersion As String
    Private mstrVATCode As String
    Private mstrFreightCode As String
    Private mstrDefaultAccountCode As String
    Private mstrDefaultTDCode As String
    Private mstrDefaultCardName As String
    Private mstrServerName As String
    Private mblnIsMYOBDemoMode As Boolean
    Private mstrMYOBDemoLine As String
    Public Data As DataSet
    Public DataFilePath As String

    Sub New()
        mocnConnection = New OdbcConnection
        mstrDefaultCompanyName = String.Empty
        mstrMYOBPassword = "<password>"
        DataFilePath = Path.Combine(Application.StartupPath, "Settings.xml")
        Data = New DataSet
        If File.Exists(DataFilePath) Then
            Data.ReadXml(DataFilePath)
        Else
            Data = New DataSet
            Data.DataSetName = "SettingName"
        End If
    End Sub

    Public Function GetVersionLabel() As String
        Return mstrMYOBDemoLine
    End Function

    ''' <summary>
    ''' True only after a successful TryConnect found a company file whose description marks it as
    ''' the example file.
    ''' </summary>
    Public Function IsValid() As Boolean
        Return mblnIsMYOBDemoMode
    End Function

    Public Function GetDbConnection() As OdbcConnection
        Return mocnConnection
    End Function

    Public Function GetFileVersion() As String
        Return mstrFileVersion
    End Function

    Public Function GetClientVersion() As String
        Return mstrClientVersion
    End Function

    Public Function GetServerVersion() As String
        Return mstrServerVersion
    End Function

    Public Function GetVATCode() As String
        Return mstrVATCode
    End Function

    Public Function GetFreightCode() As String
        Return mstrFreightCode
    End Function

    Public Function GetDefaultAccountCode() As String
        Return mstrDefaultAccountCode
    End Function

    Public Function GetDefaultTDCode() As String
        Return mstrDefaultTDCode
    End Function

    Public Function GetDefaultCardName() As String
        Return mstrDefaultCardName
    End Function

    Public Function GetServerName() As String
        Return mstrServerName
    End Function

    Public Function GetUserName() As String
        Return mstrMYOBUsernName
    End Function

    Public Sub SetUserName(ByVal strMYOBUsername As String)
        mstrMYOBUsernName = strMYOBUsername
    End Sub

    Public Function GetDataPath() As String
        Return mstrMYOBFilePath
    End Function

    Public Sub SetDataPath(ByVal strMYOBFilePath As String)
        mstrMYOBFilePath = strMYOBFilePath
    End Sub

    Public Function GetDataSource() As String
        Return mstrMYOBPassword
    End Function

    Public Sub SetDataSource(ByVal strMYOBPassword As String)
        mstrMYOBPassword = strMYOBPassword
    End Sub

    Public Function GetHostName() As String
        Return mstrDefaultCompanyName
    End Function

    Public Sub SetHostName(ByVal strDefaultCompanyName As String)
        mstrDefaultCompanyName = strDefaultCompanyName
    End Sub

    ''' <summary>
    ''' Returns True at once when the connection is already open, without rereading codes or
    ''' versions and ignoring the arguments passed. User name and file path must be non-empty, and
    ''' the host name must not be Nothing.
    ''' </summary>
    Public Function TryConnect(ByVal strConnectionType As String, ByVal strDatabaseName As String, ByVal blnPrompt As Boolean) As Boolean

        ''Check If it is already connected
        If mocnConnection.State = ConnectionState.Open Then
            Return True
        End If

        If mstrMYOBUsernName Is Nothing Then
            Return False
        End If

        If mstrMYOBUsernName.Length = 0 Then
            Return False
        End If

        ''Check if file path is no longer exists
        If mstrMYOBFilePath Is Nothing Then
            Return False
        End If

        If mstrMYOBFilePath.Length = 0 Then
            Return False
        End If

        Dim strService As String = String.Empty
        If mstrDefaultCompanyName.Length > 0 Then
            strService = ";Service=" & mstrDefaultCompanyName & ";"
        End If

        Dim strConnectionTypeName As String = "AccountRight"

        ' Any unlisted type keeps the default driver name set above.
        Select Case strConnectionType
            Case "Account Right"
                strConnectionTypeName = "AccountRight"
            Case "Account Edge"
                strConnectionTypeName = "AccountEdge"
            Case "Account Edge Network"
                strConnectionTypeName = "AccountEdgeNetwork"
            Case "Accountright Live"
                strConnectionTypeName = "AccountRightLive"
            Case "Accountright Plus Live"
                strConnectionTypeName = "AccountRightPlusLive"
        End Select


        ' Values go in as they are, so none of them may contain ";".
        mocnConnection.ConnectionString = _
        "DRIVER={MYOB " & strConnectionTypeName & " v14};UserID=" & _
        mstrMYOBUsernName & ";Password=" & _
        mstrMYOBPassword & ";" & strService & _
        "DatabaseFile=" & mstrMYOBFilePath & _
        ";DatabaseName=" & strDatabaseName

        Try
            mocnConnection.Open()
            Dim ocmdCommand As New OdbcCommand
            ocmdCommand.CommandText = "Select ClientVersion, ServerVersion, VATCode, FreightCode, DefaultAccountCode, DefaultTDCode, DefaultCardName, ServerName From DataFileInformation"
            ocmdCommand.Connection = mocnConnection
            Dim odrReader As OdbcDataReader = ocmdCommand.ExecuteReader(CommandBehavior.SingleResult)
            ' With no row the method returns False but leaves the connection open, so the next
            ' call returns True straight away.
            If odrReader.Read Then
                ' Each column must be non-null. CStr of DBNull throws InvalidCastException, which
                ' the OdbcException handler below does not catch.
                mstrClientVersion = CStr(odrReader("ClientVersion"))
                mstrServerVersion = CStr(odrReader("ServerVersion"))
                mstrVATCode = CStr(odrReader("VATCode"))
                mstrFreightCode = CStr(odrReader("FreightCode"))
                mstrDefaultAccountCode = CStr(odrReader("DefaultAccountCode"))
                mstrDefaultTDCode = CStr(odrReader("DefaultTDCode"))
                mstrDefaultCardName = CStr(odrReader("DefaultCardName"))
                mstrServerName = CStr(odrReader("ServerName"))
                odrReader.Close()
                odrReader.Close()
                ocmdCommand.Dispose()

                Dim myFileVersionInfo As FileVersionInfo = _
                    FileVersionInfo.GetVersionInfo(mstrMYOBFilePath)

                mstrFileVersion = myFileVersionInfo.FileVersion
                ' Sample-file detection reads the description from the company file's version
                ' resource on disk, not from the database.
                If myFileVersionInfo.FileDescription.Contains("Example Company File") Then
                    mblnIsMYOBDemoMode = True
                    ' The reader above is closed first so this second command can run on the same
                    ' connection.
                    mstrMYOBDemoLine = LoadDemoLine()
                Else
                    mblnIsMYOBDemoMode = False
                End If

                Return True
            Else
                odrReader.Close()
                ocmdCommand.Dispose()
                Return False
            End If
        Catch oErr As OdbcException
            ' With blnPrompt True nothing is shown, and failures only return False.
            If blnPrompt = False Then
                If oErr.Message.Contains("Unable to connect to") Then
                    MsgBox("MYOB Company File Not Found. Please check your settings.", MsgBoxStyle.Exclamation, "Missing File")
                Else
                    MsgBox(oErr.Message, MsgBoxStyle.Critical)
                End If


            End If
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the Memo of the first Employee row read, or an empty string when the table has no
    ''' rows.
    ''' </summary>
    Private Function LoadDemoLine() As String
        Dim strDemoLine As String = String.Empty
        Dim ocmdCommand As New OdbcCommand
        ocmdCommand.CommandText = "Select Memo From Employee"
        ocmdCommand.Connection = mocnConnection
        Dim odrReader As OdbcDataReader = ocmdCommand.ExecuteReader(CommandBehavior.SingleResult)
        If odrReader.Read Then
            strDemoLine = CStr(odrReader(0))
        End If

        odrReader.Close()
        ocmdCommand.Dispose()

        Return strDemoLine

    End Function

    ''' <summary>
    ''' If WriteXml fails after the delete, no settings file exists until the next successful save.
    ''' </summary>
    Public Sub SaveData()
        If File.Exists(DataFilePath) Then
            File.Delete(DataFilePath)
        End If
        Data.WriteXml(DataFilePath)
    End Sub

    Public Sub SaveFirstEntry(ByVal intValue As Integer, ByVal strSettingName As String)
        Dim odrRow As DataRow
        ' getNumericRow must run first. It creates the table with its Int32 Value and String
        ' SettingName columns when missing, so the table lookups below always succeed.
        odrRow = getNumericRow(intValue, strSettingName, "NumericSettings")
        If odrRow Is Nothing Then
            odrRow = Data.Tables("NumericSettings").NewRow
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
            Data.Tables("NumericSettings").Rows.Add(odrRow)
        Else
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
        End If

    End Sub

    Public Sub SaveSecondEntry(ByVal intValue As Integer, ByVal strSettingName As String)
        Dim odrRow As DataRow
        odrRow = getNumericRow(intValue, strSettingName, "StringSettings")
        If odrRow Is Nothing Then
            odrRow = Data.Tables("StringSettings").NewRow
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
            Data.Tables("StringSettings").Rows.Add(odrRow)
        Else
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
        End If

    End Sub

    Private Function getNumericRow(ByVal intValue As Integer, ByVal strSettingName As String, ByVal strTableName As String) As DataRow
        If Not Data.Tables.Contains(strTableName) Then
            Data.Tables.Add(strTableName)

            Data.Tables(strTableName).Columns.Add("Value", GetType(Int32))
            Data.Tables(strTableName).Columns.Add("SettingName", GetType(String))
        End If
        Dim odrRows() As DataRow = Data.Tables(strTableName).Select("Value = " & intValue)
        If odrRows.Length > 0 Then
            Return odrRows(0)
        Else
            Return Nothing
        End If


    End Function

    ''' <summary>
    ''' Returns True when it adds a row or the stored name differs. It never changes an existing
    ''' row.
    ''' </summary>
    Public Function UpsertFirstEntry(ByVal intValue As Integer, ByVal strSettingName As String) As Boolean
        Dim odrRow As DataRow
        odrRow = getNumericRow(intValue, strSettingName, "NumericSettings")
        If odrRow Is Nothing Then
            odrRow = Data.Tables("NumericSettings").NewRow
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
            Data.Tables("NumericSettings").Rows.Add(odrRow)
            Return True
        Else
            If strSettingName <> odrRow("SettingName") Then
                Return True
            Else
                Return False
            End If
        End If


    End Function

    Public Function UpsertSecondEntry(ByVal intValue As Integer, ByVal strSettingName As String) As Boolean
        Dim odrRow As DataRow
        odrRow = getNumericRow(intValue, strSettingName, "StringSettings")
        If odrRow Is Nothing Then
            odrRow = Data.Tables("StringSettings").NewRow
            odrRow("Value") = intValue
            odrRow("SettingName") = strSettingName
            Data.Tables("StringSettings").Rows.Add(odrRow)
            Return True
        Else
            If strSettingName <> odrRow("SettingName") Then
                Return True
            Else
                Return False
            End If
        End If


    End Function


    Public Sub CloseConnection()
        If mocnConnection.State <> ConnectionState.Closed Then
            mocnConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps a driver error to text. Native numbers 10000–19999 are shifted down before lookup, so
    ''' 10025 is looked up as ErrorCodes 25. Numbers 1–9999 go to the error-code table unchanged,
    ''' and 20000 and up go to InsertErrors. Zero or negative returns the exception's own message.
    ''' </summary>
    Public Function GetErrorMessage(ByVal oDBException As OdbcException) As String
        Try
            Dim strError As String = String.Empty
            Dim strErrorCode As String
            Dim lngErrorNumber As Long
            ' No driver errors yields an empty string, not the exception message.
            If oDBException.Errors.Count = 0 Then
                Return strError
            End If
            lngErrorNumber = oDBException.Errors(0).NativeError

            ' Only the number survives this loop, since every branch below reassigns strError. An
            ' Order Status error overrides the first error's number.
            For Each oDBError As OdbcError In oDBException.Errors
                strError = oDBError.Message
                If strError.EndsWith("is not a valid value for column Order Status") Then
                    lngErrorNumber = oDBError.NativeError
                    Exit For
                End If
            Next

            If lngErrorNumber >= 10000 And lngErrorNumber < 20000 Then
                strError = ". (Insert " & lngErrorNumber.ToString & "). Report to ELRILOR Developer"
                lngErrorNumber -= 10000
                strErrorCode = "select Description from ErrorCodes where ErrorNumber =" & lngErrorNumber.ToString
            ElseIf lngErrorNumber >= 1 And lngErrorNumber < 10000 Then
                strErrorCode = "select Description from MYOBErrorCodes where ErrorNumber =" & lngErrorNumber.ToString
                strError = ". (" & lngErrorNumber.ToString & "). Report to ELRILOR Developer"
            ElseIf lngErrorNumber >= 20000 Then
                strErrorCode = "select ErrorDescription from InsertErrors where ErrorCode =" & lngErrorNumber.ToString
                strError = lngErrorNumber.ToString & "). Report to ELRILOR Developer"
            Else
                strError = oDBException.Message.ToString
                Return strError
            End If


            ' The lookup uses the same connection, so it must still be open. Any failure here
            ' returns that exception's message instead.
            Dim oDAAdapter As New OdbcDataAdapter(strErrorCode, mocnConnection)
            Dim odsDataset As New DataSet
            oDAAdapter.Fill(odsDataset, "Description")
            ' With no matching row the result is just the prefix text.
            For Each oDRRow As DataRow In odsDataset.Tables("Description").Rows
                strError += oDRRow("Description")
            Next
            Return strError


        Catch oExcep As Exception
            Return oExcep.Message
        End Try


    End Function

    Private Sub moConnection_InfoMessage(ByVal sender As Object, ByVal e As OdbcInfoMessageEventArgs) Handles mocnConnection.InfoMessage
        AppHelpers.AppendLog(e.Message)
    End Sub

    ''' <summary>
    ''' Makes sure the connection that TryConnect set up is open, reopening it when it was closed.
    ''' </summary>
    Public Sub Connect()
        If mocnConnection.State = ConnectionState.Closed Then
            mocnConnection.Open()
        End If
    End Sub
End Class
