<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDash_Org_Lite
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnlOrgTitle = New System.Windows.Forms.Panel
        Me.picOrgDash = New System.Windows.Forms.PictureBox
        Me.lbltitle = New System.Windows.Forms.Label
        Me.lblCurrMonth = New System.Windows.Forms.Label
        Me.picRefresh = New System.Windows.Forms.PictureBox
        Me.btnDashExit = New System.Windows.Forms.Button
        Me.ugbMain1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ugbSub1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ugbTitleGrid = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblPendingComplaintTitle = New System.Windows.Forms.Label
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grdEmpPendingComplaints = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pnlLine1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblCloseComplaints = New System.Windows.Forms.Label
        Me.lblOpenComplaints = New System.Windows.Forms.Label
        Me.lblCompClose = New System.Windows.Forms.Label
        Me.lblCompOpen = New System.Windows.Forms.Label
        Me.lblCompNew = New System.Windows.Forms.Label
        Me.lblNewComplaints = New System.Windows.Forms.Label
        Me.lblComplaints = New System.Windows.Forms.Label
        Me.pnlOrgTitle.SuspendLayout()
        CType(Me.picOrgDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbMain1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbMain1.SuspendLayout()
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub1.SuspendLayout()
        CType(Me.ugbTitleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbTitleGrid.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEmpPendingComplaints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOrgTitle
        '
        Me.pnlOrgTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOrgTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pnlOrgTitle.Controls.Add(Me.picOrgDash)
        Me.pnlOrgTitle.Controls.Add(Me.lbltitle)
        Me.pnlOrgTitle.Controls.Add(Me.lblCurrMonth)
        Me.pnlOrgTitle.Controls.Add(Me.picRefresh)
        Me.pnlOrgTitle.Controls.Add(Me.btnDashExit)
        Me.pnlOrgTitle.Location = New System.Drawing.Point(0, 1)
        Me.pnlOrgTitle.Name = "pnlOrgTitle"
        Me.pnlOrgTitle.Size = New System.Drawing.Size(1446, 82)
        Me.pnlOrgTitle.TabIndex = 717
        '
        'picOrgDash
        '
        Me.picOrgDash.BackgroundImage = Global.ComplaintTracker.My.Resources.Resources.do_Globe_2021
        Me.picOrgDash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picOrgDash.Location = New System.Drawing.Point(52, 22)
        Me.picOrgDash.Name = "picOrgDash"
        Me.picOrgDash.Size = New System.Drawing.Size(40, 40)
        Me.picOrgDash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOrgDash.TabIndex = 718
        Me.picOrgDash.TabStop = False
        '
        'lbltitle
        '
        Me.lbltitle.AutoSize = True
        Me.lbltitle.BackColor = System.Drawing.Color.Transparent
        Me.lbltitle.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.lbltitle.Location = New System.Drawing.Point(104, 28)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(302, 29)
        Me.lbltitle.TabIndex = 85
        Me.lbltitle.Text = "Organization Dashboard"
        Me.lbltitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrMonth
        '
        Me.lblCurrMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrMonth.AutoSize = True
        Me.lblCurrMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrMonth.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrMonth.ForeColor = System.Drawing.Color.Black
        Me.lblCurrMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCurrMonth.Location = New System.Drawing.Point(1176, 29)
        Me.lblCurrMonth.Name = "lblCurrMonth"
        Me.lblCurrMonth.Size = New System.Drawing.Size(111, 27)
        Me.lblCurrMonth.TabIndex = 83
        Me.lblCurrMonth.Text = "Mar 2021"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRefresh
        '
        Me.picRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRefresh.BackgroundImage = Global.ComplaintTracker.My.Resources.Resources.do_Refresh_2021
        Me.picRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picRefresh.Location = New System.Drawing.Point(1295, 32)
        Me.picRefresh.Name = "picRefresh"
        Me.picRefresh.Size = New System.Drawing.Size(20, 20)
        Me.picRefresh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRefresh.TabIndex = 86
        Me.picRefresh.TabStop = False
        '
        'btnDashExit
        '
        Me.btnDashExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDashExit.BackColor = System.Drawing.Color.Transparent
        Me.btnDashExit.FlatAppearance.BorderSize = 0
        Me.btnDashExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDashExit.Font = New System.Drawing.Font("Webdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnDashExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.btnDashExit.Location = New System.Drawing.Point(1372, 27)
        Me.btnDashExit.Name = "btnDashExit"
        Me.btnDashExit.Size = New System.Drawing.Size(30, 30)
        Me.btnDashExit.TabIndex = 84
        Me.btnDashExit.Text = "r"
        Me.btnDashExit.UseVisualStyleBackColor = False
        '
        'ugbMain1
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbMain1.Appearance = Appearance8
        Me.ugbMain1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbMain1.ContentAreaAppearance = Appearance6
        Me.ugbMain1.Controls.Add(Me.ugbSub1)
        Me.ugbMain1.Controls.Add(Me.pnlLine1)
        Me.ugbMain1.Controls.Add(Me.Panel4)
        Me.ugbMain1.Controls.Add(Me.lblComplaints)
        Me.ugbMain1.Location = New System.Drawing.Point(53, 103)
        Me.ugbMain1.Name = "ugbMain1"
        Me.ugbMain1.Size = New System.Drawing.Size(1317, 697)
        Me.ugbMain1.TabIndex = 105
        Me.ugbMain1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ugbSub1
        '
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub1.Appearance = Appearance18
        Me.ugbSub1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub1.ContentAreaAppearance = Appearance23
        Me.ugbSub1.Controls.Add(Me.ugbTitleGrid)
        Me.ugbSub1.Controls.Add(Me.grdEmpPendingComplaints)
        Me.ugbSub1.Location = New System.Drawing.Point(282, 340)
        Me.ugbSub1.Name = "ugbSub1"
        Me.ugbSub1.Size = New System.Drawing.Size(757, 318)
        Me.ugbSub1.TabIndex = 1
        Me.ugbSub1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ugbTitleGrid
        '
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance25.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Me.ugbTitleGrid.Appearance = Appearance25
        Me.ugbTitleGrid.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbTitleGrid.ContentAreaAppearance = Appearance22
        Me.ugbTitleGrid.Controls.Add(Me.lblPendingComplaintTitle)
        Me.ugbTitleGrid.Controls.Add(Me.UltraGrid1)
        Me.ugbTitleGrid.Location = New System.Drawing.Point(-2, 5)
        Me.ugbTitleGrid.Name = "ugbTitleGrid"
        Me.ugbTitleGrid.Size = New System.Drawing.Size(759, 48)
        Me.ugbTitleGrid.TabIndex = 751
        Me.ugbTitleGrid.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblPendingComplaintTitle
        '
        Me.lblPendingComplaintTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPendingComplaintTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblPendingComplaintTitle.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblPendingComplaintTitle.ForeColor = System.Drawing.Color.Black
        Me.lblPendingComplaintTitle.Location = New System.Drawing.Point(4, 9)
        Me.lblPendingComplaintTitle.Name = "lblPendingComplaintTitle"
        Me.lblPendingComplaintTitle.Size = New System.Drawing.Size(751, 30)
        Me.lblPendingComplaintTitle.TabIndex = 721
        Me.lblPendingComplaintTitle.Text = "Pending Complaints"
        Me.lblPendingComplaintTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance13
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.Never
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 5
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook1.ButtonAppearance = Appearance1
        Appearance12.BackColor = System.Drawing.Color.Gainsboro
        ScrollBarLook1.ThumbAppearance = Appearance12
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook1.TrackAppearance = Appearance26
        Me.UltraGrid1.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.UltraGrid1.Location = New System.Drawing.Point(24, 62)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(713, 453)
        Me.UltraGrid1.TabIndex = 746
        Me.UltraGrid1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grdEmpPendingComplaints
        '
        Me.grdEmpPendingComplaints.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grdEmpPendingComplaints.DisplayLayout.Appearance = Appearance14
        Me.grdEmpPendingComplaints.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grdEmpPendingComplaints.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdEmpPendingComplaints.DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.Never
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.grdEmpPendingComplaints.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdEmpPendingComplaints.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.grdEmpPendingComplaints.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdEmpPendingComplaints.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.grdEmpPendingComplaints.DisplayLayout.MaxColScrollRegions = 1
        Me.grdEmpPendingComplaints.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.grdEmpPendingComplaints.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Me.grdEmpPendingComplaints.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdEmpPendingComplaints.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Me.grdEmpPendingComplaints.DisplayLayout.Override.CardAreaAppearance = Appearance21
        Appearance24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdEmpPendingComplaints.DisplayLayout.Override.CellAppearance = Appearance24
        Me.grdEmpPendingComplaints.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdEmpPendingComplaints.DisplayLayout.Override.CellPadding = 5
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.grdEmpPendingComplaints.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance28.TextHAlignAsString = "Left"
        Me.grdEmpPendingComplaints.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.grdEmpPendingComplaints.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdEmpPendingComplaints.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.grdEmpPendingComplaints.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdEmpPendingComplaints.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook2.ButtonAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.Gainsboro
        ScrollBarLook2.ThumbAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook2.TrackAppearance = Appearance32
        Me.grdEmpPendingComplaints.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.grdEmpPendingComplaints.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdEmpPendingComplaints.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdEmpPendingComplaints.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdEmpPendingComplaints.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.grdEmpPendingComplaints.Location = New System.Drawing.Point(43, 76)
        Me.grdEmpPendingComplaints.Name = "grdEmpPendingComplaints"
        Me.grdEmpPendingComplaints.Size = New System.Drawing.Size(676, 218)
        Me.grdEmpPendingComplaints.TabIndex = 102
        Me.grdEmpPendingComplaints.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdEmpPendingComplaints.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnlLine1
        '
        Me.pnlLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pnlLine1.Location = New System.Drawing.Point(1, 53)
        Me.pnlLine1.Name = "pnlLine1"
        Me.pnlLine1.Size = New System.Drawing.Size(1315, 1)
        Me.pnlLine1.TabIndex = 93
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel4.Controls.Add(Me.lblCloseComplaints)
        Me.Panel4.Controls.Add(Me.lblOpenComplaints)
        Me.Panel4.Controls.Add(Me.lblCompClose)
        Me.Panel4.Controls.Add(Me.lblCompOpen)
        Me.Panel4.Controls.Add(Me.lblCompNew)
        Me.Panel4.Controls.Add(Me.lblNewComplaints)
        Me.Panel4.Location = New System.Drawing.Point(282, 88)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(757, 193)
        Me.Panel4.TabIndex = 750
        '
        'lblCloseComplaints
        '
        Me.lblCloseComplaints.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblCloseComplaints.Font = New System.Drawing.Font("Verdana", 44.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloseComplaints.ForeColor = System.Drawing.Color.Black
        Me.lblCloseComplaints.Location = New System.Drawing.Point(515, 81)
        Me.lblCloseComplaints.Name = "lblCloseComplaints"
        Me.lblCloseComplaints.Size = New System.Drawing.Size(197, 77)
        Me.lblCloseComplaints.TabIndex = 99
        Me.lblCloseComplaints.Text = "9999"
        Me.lblCloseComplaints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOpenComplaints
        '
        Me.lblOpenComplaints.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblOpenComplaints.Font = New System.Drawing.Font("Verdana", 44.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenComplaints.ForeColor = System.Drawing.Color.Red
        Me.lblOpenComplaints.Location = New System.Drawing.Point(279, 81)
        Me.lblOpenComplaints.Name = "lblOpenComplaints"
        Me.lblOpenComplaints.Size = New System.Drawing.Size(197, 77)
        Me.lblOpenComplaints.TabIndex = 97
        Me.lblOpenComplaints.Text = "9999"
        Me.lblOpenComplaints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompClose
        '
        Me.lblCompClose.AutoSize = True
        Me.lblCompClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblCompClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompClose.ForeColor = System.Drawing.Color.DimGray
        Me.lblCompClose.Location = New System.Drawing.Point(583, 46)
        Me.lblCompClose.Name = "lblCompClose"
        Me.lblCompClose.Size = New System.Drawing.Size(51, 16)
        Me.lblCompClose.TabIndex = 98
        Me.lblCompClose.Text = "Closed"
        Me.lblCompClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompOpen
        '
        Me.lblCompOpen.AutoSize = True
        Me.lblCompOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblCompOpen.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompOpen.ForeColor = System.Drawing.Color.DimGray
        Me.lblCompOpen.Location = New System.Drawing.Point(356, 46)
        Me.lblCompOpen.Name = "lblCompOpen"
        Me.lblCompOpen.Size = New System.Drawing.Size(42, 16)
        Me.lblCompOpen.TabIndex = 96
        Me.lblCompOpen.Text = "Open"
        Me.lblCompOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompNew
        '
        Me.lblCompNew.AutoSize = True
        Me.lblCompNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblCompNew.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompNew.ForeColor = System.Drawing.Color.DimGray
        Me.lblCompNew.Location = New System.Drawing.Point(123, 46)
        Me.lblCompNew.Name = "lblCompNew"
        Me.lblCompNew.Size = New System.Drawing.Size(36, 16)
        Me.lblCompNew.TabIndex = 94
        Me.lblCompNew.Text = "New"
        Me.lblCompNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNewComplaints
        '
        Me.lblNewComplaints.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblNewComplaints.Font = New System.Drawing.Font("Verdana", 44.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewComplaints.ForeColor = System.Drawing.Color.Black
        Me.lblNewComplaints.Location = New System.Drawing.Point(43, 81)
        Me.lblNewComplaints.Name = "lblNewComplaints"
        Me.lblNewComplaints.Size = New System.Drawing.Size(197, 77)
        Me.lblNewComplaints.TabIndex = 95
        Me.lblNewComplaints.Text = "9999"
        Me.lblNewComplaints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblComplaints
        '
        Me.lblComplaints.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblComplaints.BackColor = System.Drawing.Color.White
        Me.lblComplaints.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplaints.ForeColor = System.Drawing.Color.Black
        Me.lblComplaints.Location = New System.Drawing.Point(4, 4)
        Me.lblComplaints.Name = "lblComplaints"
        Me.lblComplaints.Size = New System.Drawing.Size(1308, 45)
        Me.lblComplaints.TabIndex = 92
        Me.lblComplaints.Text = "Complaint"
        Me.lblComplaints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDash_Org_Lite
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(0, 700)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1424, 861)
        Me.Controls.Add(Me.pnlOrgTitle)
        Me.Controls.Add(Me.ugbMain1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmDash_Org_Lite"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Organization Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlOrgTitle.ResumeLayout(False)
        Me.pnlOrgTitle.PerformLayout()
        CType(Me.picOrgDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbMain1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbMain1.ResumeLayout(False)
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub1.ResumeLayout(False)
        CType(Me.ugbTitleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbTitleGrid.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEmpPendingComplaints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlOrgTitle As System.Windows.Forms.Panel
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents picRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents btnDashExit As System.Windows.Forms.Button
    Friend WithEvents picOrgDash As System.Windows.Forms.PictureBox
    Friend WithEvents lblComplaints As System.Windows.Forms.Label
    Friend WithEvents pnlLine1 As System.Windows.Forms.Panel
    Friend WithEvents lblOpenComplaints As System.Windows.Forms.Label
    Friend WithEvents lblCompNew As System.Windows.Forms.Label
    Friend WithEvents lblCompClose As System.Windows.Forms.Label
    Friend WithEvents lblCloseComplaints As System.Windows.Forms.Label
    Friend WithEvents lblNewComplaints As System.Windows.Forms.Label
    Friend WithEvents lblCompOpen As System.Windows.Forms.Label
    Friend WithEvents lblPendingComplaintTitle As System.Windows.Forms.Label
    Friend WithEvents ugbMain1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grdEmpPendingComplaints As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ugbTitleGrid As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
