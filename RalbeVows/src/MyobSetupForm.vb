''' <summary>
''' Runs an eight-page setup wizard that shows one panel at a time in a shared spot, with
''' currentPage recording which page is up. Button1 checks or acts on the current page before
''' ShowPage moves forward, and Button3 steps back without any checks. Page 2 collects two file
''' paths, and page 3 pushes the MYOB fields into AppHelpers.Session and tries a connection. Page 4
''' builds AppHelpers.Store from a user name and an MD5-hashed password, and page 8 writes every
''' collected value into the shared settings object and closes with OK. Button2 closes with Cancel
''' after a Yes/No prompt.
''' </summary>
Public NotInheritable Class MyobSetupForm

    ''' <summary>
    ''' Holds the page number last passed to ShowPage, normally 1 to 8. It is changed only in
    ''' ShowPage, and Button1_Click and Button3_Click both branch on it.
    ''' </summary>
    Private currentPage As Integer = 1

    Public Sub New()
        InitializeComponent()

        Me.Size = New System.Drawing.Size(561, 385)
        Button2.Text = StringDecoder.ResolveString(-86039500)
        Button3.Text = StringDecoder.ResolveString(-86028544)
        ComboBox2.Text = StringDecoder.ResolveString(-86040796)
        ComboBox1.Text = StringDecoder.ResolveString(-86038748)
        ' Preselects 1 July of the year before the current one. Page 8 stores this value as
        ' UploadInvoiceDate only when RadioButton11 is checked.
        DateTimePicker1.Value = New DateTime(Now.Year - 1, 7, 1)

        ' Every page panel is moved onto Panel2's position so each page appears in the same spot.
        ' After this, ShowPage only toggles visibility and z-order.
        Panel8.Location = Panel2.Location
        Panel11.Location = Panel2.Location
        Panel4.Location = Panel2.Location
        Panel7.Location = Panel2.Location
        Panel5.Location = Panel2.Location
        Panel13.Location = Panel2.Location
        Panel12.Location = Panel2.Location

        ' Starting on page 1 also sets currentPage and hides Button3.
        Call ShowPage(1)
    End Sub

    ''' <summary>
    ''' Makes the panel for the given page the only visible one, brings it to the front, and sets
    ''' Button3, the Button1 caption and both header labels for that page. A value with no matching
    ''' case leaves the controls unchanged but still becomes currentPage.
    ''' </summary>
    Private Sub ShowPage(ByVal page As Integer)
        Select Case page
            Case 1
                Panel2.Visible = True
                Panel2.BringToFront()

                Panel8.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = False
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86031113)

                Label4.Text = String.Empty

            Case 2
                Panel8.Visible = True
                Panel8.BringToFront()

                Panel2.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86031135)

                Label4.Text = StringDecoder.ResolveString(-86031168)

            Case 3
                Panel11.Visible = True
                Panel11.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86031333)

                Label4.Text = StringDecoder.ResolveString(-86031348)

            Case 4
                Panel4.Visible = True
                Panel4.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel11.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86031280)

                Label4.Text = StringDecoder.ResolveString(-86031282)

            Case 5
                Panel7.Visible = True
                Panel7.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86030441)

                Label4.Text = StringDecoder.ResolveString(-86030453)

            Case 6
                Panel5.Visible = True
                Panel5.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel13.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                ' Pages 5, 6 and 7 share the same Label3 text and differ only in Label4.
                Label3.Text = StringDecoder.ResolveString(-86030441)

                Label4.Text = StringDecoder.ResolveString(-86030387)

            Case 7
                Panel13.Visible = True
                Panel13.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel12.Visible = False
                Button3.Visible = True
                Button1.Text = StringDecoder.ResolveString(-86031222)
                Label3.Text = StringDecoder.ResolveString(-86030441)

                Label4.Text = StringDecoder.ResolveString(-86030477)

            Case 8
                Panel12.Visible = True
                Panel12.BringToFront()

                Panel2.Visible = False
                Panel8.Visible = False
                Panel11.Visible = False
                Panel4.Visible = False
                Panel7.Visible = False
                Panel5.Visible = False
                Panel13.Visible = False
                Button3.Visible = True
                ' Only the last page uses a different Button1 caption, because clicking Button1
                ' here saves and closes instead of advancing.
                Button1.Text = StringDecoder.ResolveString(-86030666)
                Label3.Text = StringDecoder.ResolveString(-86030687)

                Label4.Text = String.Empty

        End Select
        ' This is set after the controls are updated, so the click handlers see the page now on
        ' screen.
        currentPage = page
    End Sub


    ''' <summary>
    ''' Handles the forward button. Each case checks or acts on the page being left, and any Exit
    ''' Sub keeps the user on that page. Falling out of the Select advances by one. Pages 1, 5, 6
    ''' and 7 have no checks and always advance.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Select Case currentPage
            Case 1

            Case 2

                ' Or evaluates both sides, and either empty path blocks moving to page 3.
                If TextBox4.Text.Length = 0 Or TextBox5.Text.Length = 0 Then
                    MsgBox(StringDecoder.ResolveString(-86030703), MsgBoxStyle.Exclamation, StringDecoder.ResolveString(-86042939))
                    Exit Sub
                End If

            Case 3

                If TextBox1.Text.Length = 0 Then
                    MsgBox(StringDecoder.ResolveString(-86030796), MsgBoxStyle.Exclamation, StringDecoder.ResolveString(-86042939))
                    Exit Sub

                End If

                ' The page 2 and page 3 fields go into the session first. TryConnect receives only
                ' the two combo box values directly.
                AppHelpers.Session.SetDataPath(TextBox4.Text)  ' ukazovatele myob
                AppHelpers.Session.SetUserName(TextBox5.Text)
                AppHelpers.Session.SetDataSource(TextBox1.Text)
                AppHelpers.Session.SetHostName(TextBox2.Text)
                If (AppHelpers.Session.TryConnect(ComboBox2.Text, ComboBox1.Text, False) = False) Then
                    ' On failure the session is reset from the saved settings, using the same
                    ' pairing that page 8 uses when it saves. For example, the value saved as
                    ' MYOB_Data_Path is what SetUserName received from TextBox5. No message is
                    ' shown here, and the wizard stays on page 3.
                    AppHelpers.Session.SetDataPath(AppSettingsAccess.GetSettings().MYOB_Path)
                    AppHelpers.Session.SetUserName(AppSettingsAccess.GetSettings().MYOB_Data_Path)
                    AppHelpers.Session.SetDataSource(AppSettingsAccess.GetSettings().MYOB_User)
                    AppHelpers.Session.SetHostName(AppSettingsAccess.GetSettings().MYOB_Password)
                    Exit Sub
                Else
                    'mozme robit
                    AppHelpers.Session.Connect()  ' vytvorit spojenie s myob
                End If

            Case 4

                If TextBox8.Text.Length = 0 Or TextBox9.Text.Length = 0 Then
                    MsgBox(StringDecoder.ResolveString(-86030729), MsgBoxStyle.Exclamation, StringDecoder.ResolveString(-86042939))
                    Exit Sub
                End If

                ' Starts from the saved proxy preference, and the first attempt uses it as is.
                Dim useProxy As Boolean = AppSettingsAccess.GetSettings().Proxy
                Try
                    AppHelpers.Store = New MyobConnection(TextBox8.Text, AppHelpers.ComputeMd5Hash(TextBox9.Text), useProxy)
                Catch proxyEx As Exception
                    'bez proxy
                    Try
                        ' After this assignment the retry passes Not useProxy, so the second
                        ' attempt runs with False for the proxy argument while useProxy itself
                        ' holds True.
                        useProxy = True
                        AppHelpers.Store = New MyobConnection(TextBox8.Text, AppHelpers.ComputeMd5Hash(TextBox9.Text), Not useProxy)
                    Catch ex As Exception
                        ' The message is built from the first attempt's exception, not the
                        ' retry's, and the wizard stays on page 4.
                        MsgBox(StringDecoder.ResolveString(-86017629) & proxyEx.Message, MsgBoxStyle.Critical, StringDecoder.ResolveString(-86042939))
                        Exit Sub
                    End Try
                End Try

                ' A user id of 0 is treated as a rejected login. The new store object stays in
                ' AppHelpers.Store, but the user cannot advance.
                If AppHelpers.Store.GetUserId() = 0 Then
                    MsgBox(StringDecoder.ResolveString(-86029078), MsgBoxStyle.Exclamation, StringDecoder.ResolveString(-86042939))
                    Exit Sub
                Else
                    'pamatat mozno ze pouzivat proxy ale iba pokial je zadane spravne
                    AppSettingsAccess.GetSettings().Proxy = useProxy
                End If

            Case 5

            Case 6

            Case 7

            Case 8
                ' Writes the fields back in the same pairing that page 3 restores from after a
                ' failed connection.
                AppSettingsAccess.GetSettings().MYOB_Path = TextBox4.Text
                AppSettingsAccess.GetSettings().MYOB_Data_Path = TextBox5.Text
                AppSettingsAccess.GetSettings().MYOB_User = TextBox1.Text
                AppSettingsAccess.GetSettings().MYOB_Password = TextBox2.Text
                AppSettingsAccess.GetSettings().MYOB_Version = ComboBox2.Text
                AppSettingsAccess.GetSettings().MYOB_Protocol = ComboBox1.Text

                AppSettingsAccess.GetSettings().Username = TextBox8.Text
                ' The password is kept as typed, while page 4 sent only its MD5 hash to
                ' MyobConnection.
                AppSettingsAccess.GetSettings().Password = TextBox9.Text

                ' Save runs before the radio-button choices below are written to the settings
                ' object. Those later values are on that object when HostForm.SaveSettings is
                ' called.
                AppSettingsAccess.GetSettings().Save()

                ' Each option group writes only when one of its buttons is checked. With none
                ' checked, the earlier setting stays.
                If (RadioButton3.Checked = True) Then
                    AppSettingsAccess.GetSettings().CustomerJSUsers = 0  ' oznaci ze sa ma vytvoril ako pozastavit
                End If
                If (RadioButton4.Checked = True) Then
                    AppSettingsAccess.GetSettings().CustomerJSUsers = 1   ' oznaci ze sa ma vytvoril ako aktivny
                End If

                If (RadioButton5.Checked = True) Then
                    AppSettingsAccess.GetSettings().CreditHold = CreditHold.Disable
                End If
                If (RadioButton7.Checked = True) Then
                    AppSettingsAccess.GetSettings().CreditHold = CreditHold.Enable
                End If
                If (RadioButton6.Checked = True) Then
                    AppSettingsAccess.GetSettings().CreditHold = CreditHold.EnableStop
                End If

                If (RadioButton9.Checked = True) Then
                    AppSettingsAccess.GetSettings().StockLevels = 0
                End If
                If (RadioButton8.Checked = True) Then
                    AppSettingsAccess.GetSettings().StockLevels = 1
                End If

                If (RadioButton2.Checked = True) Then
                    AppSettingsAccess.GetSettings().Discounts = True
                End If
                If (RadioButton1.Checked = True) Then
                    AppSettingsAccess.GetSettings().Discounts = False
                End If

                ' Only RadioButton11 resets the upload position: UploadInvoiceLastSaleID goes back
                ' to 0 and UploadInvoiceDate takes the picker value. Otherwise both are left as
                ' they were.
                If (RadioButton11.Checked = True) Then
                    AppSettingsAccess.GetSettings().UploadInvoiceLastSaleID = 0
                    AppSettingsAccess.GetSettings().UploadInvoiceDate = DateTimePicker1.Value
                End If

                ' A HostForm is created only to call SaveSettings and is closed without being
                ' shown.
                Dim host As New HostForm
                host.SaveSettings()
                host.Close()
                ' OK tells the caller that setup finished. After Close, the Select ends and
                ' ShowPage is still called with 9, which matches no case and only sets
                ' currentPage.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case Else
                Exit Sub
        End Select

        ' Reached only when the page's case did not exit, for example moving from page 4 to page
        ' 5.
        Call ShowPage(currentPage + 1)
    End Sub

    ''' <summary>
    ''' Back navigation does no validation and cannot go below page 1. Session, store and settings
    ''' changes made on later pages are not undone.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If currentPage > 1 Then
            Call ShowPage(currentPage - 1)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only a Yes answer closes the form with Cancel. No leaves the wizard on its current page.
        If MsgBox(StringDecoder.ResolveString(-86017751), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, StringDecoder.ResolveString(-86042939)) = MsgBoxResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills TextBox4, the value that page 3 passes to SetDataPath. A cancelled dialog leaves the
    ''' text unchanged.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Dim OpenFileD As New OpenFileDialog
        OpenFileD.Filter = StringDecoder.ResolveString(-86030269) 'Accepts only certain files
        OpenFileD.InitialDirectory = StringDecoder.ResolveString(-86017867)
        If OpenFileD.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox4.Text = OpenFileD.FileName
        End If

    End Sub

    ''' <summary>
    ''' Works like Button10_Click but fills TextBox5, which page 3 passes to SetUserName. The two
    ''' dialogs use different filters but the same initial folder.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Dim OpenFileD As New OpenFileDialog
        OpenFileD.Filter = StringDecoder.ResolveString(-86029418) 'Accepts only certain files
        OpenFileD.InitialDirectory = StringDecoder.ResolveString(-86017867)
        If OpenFileD.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox5.Text = OpenFileD.FileName
        End If

    End Sub

    ''' <summary>
    ''' Bound to RadioButton10 and RadioButton11 rather than RadioButton1. The date picker is
    ''' enabled only while RadioButton11 is checked, which matches page 8 reading the picker only in
    ''' that case.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged, RadioButton11.CheckedChanged
        DateTimePicker1.Enabled = RadioButton11.Checked
    End Sub

End Class
