Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.rbMySQL = New System.Windows.Forms.RadioButton()
        Me.rbFDB = New System.Windows.Forms.RadioButton()
        Me.pnlMySQL = New System.Windows.Forms.Panel()
        Me.txtMySQLUser = New System.Windows.Forms.TextBox()
        Me.txtMySQLPass = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtMySQLDatabase = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtMySQLServer = New System.Windows.Forms.TextBox()
        Me.txtMySQLPort = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.pnlFDB = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtFishbowlDatabase = New System.Windows.Forms.TextBox()
        Me.txtFishbowlImages = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.numFishbowlTimeout = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtFishbowlPort = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFishbowlUser = New System.Windows.Forms.TextBox()
        Me.txtFishbowlPass = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFishbowlServer = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnTestWebService = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnClearCustomFields = New System.Windows.Forms.Button()
        Me.chkOverwritePelleNiaBaseUnit = New System.Windows.Forms.CheckBox()
        Me.chkTaxInclusive = New System.Windows.Forms.CheckBox()
        Me.chkSkipItemImages = New System.Windows.Forms.CheckBox()
        Me.chkSkipItemDiscounts = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optStockAvailable = New System.Windows.Forms.RadioButton()
        Me.optStockOnHand = New System.Windows.Forms.RadioButton()
        Me.btnCustomFields = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.chkSkipLocationStock = New System.Windows.Forms.CheckBox()
        Me.lbLocations = New System.Windows.Forms.CheckedListBox()
        Me.lblLocationWarning = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnCustomerClrCustomFields = New System.Windows.Forms.Button()
        Me.btnCustomerCustomFields = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.optCustomerJSUsersNone = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.optCustomerParentAddress = New System.Windows.Forms.RadioButton()
        Me.optCustomerAddress = New System.Windows.Forms.RadioButton()
        Me.optCustomerJSUsersLinked = New System.Windows.Forms.RadioButton()
        Me.btnSelectAllNone = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optCreditNone = New System.Windows.Forms.RadioButton()
        Me.optCreditHold = New System.Windows.Forms.RadioButton()
        Me.optCreditFreeze = New System.Windows.Forms.RadioButton()
        Me.lblCustomerGroupWarning = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbCustomerAccountGroups = New System.Windows.Forms.CheckedListBox()
        Me.chkRemoveCustomers = New System.Windows.Forms.CheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnSalesClrCustomFields = New System.Windows.Forms.Button()
        Me.btnSalesCustomFields = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbSalesOrderEmail = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rdSaleDeliveryDate = New System.Windows.Forms.RadioButton()
        Me.rdSaleCreatedDate = New System.Windows.Forms.RadioButton()
        Me.DebugMode = New System.Windows.Forms.CheckBox()
        Me.dtUploadInvoices = New System.Windows.Forms.DateTimePicker()
        Me.chkUploadInvoices = New System.Windows.Forms.CheckBox()
        Me.cmbFBSalesOrderStatus = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkIncludeJobComments = New System.Windows.Forms.CheckBox()
        Me.chkAppendJobItemComments = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnlForceItem = New System.Windows.Forms.Panel()
        Me.numForceItemPriceUnder = New System.Windows.Forms.NumericUpDown()
        Me.chkForceItemPriceUnder = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numForceItemPrice = New System.Windows.Forms.NumericUpDown()
        Me.numForceItemQty = New System.Windows.Forms.NumericUpDown()
        Me.numForceItemID = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkForceItem = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.salePrefix = New System.Windows.Forms.TextBox()
        Me.optInvoiceJobSync = New System.Windows.Forms.RadioButton()
        Me.optInvoiceSybiz = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbSetStatusID = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbGetStatusID = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.pnlJobsScheduler = New System.Windows.Forms.Panel()
        Me.rbJobsRunEvery = New System.Windows.Forms.RadioButton()
        Me.rbJobsRunAt = New System.Windows.Forms.RadioButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.numIntervalDownloadOnly = New System.Windows.Forms.NumericUpDown()
        Me.dtpJobsRunAt = New System.Windows.Forms.DateTimePicker()
        Me.chkJobsScheduler = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.pnlFullScheduler = New System.Windows.Forms.Panel()
        Me.rbFullRunEvery = New System.Windows.Forms.RadioButton()
        Me.rbFullRunAt = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numIntervalFull = New System.Windows.Forms.NumericUpDown()
        Me.dtpFullRunAt = New System.Windows.Forms.DateTimePicker()
        Me.chkFullScheduler = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlMySQL.SuspendLayout()
        Me.pnlFDB.SuspendLayout()
        CType(Me.numFishbowlTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlForceItem.SuspendLayout()
        CType(Me.numForceItemPriceUnder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numForceItemPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numForceItemQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numForceItemID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlJobsScheduler.SuspendLayout()
        CType(Me.numIntervalDownloadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.pnlFullScheduler.SuspendLayout()
        CType(Me.numIntervalFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(399, 580)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(5, 580)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(37, 65)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(211, 20)
        Me.txtUser.TabIndex = 1
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(37, 107)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(211, 20)
        Me.txtPass.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(266, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Connect to PelleNia Web Service as the following User:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(1, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(477, 564)
        Me.TabControl1.TabIndex = 18
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.rbMySQL)
        Me.TabPage1.Controls.Add(Me.rbFDB)
        Me.TabPage1.Controls.Add(Me.pnlMySQL)
        Me.TabPage1.Controls.Add(Me.pnlFDB)
        Me.TabPage1.Controls.Add(Me.numFishbowlTimeout)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtFishbowlPort)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtFishbowlUser)
        Me.TabPage1.Controls.Add(Me.txtFishbowlPass)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtFishbowlServer)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.btnTestWebService)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.txtUser)
        Me.TabPage1.Controls.Add(Me.txtPass)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(469, 538)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Connections"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'rbMySQL
        '
        Me.rbMySQL.AutoSize = True
        Me.rbMySQL.Location = New System.Drawing.Point(145, 373)
        Me.rbMySQL.Name = "rbMySQL"
        Me.rbMySQL.Size = New System.Drawing.Size(172, 17)
        Me.rbMySQL.TabIndex = 59
        Me.rbMySQL.Text = "MySQL (Fishbowl 2017 or later)"
        Me.rbMySQL.UseVisualStyleBackColor = True
        '
        'rbFDB
        '
        Me.rbFDB.AutoSize = True
        Me.rbFDB.Checked = True
        Me.rbFDB.Location = New System.Drawing.Point(33, 373)
        Me.rbFDB.Name = "rbFDB"
        Me.rbFDB.Size = New System.Drawing.Size(95, 17)
        Me.rbFDB.TabIndex = 58
        Me.rbFDB.TabStop = True
        Me.rbFDB.Text = "FDB Database"
        Me.rbFDB.UseVisualStyleBackColor = True
        '
        'pnlMySQL
        '
        Me.pnlMySQL.Controls.Add(Me.txtMySQLUser)
        Me.pnlMySQL.Controls.Add(Me.txtMySQLPass)
        Me.pnlMySQL.Controls.Add(Me.Label43)
        Me.pnlMySQL.Controls.Add(Me.Label44)
        Me.pnlMySQL.Controls.Add(Me.txtMySQLDatabase)
        Me.pnlMySQL.Controls.Add(Me.Label34)
        Me.pnlMySQL.Controls.Add(Me.txtMySQLServer)
        Me.pnlMySQL.Controls.Add(Me.txtMySQLPort)
        Me.pnlMySQL.Controls.Add(Me.Label33)
        Me.pnlMySQL.Controls.Add(Me.Label32)
        Me.pnlMySQL.Location = New System.Drawing.Point(323, 222)
        Me.pnlMySQL.Name = "pnlMySQL"
        Me.pnlMySQL.Size = New System.Drawing.Size(394, 176)
        Me.pnlMySQL.TabIndex = 57
        '
        'txtMySQLUser
        '
        Me.txtMySQLUser.Location = New System.Drawing.Point(0, 101)
        Me.txtMySQLUser.Name = "txtMySQLUser"
        Me.txtMySQLUser.Size = New System.Drawing.Size(225, 20)
        Me.txtMySQLUser.TabIndex = 56
        '
        'txtMySQLPass
        '
        Me.txtMySQLPass.Location = New System.Drawing.Point(0, 143)
        Me.txtMySQLPass.Name = "txtMySQLPass"
        Me.txtMySQLPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMySQLPass.Size = New System.Drawing.Size(225, 20)
        Me.txtMySQLPass.TabIndex = 57
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(-3, 85)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 13)
        Me.Label43.TabIndex = 58
        Me.Label43.Text = "MYSQL Username"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(-3, 127)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(93, 13)
        Me.Label44.TabIndex = 59
        Me.Label44.Text = "MYSQL Password"
        '
        'txtMySQLDatabase
        '
        Me.txtMySQLDatabase.Location = New System.Drawing.Point(0, 62)
        Me.txtMySQLDatabase.Name = "txtMySQLDatabase"
        Me.txtMySQLDatabase.Size = New System.Drawing.Size(225, 20)
        Me.txtMySQLDatabase.TabIndex = 54
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(-3, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.TabIndex = 55
        Me.Label34.Text = "Database Name"
        '
        'txtMySQLServer
        '
        Me.txtMySQLServer.Location = New System.Drawing.Point(0, 23)
        Me.txtMySQLServer.Name = "txtMySQLServer"
        Me.txtMySQLServer.Size = New System.Drawing.Size(225, 20)
        Me.txtMySQLServer.TabIndex = 53
        '
        'txtMySQLPort
        '
        Me.txtMySQLPort.Location = New System.Drawing.Point(258, 23)
        Me.txtMySQLPort.Name = "txtMySQLPort"
        Me.txtMySQLPort.Size = New System.Drawing.Size(66, 20)
        Me.txtMySQLPort.TabIndex = 52
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(255, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 13)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "Port"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(-3, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 13)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "MySQL Server"
        '
        'pnlFDB
        '
        Me.pnlFDB.Controls.Add(Me.Label15)
        Me.pnlFDB.Controls.Add(Me.txtFishbowlDatabase)
        Me.pnlFDB.Controls.Add(Me.txtFishbowlImages)
        Me.pnlFDB.Controls.Add(Me.Button1)
        Me.pnlFDB.Controls.Add(Me.Label7)
        Me.pnlFDB.Controls.Add(Me.btnBrowse)
        Me.pnlFDB.Location = New System.Drawing.Point(33, 409)
        Me.pnlFDB.Name = "pnlFDB"
        Me.pnlFDB.Size = New System.Drawing.Size(391, 98)
        Me.pnlFDB.TabIndex = 56
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(0, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Product Images Location"
        '
        'txtFishbowlDatabase
        '
        Me.txtFishbowlDatabase.Location = New System.Drawing.Point(1, 23)
        Me.txtFishbowlDatabase.Name = "txtFishbowlDatabase"
        Me.txtFishbowlDatabase.Size = New System.Drawing.Size(311, 20)
        Me.txtFishbowlDatabase.TabIndex = 21
        '
        'txtFishbowlImages
        '
        Me.txtFishbowlImages.Location = New System.Drawing.Point(1, 62)
        Me.txtFishbowlImages.Name = "txtFishbowlImages"
        Me.txtFishbowlImages.Size = New System.Drawing.Size(311, 20)
        Me.txtFishbowlImages.TabIndex = 51
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(321, 61)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 20)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(0, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "FDB Database Location"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(319, 22)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(58, 20)
        Me.btnBrowse.TabIndex = 44
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'numFishbowlTimeout
        '
        Me.numFishbowlTimeout.Location = New System.Drawing.Point(33, 338)
        Me.numFishbowlTimeout.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.numFishbowlTimeout.Name = "numFishbowlTimeout"
        Me.numFishbowlTimeout.Size = New System.Drawing.Size(108, 20)
        Me.numFishbowlTimeout.TabIndex = 55
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(32, 321)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(207, 13)
        Me.Label30.TabIndex = 54
        Me.Label30.Text = "Timeout (milliseconds, leave zero for none)"
        '
        'txtFishbowlPort
        '
        Me.txtFishbowlPort.Location = New System.Drawing.Point(270, 188)
        Me.txtFishbowlPort.Name = "txtFishbowlPort"
        Me.txtFishbowlPort.Size = New System.Drawing.Size(66, 20)
        Me.txtFishbowlPort.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(267, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Port"
        '
        'txtFishbowlUser
        '
        Me.txtFishbowlUser.Location = New System.Drawing.Point(33, 238)
        Me.txtFishbowlUser.Name = "txtFishbowlUser"
        Me.txtFishbowlUser.Size = New System.Drawing.Size(211, 20)
        Me.txtFishbowlUser.TabIndex = 45
        '
        'txtFishbowlPass
        '
        Me.txtFishbowlPass.Location = New System.Drawing.Point(33, 286)
        Me.txtFishbowlPass.Name = "txtFishbowlPass"
        Me.txtFishbowlPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFishbowlPass.Size = New System.Drawing.Size(211, 20)
        Me.txtFishbowlPass.TabIndex = 46
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Username"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(33, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Password"
        '
        'txtFishbowlServer
        '
        Me.txtFishbowlServer.Location = New System.Drawing.Point(36, 188)
        Me.txtFishbowlServer.Name = "txtFishbowlServer"
        Me.txtFishbowlServer.Size = New System.Drawing.Size(211, 20)
        Me.txtFishbowlServer.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(36, 172)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(179, 13)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Fishbowl Server Name  eg. localhost"
        '
        'btnTestWebService
        '
        Me.btnTestWebService.Location = New System.Drawing.Point(254, 107)
        Me.btnTestWebService.Name = "btnTestWebService"
        Me.btnTestWebService.Size = New System.Drawing.Size(58, 20)
        Me.btnTestWebService.TabIndex = 3
        Me.btnTestWebService.Text = "Test"
        Me.btnTestWebService.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(34, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Fishbowl Data Source"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(10, 144)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(13, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.AutoScrollMinSize = New System.Drawing.Size(0, 810)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(469, 538)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Fishbowl Options"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtEmail)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 687)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(438, 82)
        Me.GroupBox3.TabIndex = 95
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Other Options"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 27)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 13)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "Email address for import warnings/errors"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(12, 43)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(301, 20)
        Me.txtEmail.TabIndex = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnClearCustomFields)
        Me.GroupBox2.Controls.Add(Me.chkOverwritePelleNiaBaseUnit)
        Me.GroupBox2.Controls.Add(Me.chkTaxInclusive)
        Me.GroupBox2.Controls.Add(Me.chkSkipItemImages)
        Me.GroupBox2.Controls.Add(Me.chkSkipItemDiscounts)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.btnCustomFields)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.chkSkipLocationStock)
        Me.GroupBox2.Controls.Add(Me.lbLocations)
        Me.GroupBox2.Controls.Add(Me.lblLocationWarning)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 351)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(438, 330)
        Me.GroupBox2.TabIndex = 94
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Item Options"
        '
        'btnClearCustomFields
        '
        Me.btnClearCustomFields.Location = New System.Drawing.Point(245, 225)
        Me.btnClearCustomFields.Name = "btnClearCustomFields"
        Me.btnClearCustomFields.Size = New System.Drawing.Size(129, 23)
        Me.btnClearCustomFields.TabIndex = 91
        Me.btnClearCustomFields.Text = "Clear Custom Field Info"
        Me.btnClearCustomFields.UseVisualStyleBackColor = True
        '
        'chkOverwritePelleNiaBaseUnit
        '
        Me.chkOverwritePelleNiaBaseUnit.AutoSize = True
        Me.chkOverwritePelleNiaBaseUnit.Checked = True
        Me.chkOverwritePelleNiaBaseUnit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOverwritePelleNiaBaseUnit.Location = New System.Drawing.Point(221, 296)
        Me.chkOverwritePelleNiaBaseUnit.Name = "chkOverwritePelleNiaBaseUnit"
        Me.chkOverwritePelleNiaBaseUnit.Size = New System.Drawing.Size(169, 17)
        Me.chkOverwritePelleNiaBaseUnit.TabIndex = 90
        Me.chkOverwritePelleNiaBaseUnit.Text = "Overwrite PelleNia Item unit qty"
        Me.chkOverwritePelleNiaBaseUnit.UseVisualStyleBackColor = True
        '
        'chkTaxInclusive
        '
        Me.chkTaxInclusive.AutoSize = True
        Me.chkTaxInclusive.Location = New System.Drawing.Point(221, 273)
        Me.chkTaxInclusive.Name = "chkTaxInclusive"
        Me.chkTaxInclusive.Size = New System.Drawing.Size(142, 17)
        Me.chkTaxInclusive.TabIndex = 89
        Me.chkTaxInclusive.Text = "Prices are Tax Inclusive."
        Me.chkTaxInclusive.UseVisualStyleBackColor = True
        '
        'chkSkipItemImages
        '
        Me.chkSkipItemImages.AutoSize = True
        Me.chkSkipItemImages.Location = New System.Drawing.Point(12, 273)
        Me.chkSkipItemImages.Name = "chkSkipItemImages"
        Me.chkSkipItemImages.Size = New System.Drawing.Size(107, 17)
        Me.chkSkipItemImages.TabIndex = 88
        Me.chkSkipItemImages.Text = "Skip Item Images"
        Me.chkSkipItemImages.UseVisualStyleBackColor = True
        '
        'chkSkipItemDiscounts
        '
        Me.chkSkipItemDiscounts.AutoSize = True
        Me.chkSkipItemDiscounts.Location = New System.Drawing.Point(12, 296)
        Me.chkSkipItemDiscounts.Name = "chkSkipItemDiscounts"
        Me.chkSkipItemDiscounts.Size = New System.Drawing.Size(150, 17)
        Me.chkSkipItemDiscounts.TabIndex = 87
        Me.chkSkipItemDiscounts.Text = "Skip Fishbowl pricing rules"
        Me.chkSkipItemDiscounts.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optStockAvailable)
        Me.Panel1.Controls.Add(Me.optStockOnHand)
        Me.Panel1.Location = New System.Drawing.Point(12, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(321, 30)
        Me.Panel1.TabIndex = 76
        '
        'optStockAvailable
        '
        Me.optStockAvailable.AutoSize = True
        Me.optStockAvailable.Checked = True
        Me.optStockAvailable.Location = New System.Drawing.Point(3, 3)
        Me.optStockAvailable.Name = "optStockAvailable"
        Me.optStockAvailable.Size = New System.Drawing.Size(145, 17)
        Me.optStockAvailable.TabIndex = 26
        Me.optStockAvailable.TabStop = True
        Me.optStockAvailable.Text = "Link to Available For Sale"
        Me.optStockAvailable.UseVisualStyleBackColor = True
        '
        'optStockOnHand
        '
        Me.optStockOnHand.AutoSize = True
        Me.optStockOnHand.Location = New System.Drawing.Point(172, 3)
        Me.optStockOnHand.Name = "optStockOnHand"
        Me.optStockOnHand.Size = New System.Drawing.Size(103, 17)
        Me.optStockOnHand.TabIndex = 25
        Me.optStockOnHand.Text = "Link to On Hand"
        Me.optStockOnHand.UseVisualStyleBackColor = True
        '
        'btnCustomFields
        '
        Me.btnCustomFields.Location = New System.Drawing.Point(131, 225)
        Me.btnCustomFields.Name = "btnCustomFields"
        Me.btnCustomFields.Size = New System.Drawing.Size(107, 23)
        Me.btnCustomFields.TabIndex = 86
        Me.btnCustomFields.Text = "Set Field Mapping"
        Me.btnCustomFields.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(13, 251)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(407, 13)
        Me.Label38.TabIndex = 85
        Me.Label38.Text = "You can choose to link Fishbowl Product custom fields to PelleNia item custom fiel" &
    "ds."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 13)
        Me.Label31.TabIndex = 77
        Me.Label31.Text = "Item In Stock Value"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 230)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(95, 13)
        Me.Label37.TabIndex = 84
        Me.Label37.Text = "Item Custom Fields"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 81)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 13)
        Me.Label35.TabIndex = 79
        Me.Label35.Text = "Location Groups to Sync"
        '
        'chkSkipLocationStock
        '
        Me.chkSkipLocationStock.AutoSize = True
        Me.chkSkipLocationStock.Location = New System.Drawing.Point(12, 197)
        Me.chkSkipLocationStock.Name = "chkSkipLocationStock"
        Me.chkSkipLocationStock.Size = New System.Drawing.Size(276, 17)
        Me.chkSkipLocationStock.TabIndex = 83
        Me.chkSkipLocationStock.Text = "Skip items that do not belong to an inventory location"
        Me.chkSkipLocationStock.UseVisualStyleBackColor = True
        '
        'lbLocations
        '
        Me.lbLocations.FormattingEnabled = True
        Me.lbLocations.Location = New System.Drawing.Point(12, 97)
        Me.lbLocations.Name = "lbLocations"
        Me.lbLocations.Size = New System.Drawing.Size(301, 79)
        Me.lbLocations.TabIndex = 81
        '
        'lblLocationWarning
        '
        Me.lblLocationWarning.AutoSize = True
        Me.lblLocationWarning.ForeColor = System.Drawing.Color.Red
        Me.lblLocationWarning.Location = New System.Drawing.Point(48, 143)
        Me.lblLocationWarning.Name = "lblLocationWarning"
        Me.lblLocationWarning.Size = New System.Drawing.Size(275, 26)
        Me.lblLocationWarning.TabIndex = 82
        Me.lblLocationWarning.Text = "Warning! Unable to connect to your Fishbowl Database. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check yo" &
    "ur settings on the Connections tab."
        Me.lblLocationWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLocationWarning.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCustomerClrCustomFields)
        Me.GroupBox1.Controls.Add(Me.btnCustomerCustomFields)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.optCustomerJSUsersNone)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.optCustomerJSUsersLinked)
        Me.GroupBox1.Controls.Add(Me.btnSelectAllNone)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.lblCustomerGroupWarning)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbCustomerAccountGroups)
        Me.GroupBox1.Controls.Add(Me.chkRemoveCustomers)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 330)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Options"
        '
        'btnCustomerClrCustomFields
        '
        Me.btnCustomerClrCustomFields.Location = New System.Drawing.Point(245, 136)
        Me.btnCustomerClrCustomFields.Name = "btnCustomerClrCustomFields"
        Me.btnCustomerClrCustomFields.Size = New System.Drawing.Size(129, 23)
        Me.btnCustomerClrCustomFields.TabIndex = 95
        Me.btnCustomerClrCustomFields.Text = "Clear Custom Field Info"
        Me.btnCustomerClrCustomFields.UseVisualStyleBackColor = True
        '
        'btnCustomerCustomFields
        '
        Me.btnCustomerCustomFields.Location = New System.Drawing.Point(131, 136)
        Me.btnCustomerCustomFields.Name = "btnCustomerCustomFields"
        Me.btnCustomerCustomFields.Size = New System.Drawing.Size(107, 23)
        Me.btnCustomerCustomFields.TabIndex = 94
        Me.btnCustomerCustomFields.Text = "Set Field Mapping"
        Me.btnCustomerCustomFields.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 13)
        Me.Label18.TabIndex = 93
        Me.Label18.Text = "Customer Custom Fields"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 13)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Customer Salesperson"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(6, 279)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 13)
        Me.Label40.TabIndex = 92
        Me.Label40.Text = "Customer Address"
        '
        'optCustomerJSUsersNone
        '
        Me.optCustomerJSUsersNone.AutoSize = True
        Me.optCustomerJSUsersNone.Checked = True
        Me.optCustomerJSUsersNone.Location = New System.Drawing.Point(9, 32)
        Me.optCustomerJSUsersNone.Name = "optCustomerJSUsersNone"
        Me.optCustomerJSUsersNone.Size = New System.Drawing.Size(140, 17)
        Me.optCustomerJSUsersNone.TabIndex = 22
        Me.optCustomerJSUsersNone.TabStop = True
        Me.optCustomerJSUsersNone.Text = "No Sales Rep Allocation"
        Me.optCustomerJSUsersNone.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.optCustomerParentAddress)
        Me.Panel4.Controls.Add(Me.optCustomerAddress)
        Me.Panel4.Location = New System.Drawing.Point(9, 295)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(321, 30)
        Me.Panel4.TabIndex = 91
        '
        'optCustomerParentAddress
        '
        Me.optCustomerParentAddress.AutoSize = True
        Me.optCustomerParentAddress.Checked = True
        Me.optCustomerParentAddress.Location = New System.Drawing.Point(3, 3)
        Me.optCustomerParentAddress.Name = "optCustomerParentAddress"
        Me.optCustomerParentAddress.Size = New System.Drawing.Size(119, 17)
        Me.optCustomerParentAddress.TabIndex = 26
        Me.optCustomerParentAddress.TabStop = True
        Me.optCustomerParentAddress.Text = "Use Parent Address"
        Me.optCustomerParentAddress.UseVisualStyleBackColor = True
        '
        'optCustomerAddress
        '
        Me.optCustomerAddress.AutoSize = True
        Me.optCustomerAddress.Location = New System.Drawing.Point(148, 3)
        Me.optCustomerAddress.Name = "optCustomerAddress"
        Me.optCustomerAddress.Size = New System.Drawing.Size(166, 17)
        Me.optCustomerAddress.TabIndex = 25
        Me.optCustomerAddress.Text = "Always use Customer Address"
        Me.optCustomerAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optCustomerAddress.UseVisualStyleBackColor = True
        '
        'optCustomerJSUsersLinked
        '
        Me.optCustomerJSUsersLinked.AutoSize = True
        Me.optCustomerJSUsersLinked.Location = New System.Drawing.Point(163, 32)
        Me.optCustomerJSUsersLinked.Name = "optCustomerJSUsersLinked"
        Me.optCustomerJSUsersLinked.Size = New System.Drawing.Size(231, 17)
        Me.optCustomerJSUsersLinked.TabIndex = 23
        Me.optCustomerJSUsersLinked.Text = "Allocate by Salesperson in Customer Details"
        Me.optCustomerJSUsersLinked.UseVisualStyleBackColor = True
        '
        'btnSelectAllNone
        '
        Me.btnSelectAllNone.Location = New System.Drawing.Point(348, 254)
        Me.btnSelectAllNone.Name = "btnSelectAllNone"
        Me.btnSelectAllNone.Size = New System.Drawing.Size(77, 23)
        Me.btnSelectAllNone.TabIndex = 90
        Me.btnSelectAllNone.Text = "Select All"
        Me.btnSelectAllNone.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.optCreditNone)
        Me.Panel3.Controls.Add(Me.optCreditHold)
        Me.Panel3.Controls.Add(Me.optCreditFreeze)
        Me.Panel3.Location = New System.Drawing.Point(9, 100)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(416, 30)
        Me.Panel3.TabIndex = 51
        '
        'optCreditNone
        '
        Me.optCreditNone.AutoSize = True
        Me.optCreditNone.Location = New System.Drawing.Point(266, 3)
        Me.optCreditNone.Name = "optCreditNone"
        Me.optCreditNone.Size = New System.Drawing.Size(73, 17)
        Me.optCreditNone.TabIndex = 27
        Me.optCreditNone.Text = "Don't Link"
        Me.optCreditNone.UseVisualStyleBackColor = True
        '
        'optCreditHold
        '
        Me.optCreditHold.AutoSize = True
        Me.optCreditHold.Location = New System.Drawing.Point(135, 3)
        Me.optCreditHold.Name = "optCreditHold"
        Me.optCreditHold.Size = New System.Drawing.Size(112, 17)
        Me.optCreditHold.TabIndex = 26
        Me.optCreditHold.Text = "Link to Credit Hold"
        Me.optCreditHold.UseVisualStyleBackColor = True
        '
        'optCreditFreeze
        '
        Me.optCreditFreeze.AutoSize = True
        Me.optCreditFreeze.Checked = True
        Me.optCreditFreeze.Location = New System.Drawing.Point(0, 3)
        Me.optCreditFreeze.Name = "optCreditFreeze"
        Me.optCreditFreeze.Size = New System.Drawing.Size(122, 17)
        Me.optCreditFreeze.TabIndex = 25
        Me.optCreditFreeze.TabStop = True
        Me.optCreditFreeze.Text = "Link to Credit Freeze"
        Me.optCreditFreeze.UseVisualStyleBackColor = True
        '
        'lblCustomerGroupWarning
        '
        Me.lblCustomerGroupWarning.AutoSize = True
        Me.lblCustomerGroupWarning.ForeColor = System.Drawing.Color.Red
        Me.lblCustomerGroupWarning.Location = New System.Drawing.Point(28, 225)
        Me.lblCustomerGroupWarning.Name = "lblCustomerGroupWarning"
        Me.lblCustomerGroupWarning.Size = New System.Drawing.Size(275, 26)
        Me.lblCustomerGroupWarning.TabIndex = 89
        Me.lblCustomerGroupWarning.Text = "Warning! Unable to connect to your Fishbowl Database. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Check yo" &
    "ur settings on the Connections tab."
        Me.lblCustomerGroupWarning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCustomerGroupWarning.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Customer ""Hold Sales"" Status"
        '
        'lbCustomerAccountGroups
        '
        Me.lbCustomerAccountGroups.FormattingEnabled = True
        Me.lbCustomerAccountGroups.Location = New System.Drawing.Point(9, 183)
        Me.lbCustomerAccountGroups.Name = "lbCustomerAccountGroups"
        Me.lbCustomerAccountGroups.Size = New System.Drawing.Size(301, 79)
        Me.lbCustomerAccountGroups.TabIndex = 88
        '
        'chkRemoveCustomers
        '
        Me.chkRemoveCustomers.AutoSize = True
        Me.chkRemoveCustomers.Location = New System.Drawing.Point(9, 60)
        Me.chkRemoveCustomers.Name = "chkRemoveCustomers"
        Me.chkRemoveCustomers.Size = New System.Drawing.Size(304, 17)
        Me.chkRemoveCustomers.TabIndex = 78
        Me.chkRemoveCustomers.Text = "Remove customers from PelleNia that don't exist in Fishbowl"
        Me.chkRemoveCustomers.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(6, 164)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(172, 13)
        Me.Label39.TabIndex = 87
        Me.Label39.Text = "Customer Discount Groups to Sync"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnSalesClrCustomFields)
        Me.TabPage2.Controls.Add(Me.btnSalesCustomFields)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.cmbSalesOrderEmail)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.rdSaleDeliveryDate)
        Me.TabPage2.Controls.Add(Me.rdSaleCreatedDate)
        Me.TabPage2.Controls.Add(Me.DebugMode)
        Me.TabPage2.Controls.Add(Me.dtUploadInvoices)
        Me.TabPage2.Controls.Add(Me.chkUploadInvoices)
        Me.TabPage2.Controls.Add(Me.cmbFBSalesOrderStatus)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.chkIncludeJobComments)
        Me.TabPage2.Controls.Add(Me.chkAppendJobItemComments)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.pnlForceItem)
        Me.TabPage2.Controls.Add(Me.chkForceItem)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cmbSetStatusID)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.cmbGetStatusID)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(469, 538)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Fishbowl Sales"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnSalesClrCustomFields
        '
        Me.btnSalesClrCustomFields.Location = New System.Drawing.Point(247, 476)
        Me.btnSalesClrCustomFields.Name = "btnSalesClrCustomFields"
        Me.btnSalesClrCustomFields.Size = New System.Drawing.Size(129, 23)
        Me.btnSalesClrCustomFields.TabIndex = 98
        Me.btnSalesClrCustomFields.Text = "Clear Custom Field Info"
        Me.btnSalesClrCustomFields.UseVisualStyleBackColor = True
        '
        'btnSalesCustomFields
        '
        Me.btnSalesCustomFields.Location = New System.Drawing.Point(137, 476)
        Me.btnSalesCustomFields.Name = "btnSalesCustomFields"
        Me.btnSalesCustomFields.Size = New System.Drawing.Size(107, 23)
        Me.btnSalesCustomFields.TabIndex = 97
        Me.btnSalesCustomFields.Text = "Set Field Mapping"
        Me.btnSalesCustomFields.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(30, 481)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(101, 13)
        Me.Label42.TabIndex = 96
        Me.Label42.Text = "Sales Custom Fields"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(266, 355)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 13)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "Sales Order Email address"
        '
        'cmbSalesOrderEmail
        '
        Me.cmbSalesOrderEmail.FormattingEnabled = True
        Me.cmbSalesOrderEmail.Items.AddRange(New Object() {"None", "Customer Main email", "SalesOrder Billing email", "SalesOrder Delivery email"})
        Me.cmbSalesOrderEmail.Location = New System.Drawing.Point(269, 376)
        Me.cmbSalesOrderEmail.Name = "cmbSalesOrderEmail"
        Me.cmbSalesOrderEmail.Size = New System.Drawing.Size(151, 21)
        Me.cmbSalesOrderEmail.TabIndex = 79
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(228, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(168, 13)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "Use for Fishbowl Scheduled Date:"
        '
        'rdSaleDeliveryDate
        '
        Me.rdSaleDeliveryDate.AutoSize = True
        Me.rdSaleDeliveryDate.Location = New System.Drawing.Point(259, 72)
        Me.rdSaleDeliveryDate.Name = "rdSaleDeliveryDate"
        Me.rdSaleDeliveryDate.Size = New System.Drawing.Size(135, 17)
        Me.rdSaleDeliveryDate.TabIndex = 77
        Me.rdSaleDeliveryDate.Text = "Use Sale Delivery Date"
        Me.rdSaleDeliveryDate.UseVisualStyleBackColor = True
        '
        'rdSaleCreatedDate
        '
        Me.rdSaleCreatedDate.AutoSize = True
        Me.rdSaleCreatedDate.Checked = True
        Me.rdSaleCreatedDate.Location = New System.Drawing.Point(259, 49)
        Me.rdSaleCreatedDate.Name = "rdSaleCreatedDate"
        Me.rdSaleCreatedDate.Size = New System.Drawing.Size(134, 17)
        Me.rdSaleCreatedDate.TabIndex = 76
        Me.rdSaleCreatedDate.TabStop = True
        Me.rdSaleCreatedDate.Text = "Use Sale Date Created" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rdSaleCreatedDate.UseVisualStyleBackColor = True
        '
        'DebugMode
        '
        Me.DebugMode.AutoSize = True
        Me.DebugMode.Location = New System.Drawing.Point(385, 676)
        Me.DebugMode.Name = "DebugMode"
        Me.DebugMode.Size = New System.Drawing.Size(88, 17)
        Me.DebugMode.TabIndex = 75
        Me.DebugMode.Text = "Debug Mode"
        Me.DebugMode.UseVisualStyleBackColor = True
        '
        'dtUploadInvoices
        '
        Me.dtUploadInvoices.CustomFormat = "dd/MM/yyyy"
        Me.dtUploadInvoices.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtUploadInvoices.Location = New System.Drawing.Point(298, 510)
        Me.dtUploadInvoices.Name = "dtUploadInvoices"
        Me.dtUploadInvoices.Size = New System.Drawing.Size(98, 20)
        Me.dtUploadInvoices.TabIndex = 74
        '
        'chkUploadInvoices
        '
        Me.chkUploadInvoices.AutoSize = True
        Me.chkUploadInvoices.Location = New System.Drawing.Point(30, 515)
        Me.chkUploadInvoices.Name = "chkUploadInvoices"
        Me.chkUploadInvoices.Size = New System.Drawing.Size(258, 17)
        Me.chkUploadInvoices.TabIndex = 73
        Me.chkUploadInvoices.Text = "Upload completed invoices to PelleNia dated after"
        Me.chkUploadInvoices.UseVisualStyleBackColor = True
        '
        'cmbFBSalesOrderStatus
        '
        Me.cmbFBSalesOrderStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFBSalesOrderStatus.FormattingEnabled = True
        Me.cmbFBSalesOrderStatus.Items.AddRange(New Object() {"Estimate", "Issuing"})
        Me.cmbFBSalesOrderStatus.Location = New System.Drawing.Point(51, 444)
        Me.cmbFBSalesOrderStatus.Name = "cmbFBSalesOrderStatus"
        Me.cmbFBSalesOrderStatus.Size = New System.Drawing.Size(169, 21)
        Me.cmbFBSalesOrderStatus.TabIndex = 72
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 424)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 13)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Fishbowl Sales Order Status"
        '
        'chkIncludeJobComments
        '
        Me.chkIncludeJobComments.AutoSize = True
        Me.chkIncludeJobComments.Location = New System.Drawing.Point(51, 376)
        Me.chkIncludeJobComments.Name = "chkIncludeJobComments"
        Me.chkIncludeJobComments.Size = New System.Drawing.Size(163, 17)
        Me.chkIncludeJobComments.TabIndex = 70
        Me.chkIncludeJobComments.Text = "Include comments in the sale"
        Me.chkIncludeJobComments.UseVisualStyleBackColor = True
        '
        'chkAppendJobItemComments
        '
        Me.chkAppendJobItemComments.AutoSize = True
        Me.chkAppendJobItemComments.Location = New System.Drawing.Point(51, 397)
        Me.chkAppendJobItemComments.Name = "chkAppendJobItemComments"
        Me.chkAppendJobItemComments.Size = New System.Drawing.Size(204, 17)
        Me.chkAppendJobItemComments.TabIndex = 69
        Me.chkAppendJobItemComments.Text = "Include line item comments in the sale"
        Me.chkAppendJobItemComments.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(27, 355)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 13)
        Me.Label24.TabIndex = 68
        Me.Label24.Text = "Order/Invoice Comments"
        '
        'pnlForceItem
        '
        Me.pnlForceItem.Controls.Add(Me.numForceItemPriceUnder)
        Me.pnlForceItem.Controls.Add(Me.chkForceItemPriceUnder)
        Me.pnlForceItem.Controls.Add(Me.Label28)
        Me.pnlForceItem.Controls.Add(Me.Label27)
        Me.pnlForceItem.Controls.Add(Me.Label26)
        Me.pnlForceItem.Controls.Add(Me.numForceItemPrice)
        Me.pnlForceItem.Controls.Add(Me.numForceItemQty)
        Me.pnlForceItem.Controls.Add(Me.numForceItemID)
        Me.pnlForceItem.Controls.Add(Me.Label25)
        Me.pnlForceItem.Location = New System.Drawing.Point(42, 141)
        Me.pnlForceItem.Name = "pnlForceItem"
        Me.pnlForceItem.Size = New System.Drawing.Size(321, 94)
        Me.pnlForceItem.TabIndex = 67
        '
        'numForceItemPriceUnder
        '
        Me.numForceItemPriceUnder.DecimalPlaces = 2
        Me.numForceItemPriceUnder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numForceItemPriceUnder.Location = New System.Drawing.Point(243, 59)
        Me.numForceItemPriceUnder.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.numForceItemPriceUnder.Name = "numForceItemPriceUnder"
        Me.numForceItemPriceUnder.Size = New System.Drawing.Size(67, 20)
        Me.numForceItemPriceUnder.TabIndex = 74
        '
        'chkForceItemPriceUnder
        '
        Me.chkForceItemPriceUnder.AutoSize = True
        Me.chkForceItemPriceUnder.Location = New System.Drawing.Point(9, 60)
        Me.chkForceItemPriceUnder.Name = "chkForceItemPriceUnder"
        Me.chkForceItemPriceUnder.Size = New System.Drawing.Size(236, 17)
        Me.chkForceItemPriceUnder.TabIndex = 73
        Me.chkForceItemPriceUnder.Text = "Only add the item if the Sale total is less than"
        Me.chkForceItemPriceUnder.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(214, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 13)
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "Price"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(124, 7)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Qty"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(202, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "$"
        '
        'numForceItemPrice
        '
        Me.numForceItemPrice.DecimalPlaces = 2
        Me.numForceItemPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numForceItemPrice.Location = New System.Drawing.Point(217, 23)
        Me.numForceItemPrice.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.numForceItemPrice.Name = "numForceItemPrice"
        Me.numForceItemPrice.Size = New System.Drawing.Size(93, 20)
        Me.numForceItemPrice.TabIndex = 52
        '
        'numForceItemQty
        '
        Me.numForceItemQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numForceItemQty.Location = New System.Drawing.Point(125, 23)
        Me.numForceItemQty.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.numForceItemQty.Name = "numForceItemQty"
        Me.numForceItemQty.Size = New System.Drawing.Size(66, 20)
        Me.numForceItemQty.TabIndex = 51
        '
        'numForceItemID
        '
        Me.numForceItemID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numForceItemID.Location = New System.Drawing.Point(9, 23)
        Me.numForceItemID.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.numForceItemID.Name = "numForceItemID"
        Me.numForceItemID.Size = New System.Drawing.Size(104, 20)
        Me.numForceItemID.TabIndex = 50
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 13)
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "PelleNia Item ID"
        '
        'chkForceItem
        '
        Me.chkForceItem.AutoSize = True
        Me.chkForceItem.Location = New System.Drawing.Point(33, 121)
        Me.chkForceItem.Name = "chkForceItem"
        Me.chkForceItem.Size = New System.Drawing.Size(308, 17)
        Me.chkForceItem.TabIndex = 66
        Me.chkForceItem.Text = "Make sure this Item is included on the Sale prior to importing"
        Me.chkForceItem.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.salePrefix)
        Me.Panel2.Controls.Add(Me.optInvoiceJobSync)
        Me.Panel2.Controls.Add(Me.optInvoiceSybiz)
        Me.Panel2.Location = New System.Drawing.Point(52, 270)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 71)
        Me.Panel2.TabIndex = 65
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Prefix for PelleNia number"
        '
        'salePrefix
        '
        Me.salePrefix.Enabled = False
        Me.salePrefix.Location = New System.Drawing.Point(133, 48)
        Me.salePrefix.Name = "salePrefix"
        Me.salePrefix.Size = New System.Drawing.Size(100, 20)
        Me.salePrefix.TabIndex = 27
        '
        'optInvoiceJobSync
        '
        Me.optInvoiceJobSync.AutoSize = True
        Me.optInvoiceJobSync.Location = New System.Drawing.Point(0, 26)
        Me.optInvoiceJobSync.Name = "optInvoiceJobSync"
        Me.optInvoiceJobSync.Size = New System.Drawing.Size(233, 17)
        Me.optInvoiceJobSync.TabIndex = 26
        Me.optInvoiceJobSync.Text = "Use PelleNia to set the order/invoice number"
        Me.optInvoiceJobSync.UseVisualStyleBackColor = True
        '
        'optInvoiceSybiz
        '
        Me.optInvoiceSybiz.AutoSize = True
        Me.optInvoiceSybiz.Checked = True
        Me.optInvoiceSybiz.Location = New System.Drawing.Point(0, 3)
        Me.optInvoiceSybiz.Name = "optInvoiceSybiz"
        Me.optInvoiceSybiz.Size = New System.Drawing.Size(285, 17)
        Me.optInvoiceSybiz.TabIndex = 25
        Me.optInvoiceSybiz.TabStop = True
        Me.optInvoiceSybiz.Text = "Let Fishbowl automatically assign order/invoice number"
        Me.optInvoiceSybiz.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(27, 247)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 13)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Order/Invoice Numbering"
        '
        'cmbSetStatusID
        '
        Me.cmbSetStatusID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetStatusID.FormattingEnabled = True
        Me.cmbSetStatusID.Location = New System.Drawing.Point(41, 88)
        Me.cmbSetStatusID.Name = "cmbSetStatusID"
        Me.cmbSetStatusID.Size = New System.Drawing.Size(169, 21)
        Me.cmbSetStatusID.TabIndex = 61
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(185, 13)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Once sales are imported, set them to.."
        '
        'cmbGetStatusID
        '
        Me.cmbGetStatusID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGetStatusID.FormattingEnabled = True
        Me.cmbGetStatusID.Location = New System.Drawing.Point(40, 33)
        Me.cmbGetStatusID.Name = "cmbGetStatusID"
        Me.cmbGetStatusID.Size = New System.Drawing.Size(169, 21)
        Me.cmbGetStatusID.TabIndex = 59
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(203, 13)
        Me.Label19.TabIndex = 58
        Me.Label19.Text = "Import sales into Fishbowl when they are.."
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(469, 538)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Schedule"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.pnlJobsScheduler)
        Me.GroupBox5.Controls.Add(Me.chkJobsScheduler)
        Me.GroupBox5.Location = New System.Drawing.Point(37, 184)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(399, 114)
        Me.GroupBox5.TabIndex = 28
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Download Sales Only"
        '
        'pnlJobsScheduler
        '
        Me.pnlJobsScheduler.Controls.Add(Me.rbJobsRunEvery)
        Me.pnlJobsScheduler.Controls.Add(Me.rbJobsRunAt)
        Me.pnlJobsScheduler.Controls.Add(Me.Label41)
        Me.pnlJobsScheduler.Controls.Add(Me.numIntervalDownloadOnly)
        Me.pnlJobsScheduler.Controls.Add(Me.dtpJobsRunAt)
        Me.pnlJobsScheduler.Location = New System.Drawing.Point(15, 42)
        Me.pnlJobsScheduler.Name = "pnlJobsScheduler"
        Me.pnlJobsScheduler.Size = New System.Drawing.Size(195, 62)
        Me.pnlJobsScheduler.TabIndex = 29
        '
        'rbJobsRunEvery
        '
        Me.rbJobsRunEvery.AutoSize = True
        Me.rbJobsRunEvery.Checked = True
        Me.rbJobsRunEvery.Location = New System.Drawing.Point(3, 3)
        Me.rbJobsRunEvery.Name = "rbJobsRunEvery"
        Me.rbJobsRunEvery.Size = New System.Drawing.Size(74, 17)
        Me.rbJobsRunEvery.TabIndex = 26
        Me.rbJobsRunEvery.TabStop = True
        Me.rbJobsRunEvery.Text = "Run every"
        Me.rbJobsRunEvery.UseVisualStyleBackColor = True
        '
        'rbJobsRunAt
        '
        Me.rbJobsRunAt.AutoSize = True
        Me.rbJobsRunAt.Location = New System.Drawing.Point(3, 35)
        Me.rbJobsRunAt.Name = "rbJobsRunAt"
        Me.rbJobsRunAt.Size = New System.Drawing.Size(57, 17)
        Me.rbJobsRunAt.TabIndex = 27
        Me.rbJobsRunAt.Text = "Run at"
        Me.rbJobsRunAt.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(136, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "minutes"
        '
        'numIntervalDownloadOnly
        '
        Me.numIntervalDownloadOnly.Location = New System.Drawing.Point(83, 3)
        Me.numIntervalDownloadOnly.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.numIntervalDownloadOnly.Name = "numIntervalDownloadOnly"
        Me.numIntervalDownloadOnly.Size = New System.Drawing.Size(47, 20)
        Me.numIntervalDownloadOnly.TabIndex = 15
        Me.numIntervalDownloadOnly.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'dtpJobsRunAt
        '
        Me.dtpJobsRunAt.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpJobsRunAt.Location = New System.Drawing.Point(66, 35)
        Me.dtpJobsRunAt.Name = "dtpJobsRunAt"
        Me.dtpJobsRunAt.ShowUpDown = True
        Me.dtpJobsRunAt.Size = New System.Drawing.Size(96, 20)
        Me.dtpJobsRunAt.TabIndex = 23
        Me.dtpJobsRunAt.Value = New Date(2019, 11, 20, 17, 0, 0, 0)
        '
        'chkJobsScheduler
        '
        Me.chkJobsScheduler.AutoSize = True
        Me.chkJobsScheduler.Location = New System.Drawing.Point(15, 19)
        Me.chkJobsScheduler.Name = "chkJobsScheduler"
        Me.chkJobsScheduler.Size = New System.Drawing.Size(107, 17)
        Me.chkJobsScheduler.TabIndex = 31
        Me.chkJobsScheduler.Text = "Enable Schedule"
        Me.chkJobsScheduler.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.pnlFullScheduler)
        Me.GroupBox4.Controls.Add(Me.chkFullScheduler)
        Me.GroupBox4.Location = New System.Drawing.Point(37, 65)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(399, 113)
        Me.GroupBox4.TabIndex = 24
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Full Integration"
        '
        'pnlFullScheduler
        '
        Me.pnlFullScheduler.Controls.Add(Me.rbFullRunEvery)
        Me.pnlFullScheduler.Controls.Add(Me.rbFullRunAt)
        Me.pnlFullScheduler.Controls.Add(Me.Label11)
        Me.pnlFullScheduler.Controls.Add(Me.numIntervalFull)
        Me.pnlFullScheduler.Controls.Add(Me.dtpFullRunAt)
        Me.pnlFullScheduler.Location = New System.Drawing.Point(19, 42)
        Me.pnlFullScheduler.Name = "pnlFullScheduler"
        Me.pnlFullScheduler.Size = New System.Drawing.Size(200, 61)
        Me.pnlFullScheduler.TabIndex = 29
        '
        'rbFullRunEvery
        '
        Me.rbFullRunEvery.AutoSize = True
        Me.rbFullRunEvery.Checked = True
        Me.rbFullRunEvery.Location = New System.Drawing.Point(4, 3)
        Me.rbFullRunEvery.Name = "rbFullRunEvery"
        Me.rbFullRunEvery.Size = New System.Drawing.Size(74, 17)
        Me.rbFullRunEvery.TabIndex = 26
        Me.rbFullRunEvery.TabStop = True
        Me.rbFullRunEvery.Text = "Run every"
        Me.rbFullRunEvery.UseVisualStyleBackColor = True
        '
        'rbFullRunAt
        '
        Me.rbFullRunAt.AutoSize = True
        Me.rbFullRunAt.Location = New System.Drawing.Point(4, 35)
        Me.rbFullRunAt.Name = "rbFullRunAt"
        Me.rbFullRunAt.Size = New System.Drawing.Size(57, 17)
        Me.rbFullRunAt.TabIndex = 27
        Me.rbFullRunAt.Text = "Run at"
        Me.rbFullRunAt.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(137, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "minutes"
        '
        'numIntervalFull
        '
        Me.numIntervalFull.Location = New System.Drawing.Point(84, 3)
        Me.numIntervalFull.Maximum = New Decimal(New Integer() {720, 0, 0, 0})
        Me.numIntervalFull.Name = "numIntervalFull"
        Me.numIntervalFull.Size = New System.Drawing.Size(47, 20)
        Me.numIntervalFull.TabIndex = 15
        Me.numIntervalFull.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'dtpFullRunAt
        '
        Me.dtpFullRunAt.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpFullRunAt.Location = New System.Drawing.Point(67, 35)
        Me.dtpFullRunAt.Name = "dtpFullRunAt"
        Me.dtpFullRunAt.ShowUpDown = True
        Me.dtpFullRunAt.Size = New System.Drawing.Size(96, 20)
        Me.dtpFullRunAt.TabIndex = 23
        Me.dtpFullRunAt.Value = New Date(2019, 11, 20, 18, 0, 0, 0)
        '
        'chkFullScheduler
        '
        Me.chkFullScheduler.AutoSize = True
        Me.chkFullScheduler.Location = New System.Drawing.Point(19, 19)
        Me.chkFullScheduler.Name = "chkFullScheduler"
        Me.chkFullScheduler.Size = New System.Drawing.Size(107, 17)
        Me.chkFullScheduler.TabIndex = 29
        Me.chkFullScheduler.Text = "Enable Schedule"
        Me.chkFullScheduler.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(34, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Scheduling Options"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(13, 17)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox3.TabIndex = 12
        Me.PictureBox3.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(159, 585)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(136, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "PelleNia Integration Version:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(252, 585)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 13)
        Me.Label29.TabIndex = 20
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(479, 610)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.pnlMySQL.ResumeLayout(False)
        Me.pnlMySQL.PerformLayout()
        Me.pnlFDB.ResumeLayout(False)
        Me.pnlFDB.PerformLayout()
        CType(Me.numFishbowlTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.pnlForceItem.ResumeLayout(False)
        Me.pnlForceItem.PerformLayout()
        CType(Me.numForceItemPriceUnder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numForceItemPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numForceItemQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numForceItemID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnlJobsScheduler.ResumeLayout(False)
        Me.pnlJobsScheduler.PerformLayout()
        CType(Me.numIntervalDownloadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlFullScheduler.ResumeLayout(False)
        Me.pnlFullScheduler.PerformLayout()
        CType(Me.numIntervalFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
