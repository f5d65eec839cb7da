<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MyobSetupForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyobSetupForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = StringDecoder.ResolveString(-86028431)
        Me.Panel1.Size = New System.Drawing.Size(559, 62)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(ImageResources.GetImageSix(), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(409, 9)
        Me.PictureBox2.Name = StringDecoder.ResolveString(-86026105)
        Me.PictureBox2.Size = New System.Drawing.Size(145, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 25)
        Me.Label4.Name = StringDecoder.ResolveString(-86028447)
        Me.Label4.Size = New System.Drawing.Size(370, 31)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = StringDecoder.ResolveString(-86028447)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 7)
        Me.Label3.Name = StringDecoder.ResolveString(-86028449)
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = StringDecoder.ResolveString(-86028449)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(0, 63)
        Me.Panel2.Name = StringDecoder.ResolveString(-86028472)
        Me.Panel2.Size = New System.Drawing.Size(558, 243)
        Me.Panel2.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 55)
        Me.Label5.Name = StringDecoder.ResolveString(-86039369)
        Me.Label5.Size = New System.Drawing.Size(502, 107)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = StringDecoder.ResolveString(-86028615)
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 24)
        Me.Label6.Name = StringDecoder.ResolveString(-86039211)
        Me.Label6.Size = New System.Drawing.Size(517, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = StringDecoder.ResolveString(-86028737)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(468, 322)
        Me.Button1.Name = StringDecoder.ResolveString(-86028711)
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = StringDecoder.ResolveString(-86028711)
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 322)
        Me.Button2.Name = StringDecoder.ResolveString(-86028725)
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = StringDecoder.ResolveString(-86028725)
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(387, 322)
        Me.Button3.Name = StringDecoder.ResolveString(-86031941)
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = StringDecoder.ResolveString(-86031941)
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DarkGray
        Me.Panel10.Location = New System.Drawing.Point(14, 308)
        Me.Panel10.Name = StringDecoder.ResolveString(-86031959)
        Me.Panel10.Size = New System.Drawing.Size(528, 2)
        Me.Panel10.TabIndex = 5
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Controls.Add(Me.Label24)
        Me.Panel8.Controls.Add(Me.TextBox4)
        Me.Panel8.Controls.Add(Me.Button9)
        Me.Panel8.Controls.Add(Me.Button10)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.TextBox5)
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Location = New System.Drawing.Point(564, 63)
        Me.Panel8.Name = StringDecoder.ResolveString(-86031973)
        Me.Panel8.Size = New System.Drawing.Size(558, 243)
        Me.Panel8.TabIndex = 6
        Me.Panel8.Visible = False
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(35, 112)
        Me.Label31.Name = StringDecoder.ResolveString(-86025177)
        Me.Label31.Size = New System.Drawing.Size(304, 15)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = StringDecoder.ResolveString(-86031996)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(32, 193)
        Me.Label24.Name = StringDecoder.ResolveString(-86038676)
        Me.Label24.Size = New System.Drawing.Size(410, 41)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = StringDecoder.ResolveString(-86031893)
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(34, 86)
        Me.TextBox4.Name = StringDecoder.ResolveString(-86025735)
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(305, 21)
        Me.TextBox4.TabIndex = 30
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(347, 166)
        Me.Button9.Name = StringDecoder.ResolveString(-86025749)
        Me.Button9.Size = New System.Drawing.Size(58, 20)
        Me.Button9.TabIndex = 29
        Me.Button9.Text = StringDecoder.ResolveString(-86025789)
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(347, 86)
        Me.Button10.Name = StringDecoder.ResolveString(-86025778)
        Me.Button10.Size = New System.Drawing.Size(58, 20)
        Me.Button10.TabIndex = 28
        Me.Button10.Text = StringDecoder.ResolveString(-86025789)
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 70)
        Me.Label7.Name = StringDecoder.ResolveString(-86025978)
        Me.Label7.Size = New System.Drawing.Size(148, 15)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = StringDecoder.ResolveString(-86025871)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 150)
        Me.Label8.Name = StringDecoder.ResolveString(-86025903)
        Me.Label8.Size = New System.Drawing.Size(161, 15)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = StringDecoder.ResolveString(-86025892)
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(33, 166)
        Me.TextBox5.Name = StringDecoder.ResolveString(-86026077)
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(305, 21)
        Me.TextBox5.TabIndex = 31
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(31, 24)
        Me.Label22.Name = StringDecoder.ResolveString(-86039427)
        Me.Label22.Size = New System.Drawing.Size(507, 50)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = StringDecoder.ResolveString(-86032201)
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label29)
        Me.Panel11.Controls.Add(Me.ComboBox1)
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.ComboBox2)
        Me.Panel11.Controls.Add(Me.TextBox1)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Controls.Add(Me.TextBox2)
        Me.Panel11.Controls.Add(Me.Label13)
        Me.Panel11.Controls.Add(Me.Label14)
        Me.Panel11.Location = New System.Drawing.Point(1155, 63)
        Me.Panel11.Name = StringDecoder.ResolveString(-86032339)
        Me.Panel11.Size = New System.Drawing.Size(558, 243)
        Me.Panel11.TabIndex = 7
        Me.Panel11.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(157, 191)
        Me.Label29.Name = StringDecoder.ResolveString(-86038586)
        Me.Label29.Size = New System.Drawing.Size(88, 15)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = StringDecoder.ResolveString(-86038736)
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {StringDecoder.ResolveString(-86038748), StringDecoder.ResolveString(-86038768), StringDecoder.ResolveString(-86038781), StringDecoder.ResolveString(-86038769)})
        Me.ComboBox1.Location = New System.Drawing.Point(157, 207)
        Me.ComboBox1.Name = StringDecoder.ResolveString(-86032354)
        Me.ComboBox1.Size = New System.Drawing.Size(89, 23)
        Me.ComboBox1.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(34, 190)
        Me.Label17.Name = StringDecoder.ResolveString(-86039009)
        Me.Label17.Size = New System.Drawing.Size(84, 15)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = StringDecoder.ResolveString(-86039031)
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {StringDecoder.ResolveString(-86043179), StringDecoder.ResolveString(-86043143), StringDecoder.ResolveString(-86043235), StringDecoder.ResolveString(-86043229), StringDecoder.ResolveString(-86040796)})
        Me.ComboBox2.Location = New System.Drawing.Point(37, 207)
        Me.ComboBox2.Name = StringDecoder.ResolveString(-86038914)
        Me.ComboBox2.Size = New System.Drawing.Size(89, 23)
        Me.ComboBox2.TabIndex = 48
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(34, 106)
        Me.TextBox1.Name = StringDecoder.ResolveString(-86038837)
        Me.TextBox1.Size = New System.Drawing.Size(211, 21)
        Me.TextBox1.TabIndex = 44
        Me.TextBox1.Text = StringDecoder.ResolveString(-86044136)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(34, 90)
        Me.Label9.Name = StringDecoder.ResolveString(-86038983)
        Me.Label9.Size = New System.Drawing.Size(102, 15)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = StringDecoder.ResolveString(-86038997)
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(34, 156)
        Me.TextBox2.Name = StringDecoder.ResolveString(-86025802)
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox2.Size = New System.Drawing.Size(211, 21)
        Me.TextBox2.TabIndex = 45
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(35, 138)
        Me.Label13.Name = StringDecoder.ResolveString(-86025816)
        Me.Label13.Size = New System.Drawing.Size(165, 15)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = StringDecoder.ResolveString(-86025829)
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(31, 24)
        Me.Label14.Name = StringDecoder.ResolveString(-86027143)
        Me.Label14.Size = New System.Drawing.Size(524, 50)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = resources.GetString(StringDecoder.ResolveString(-86032272))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBox8)
        Me.Panel4.Controls.Add(Me.TextBox9)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Location = New System.Drawing.Point(564, 322)
        Me.Panel4.Name = StringDecoder.ResolveString(-86032282)
        Me.Panel4.Size = New System.Drawing.Size(558, 243)
        Me.Panel4.TabIndex = 8
        Me.Panel4.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(35, 96)
        Me.TextBox8.Name = StringDecoder.ResolveString(-86039513)
        Me.TextBox8.Size = New System.Drawing.Size(199, 21)
        Me.TextBox8.TabIndex = 48
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(35, 138)
        Me.TextBox9.Name = StringDecoder.ResolveString(-86039535)
        Me.TextBox9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox9.Size = New System.Drawing.Size(199, 21)
        Me.TextBox9.TabIndex = 49
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(35, 80)
        Me.Label11.Name = StringDecoder.ResolveString(-86024334)
        Me.Label11.Size = New System.Drawing.Size(66, 15)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = StringDecoder.ResolveString(-86039549)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(35, 122)
        Me.Label25.Name = StringDecoder.ResolveString(-86025950)
        Me.Label25.Size = New System.Drawing.Size(63, 15)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = StringDecoder.ResolveString(-86039540)
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(31, 24)
        Me.Label23.Name = StringDecoder.ResolveString(-86027223)
        Me.Label23.Size = New System.Drawing.Size(524, 50)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = StringDecoder.ResolveString(-86032297)
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Controls.Add(Me.RadioButton4)
        Me.Panel7.Controls.Add(Me.RadioButton3)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Location = New System.Drawing.Point(1155, 322)
        Me.Panel7.Name = StringDecoder.ResolveString(-86031559)
        Me.Panel7.Size = New System.Drawing.Size(558, 243)
        Me.Panel7.TabIndex = 9
        Me.Panel7.Visible = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton6)
        Me.Panel9.Controls.Add(Me.RadioButton7)
        Me.Panel9.Controls.Add(Me.RadioButton5)
        Me.Panel9.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel9.Location = New System.Drawing.Point(60, 168)
        Me.Panel9.Name = StringDecoder.ResolveString(-86025249)
        Me.Panel9.Size = New System.Drawing.Size(454, 82)
        Me.Panel9.TabIndex = 58
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(0, 45)
        Me.RadioButton6.Name = StringDecoder.ResolveString(-86025270)
        Me.RadioButton6.Size = New System.Drawing.Size(147, 19)
        Me.RadioButton6.TabIndex = 27
        Me.RadioButton6.Text = StringDecoder.ResolveString(-86031574)
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(0, 23)
        Me.RadioButton7.Name = StringDecoder.ResolveString(-86025451)
        Me.RadioButton7.Size = New System.Drawing.Size(306, 19)
        Me.RadioButton7.TabIndex = 26
        Me.RadioButton7.Text = StringDecoder.ResolveString(-86031612)
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton5.Name = StringDecoder.ResolveString(-86025369)
        Me.RadioButton5.Size = New System.Drawing.Size(248, 19)
        Me.RadioButton5.TabIndex = 25
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = StringDecoder.ResolveString(-86031524)
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton4.Location = New System.Drawing.Point(60, 97)
        Me.RadioButton4.Name = StringDecoder.ResolveString(-86025053)
        Me.RadioButton4.Size = New System.Drawing.Size(216, 19)
        Me.RadioButton4.TabIndex = 54
        Me.RadioButton4.Text = StringDecoder.ResolveString(-86025060)
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(292, 97)
        Me.RadioButton3.Name = StringDecoder.ResolveString(-86024982)
        Me.RadioButton3.Size = New System.Drawing.Size(147, 19)
        Me.RadioButton3.TabIndex = 53
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = StringDecoder.ResolveString(-86031574)
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(31, 24)
        Me.Label20.Name = StringDecoder.ResolveString(-86026457)
        Me.Label20.Size = New System.Drawing.Size(524, 156)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = resources.GetString(StringDecoder.ResolveString(-86031697))
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(564, 581)
        Me.Panel5.Name = StringDecoder.ResolveString(-86031716)
        Me.Panel5.Size = New System.Drawing.Size(558, 243)
        Me.Panel5.TabIndex = 10
        Me.Panel5.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(33, 167)
        Me.Panel3.Name = StringDecoder.ResolveString(-86031731)
        Me.Panel3.Size = New System.Drawing.Size(365, 55)
        Me.Panel3.TabIndex = 57
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(0, 27)
        Me.RadioButton1.Name = StringDecoder.ResolveString(-86031624)
        Me.RadioButton1.Size = New System.Drawing.Size(262, 19)
        Me.RadioButton1.TabIndex = 26
        Me.RadioButton1.Text = StringDecoder.ResolveString(-86031661)
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton2.Name = StringDecoder.ResolveString(-86031838)
        Me.RadioButton2.Size = New System.Drawing.Size(233, 19)
        Me.RadioButton2.TabIndex = 25
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = StringDecoder.ResolveString(-86031852)
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton8)
        Me.Panel6.Controls.Add(Me.RadioButton9)
        Me.Panel6.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(33, 53)
        Me.Panel6.Name = StringDecoder.ResolveString(-86031775)
        Me.Panel6.Size = New System.Drawing.Size(365, 55)
        Me.Panel6.TabIndex = 56
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(0, 27)
        Me.RadioButton8.Name = StringDecoder.ResolveString(-86024752)
        Me.RadioButton8.Size = New System.Drawing.Size(267, 19)
        Me.RadioButton8.TabIndex = 26
        Me.RadioButton8.Text = StringDecoder.ResolveString(-86031764)
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Location = New System.Drawing.Point(0, 3)
        Me.RadioButton9.Name = StringDecoder.ResolveString(-86024933)
        Me.RadioButton9.Size = New System.Drawing.Size(238, 19)
        Me.RadioButton9.TabIndex = 25
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = StringDecoder.ResolveString(-86030942)
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(31, 24)
        Me.Label15.Name = StringDecoder.ResolveString(-86027059)
        Me.Label15.Size = New System.Drawing.Size(524, 156)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = resources.GetString(StringDecoder.ResolveString(-86030962))
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label30)
        Me.Panel12.Location = New System.Drawing.Point(561, 846)
        Me.Panel12.Name = StringDecoder.ResolveString(-86030877)
        Me.Panel12.Size = New System.Drawing.Size(558, 243)
        Me.Panel12.TabIndex = 11
        Me.Panel12.Visible = False
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(31, 24)
        Me.Label30.Name = StringDecoder.ResolveString(-86026558)
        Me.Label30.Size = New System.Drawing.Size(524, 137)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = resources.GetString(StringDecoder.ResolveString(-86026548))
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.DateTimePicker1)
        Me.Panel13.Controls.Add(Me.RadioButton10)
        Me.Panel13.Controls.Add(Me.RadioButton11)
        Me.Panel13.Controls.Add(Me.Label38)
        Me.Panel13.Location = New System.Drawing.Point(1155, 581)
        Me.Panel13.Name = StringDecoder.ResolveString(-86030868)
        Me.Panel13.Size = New System.Drawing.Size(558, 243)
        Me.Panel13.TabIndex = 12
        Me.Panel13.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = StringDecoder.ResolveString(-86041560)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(191, 129)
        Me.DateTimePicker1.Name = StringDecoder.ResolveString(-86025110)
        Me.DateTimePicker1.Size = New System.Drawing.Size(98, 20)
        Me.DateTimePicker1.TabIndex = 82
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(34, 159)
        Me.RadioButton10.Name = StringDecoder.ResolveString(-86030883)
        Me.RadioButton10.Size = New System.Drawing.Size(221, 17)
        Me.RadioButton10.TabIndex = 28
        Me.RadioButton10.Text = StringDecoder.ResolveString(-86031051)
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Location = New System.Drawing.Point(34, 132)
        Me.RadioButton11.Name = StringDecoder.ResolveString(-86031097)
        Me.RadioButton11.Size = New System.Drawing.Size(152, 17)
        Me.RadioButton11.TabIndex = 27
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = StringDecoder.ResolveString(-86030978)
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font(StringDecoder.ResolveString(-86045869), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(31, 24)
        Me.Label38.Name = StringDecoder.ResolveString(-86024850)
        Me.Label38.Size = New System.Drawing.Size(524, 84)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = resources.GetString(StringDecoder.ResolveString(-86031010))
        '
        'MyobSetupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1871, 1037)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject(StringDecoder.ResolveString(-86045339)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = StringDecoder.ResolveString(-86031181)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringDecoder.ResolveString(-86031194)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
End Class
