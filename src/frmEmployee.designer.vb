Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance7 = New Infragistics.Win.Appearance()
        UltraTab8 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab9 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab7 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Appearance9 = New Infragistics.Win.Appearance()
        Appearance10 = New Infragistics.Win.Appearance()
        Appearance11 = New Infragistics.Win.Appearance()
        Appearance13 = New Infragistics.Win.Appearance()
        Appearance15 = New Infragistics.Win.Appearance()
        Appearance30 = New Infragistics.Win.Appearance()
        Appearance14 = New Infragistics.Win.Appearance()
        Appearance17 = New Infragistics.Win.Appearance()
        Appearance18 = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.lblMobileNo = New System.Windows.Forms.Label()
        Me.btnAddempDesignationCombo = New System.Windows.Forms.Button()
        Me.btnRefreshEmpDesignationCombo = New System.Windows.Forms.Button()
        Me.cboDesignation = New System.Windows.Forms.ComboBox()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.lblDesignation = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtTelNo = New System.Windows.Forms.TextBox()
        Me.lblTelephoneNo = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkHideAssign = New System.Windows.Forms.CheckBox()
        Me.lblMyMenu = New System.Windows.Forms.Label()
        Me.lblShowContract = New System.Windows.Forms.Label()
        Me.lblShowCustomer = New System.Windows.Forms.Label()
        Me.cboShowContract = New System.Windows.Forms.ComboBox()
        Me.cboShowCustomer = New System.Windows.Forms.ComboBox()
        Me.chkLogin = New System.Windows.Forms.CheckBox()
        Me.btnProfileRefresh = New System.Windows.Forms.Button()
        Me.btnAddProfile = New System.Windows.Forms.Button()
        Me.cboProfile = New System.Windows.Forms.ComboBox()
        Me.lblProfile = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblPwd = New System.Windows.Forms.Label()
        Me.txtLogin = New System.Windows.Forms.TextBox()
        Me.lblLoginid = New System.Windows.Forms.Label()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblComplaints = New System.Windows.Forms.Label()
        Me.chkEmpMail = New System.Windows.Forms.CheckBox()
        Me.chkEmpSMS = New System.Windows.Forms.CheckBox()
        Me.grdEmployee = New System.Windows.Forms.DataGridView()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsddbEmpOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiCheckUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiActivateUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDeactivateUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDeactivateUsersTransferData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipEmployee = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSearchName = New System.Windows.Forms.TextBox()
        Me.txtSearchValue = New System.Windows.Forms.TextBox()
        Me.cboSearchValue = New System.Windows.Forms.ComboBox()
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox()
        Me.cboSearchText = New System.Windows.Forms.ComboBox()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblProDet = New System.Windows.Forms.Label()
        Me.lblOrgange = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblEmp = New System.Windows.Forms.Label()
        Me.utcEmployee = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.uegbSearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.SearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.lblByDropdown = New System.Windows.Forms.Label()
        Me.lblByText = New System.Windows.Forms.Label()
        Me.lblTypeName = New System.Windows.Forms.Label()
        Me.lblEmployeeList = New System.Windows.Forms.Label()
        Me.btnEmpID = New System.Windows.Forms.Button()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEmployee.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbSearchBox.SuspendLayout()
        Me.SearchBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtMobileNo)
        Me.UltraTabPageControl1.Controls.Add(Me.lblMobileNo)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddempDesignationCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshEmpDesignationCombo)
        Me.UltraTabPageControl1.Controls.Add(Me.cboDesignation)
        Me.UltraTabPageControl1.Controls.Add(Me.chkIsActive)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDesignation)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.txtTelNo)
        Me.UltraTabPageControl1.Controls.Add(Me.lblTelephoneNo)
        Me.UltraTabPageControl1.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.lblAddress)
        Me.UltraTabPageControl1.Controls.Add(Me.txtName)
        Me.UltraTabPageControl1.Controls.Add(Me.lblName)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(956, 354)
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtMobileNo.Location = New System.Drawing.Point(131, 157)
        Me.txtMobileNo.MaxLength = 25
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(301, 23)
        Me.txtMobileNo.TabIndex = 4
        Me.tooltipEmployee.SetToolTip(Me.txtMobileNo, "Enter Telephone Number")
        '
        'lblMobileNo
        '
        Me.lblMobileNo.AutoSize = True
        Me.lblMobileNo.BackColor = System.Drawing.Color.Transparent
        Me.lblMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.ForeColor = System.Drawing.Color.Black
        Me.lblMobileNo.Location = New System.Drawing.Point(21, 160)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(68, 16)
        Me.lblMobileNo.TabIndex = 9
        Me.lblMobileNo.Text = "Mobile No."
        '
        'btnAddempDesignationCombo
        '
        Me.btnAddempDesignationCombo.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddempDesignationCombo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddempDesignationCombo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddempDesignationCombo.FlatAppearance.BorderSize = 0
        Me.btnAddempDesignationCombo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddempDesignationCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddempDesignationCombo.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddempDesignationCombo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddempDesignationCombo.Location = New System.Drawing.Point(863, 41)
        Me.btnAddempDesignationCombo.Name = "btnAddempDesignationCombo"
        Me.btnAddempDesignationCombo.Size = New System.Drawing.Size(16, 16)
        Me.btnAddempDesignationCombo.TabIndex = 7
        Me.tooltipEmployee.SetToolTip(Me.btnAddempDesignationCombo, "Add New Designation")
        Me.btnAddempDesignationCombo.UseVisualStyleBackColor = True
        Me.btnAddempDesignationCombo.Visible = False
        '
        'btnRefreshEmpDesignationCombo
        '
        Me.btnRefreshEmpDesignationCombo.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshEmpDesignationCombo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.BorderSize = 0
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshEmpDesignationCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshEmpDesignationCombo.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshEmpDesignationCombo.Location = New System.Drawing.Point(888, 41)
        Me.btnRefreshEmpDesignationCombo.Name = "btnRefreshEmpDesignationCombo"
        Me.btnRefreshEmpDesignationCombo.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshEmpDesignationCombo.TabIndex = 8
        Me.tooltipEmployee.SetToolTip(Me.btnRefreshEmpDesignationCombo, "Refresh Designation List")
        Me.btnRefreshEmpDesignationCombo.UseVisualStyleBackColor = True
        Me.btnRefreshEmpDesignationCombo.Visible = False
        '
        'cboDesignation
        '
        Me.cboDesignation.BackColor = System.Drawing.Color.Red
        Me.cboDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDesignation.FormattingEnabled = True
        Me.cboDesignation.Location = New System.Drawing.Point(612, 36)
        Me.cboDesignation.Name = "cboDesignation"
        Me.cboDesignation.Size = New System.Drawing.Size(239, 24)
        Me.cboDesignation.TabIndex = 6
        Me.tooltipEmployee.SetToolTip(Me.cboDesignation, "Enter Designation")
        Me.cboDesignation.Visible = False
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Enabled = False
        Me.chkIsActive.Location = New System.Drawing.Point(21, 252)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkIsActive.Size = New System.Drawing.Size(125, 27)
        Me.chkIsActive.TabIndex = 9
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tooltipEmployee.SetToolTip(Me.chkIsActive, "Activate/Deactivate Employee")
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'lblDesignation
        '
        Me.lblDesignation.AutoSize = True
        Me.lblDesignation.BackColor = System.Drawing.Color.Red
        Me.lblDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation.Location = New System.Drawing.Point(502, 38)
        Me.lblDesignation.Name = "lblDesignation"
        Me.lblDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblDesignation.TabIndex = 0
        Me.lblDesignation.Text = "Designation"
        Me.lblDesignation.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Location = New System.Drawing.Point(131, 187)
        Me.txtEmail.MaxLength = 255
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(301, 23)
        Me.txtEmail.TabIndex = 5
        Me.tooltipEmployee.SetToolTip(Me.txtEmail, "Enter  Email Address")
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(21, 190)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(39, 16)
        Me.lblEmail.TabIndex = 0
        Me.lblEmail.Text = "Email"
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.White
        Me.txtTelNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.Location = New System.Drawing.Point(131, 128)
        Me.txtTelNo.MaxLength = 255
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(301, 23)
        Me.txtTelNo.TabIndex = 3
        Me.tooltipEmployee.SetToolTip(Me.txtTelNo, "Enter Telephone Number")
        '
        'lblTelephoneNo
        '
        Me.lblTelephoneNo.AutoSize = True
        Me.lblTelephoneNo.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephoneNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephoneNo.ForeColor = System.Drawing.Color.Black
        Me.lblTelephoneNo.Location = New System.Drawing.Point(21, 131)
        Me.lblTelephoneNo.Name = "lblTelephoneNo"
        Me.lblTelephoneNo.Size = New System.Drawing.Size(107, 16)
        Me.lblTelephoneNo.TabIndex = 0
        Me.lblTelephoneNo.Text = "Telephone No(s)."
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(131, 46)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(301, 76)
        Me.txtAddress.TabIndex = 2
        Me.tooltipEmployee.SetToolTip(Me.txtAddress, "Enter Address")
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(21, 57)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.Text = "Address"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(131, 19)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(301, 23)
        Me.txtName.TabIndex = 1
        Me.tooltipEmployee.SetToolTip(Me.txtName, "Enter Employee Name")
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(21, 27)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 16)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name *"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkHideAssign)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMyMenu)
        Me.UltraTabPageControl2.Controls.Add(Me.lblShowContract)
        Me.UltraTabPageControl2.Controls.Add(Me.lblShowCustomer)
        Me.UltraTabPageControl2.Controls.Add(Me.cboShowContract)
        Me.UltraTabPageControl2.Controls.Add(Me.cboShowCustomer)
        Me.UltraTabPageControl2.Controls.Add(Me.chkLogin)
        Me.UltraTabPageControl2.Controls.Add(Me.btnProfileRefresh)
        Me.UltraTabPageControl2.Controls.Add(Me.btnAddProfile)
        Me.UltraTabPageControl2.Controls.Add(Me.cboProfile)
        Me.UltraTabPageControl2.Controls.Add(Me.lblProfile)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPassword)
        Me.UltraTabPageControl2.Controls.Add(Me.lblPwd)
        Me.UltraTabPageControl2.Controls.Add(Me.txtLogin)
        Me.UltraTabPageControl2.Controls.Add(Me.lblLoginid)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(956, 354)
        '
        'chkHideAssign
        '
        Me.chkHideAssign.AutoSize = True
        Me.chkHideAssign.BackColor = System.Drawing.Color.Transparent
        Me.chkHideAssign.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideAssign.Checked = True
        Me.chkHideAssign.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideAssign.Location = New System.Drawing.Point(489, 22)
        Me.chkHideAssign.Name = "chkHideAssign"
        Me.chkHideAssign.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkHideAssign.Size = New System.Drawing.Size(125, 20)
        Me.chkHideAssign.TabIndex = 10
        Me.chkHideAssign.Text = "Assign Complaint"
        Me.chkHideAssign.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tooltipEmployee.SetToolTip(Me.chkHideAssign, "Assign Complaint")
        Me.chkHideAssign.UseVisualStyleBackColor = False
        '
        'lblMyMenu
        '
        Me.lblMyMenu.AutoSize = True
        Me.lblMyMenu.BackColor = System.Drawing.Color.Transparent
        Me.lblMyMenu.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyMenu.Location = New System.Drawing.Point(489, 60)
        Me.lblMyMenu.Name = "lblMyMenu"
        Me.lblMyMenu.Size = New System.Drawing.Size(163, 16)
        Me.lblMyMenu.TabIndex = 92
        Me.lblMyMenu.Text = "My Menu (Data Access)"
        '
        'lblShowContract
        '
        Me.lblShowContract.AutoSize = True
        Me.lblShowContract.BackColor = System.Drawing.Color.Transparent
        Me.lblShowContract.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowContract.Location = New System.Drawing.Point(504, 150)
        Me.lblShowContract.Name = "lblShowContract"
        Me.lblShowContract.Size = New System.Drawing.Size(82, 16)
        Me.lblShowContract.TabIndex = 91
        Me.lblShowContract.Text = "Contract Link"
        '
        'lblShowCustomer
        '
        Me.lblShowCustomer.AutoSize = True
        Me.lblShowCustomer.BackColor = System.Drawing.Color.Transparent
        Me.lblShowCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowCustomer.Location = New System.Drawing.Point(489, 95)
        Me.lblShowCustomer.Name = "lblShowCustomer"
        Me.lblShowCustomer.Size = New System.Drawing.Size(89, 16)
        Me.lblShowCustomer.TabIndex = 91
        Me.lblShowCustomer.Text = "Customer Link"
        '
        'cboShowContract
        '
        Me.cboShowContract.BackColor = System.Drawing.Color.White
        Me.cboShowContract.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowContract.ForeColor = System.Drawing.Color.Black
        Me.cboShowContract.FormattingEnabled = True
        Me.cboShowContract.Location = New System.Drawing.Point(608, 146)
        Me.cboShowContract.Name = "cboShowContract"
        Me.cboShowContract.Size = New System.Drawing.Size(236, 24)
        Me.cboShowContract.TabIndex = 90
        Me.tooltipEmployee.SetToolTip(Me.cboShowContract, "Select Profile")
        '
        'cboShowCustomer
        '
        Me.cboShowCustomer.BackColor = System.Drawing.Color.White
        Me.cboShowCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowCustomer.ForeColor = System.Drawing.Color.Black
        Me.cboShowCustomer.FormattingEnabled = True
        Me.cboShowCustomer.Location = New System.Drawing.Point(593, 91)
        Me.cboShowCustomer.Name = "cboShowCustomer"
        Me.cboShowCustomer.Size = New System.Drawing.Size(236, 24)
        Me.cboShowCustomer.TabIndex = 89
        Me.tooltipEmployee.SetToolTip(Me.cboShowCustomer, "Select Profile")
        '
        'chkLogin
        '
        Me.chkLogin.Location = New System.Drawing.Point(17, 22)
        Me.chkLogin.Name = "chkLogin"
        Me.chkLogin.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkLogin.Size = New System.Drawing.Size(113, 20)
        Me.chkLogin.TabIndex = 88
        Me.chkLogin.Text = "Login User"
        Me.chkLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLogin.UseVisualStyleBackColor = True
        '
        'btnProfileRefresh
        '
        Me.btnProfileRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnProfileRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProfileRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnProfileRefresh.FlatAppearance.BorderSize = 0
        Me.btnProfileRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnProfileRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnProfileRefresh.Location = New System.Drawing.Point(394, 123)
        Me.btnProfileRefresh.Name = "btnProfileRefresh"
        Me.btnProfileRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnProfileRefresh.TabIndex = 14
        Me.tooltipEmployee.SetToolTip(Me.btnProfileRefresh, "Refresh Profile List")
        Me.btnProfileRefresh.UseVisualStyleBackColor = True
        '
        'btnAddProfile
        '
        Me.btnAddProfile.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddProfile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProfile.FlatAppearance.BorderSize = 0
        Me.btnAddProfile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProfile.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddProfile.Location = New System.Drawing.Point(364, 123)
        Me.btnAddProfile.Name = "btnAddProfile"
        Me.btnAddProfile.Size = New System.Drawing.Size(16, 16)
        Me.btnAddProfile.TabIndex = 13
        Me.tooltipEmployee.SetToolTip(Me.btnAddProfile, "Add Profile")
        Me.btnAddProfile.UseVisualStyleBackColor = True
        '
        'cboProfile
        '
        Me.cboProfile.BackColor = System.Drawing.Color.White
        Me.cboProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProfile.ForeColor = System.Drawing.Color.Black
        Me.cboProfile.FormattingEnabled = True
        Me.cboProfile.Location = New System.Drawing.Point(116, 119)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.Size = New System.Drawing.Size(236, 24)
        Me.cboProfile.TabIndex = 12
        Me.tooltipEmployee.SetToolTip(Me.cboProfile, "Select Profile")
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfile.Location = New System.Drawing.Point(17, 120)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(44, 16)
        Me.lblProfile.TabIndex = 87
        Me.lblProfile.Text = "Profile"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(116, 88)
        Me.txtPassword.MaxLength = 25
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(301, 23)
        Me.txtPassword.TabIndex = 11
        Me.tooltipEmployee.SetToolTip(Me.txtPassword, "Enter Password")
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.BackColor = System.Drawing.Color.Transparent
        Me.lblPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwd.Location = New System.Drawing.Point(17, 90)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(63, 16)
        Me.lblPwd.TabIndex = 85
        Me.lblPwd.Text = "Password"
        Me.tooltipEmployee.SetToolTip(Me.lblPwd, "Enter password")
        '
        'txtLogin
        '
        Me.txtLogin.BackColor = System.Drawing.Color.White
        Me.txtLogin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogin.ForeColor = System.Drawing.Color.Black
        Me.txtLogin.Location = New System.Drawing.Point(116, 58)
        Me.txtLogin.MaxLength = 25
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(301, 23)
        Me.txtLogin.TabIndex = 10
        Me.tooltipEmployee.SetToolTip(Me.txtLogin, "Enter Login ID")
        '
        'lblLoginid
        '
        Me.lblLoginid.AutoSize = True
        Me.lblLoginid.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginid.Location = New System.Drawing.Point(17, 61)
        Me.lblLoginid.Name = "lblLoginid"
        Me.lblLoginid.Size = New System.Drawing.Size(75, 16)
        Me.lblLoginid.TabIndex = 0
        Me.lblLoginid.Text = "Login Name"
        Me.tooltipEmployee.SetToolTip(Me.lblLoginid, "Enter Login ID")
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.lblComplaints)
        Me.UltraTabPageControl4.Controls.Add(Me.chkEmpMail)
        Me.UltraTabPageControl4.Controls.Add(Me.chkEmpSMS)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(956, 354)
        '
        'lblComplaints
        '
        Me.lblComplaints.AutoSize = True
        Me.lblComplaints.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplaints.Location = New System.Drawing.Point(31, 35)
        Me.lblComplaints.Name = "lblComplaints"
        Me.lblComplaints.Size = New System.Drawing.Size(136, 16)
        Me.lblComplaints.TabIndex = 5
        Me.lblComplaints.Text = "Complaints && Services"
        '
        'chkEmpMail
        '
        Me.chkEmpMail.AutoSize = True
        Me.chkEmpMail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpMail.Location = New System.Drawing.Point(31, 109)
        Me.chkEmpMail.Name = "chkEmpMail"
        Me.chkEmpMail.Size = New System.Drawing.Size(58, 20)
        Me.chkEmpMail.TabIndex = 16
        Me.chkEmpMail.Text = "Email"
        Me.tooltipEmployee.SetToolTip(Me.chkEmpMail, "Tick Email")
        Me.chkEmpMail.UseVisualStyleBackColor = True
        '
        'chkEmpSMS
        '
        Me.chkEmpSMS.AutoSize = True
        Me.chkEmpSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpSMS.Location = New System.Drawing.Point(31, 70)
        Me.chkEmpSMS.Name = "chkEmpSMS"
        Me.chkEmpSMS.Size = New System.Drawing.Size(53, 20)
        Me.chkEmpSMS.TabIndex = 15
        Me.chkEmpSMS.Text = "SMS"
        Me.tooltipEmployee.SetToolTip(Me.chkEmpSMS, "Tick SMS")
        Me.chkEmpSMS.UseVisualStyleBackColor = True
        '
        'grdEmployee
        '
        Me.grdEmployee.AllowUserToAddRows = False
        Me.grdEmployee.AllowUserToDeleteRows = False
        Me.grdEmployee.AllowUserToOrderColumns = True
        Me.grdEmployee.AllowUserToResizeRows = False
        Me.grdEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEmployee.EnableHeadersVisualStyles = False
        Me.grdEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEmployee.Location = New System.Drawing.Point(28, 78)
        Me.grdEmployee.MultiSelect = False
        Me.grdEmployee.Name = "grdEmployee"
        Me.grdEmployee.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdEmployee.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEmployee.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdEmployee.RowTemplate.Height = 20
        Me.grdEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEmployee.Size = New System.Drawing.Size(958, 180)
        Me.grdEmployee.TabIndex = 24
        Me.tooltipEmployee.SetToolTip(Me.grdEmployee, "Select To view Details")
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnSave, Me.btnDelete, Me.btnClose, Me.btnShowSearch, Me.tsddbEmpOptions, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 52)
        Me.TlStrip.TabIndex = 20
        '
        'btnNew
        '
        Me.btnNew.ForeColor = System.Drawing.Color.Black
        Me.btnNew.Image = My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 42)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.ToolTipText = "New (Ctrl N)"
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnDelete
        '
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.Resources.Delete2018
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Resources.Search2018
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 40)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowSearch.ToolTipText = "Search (Ctrl F)"
        '
        'tsddbEmpOptions
        '
        Me.tsddbEmpOptions.DoubleClickEnabled = True
        Me.tsddbEmpOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCheckUsers, Me.tsmiActivateUsers, Me.tsmiDeactivateUsers, Me.tsmiDeactivateUsersTransferData})
        Me.tsddbEmpOptions.ForeColor = System.Drawing.Color.Black
        Me.tsddbEmpOptions.Image = My.Resources.Resources.options2018
        Me.tsddbEmpOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbEmpOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddbEmpOptions.Name = "tsddbEmpOptions"
        Me.tsddbEmpOptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddbEmpOptions.ShowDropDownArrow = False
        Me.tsddbEmpOptions.Size = New System.Drawing.Size(58, 40)
        Me.tsddbEmpOptions.Text = "More"
        Me.tsddbEmpOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddbEmpOptions.ToolTipText = "More (Ctrl M)"
        '
        'tsmiCheckUsers
        '
        Me.tsmiCheckUsers.Name = "tsmiCheckUsers"
        Me.tsmiCheckUsers.Size = New System.Drawing.Size(253, 22)
        Me.tsmiCheckUsers.Text = "Check Users"
        '
        'tsmiActivateUsers
        '
        Me.tsmiActivateUsers.BackColor = System.Drawing.Color.White
        Me.tsmiActivateUsers.Name = "tsmiActivateUsers"
        Me.tsmiActivateUsers.Size = New System.Drawing.Size(253, 22)
        Me.tsmiActivateUsers.Text = "Activate Users"
        '
        'tsmiDeactivateUsers
        '
        Me.tsmiDeactivateUsers.BackColor = System.Drawing.Color.White
        Me.tsmiDeactivateUsers.Name = "tsmiDeactivateUsers"
        Me.tsmiDeactivateUsers.Size = New System.Drawing.Size(253, 22)
        Me.tsmiDeactivateUsers.Text = "Deactivate Users"
        '
        'tsmiDeactivateUsersTransferData
        '
        Me.tsmiDeactivateUsersTransferData.BackColor = System.Drawing.Color.White
        Me.tsmiDeactivateUsersTransferData.ForeColor = System.Drawing.Color.Black
        Me.tsmiDeactivateUsersTransferData.Name = "tsmiDeactivateUsersTransferData"
        Me.tsmiDeactivateUsersTransferData.Size = New System.Drawing.Size(253, 22)
        Me.tsmiDeactivateUsersTransferData.Text = "Deactivate Users (Transfer Data)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(134, 40)
        Me.tsptitle.Text = "Employee"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipEmployee
        '
        Me.tooltipEmployee.ForeColor = System.Drawing.Color.Black
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(374, 119)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnSearch.TabIndex = 22
        Me.btnSearch.Text = "Search"
        Me.tooltipEmployee.SetToolTip(Me.btnSearch, "Search")
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSearchName
        '
        Me.txtSearchName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchName.ForeColor = System.Drawing.Color.Black
        Me.txtSearchName.Location = New System.Drawing.Point(108, 12)
        Me.txtSearchName.MaxLength = 50
        Me.txtSearchName.Name = "txtSearchName"
        Me.txtSearchName.Size = New System.Drawing.Size(341, 23)
        Me.txtSearchName.TabIndex = 17
        Me.tooltipEmployee.SetToolTip(Me.txtSearchName, "Enter Employee Name ")
        '
        'txtSearchValue
        '
        Me.txtSearchValue.BackColor = System.Drawing.Color.White
        Me.txtSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchValue.ForeColor = System.Drawing.Color.Black
        Me.txtSearchValue.Location = New System.Drawing.Point(279, 42)
        Me.txtSearchValue.Name = "txtSearchValue"
        Me.txtSearchValue.Size = New System.Drawing.Size(170, 23)
        Me.txtSearchValue.TabIndex = 19
        Me.tooltipEmployee.SetToolTip(Me.txtSearchValue, "Enter text to Search")
        '
        'cboSearchValue
        '
        Me.cboSearchValue.BackColor = System.Drawing.Color.White
        Me.cboSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchValue.ForeColor = System.Drawing.Color.Black
        Me.cboSearchValue.FormattingEnabled = True
        Me.cboSearchValue.Location = New System.Drawing.Point(279, 72)
        Me.cboSearchValue.Name = "cboSearchValue"
        Me.cboSearchValue.Size = New System.Drawing.Size(170, 24)
        Me.cboSearchValue.TabIndex = 21
        Me.tooltipEmployee.SetToolTip(Me.cboSearchValue, "Select to Search by dropdown")
        '
        'cboSearchCombo
        '
        Me.cboSearchCombo.BackColor = System.Drawing.Color.White
        Me.cboSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchCombo.ForeColor = System.Drawing.Color.Black
        Me.cboSearchCombo.FormattingEnabled = True
        Me.cboSearchCombo.Location = New System.Drawing.Point(108, 72)
        Me.cboSearchCombo.Name = "cboSearchCombo"
        Me.cboSearchCombo.Size = New System.Drawing.Size(165, 24)
        Me.cboSearchCombo.TabIndex = 20
        Me.tooltipEmployee.SetToolTip(Me.cboSearchCombo, "Search By Dropdown")
        '
        'cboSearchText
        '
        Me.cboSearchText.BackColor = System.Drawing.Color.White
        Me.cboSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchText.ForeColor = System.Drawing.Color.Black
        Me.cboSearchText.FormattingEnabled = True
        Me.cboSearchText.Location = New System.Drawing.Point(108, 41)
        Me.cboSearchText.Name = "cboSearchText"
        Me.cboSearchText.Size = New System.Drawing.Size(165, 24)
        Me.cboSearchText.TabIndex = 18
        Me.tooltipEmployee.SetToolTip(Me.cboSearchText, "Search By Text")
        '
        'btnShowAll
        '
        Me.btnShowAll.BackColor = System.Drawing.Color.Transparent
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.ForeColor = System.Drawing.Color.DimGray
        Me.btnShowAll.Location = New System.Drawing.Point(23, 119)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 28)
        Me.btnShowAll.TabIndex = 23
        Me.btnShowAll.Text = "Show All"
        Me.tooltipEmployee.SetToolTip(Me.btnShowAll, "Show All")
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'ugbDetails
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.ugbDetails.Appearance = Appearance2
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblDisplay)
        Me.ugbDetails.Controls.Add(Me.lblProDet)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblEmp)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance4
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 683)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 666
        Me.ugbDetails.Visible = False
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplay.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.Black
        Me.lblDisplay.Location = New System.Drawing.Point(488, 23)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(271, 18)
        Me.lblDisplay.TabIndex = 671
        Me.lblDisplay.Text = "Name"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDisplay.Visible = False
        '
        'lblProDet
        '
        Me.lblProDet.AutoSize = True
        Me.lblProDet.BackColor = System.Drawing.Color.Transparent
        Me.lblProDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.lblProDet.Location = New System.Drawing.Point(144, 11)
        Me.lblProDet.Name = "lblProDet"
        Me.lblProDet.Size = New System.Drawing.Size(107, 32)
        Me.lblProDet.TabIndex = 670
        Me.lblProDet.Text = "Details"
        Me.lblProDet.Visible = False
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(241, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(814, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(26, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblEmp
        '
        Me.lblEmp.AutoSize = True
        Me.lblEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblEmp.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.Black
        Me.lblEmp.Location = New System.Drawing.Point(23, 11)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(146, 32)
        Me.lblEmp.TabIndex = 664
        Me.lblEmp.Text = "Employee"
        Me.lblEmp.Visible = False
        '
        'utcEmployee
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.ActiveTabAppearance = Appearance1
        Me.utcEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.utcEmployee.Appearance = Appearance3
        Appearance5.BackColor = System.Drawing.Color.White
        Me.utcEmployee.ClientAreaAppearance = Appearance5
        Me.utcEmployee.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl4)
        Me.utcEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcEmployee.HotTrackAppearance = Appearance6
        Me.utcEmployee.Location = New System.Drawing.Point(28, 298)
        Me.utcEmployee.Name = "utcEmployee"
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.SelectedTabAppearance = Appearance8
        Me.utcEmployee.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEmployee.Size = New System.Drawing.Size(958, 379)
        Me.utcEmployee.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance7.BackColor = System.Drawing.Color.White
        Me.utcEmployee.TabHeaderAreaAppearance = Appearance7
        Me.utcEmployee.TabIndex = 0
        Me.utcEmployee.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcEmployee.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab8.FixedWidth = 125
        UltraTab8.Key = "General"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Details"
        UltraTab9.FixedWidth = 125
        UltraTab9.Key = "Login"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Login"
        UltraTab7.FixedWidth = 125
        UltraTab7.Key = "Notification"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Notification"
        Me.utcEmployee.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab9, UltraTab7})
        Me.utcEmployee.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(956, 354)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Mobile No."
        '
        'UltraTabControl1
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(89, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(56, Byte), Integer))
        Appearance9.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.White
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.UltraTabControl1.ActiveTabAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.SizeInPoints = 8.0!
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.ClientAreaAppearance = Appearance11
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(196, 77)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(852, 279)
        '
        'uegbSearchBox
        '
        Me.uegbSearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 12.0!
        Me.uegbSearchBox.Appearance = Appearance13
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(245, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbSearchBox.ContentAreaAppearance = Appearance15
        Me.uegbSearchBox.Controls.Add(Me.SearchBox)
        Me.uegbSearchBox.ExpandedSize = New System.Drawing.Size(501, 196)
        Me.uegbSearchBox.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.uegbSearchBox.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.uegbSearchBox.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Me.uegbSearchBox.ForeColor = System.Drawing.Color.Black
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.uegbSearchBox.HeaderAppearance = Appearance30
        Me.uegbSearchBox.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.uegbSearchBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderCollapsedAppearance = Appearance14
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderExpandedAppearance = Appearance17
        Appearance18.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbSearchBox.HeaderHotTrackingAppearance = Appearance18
        Me.uegbSearchBox.Location = New System.Drawing.Point(407, 12)
        Me.uegbSearchBox.Name = "uegbSearchBox"
        Me.uegbSearchBox.Size = New System.Drawing.Size(501, 196)
        Me.uegbSearchBox.TabIndex = 1045
        Me.uegbSearchBox.Text = "Search"
        Me.uegbSearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.uegbSearchBox.Visible = False
        '
        'SearchBox
        '
        Me.SearchBox.Controls.Add(Me.btnSearchClose)
        Me.SearchBox.Controls.Add(Me.txtSearchValue)
        Me.SearchBox.Controls.Add(Me.cboSearchValue)
        Me.SearchBox.Controls.Add(Me.cboSearchCombo)
        Me.SearchBox.Controls.Add(Me.cboSearchText)
        Me.SearchBox.Controls.Add(Me.lblByDropdown)
        Me.SearchBox.Controls.Add(Me.lblByText)
        Me.SearchBox.Controls.Add(Me.btnShowAll)
        Me.SearchBox.Controls.Add(Me.btnSearch)
        Me.SearchBox.Controls.Add(Me.lblTypeName)
        Me.SearchBox.Controls.Add(Me.txtSearchName)
        Me.SearchBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SearchBox.Location = New System.Drawing.Point(3, 26)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(495, 167)
        Me.SearchBox.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.AutoSize = True
        Me.btnSearchClose.BackColor = System.Drawing.Color.Transparent
        Me.btnSearchClose.FlatAppearance.BorderSize = 0
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(455, 7)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 64
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'lblByDropdown
        '
        Me.lblByDropdown.AutoSize = True
        Me.lblByDropdown.BackColor = System.Drawing.Color.Transparent
        Me.lblByDropdown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByDropdown.Location = New System.Drawing.Point(20, 75)
        Me.lblByDropdown.Name = "lblByDropdown"
        Me.lblByDropdown.Size = New System.Drawing.Size(83, 16)
        Me.lblByDropdown.TabIndex = 63
        Me.lblByDropdown.Text = "By Dropdown"
        '
        'lblByText
        '
        Me.lblByText.AutoSize = True
        Me.lblByText.BackColor = System.Drawing.Color.Transparent
        Me.lblByText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByText.Location = New System.Drawing.Point(20, 44)
        Me.lblByText.Name = "lblByText"
        Me.lblByText.Size = New System.Drawing.Size(50, 16)
        Me.lblByText.TabIndex = 62
        Me.lblByText.Text = "By Text"
        '
        'lblTypeName
        '
        Me.lblTypeName.AutoSize = True
        Me.lblTypeName.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeName.Location = New System.Drawing.Point(20, 12)
        Me.lblTypeName.Name = "lblTypeName"
        Me.lblTypeName.Size = New System.Drawing.Size(41, 16)
        Me.lblTypeName.TabIndex = 13
        Me.lblTypeName.Text = "Name"
        '
        'lblEmployeeList
        '
        Me.lblEmployeeList.AutoSize = True
        Me.lblEmployeeList.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeeList.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeList.Location = New System.Drawing.Point(28, 59)
        Me.lblEmployeeList.Name = "lblEmployeeList"
        Me.lblEmployeeList.Size = New System.Drawing.Size(112, 18)
        Me.lblEmployeeList.TabIndex = 66478
        Me.lblEmployeeList.Text = "Employee List"
        '
        'btnEmpID
        '
        Me.btnEmpID.BackColor = System.Drawing.Color.Red
        Me.btnEmpID.ForeColor = System.Drawing.Color.White
        Me.btnEmpID.Location = New System.Drawing.Point(327, 19)
        Me.btnEmpID.Name = "btnEmpID"
        Me.btnEmpID.Size = New System.Drawing.Size(75, 23)
        Me.btnEmpID.TabIndex = 66479
        Me.btnEmpID.Text = "EmpID"
        Me.btnEmpID.UseVisualStyleBackColor = False
        '
        'frmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 741)
        Me.Controls.Add(Me.btnEmpID)
        Me.Controls.Add(Me.uegbSearchBox)
        Me.Controls.Add(Me.lblEmployeeList)
        Me.Controls.Add(Me.utcEmployee)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdEmployee)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmEmployee"
        Me.Text = "Employee"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEmployee.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbSearchBox.ResumeLayout(False)
        Me.SearchBox.ResumeLayout(False)
        Me.SearchBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
