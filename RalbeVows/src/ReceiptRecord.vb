''' <summary>
''' Holds one receipt row's values and inserts them through the connection passed to the
''' constructor. Save sends eleven of the fields as positional ODBC parameters. It then runs a
''' second query on the same connection to read an ID back into RecordId. A failed insert or an
''' empty lookup gives a False return plus a message readable through GetLastError.
''' </summary>
Public NotInheritable Class ReceiptRecord
    Public RecordId As Integer
    Public Reference As String = String.Empty
    Public Name As String = String.Empty
    Public Quantity As Integer
    Public GroupCode As String = String.Empty
    Public GroupKey As String = String.Empty
    Public StatusCode As String = String.Empty
    Public StatusKey As String = String.Empty
    Public Amount As Double = 0
    Public Notes As String = String.Empty
    Public Phone As String = String.Empty
    Public Email As String = String.Empty
    Public Period As Integer = 0

    Private Connection As Odbc.OdbcConnection
    ''' <summary>
    ''' Message from the most recent failed Save; it stays Nothing until a Save fails, and a later
    ''' successful Save does not clear it.
    ''' </summary>
    Private LastError As String

    Public Sub New(ByVal Connection As Odbc.OdbcConnection)
        Me.Connection = Connection
    End Sub

    Public Function GetLastError() As String
        Return LastError
    End Function

    ''' <summary>
    ''' Returns True only when the insert succeeds and the follow-up lookup yields a non-null,
    ''' non-zero first column; only the insert is wrapped in a Try.
    ''' </summary>
    Public Function Save() As Boolean
        Dim cmd As Odbc.OdbcCommand = Connection.CreateCommand()
        cmd.CommandText = StringDecoder.ResolveString(-86043714)

        ' The parameters have empty names, so ODBC binds them by position; this Add order must
        ' match the placeholder order in the command text, and RecordId and Period are not sent.
        Dim ReferenceParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 50)
        cmd.Parameters.Add(ReferenceParam)
        Dim NameParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 30)
        cmd.Parameters.Add(NameParam)
        Dim QuantityParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Int)
        cmd.Parameters.Add(QuantityParam)
        Dim GroupCodeParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 8)
        cmd.Parameters.Add(GroupCodeParam)
        Dim GroupKeyParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 11)
        cmd.Parameters.Add(GroupKeyParam)
        Dim StatusCodeParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 8)
        cmd.Parameters.Add(StatusCodeParam)
        Dim StatusKeyParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 11)
        cmd.Parameters.Add(StatusKeyParam)
        Dim AmountParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.Double)
        cmd.Parameters.Add(AmountParam)
        Dim NotesParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
        cmd.Parameters.Add(NotesParam)
        Dim PhoneParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 20)
        cmd.Parameters.Add(PhoneParam)
        Dim EmailParam As New Odbc.OdbcParameter(String.Empty, Odbc.OdbcType.VarChar, 255)
        cmd.Parameters.Add(EmailParam)

        ReferenceParam.Value = Reference
        NameParam.Value = Name
        QuantityParam.Value = Quantity
        GroupCodeParam.Value = GroupCode
        GroupKeyParam.Value = GroupKey
        StatusCodeParam.Value = StatusCode
        StatusKeyParam.Value = StatusKey
        AmountParam.Value = Amount
        NotesParam.Value = Notes
        PhoneParam.Value = Phone
        EmailParam.Value = Email

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Odbc.OdbcException
            ' The command is disposed on this path too, because the early return skips the shared
            ' Dispose below.
            LastError = AppHelpers.Session.GetErrorMessage(ex)
            cmd.Dispose()
            Return False
        End Try
        cmd.Dispose()

        ' The ID lookup matches on Period and Amount and runs on the connection the insert used.
        cmd = Connection.CreateCommand()
        ' Amount is written with the invariant culture so the decimal separator is always a dot,
        ' e.g. 12.5 stays 12.5 rather than 12,5 under a comma-decimal locale.
        cmd.CommandText = StringDecoder.ResolveString(-86043794) & Period & StringDecoder.ResolveString(-86044007) & Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & StringDecoder.ResolveString(-86043915)
        ' Reset first so that a missing row or a DBNull first column leaves 0, which the check
        ' below reports as failure.
        RecordId = 0
        Dim reader As Odbc.OdbcDataReader = cmd.ExecuteReader()
        If reader.Read() Then
            If Not TypeOf reader(0) Is DBNull Then
                RecordId = CInt(reader(0))
            End If
        End If
        reader.Close()
        cmd.Dispose()

        If RecordId = 0 Then
            LastError = StringDecoder.ResolveString(-86043966)
            Return False
        Else
            Return True
        End If
    End Function
End Class
