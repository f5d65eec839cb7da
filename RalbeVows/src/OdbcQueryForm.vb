Imports System.Data.Odbc

Public NotInheritable Class OdbcQueryForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ' The grid comes first in tab order, and Mono's DataGrid throws when it loses the focus with no data yet.
        ActiveControl = FilterBox
    End Sub

#End Region

    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        Try
            Dim dataSet As New DataSet
            Dim adapter As New OdbcDataAdapter
            Dim command As OdbcCommand = New OdbcCommand()
            ' The typed text is appended as is, so an empty box sends "Select * from " and the
            ' driver's error appears in the message box.
            command.CommandText = "Select * from " & FilterBox.Text
            command.Connection = AppHelpers.Session.GetDbConnection()
            adapter.SelectCommand = command
            ' Fill opens the connection if it is closed and leaves it as it found it.
            adapter.Fill(dataSet)
            ' Only the first result set is shown.
            DataGrid.DataSource = dataSet.Tables(0)
        Catch ex As OdbcException
            ' Only ODBC errors are caught here; other exceptions propagate.
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub ExecuteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExecuteButton.Click
        Try
            Dim dataSet As New DataSet
            Dim adapter As New OdbcDataAdapter
            Dim command As OdbcCommand = New OdbcCommand()
            command.CommandText = QueryBox.Text
            command.Connection = AppHelpers.Session.GetDbConnection()
            adapter.SelectCommand = command
            adapter.Fill(dataSet)
            If dataSet.Tables.Count > 0 Then DataGrid.DataSource = dataSet.Tables(0)
        Catch ex As OdbcException
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
