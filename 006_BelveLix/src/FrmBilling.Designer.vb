Partial Class FrmBilling
    Inherits BaseQuiskForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBilling))
        Me.Uinid1 = New BelveLix.UINID()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAccountType = New DevExpress.XtraEditors.TextEdit()
        Me.txtSUM = New DevExpress.XtraEditors.TextEdit()
        Me.txtMetraj = New DevExpress.XtraEditors.TextEdit()
        Me.txtCountFloor = New DevExpress.XtraEditors.TextEdit()
        Me.txtCountFish = New DevExpress.XtraEditors.TextEdit()
        Me.txtReqType = New DevExpress.XtraEditors.TextEdit()
        Me.txtFullName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.UiSearchCodePlan1 = New BelveLix.UISearchCodePlan()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PnlBtn = New DevExpress.XtraEditors.PanelControl()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtAccountType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMetraj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountFish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReqType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFullName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Uinid1
        '
        Me.Uinid1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Uinid1.Location = New System.Drawing.Point(0, 0)
        Me.Uinid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Uinid1.Name = "Uinid1"
        Me.Uinid1.Size = New System.Drawing.Size(1614, 194)
        Me.Uinid1.TabIndex = 43
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.txtAccountType)
        Me.GroupBox1.Controls.Add(Me.txtSUM)
        Me.GroupBox1.Controls.Add(Me.txtMetraj)
        Me.GroupBox1.Controls.Add(Me.txtCountFloor)
        Me.GroupBox1.Controls.Add(Me.txtCountFish)
        Me.GroupBox1.Controls.Add(Me.txtReqType)
        Me.GroupBox1.Controls.Add(Me.txtFullName)
        Me.GroupBox1.Controls.Add(Me.LabelControl3)
        Me.GroupBox1.Controls.Add(Me.LabelControl5)
        Me.GroupBox1.Controls.Add(Me.LabelControl4)
        Me.GroupBox1.Controls.Add(Me.LabelControl11)
        Me.GroupBox1.Controls.Add(Me.LabelControl2)
        Me.GroupBox1.Controls.Add(Me.LabelControl1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(0, 194)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1614, 133)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        '
        'txtAccountType
        '
        Me.txtAccountType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAccountType.EditValue = " - "
        Me.txtAccountType.Enabled = False
        Me.txtAccountType.Location = New System.Drawing.Point(132, 54)
        Me.txtAccountType.Name = "txtAccountType"
        Me.txtAccountType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtAccountType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType.Properties.Appearance.ForeColor = System.Drawing.Color.PaleVioletRed
        Me.txtAccountType.Properties.Appearance.Options.UseBackColor = True
        Me.txtAccountType.Properties.Appearance.Options.UseFont = True
        Me.txtAccountType.Properties.Appearance.Options.UseForeColor = True
        Me.txtAccountType.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtAccountType.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAccountType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAccountType.Properties.Mask.EditMask = "n0"
        Me.txtAccountType.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAccountType.Properties.Mask.SaveLiteral = False
        Me.txtAccountType.Properties.Mask.ShowPlaceHolders = False
        Me.txtAccountType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAccountType.Size = New System.Drawing.Size(206, 33)
        Me.txtAccountType.TabIndex = 20
        '
        'txtSUM
        '
        Me.txtSUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSUM.EditValue = "8800000"
        Me.txtSUM.Enabled = False
        Me.txtSUM.Location = New System.Drawing.Point(1094, 92)
        Me.txtSUM.Name = "txtSUM"
        Me.txtSUM.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtSUM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUM.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtSUM.Properties.Appearance.Options.UseBackColor = True
        Me.txtSUM.Properties.Appearance.Options.UseFont = True
        Me.txtSUM.Properties.Appearance.Options.UseForeColor = True
        Me.txtSUM.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtSUM.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSUM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSUM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSUM.Properties.Mask.EditMask = "n0"
        Me.txtSUM.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSUM.Properties.Mask.SaveLiteral = False
        Me.txtSUM.Properties.Mask.ShowPlaceHolders = False
        Me.txtSUM.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSUM.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSUM.Size = New System.Drawing.Size(394, 37)
        Me.txtSUM.TabIndex = 14
        '
        'txtMetraj
        '
        Me.txtMetraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMetraj.EditValue = "800"
        Me.txtMetraj.Enabled = False
        Me.txtMetraj.Location = New System.Drawing.Point(601, 51)
        Me.txtMetraj.Name = "txtMetraj"
        Me.txtMetraj.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMetraj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMetraj.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtMetraj.Properties.Appearance.Options.UseBackColor = True
        Me.txtMetraj.Properties.Appearance.Options.UseFont = True
        Me.txtMetraj.Properties.Appearance.Options.UseForeColor = True
        Me.txtMetraj.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtMetraj.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMetraj.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMetraj.Properties.Mask.EditMask = "n0"
        Me.txtMetraj.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMetraj.Properties.Mask.SaveLiteral = False
        Me.txtMetraj.Properties.Mask.ShowPlaceHolders = False
        Me.txtMetraj.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMetraj.Size = New System.Drawing.Size(355, 33)
        Me.txtMetraj.TabIndex = 16
        '
        'txtCountFloor
        '
        Me.txtCountFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountFloor.EditValue = "2"
        Me.txtCountFloor.Enabled = False
        Me.txtCountFloor.Location = New System.Drawing.Point(1053, 54)
        Me.txtCountFloor.Name = "txtCountFloor"
        Me.txtCountFloor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCountFloor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountFloor.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtCountFloor.Properties.Appearance.Options.UseBackColor = True
        Me.txtCountFloor.Properties.Appearance.Options.UseFont = True
        Me.txtCountFloor.Properties.Appearance.Options.UseForeColor = True
        Me.txtCountFloor.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCountFloor.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCountFloor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCountFloor.Properties.Mask.EditMask = "n0"
        Me.txtCountFloor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCountFloor.Properties.Mask.SaveLiteral = False
        Me.txtCountFloor.Properties.Mask.ShowPlaceHolders = False
        Me.txtCountFloor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCountFloor.Size = New System.Drawing.Size(435, 33)
        Me.txtCountFloor.TabIndex = 15
        '
        'txtCountFish
        '
        Me.txtCountFish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountFish.EditValue = "3"
        Me.txtCountFish.Enabled = False
        Me.txtCountFish.Location = New System.Drawing.Point(602, 88)
        Me.txtCountFish.Name = "txtCountFish"
        Me.txtCountFish.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCountFish.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountFish.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtCountFish.Properties.Appearance.Options.UseBackColor = True
        Me.txtCountFish.Properties.Appearance.Options.UseFont = True
        Me.txtCountFish.Properties.Appearance.Options.UseForeColor = True
        Me.txtCountFish.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtCountFish.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCountFish.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCountFish.Properties.Mask.EditMask = "n0"
        Me.txtCountFish.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCountFish.Properties.Mask.SaveLiteral = False
        Me.txtCountFish.Properties.Mask.ShowPlaceHolders = False
        Me.txtCountFish.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCountFish.Size = New System.Drawing.Size(354, 33)
        Me.txtCountFish.TabIndex = 17
        '
        'txtReqType
        '
        Me.txtReqType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReqType.EditValue = "علی محمدی"
        Me.txtReqType.Enabled = False
        Me.txtReqType.Location = New System.Drawing.Point(601, 12)
        Me.txtReqType.Name = "txtReqType"
        Me.txtReqType.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtReqType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqType.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtReqType.Properties.Appearance.Options.UseBackColor = True
        Me.txtReqType.Properties.Appearance.Options.UseFont = True
        Me.txtReqType.Properties.Appearance.Options.UseForeColor = True
        Me.txtReqType.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtReqType.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtReqType.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReqType.Properties.Mask.EditMask = "n0"
        Me.txtReqType.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtReqType.Properties.Mask.SaveLiteral = False
        Me.txtReqType.Properties.Mask.ShowPlaceHolders = False
        Me.txtReqType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtReqType.Size = New System.Drawing.Size(355, 33)
        Me.txtReqType.TabIndex = 19
        '
        'txtFullName
        '
        Me.txtFullName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullName.EditValue = "علی محمدی"
        Me.txtFullName.Enabled = False
        Me.txtFullName.Location = New System.Drawing.Point(1053, 11)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtFullName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullName.Properties.Appearance.ForeColor = System.Drawing.Color.Purple
        Me.txtFullName.Properties.Appearance.Options.UseBackColor = True
        Me.txtFullName.Properties.Appearance.Options.UseFont = True
        Me.txtFullName.Properties.Appearance.Options.UseForeColor = True
        Me.txtFullName.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtFullName.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFullName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFullName.Properties.Mask.EditMask = "n0"
        Me.txtFullName.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFullName.Properties.Mask.SaveLiteral = False
        Me.txtFullName.Properties.Mask.ShowPlaceHolders = False
        Me.txtFullName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFullName.Size = New System.Drawing.Size(435, 33)
        Me.txtFullName.TabIndex = 18
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(1510, 99)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(103, 18)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = ":مبلغ مجموع"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(973, 92)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(104, 18)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = ":تعداد فیش"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(973, 58)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(47, 18)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = ":متراژ"
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(970, 19)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 18)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Text = ":درخواست"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(1510, 57)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(100, 18)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = ":تعدادسقف"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(1510, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 18)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = ":نام مالک"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 327)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtLog)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SimpleButton1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SimpleButton5)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.UiSearchCodePlan1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl7)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PnlBtn)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1614, 544)
        Me.SplitContainerControl1.SplitterPosition = 538
        Me.SplitContainerControl1.TabIndex = 45
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'txtLog
        '
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.EnterMoveNextControl = True
        Me.txtLog.Location = New System.Drawing.Point(0, 369)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLog.Properties.Appearance.Options.UseFont = True
        Me.txtLog.Properties.Appearance.Options.UseForeColor = True
        Me.txtLog.Properties.ReadOnly = True
        Me.txtLog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLog.Size = New System.Drawing.Size(1064, 171)
        Me.txtLog.TabIndex = 15
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(0, 233)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(1064, 136)
        Me.SimpleButton1.TabIndex = 13
        Me.SimpleButton1.ToolTip = "انصراف از پرداخت"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Dock = System.Windows.Forms.DockStyle.Top
        Me.SimpleButton5.Enabled = False
        Me.SimpleButton5.Image = CType(resources.GetObject("SimpleButton5.Image"), System.Drawing.Image)
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.SimpleButton5.Location = New System.Drawing.Point(0, 75)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(1064, 158)
        Me.SimpleButton5.TabIndex = 14
        Me.SimpleButton5.ToolTip = "پرداخت شود"
        '
        'UiSearchCodePlan1
        '
        Me.UiSearchCodePlan1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UiSearchCodePlan1.ChargeValue = "0"
        Me.UiSearchCodePlan1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiSearchCodePlan1.Location = New System.Drawing.Point(0, 0)
        Me.UiSearchCodePlan1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UiSearchCodePlan1.Name = "UiSearchCodePlan1"
        Me.UiSearchCodePlan1.ShowDigitPadButton = True
        Me.UiSearchCodePlan1.ShowSearchButton = False
        Me.UiSearchCodePlan1.Size = New System.Drawing.Size(1064, 75)
        Me.UiSearchCodePlan1.TabIndex = 11
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(261, 13)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 36)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "ريال"
        '
        'PnlBtn
        '
        Me.PnlBtn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBtn.Location = New System.Drawing.Point(0, 0)
        Me.PnlBtn.Name = "PnlBtn"
        Me.PnlBtn.Size = New System.Drawing.Size(538, 540)
        Me.PnlBtn.TabIndex = 0
        '
        'AlertControl1
        '
        Me.AlertControl1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AlertControl1.AppearanceCaption.ForeColor = System.Drawing.Color.Navy
        Me.AlertControl1.AppearanceCaption.Options.UseFont = True
        Me.AlertControl1.AppearanceCaption.Options.UseForeColor = True
        Me.AlertControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.AlertControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AlertControl1.AppearanceText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AlertControl1.AppearanceText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AlertControl1.AppearanceText.Options.UseFont = True
        Me.AlertControl1.AppearanceText.Options.UseForeColor = True
        Me.AlertControl1.AppearanceText.Options.UseTextOptions = True
        Me.AlertControl1.AppearanceText.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AlertControl1.AutoFormDelay = 1500
        Me.AlertControl1.AutoHeight = True
        Me.AlertControl1.ControlBoxPosition = DevExpress.XtraBars.Alerter.AlertFormControlBoxPosition.Right
        Me.AlertControl1.FormLocation = DevExpress.XtraBars.Alerter.AlertFormLocation.TopRight
        Me.AlertControl1.ShowPinButton = False
        Me.AlertControl1.ShowToolTips = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Stardust"
        '
        'FrmBilling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1614, 871)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Uinid1)
        Me.Font = New System.Drawing.Font("B Yagut", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmBilling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtAccountType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMetraj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountFish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReqType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFullName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlBtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents PnlBtn As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UiSearchCodePlan1 As BelveLix.UISearchCodePlan
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFullName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReqType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountFish As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetraj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSUM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Uinid1 As BelveLix.UINID
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtAccountType As DevExpress.XtraEditors.TextEdit
End Class
