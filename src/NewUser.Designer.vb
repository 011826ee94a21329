<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBusWebsite As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBusEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIdentity As System.Windows.Forms.TextBox
    Friend WithEvents txtBusContactName As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtBusPhno2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents txtDob As System.Windows.Forms.TextBox
    Friend WithEvents txtBusPhno1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtPhno As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailID As System.Windows.Forms.TextBox
    Friend WithEvents txtBusAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtCompName As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtBusName As System.Windows.Forms.TextBox
    Friend WithEvents txtCompAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCompPhno1 As System.Windows.Forms.TextBox
    Friend WithEvents txtcompEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtCompPhno2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCompContactname As System.Windows.Forms.TextBox
    Friend WithEvents txtCompWebSite As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIdentity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtBusWebsite = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtBusEmail = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtBusContactName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBusPhno2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBusPhno1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBusAddress = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBusName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtcompEmail = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCompWebSite = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCompContactname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCompPhno2 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCompPhno1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCompAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCompName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtDob = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEmailID = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPhno = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage3, Me.TabPage2, Me.TabPage4})
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(48, 25)
        Me.TabControl1.Location = New System.Drawing.Point(8, 16)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(374, 304)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.RosyBrown
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtContact, Me.Label4, Me.txtAddress, Me.Label3, Me.txtIdentity, Me.Label2, Me.txtName, Me.Label1})
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(366, 271)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "   General    "
        '
        'txtContact
        '
        Me.txtContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContact.Location = New System.Drawing.Point(96, 167)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(216, 20)
        Me.txtContact.TabIndex = 7
        Me.txtContact.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Contact No:"
        '
        'txtAddress
        '
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Location = New System.Drawing.Point(96, 77)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(216, 80)
        Me.txtAddress.TabIndex = 5
        Me.txtAddress.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Address:"
        '
        'txtIdentity
        '
        Me.txtIdentity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentity.Location = New System.Drawing.Point(96, 43)
        Me.txtIdentity.Name = "txtIdentity"
        Me.txtIdentity.Size = New System.Drawing.Size(216, 20)
        Me.txtIdentity.TabIndex = 3
        Me.txtIdentity.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Identify Name:"
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Location = New System.Drawing.Point(96, 11)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(216, 20)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.RosyBrown
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtBusWebsite, Me.Label23, Me.txtBusEmail, Me.Label21, Me.txtBusContactName, Me.Label10, Me.txtBusPhno2, Me.Label11, Me.txtBusPhno1, Me.Label12, Me.txtBusAddress, Me.Label13, Me.txtBusName, Me.Label14})
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(366, 271)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "    Business    "
        '
        'txtBusWebsite
        '
        Me.txtBusWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusWebsite.Location = New System.Drawing.Point(112, 240)
        Me.txtBusWebsite.Name = "txtBusWebsite"
        Me.txtBusWebsite.Size = New System.Drawing.Size(224, 20)
        Me.txtBusWebsite.TabIndex = 14
        Me.txtBusWebsite.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 240)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 13)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Contact WebSite:"
        '
        'txtBusEmail
        '
        Me.txtBusEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusEmail.Location = New System.Drawing.Point(112, 208)
        Me.txtBusEmail.Name = "txtBusEmail"
        Me.txtBusEmail.Size = New System.Drawing.Size(224, 20)
        Me.txtBusEmail.TabIndex = 13
        Me.txtBusEmail.Text = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(99, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Contact Email_ID:"
        '
        'txtBusContactName
        '
        Me.txtBusContactName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusContactName.Location = New System.Drawing.Point(111, 176)
        Me.txtBusContactName.Name = "txtBusContactName"
        Me.txtBusContactName.Size = New System.Drawing.Size(224, 20)
        Me.txtBusContactName.TabIndex = 12
        Me.txtBusContactName.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Contact Name:"
        '
        'txtBusPhno2
        '
        Me.txtBusPhno2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusPhno2.Location = New System.Drawing.Point(111, 144)
        Me.txtBusPhno2.Name = "txtBusPhno2"
        Me.txtBusPhno2.Size = New System.Drawing.Size(224, 20)
        Me.txtBusPhno2.TabIndex = 11
        Me.txtBusPhno2.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Phone No2:"
        '
        'txtBusPhno1
        '
        Me.txtBusPhno1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusPhno1.Location = New System.Drawing.Point(111, 112)
        Me.txtBusPhno1.Name = "txtBusPhno1"
        Me.txtBusPhno1.Size = New System.Drawing.Size(224, 20)
        Me.txtBusPhno1.TabIndex = 10
        Me.txtBusPhno1.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(32, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Phone No1:"
        '
        'txtBusAddress
        '
        Me.txtBusAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusAddress.Location = New System.Drawing.Point(111, 48)
        Me.txtBusAddress.Multiline = True
        Me.txtBusAddress.Name = "txtBusAddress"
        Me.txtBusAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBusAddress.Size = New System.Drawing.Size(224, 56)
        Me.txtBusAddress.TabIndex = 9
        Me.txtBusAddress.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(32, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Address :"
        '
        'txtBusName
        '
        Me.txtBusName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBusName.Location = New System.Drawing.Point(111, 16)
        Me.txtBusName.Name = "txtBusName"
        Me.txtBusName.Size = New System.Drawing.Size(224, 20)
        Me.txtBusName.TabIndex = 8
        Me.txtBusName.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "CompanyName:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.RosyBrown
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtcompEmail, Me.Label22, Me.txtCompWebSite, Me.Label20, Me.txtCompContactname, Me.Label9, Me.txtCompPhno2, Me.Label8, Me.txtCompPhno1, Me.Label7, Me.txtCompAddress, Me.Label6, Me.txtCompName, Me.Label5})
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(366, 271)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "    Office    "
        '
        'txtcompEmail
        '
        Me.txtcompEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtcompEmail.Location = New System.Drawing.Point(104, 240)
        Me.txtcompEmail.Name = "txtcompEmail"
        Me.txtcompEmail.Size = New System.Drawing.Size(224, 20)
        Me.txtcompEmail.TabIndex = 21
        Me.txtcompEmail.Text = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(0, 240)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 13)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Contact Email_ID:"
        '
        'txtCompWebSite
        '
        Me.txtCompWebSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompWebSite.Location = New System.Drawing.Point(104, 208)
        Me.txtCompWebSite.Name = "txtCompWebSite"
        Me.txtCompWebSite.Size = New System.Drawing.Size(224, 20)
        Me.txtCompWebSite.TabIndex = 20
        Me.txtCompWebSite.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "Web Site:"
        '
        'txtCompContactname
        '
        Me.txtCompContactname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompContactname.Location = New System.Drawing.Point(104, 176)
        Me.txtCompContactname.Name = "txtCompContactname"
        Me.txtCompContactname.Size = New System.Drawing.Size(224, 20)
        Me.txtCompContactname.TabIndex = 19
        Me.txtCompContactname.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Contact Name:"
        '
        'txtCompPhno2
        '
        Me.txtCompPhno2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompPhno2.Location = New System.Drawing.Point(104, 144)
        Me.txtCompPhno2.Name = "txtCompPhno2"
        Me.txtCompPhno2.Size = New System.Drawing.Size(224, 20)
        Me.txtCompPhno2.TabIndex = 18
        Me.txtCompPhno2.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Phone No2:"
        '
        'txtCompPhno1
        '
        Me.txtCompPhno1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompPhno1.Location = New System.Drawing.Point(104, 112)
        Me.txtCompPhno1.Name = "txtCompPhno1"
        Me.txtCompPhno1.Size = New System.Drawing.Size(224, 20)
        Me.txtCompPhno1.TabIndex = 17
        Me.txtCompPhno1.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Phone No1:"
        '
        'txtCompAddress
        '
        Me.txtCompAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompAddress.Location = New System.Drawing.Point(104, 48)
        Me.txtCompAddress.Multiline = True
        Me.txtCompAddress.Name = "txtCompAddress"
        Me.txtCompAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCompAddress.Size = New System.Drawing.Size(224, 56)
        Me.txtCompAddress.TabIndex = 16
        Me.txtCompAddress.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Address :"
        '
        'txtCompName
        '
        Me.txtCompName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompName.Location = New System.Drawing.Point(104, 16)
        Me.txtCompName.Name = "txtCompName"
        Me.txtCompName.Size = New System.Drawing.Size(224, 20)
        Me.txtCompName.TabIndex = 15
        Me.txtCompName.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "OfficeName:"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.RosyBrown
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDob, Me.txtNotes, Me.Label25, Me.txtWebsite, Me.Label24, Me.Label15, Me.txtEmailID, Me.Label16, Me.txtPhno, Me.Label17, Me.txtMobile, Me.Label18, Me.txtAge, Me.Label19})
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(366, 271)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "   Personal   "
        '
        'txtDob
        '
        Me.txtDob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDob.Location = New System.Drawing.Point(104, 48)
        Me.txtDob.Name = "txtDob"
        Me.txtDob.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDob.Size = New System.Drawing.Size(224, 20)
        Me.txtDob.TabIndex = 23
        Me.txtDob.Text = ""
        '
        'txtNotes
        '
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.Location = New System.Drawing.Point(104, 200)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(232, 56)
        Me.txtNotes.TabIndex = 28
        Me.txtNotes.Text = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(56, 201)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "Notes:"
        '
        'txtWebsite
        '
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebsite.Location = New System.Drawing.Point(104, 168)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(224, 20)
        Me.txtWebsite.TabIndex = 27
        Me.txtWebsite.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(40, 172)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "WebSite:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(40, 145)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Email ID:"
        '
        'txtEmailID
        '
        Me.txtEmailID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmailID.Location = New System.Drawing.Point(104, 140)
        Me.txtEmailID.Name = "txtEmailID"
        Me.txtEmailID.Size = New System.Drawing.Size(224, 20)
        Me.txtEmailID.TabIndex = 26
        Me.txtEmailID.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Phone No:"
        '
        'txtPhno
        '
        Me.txtPhno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhno.Location = New System.Drawing.Point(104, 108)
        Me.txtPhno.Name = "txtPhno"
        Me.txtPhno.Size = New System.Drawing.Size(224, 20)
        Me.txtPhno.TabIndex = 25
        Me.txtPhno.Text = ""
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(32, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Mobile No:"
        '
        'txtMobile
        '
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Location = New System.Drawing.Point(104, 76)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMobile.Size = New System.Drawing.Size(224, 20)
        Me.txtMobile.TabIndex = 24
        Me.txtMobile.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Date-of-Birth:"
        '
        'txtAge
        '
        Me.txtAge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAge.Location = New System.Drawing.Point(104, 16)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(224, 20)
        Me.txtAge.TabIndex = 22
        Me.txtAge.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(40, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Age:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Brown
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Button1.Location = New System.Drawing.Point(96, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 20)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Brown
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Button2.Location = New System.Drawing.Point(217, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 20)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Cancel"
        '
        'NewUser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.RosyBrown
        Me.ClientSize = New System.Drawing.Size(400, 349)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.TabControl1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "NewUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NewContact"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
