Partial Class OdbcQueryForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents DataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents FilterBox As System.Windows.Forms.TextBox
    Friend WithEvents FilterLabel As System.Windows.Forms.Label
    Friend WithEvents QueryLabel As System.Windows.Forms.Label
    Friend WithEvents QueryBox As System.Windows.Forms.TextBox
    Friend WithEvents ExecuteButton As System.Windows.Forms.Button
    Friend WithEvents SearchButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OdbcQueryForm))
        Me.DataGrid = New System.Windows.Forms.DataGrid
        Me.FilterBox = New System.Windows.Forms.TextBox
        Me.SearchButton = New System.Windows.Forms.Button
        Me.FilterLabel = New System.Windows.Forms.Label
        Me.QueryLabel = New System.Windows.Forms.Label
        Me.QueryBox = New System.Windows.Forms.TextBox
        Me.ExecuteButton = New System.Windows.Forms.Button
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGrid.DataMember = ""
        Me.DataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid.Location = New System.Drawing.Point(8, 152)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(864, 512)
        Me.DataGrid.TabIndex = 3
        '
        'FilterBox
        '
        Me.FilterBox.Location = New System.Drawing.Point(84, 14)
        Me.FilterBox.Name = "FilterBox"
        Me.FilterBox.Size = New System.Drawing.Size(192, 20)
        Me.FilterBox.TabIndex = 4
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(284, 12)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(104, 24)
        Me.SearchButton.TabIndex = 5
        Me.SearchButton.Text = "Run Query -->"
        '
        'FilterLabel
        '
        Me.FilterLabel.Location = New System.Drawing.Point(12, 16)
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLabel.Size = New System.Drawing.Size(64, 16)
        Me.FilterLabel.TabIndex = 6
        Me.FilterLabel.Text = "Table Name"
        '
        'QueryLabel
        '
        Me.QueryLabel.Location = New System.Drawing.Point(12, 42)
        Me.QueryLabel.Name = "QueryLabel"
        Me.QueryLabel.Size = New System.Drawing.Size(64, 16)
        Me.QueryLabel.TabIndex = 8
        Me.QueryLabel.Text = "SQL Query"
        '
        'QueryBox
        '
        Me.QueryBox.AcceptsReturn = True
        Me.QueryBox.Location = New System.Drawing.Point(84, 40)
        Me.QueryBox.Multiline = True
        Me.QueryBox.Name = "QueryBox"
        Me.QueryBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.QueryBox.Size = New System.Drawing.Size(446, 106)
        Me.QueryBox.TabIndex = 7
        '
        'ExecuteButton
        '
        Me.ExecuteButton.Location = New System.Drawing.Point(536, 122)
        Me.ExecuteButton.Name = "ExecuteButton"
        Me.ExecuteButton.Size = New System.Drawing.Size(104, 24)
        Me.ExecuteButton.TabIndex = 9
        Me.ExecuteButton.Text = "Run Query -->"
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(880, 670)
        Me.Controls.Add(Me.ExecuteButton)
        Me.Controls.Add(Me.QueryLabel)
        Me.Controls.Add(Me.QueryBox)
        Me.Controls.Add(Me.FilterLabel)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.FilterBox)
        Me.Controls.Add(Me.DataGrid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "SQL Query Runner"
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
