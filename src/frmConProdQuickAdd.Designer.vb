<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConProdQuickAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConProdQuickAdd))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TlStripQuickAdd = New System.Windows.Forms.ToolStrip
        Me.btnOk = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsbFilter = New System.Windows.Forms.ToolStripButton
        Me.txtSerialPrefix = New System.Windows.Forms.TextBox
        Me.lblSerialNo = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.btnRefreshBrand = New System.Windows.Forms.Button
        Me.btnAddBrand = New System.Windows.Forms.Button
        Me.cboBrand = New System.Windows.Forms.ComboBox
        Me.lblBrand = New System.Windows.Forms.Label
        Me.btnRefreshProduct = New System.Windows.Forms.Button
        Me.btnAddProduct = New System.Windows.Forms.Button
        Me.cboProduct = New System.Windows.Forms.ComboBox
        Me.lblProduct = New System.Windows.Forms.Label
        Me.txtQuantity = New System.Windows.Forms.TextBox
        Me.lblQuantity = New System.Windows.Forms.Label
        Me.lblSerialPrefix = New System.Windows.Forms.Label
        Me.lblsrlNo = New System.Windows.Forms.Label
        Me.txtSerialNo = New System.Windows.Forms.TextBox
        Me.lblSerialSuffix = New System.Windows.Forms.Label
        Me.txtSerialSuffix = New System.Windows.Forms.TextBox
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTipQuickAdd = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtConfiguration = New System.Windows.Forms.TextBox
        Me.txtPrice = New System.Windows.Forms.TextBox
        Me.lblConfiguration = New System.Windows.Forms.Label
        Me.lblPrice = New System.Windows.Forms.Label
        Me.ultraFilter = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.lblType = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.btnAll = New System.Windows.Forms.Button
        Me.btnFilter = New System.Windows.Forms.Button
        Me.txtSProduct = New System.Windows.Forms.TextBox
        Me.lblSProduct = New System.Windows.Forms.Label
        Me.TlStripQuickAdd.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraFilter.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStripQuickAdd
        '
        Me.TlStripQuickAdd.BackColor = System.Drawing.Color.White
        Me.TlStripQuickAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStripQuickAdd.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStripQuickAdd.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStripQuickAdd.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStripQuickAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOk, Me.btnClose, Me.tsbFilter})
        Me.TlStripQuickAdd.Location = New System.Drawing.Point(0, 0)
        Me.TlStripQuickAdd.Name = "TlStripQuickAdd"
        Me.TlStripQuickAdd.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStripQuickAdd.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStripQuickAdd.Size = New System.Drawing.Size(493, 52)
        Me.TlStripQuickAdd.TabIndex = 11
        '
        'btnOk
        '
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Image = My.Resources.Resources.Ok2018
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(47, 42)
        Me.btnOk.Text = "OK"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOk.ToolTipText = "OK (Ctrl O)"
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
        'tsbFilter
        '
        Me.tsbFilter.Image = My.Resources.Resources._2020_Filter
        Me.tsbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.Size = New System.Drawing.Size(109, 40)
        Me.tsbFilter.Text = "Filter Products"
        Me.tsbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFilter.ToolTipText = "Filter Products  (Ctrl F)"
        '
        'txtSerialPrefix
        '
        Me.txtSerialPrefix.BackColor = System.Drawing.Color.White
        Me.txtSerialPrefix.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialPrefix.ForeColor = System.Drawing.Color.Black
        Me.txtSerialPrefix.Location = New System.Drawing.Point(115, 353)
        Me.txtSerialPrefix.MaxLength = 40
        Me.txtSerialPrefix.Name = "txtSerialPrefix"
        Me.txtSerialPrefix.Size = New System.Drawing.Size(110, 23)
        Me.txtSerialPrefix.TabIndex = 11
        Me.ToolTipQuickAdd.SetToolTip(Me.txtSerialPrefix, "Prefix")
        '
        'lblSerialNo
        '
        Me.lblSerialNo.AutoSize = True
        Me.lblSerialNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNo.Location = New System.Drawing.Point(30, 297)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(97, 16)
        Me.lblSerialNo.TabIndex = 33
        Me.lblSerialNo.Text = "Serial Number"
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel.Location = New System.Drawing.Point(30, 124)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(42, 16)
        Me.lblModel.TabIndex = 32
        Me.lblModel.Text = "Model"
        '
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.Color.White
        Me.txtModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.ForeColor = System.Drawing.Color.Black
        Me.txtModel.Location = New System.Drawing.Point(115, 121)
        Me.txtModel.MaxLength = 40
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(352, 23)
        Me.txtModel.TabIndex = 7
        Me.ToolTipQuickAdd.SetToolTip(Me.txtModel, "Enter Model")
        '
        'btnRefreshBrand
        '
        Me.btnRefreshBrand.BackgroundImage = CType(resources.GetObject("btnRefreshBrand.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshBrand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshBrand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshBrand.FlatAppearance.BorderSize = 0
        Me.btnRefreshBrand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshBrand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshBrand.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshBrand.Location = New System.Drawing.Point(447, 96)
        Me.btnRefreshBrand.Name = "btnRefreshBrand"
        Me.btnRefreshBrand.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshBrand.TabIndex = 6
        Me.ToolTipQuickAdd.SetToolTip(Me.btnRefreshBrand, "Refresh brand")
        Me.btnRefreshBrand.UseVisualStyleBackColor = True
        '
        'btnAddBrand
        '
        Me.btnAddBrand.BackgroundImage = CType(resources.GetObject("btnAddBrand.BackgroundImage"), System.Drawing.Image)
        Me.btnAddBrand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddBrand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddBrand.FlatAppearance.BorderSize = 0
        Me.btnAddBrand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddBrand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddBrand.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddBrand.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddBrand.Location = New System.Drawing.Point(424, 96)
        Me.btnAddBrand.Name = "btnAddBrand"
        Me.btnAddBrand.Size = New System.Drawing.Size(16, 16)
        Me.btnAddBrand.TabIndex = 5
        Me.ToolTipQuickAdd.SetToolTip(Me.btnAddBrand, "Add brand")
        Me.btnAddBrand.UseVisualStyleBackColor = True
        '
        'cboBrand
        '
        Me.cboBrand.BackColor = System.Drawing.Color.White
        Me.cboBrand.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBrand.ForeColor = System.Drawing.Color.Black
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(115, 91)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(301, 24)
        Me.cboBrand.TabIndex = 4
        Me.ToolTipQuickAdd.SetToolTip(Me.cboBrand, "Select brand")
        '
        'lblBrand
        '
        Me.lblBrand.AutoSize = True
        Me.lblBrand.BackColor = System.Drawing.Color.Transparent
        Me.lblBrand.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrand.Location = New System.Drawing.Point(30, 95)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(41, 16)
        Me.lblBrand.TabIndex = 31
        Me.lblBrand.Text = "Brand"
        '
        'btnRefreshProduct
        '
        Me.btnRefreshProduct.BackgroundImage = CType(resources.GetObject("btnRefreshProduct.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshProduct.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshProduct.FlatAppearance.BorderSize = 0
        Me.btnRefreshProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshProduct.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshProduct.Location = New System.Drawing.Point(447, 66)
        Me.btnRefreshProduct.Name = "btnRefreshProduct"
        Me.btnRefreshProduct.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshProduct.TabIndex = 3
        Me.ToolTipQuickAdd.SetToolTip(Me.btnRefreshProduct, "Refresh Product")
        Me.btnRefreshProduct.UseVisualStyleBackColor = True
        '
        'btnAddProduct
        '
        Me.btnAddProduct.BackgroundImage = CType(resources.GetObject("btnAddProduct.BackgroundImage"), System.Drawing.Image)
        Me.btnAddProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddProduct.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProduct.FlatAppearance.BorderSize = 0
        Me.btnAddProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProduct.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddProduct.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddProduct.Location = New System.Drawing.Point(424, 66)
        Me.btnAddProduct.Name = "btnAddProduct"
        Me.btnAddProduct.Size = New System.Drawing.Size(16, 16)
        Me.btnAddProduct.TabIndex = 2
        Me.ToolTipQuickAdd.SetToolTip(Me.btnAddProduct, "Add Product")
        Me.btnAddProduct.UseVisualStyleBackColor = True
        '
        'cboProduct
        '
        Me.cboProduct.BackColor = System.Drawing.Color.White
        Me.cboProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct.ForeColor = System.Drawing.Color.Black
        Me.cboProduct.FormattingEnabled = True
        Me.cboProduct.Location = New System.Drawing.Point(115, 62)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(301, 24)
        Me.cboProduct.TabIndex = 1
        Me.ToolTipQuickAdd.SetToolTip(Me.cboProduct, "Select Product")
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(30, 66)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(63, 16)
        Me.lblProduct.TabIndex = 30
        Me.lblProduct.Text = "Product *"
        '
        'txtQuantity
        '
        Me.txtQuantity.BackColor = System.Drawing.Color.White
        Me.txtQuantity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.ForeColor = System.Drawing.Color.Black
        Me.txtQuantity.Location = New System.Drawing.Point(115, 233)
        Me.txtQuantity.MaxLength = 40
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(352, 23)
        Me.txtQuantity.TabIndex = 10
        Me.txtQuantity.Text = "1"
        Me.ToolTipQuickAdd.SetToolTip(Me.txtQuantity, "Enter Quantity")
        '
        'lblQuantity
        '
        Me.lblQuantity.AutoSize = True
        Me.lblQuantity.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantity.Location = New System.Drawing.Point(30, 235)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(55, 16)
        Me.lblQuantity.TabIndex = 35
        Me.lblQuantity.Text = "Quantity"
        '
        'lblSerialPrefix
        '
        Me.lblSerialPrefix.AutoSize = True
        Me.lblSerialPrefix.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialPrefix.Location = New System.Drawing.Point(141, 332)
        Me.lblSerialPrefix.Name = "lblSerialPrefix"
        Me.lblSerialPrefix.Size = New System.Drawing.Size(40, 16)
        Me.lblSerialPrefix.TabIndex = 36
        Me.lblSerialPrefix.Text = "Prefix"
        '
        'lblsrlNo
        '
        Me.lblsrlNo.AutoSize = True
        Me.lblsrlNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsrlNo.Location = New System.Drawing.Point(257, 332)
        Me.lblsrlNo.Name = "lblsrlNo"
        Me.lblsrlNo.Size = New System.Drawing.Size(65, 16)
        Me.lblsrlNo.TabIndex = 38
        Me.lblsrlNo.Text = "Number *"
        '
        'txtSerialNo
        '
        Me.txtSerialNo.BackColor = System.Drawing.Color.White
        Me.txtSerialNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialNo.ForeColor = System.Drawing.Color.Black
        Me.txtSerialNo.Location = New System.Drawing.Point(235, 353)
        Me.txtSerialNo.MaxLength = 40
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Size = New System.Drawing.Size(110, 23)
        Me.txtSerialNo.TabIndex = 12
        Me.ToolTipQuickAdd.SetToolTip(Me.txtSerialNo, "Number")
        '
        'lblSerialSuffix
        '
        Me.lblSerialSuffix.AutoSize = True
        Me.lblSerialSuffix.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialSuffix.Location = New System.Drawing.Point(379, 332)
        Me.lblSerialSuffix.Name = "lblSerialSuffix"
        Me.lblSerialSuffix.Size = New System.Drawing.Size(40, 16)
        Me.lblSerialSuffix.TabIndex = 40
        Me.lblSerialSuffix.Text = "Suffix"
        '
        'txtSerialSuffix
        '
        Me.txtSerialSuffix.BackColor = System.Drawing.Color.White
        Me.txtSerialSuffix.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialSuffix.ForeColor = System.Drawing.Color.Black
        Me.txtSerialSuffix.Location = New System.Drawing.Point(357, 353)
        Me.txtSerialSuffix.MaxLength = 40
        Me.txtSerialSuffix.Name = "txtSerialSuffix"
        Me.txtSerialSuffix.Size = New System.Drawing.Size(110, 23)
        Me.txtSerialSuffix.TabIndex = 13
        Me.ToolTipQuickAdd.SetToolTip(Me.txtSerialSuffix, "Suffix")
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'ToolTipQuickAdd
        '
        Me.ToolTipQuickAdd.ForeColor = System.Drawing.Color.Black
        '
        'txtConfiguration
        '
        Me.txtConfiguration.BackColor = System.Drawing.Color.White
        Me.txtConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfiguration.ForeColor = System.Drawing.Color.Black
        Me.txtConfiguration.Location = New System.Drawing.Point(115, 179)
        Me.txtConfiguration.MaxLength = 250
        Me.txtConfiguration.Multiline = True
        Me.txtConfiguration.Name = "txtConfiguration"
        Me.txtConfiguration.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConfiguration.Size = New System.Drawing.Size(352, 48)
        Me.txtConfiguration.TabIndex = 9
        Me.ToolTipQuickAdd.SetToolTip(Me.txtConfiguration, "Enter configuration")
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrice.ForeColor = System.Drawing.Color.Black
        Me.txtPrice.Location = New System.Drawing.Point(115, 150)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(352, 23)
        Me.txtPrice.TabIndex = 8
        Me.ToolTipQuickAdd.SetToolTip(Me.txtPrice, "Enter Price")
        '
        'lblConfiguration
        '
        Me.lblConfiguration.AutoSize = True
        Me.lblConfiguration.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfiguration.Location = New System.Drawing.Point(30, 192)
        Me.lblConfiguration.Name = "lblConfiguration"
        Me.lblConfiguration.Size = New System.Drawing.Size(84, 16)
        Me.lblConfiguration.TabIndex = 44
        Me.lblConfiguration.Text = "Configuration"
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrice.Location = New System.Drawing.Point(30, 151)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(36, 16)
        Me.lblPrice.TabIndex = 43
        Me.lblPrice.Text = "Price"
        '
        'ultraFilter
        '
        Me.ultraFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 12.0!
        Me.ultraFilter.Appearance = Appearance3
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(245, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ultraFilter.ContentAreaAppearance = Appearance1
        Me.ultraFilter.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.ultraFilter.ExpandedSize = New System.Drawing.Size(301, 155)
        Me.ultraFilter.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.CheckBox
        Me.ultraFilter.ExpansionIndicatorCollapsed = My.Resources.Resources._2020_Filter_w
        Me.ultraFilter.ExpansionIndicatorExpanded = My.Resources.Resources._2020_Filter_w
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.ultraFilter.HeaderAppearance = Appearance4
        Me.ultraFilter.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedSolid
        Me.ultraFilter.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.Toggle
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderCollapsedAppearance = Appearance2
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.Divot
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderExpandedAppearance = Appearance7
        Appearance8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ultraFilter.HeaderHotTrackingAppearance = Appearance8
        Me.ultraFilter.Location = New System.Drawing.Point(180, 18)
        Me.ultraFilter.Name = "ultraFilter"
        Me.ultraFilter.Size = New System.Drawing.Size(301, 155)
        Me.ultraFilter.TabIndex = 1142
        Me.ultraFilter.Text = "Filter Products"
        Me.ultraFilter.UseHotTracking = Infragistics.Win.DefaultableBoolean.False
        Me.ultraFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.ultraFilter.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.ultraFilter.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnFilter)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSProduct)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSProduct)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(295, 126)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.Black
        Me.lblType.Location = New System.Drawing.Point(14, 42)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(36, 16)
        Me.lblType.TabIndex = 55
        Me.lblType.Text = "Type"
        '
        'cboType
        '
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.ForeColor = System.Drawing.Color.Black
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(98, 41)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(176, 24)
        Me.cboType.TabIndex = 50
        '
        'btnAll
        '
        Me.btnAll.AutoSize = True
        Me.btnAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.btnAll.FlatAppearance.BorderSize = 0
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.White
        Me.btnAll.Location = New System.Drawing.Point(199, 80)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(75, 28)
        Me.btnAll.TabIndex = 15
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnFilter
        '
        Me.btnFilter.AutoSize = True
        Me.btnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.btnFilter.FlatAppearance.BorderSize = 0
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.White
        Me.btnFilter.Location = New System.Drawing.Point(98, 80)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 28)
        Me.btnFilter.TabIndex = 14
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'txtSProduct
        '
        Me.txtSProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSProduct.ForeColor = System.Drawing.Color.Black
        Me.txtSProduct.Location = New System.Drawing.Point(98, 12)
        Me.txtSProduct.Name = "txtSProduct"
        Me.txtSProduct.Size = New System.Drawing.Size(176, 23)
        Me.txtSProduct.TabIndex = 12
        '
        'lblSProduct
        '
        Me.lblSProduct.AutoSize = True
        Me.lblSProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblSProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSProduct.Location = New System.Drawing.Point(15, 15)
        Me.lblSProduct.Name = "lblSProduct"
        Me.lblSProduct.Size = New System.Drawing.Size(41, 16)
        Me.lblSProduct.TabIndex = 1
        Me.lblSProduct.Text = "Name"
        '
        'frmConProdQuickAdd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(493, 396)
        Me.Controls.Add(Me.ultraFilter)
        Me.Controls.Add(Me.txtConfiguration)
        Me.Controls.Add(Me.lblConfiguration)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.lblSerialSuffix)
        Me.Controls.Add(Me.txtSerialSuffix)
        Me.Controls.Add(Me.lblsrlNo)
        Me.Controls.Add(Me.txtSerialNo)
        Me.Controls.Add(Me.lblSerialPrefix)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.txtSerialPrefix)
        Me.Controls.Add(Me.lblSerialNo)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.btnRefreshBrand)
        Me.Controls.Add(Me.btnAddBrand)
        Me.Controls.Add(Me.cboBrand)
        Me.Controls.Add(Me.lblBrand)
        Me.Controls.Add(Me.btnRefreshProduct)
        Me.Controls.Add(Me.btnAddProduct)
        Me.Controls.Add(Me.cboProduct)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.TlStripQuickAdd)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConProdQuickAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick Add"
        Me.TlStripQuickAdd.ResumeLayout(False)
        Me.TlStripQuickAdd.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraFilter.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStripQuickAdd As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSerialPrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents btnRefreshBrand As System.Windows.Forms.Button
    Friend WithEvents btnAddBrand As System.Windows.Forms.Button
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents lblBrand As System.Windows.Forms.Label
    Friend WithEvents btnRefreshProduct As System.Windows.Forms.Button
    Friend WithEvents btnAddProduct As System.Windows.Forms.Button
    Friend WithEvents cboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    Friend WithEvents lblSerialPrefix As System.Windows.Forms.Label
    Friend WithEvents lblsrlNo As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialSuffix As System.Windows.Forms.Label
    Friend WithEvents txtSerialSuffix As System.Windows.Forms.TextBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipQuickAdd As System.Windows.Forms.ToolTip
    Friend WithEvents txtConfiguration As System.Windows.Forms.TextBox
    Friend WithEvents lblConfiguration As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ultraFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtSProduct As System.Windows.Forms.TextBox
    Friend WithEvents lblSProduct As System.Windows.Forms.Label
End Class
