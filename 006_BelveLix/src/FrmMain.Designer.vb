<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.txtYaer = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BRYear = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.UiKeyPad1 = New BelveLix.UIKeyPad()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.S_1_6 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_1_4 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_1_1 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_1_5 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPreCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtToday = New DevExpress.XtraEditors.TextEdit()
        Me.S_9_0 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_6_0 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_1_3 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_2_5 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_2_4 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_2_1 = New DevExpress.XtraEditors.SimpleButton()
        Me.S_2_3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Uinid1 = New BelveLix.UINID()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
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
        Me.VistaClock1 = New CNPOPSOFT.Controls.VistaClock()
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.UiSearchCodePlan1 = New BelveLix.UISearchCodePlan()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtPreCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtSUM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMetraj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountFloor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountFish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReqType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFullName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarCheckItem1, Me.BarCheckItem2, Me.BarButtonItem4, Me.BarButtonItem5, Me.txtYaer, Me.BarButtonItem6, Me.BarStaticItem1})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 30
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemLookUpEdit1, Me.BRYear})
        '
        'Bar2
        '
        Me.Bar2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.Appearance.Options.UseFont = True
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.FloatLocation = New System.Drawing.Point(209, 135)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Appearance.BorderColor = System.Drawing.Color.Red
        Me.BarButtonItem1.Appearance.Options.UseBorderColor = True
        Me.BarButtonItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.BarButtonItem1.Caption = "ورود اپراتور"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.GlyphDisabled = CType(resources.GetObject("BarButtonItem1.GlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInRuntime
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "راهنما"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 22
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.Appearance.Options.UseFont = True
        Me.BarStaticItem1.Caption = "سازمان نظام مهندس ساختمان"
        Me.BarStaticItem1.Id = 29
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1383, 100)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 868)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1383, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 100)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 768)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1383, 100)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 768)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarCheckItem1.Appearance.Options.UseFont = True
        Me.BarCheckItem1.Caption = "نام مشتري در چاپ"
        Me.BarCheckItem1.Glyph = CType(resources.GetObject("BarCheckItem1.Glyph"), System.Drawing.Image)
        Me.BarCheckItem1.Id = 10
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarCheckItem2.Appearance.Options.UseFont = True
        Me.BarCheckItem2.Caption = "آرم استاندارد در چاپ"
        Me.BarCheckItem2.Glyph = CType(resources.GetObject("BarCheckItem2.Glyph"), System.Drawing.Image)
        Me.BarCheckItem2.Id = 12
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 19
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "راهنما"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 21
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'txtYaer
        '
        Me.txtYaer.Caption = "آرشیو:1391"
        Me.txtYaer.Id = 28
        Me.txtYaer.Name = "txtYaer"
        Me.txtYaer.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RepositoryItemButtonEdit1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RepositoryItemButtonEdit1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RepositoryItemButtonEdit1.Appearance.Options.UseBackColor = True
        Me.RepositoryItemButtonEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemButtonEdit1.Appearance.Options.UseForeColor = True
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'BRYear
        '
        Me.BRYear.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BRYear.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRYear.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BRYear.Appearance.Options.UseBackColor = True
        Me.BRYear.Appearance.Options.UseFont = True
        Me.BRYear.Appearance.Options.UseForeColor = True
        Me.BRYear.AutoHeight = False
        Me.BRYear.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRYear.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.BRYear.Items.AddRange(New Object() {"1392", "1391"})
        Me.BRYear.Name = "BRYear"
        Me.BRYear.NullText = "1392"
        Me.BRYear.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.FloatOnDblClick = False
        Me.DockManager1.DockingOptions.ShowCaptionImage = True
        Me.DockManager1.DockModeVS2005FadeFramesCount = 8
        Me.DockManager1.DockModeVS2005FadeSpeed = 7000
        Me.DockManager1.Form = Me
        Me.DockManager1.HiddenPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.FloatSize = New System.Drawing.Size(344, 395)
        Me.DockPanel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DockPanel1.ID = New System.Guid("bd577d51-bc8f-4e8d-ba94-61118e85350e")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 100)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowAutoHideButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(271, 200)
        Me.DockPanel1.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.DockPanel1.SavedIndex = 0
        Me.DockPanel1.Size = New System.Drawing.Size(271, 502)
        Me.DockPanel1.Text = "جهت وارد کردن ارقام استفاده شود"
        Me.DockPanel1.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.UiKeyPad1)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 29)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(265, 470)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'UiKeyPad1
        '
        Me.UiKeyPad1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UiKeyPad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiKeyPad1.Location = New System.Drawing.Point(0, 0)
        Me.UiKeyPad1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UiKeyPad1.Name = "UiKeyPad1"
        Me.UiKeyPad1.Size = New System.Drawing.Size(265, 470)
        Me.UiKeyPad1.TabIndex = 0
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
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 100)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupControl1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtLog)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SimpleButton1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SimpleButton5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UiSearchCodePlan1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LabelControl7)
        Me.SplitContainer1.Size = New System.Drawing.Size(1383, 768)
        Me.SplitContainer1.SplitterDistance = 537
        Me.SplitContainer1.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseTextOptions = True
        Me.GroupControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GroupControl1.Controls.Add(Me.S_1_6)
        Me.GroupControl1.Controls.Add(Me.S_1_4)
        Me.GroupControl1.Controls.Add(Me.S_1_1)
        Me.GroupControl1.Controls.Add(Me.S_1_5)
        Me.GroupControl1.Controls.Add(Me.LabelControl8)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.txtPreCode)
        Me.GroupControl1.Controls.Add(Me.txtToday)
        Me.GroupControl1.Controls.Add(Me.S_9_0)
        Me.GroupControl1.Controls.Add(Me.S_6_0)
        Me.GroupControl1.Controls.Add(Me.S_1_3)
        Me.GroupControl1.Controls.Add(Me.S_2_5)
        Me.GroupControl1.Controls.Add(Me.S_2_4)
        Me.GroupControl1.Controls.Add(Me.S_2_1)
        Me.GroupControl1.Controls.Add(Me.S_2_3)
        Me.GroupControl1.Controls.Add(Me.Uinid1)
        Me.GroupControl1.Controls.Add(Me.GroupBox1)
        Me.GroupControl1.Controls.Add(Me.VistaClock1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.SkinName = "Money Twins"
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1381, 535)
        Me.GroupControl1.TabIndex = 37
        Me.GroupControl1.Text = "سازمان نظام مهندسی ساختمان"
        '
        'S_1_6
        '
        Me.S_1_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_1_6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_1_6.Appearance.Options.UseFont = True
        Me.S_1_6.Image = CType(resources.GetObject("S_1_6.Image"), System.Drawing.Image)
        Me.S_1_6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_1_6.Location = New System.Drawing.Point(352, 308)
        Me.S_1_6.Name = "S_1_6"
        Me.S_1_6.Size = New System.Drawing.Size(174, 195)
        Me.S_1_6.TabIndex = 50
        Me.S_1_6.Text = "نظارت"
        '
        'S_1_4
        '
        Me.S_1_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_1_4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_1_4.Appearance.Options.UseFont = True
        Me.S_1_4.Image = CType(resources.GetObject("S_1_4.Image"), System.Drawing.Image)
        Me.S_1_4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_1_4.Location = New System.Drawing.Point(532, 415)
        Me.S_1_4.Name = "S_1_4"
        Me.S_1_4.Size = New System.Drawing.Size(185, 88)
        Me.S_1_4.TabIndex = 50
        Me.S_1_4.Text = "نظارت"
        '
        'S_1_1
        '
        Me.S_1_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_1_1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_1_1.Appearance.Options.UseFont = True
        Me.S_1_1.Image = CType(resources.GetObject("S_1_1.Image"), System.Drawing.Image)
        Me.S_1_1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_1_1.Location = New System.Drawing.Point(721, 415)
        Me.S_1_1.Name = "S_1_1"
        Me.S_1_1.Size = New System.Drawing.Size(185, 88)
        Me.S_1_1.TabIndex = 49
        Me.S_1_1.Text = "نظارت"
        '
        'S_1_5
        '
        Me.S_1_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_1_5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_1_5.Appearance.Options.UseFont = True
        Me.S_1_5.Image = CType(resources.GetObject("S_1_5.Image"), System.Drawing.Image)
        Me.S_1_5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_1_5.Location = New System.Drawing.Point(911, 415)
        Me.S_1_5.Name = "S_1_5"
        Me.S_1_5.Size = New System.Drawing.Size(185, 88)
        Me.S_1_5.TabIndex = 48
        Me.S_1_5.Text = "نظارت"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(478, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(621, 36)
        Me.LabelControl8.TabIndex = 47
        Me.LabelControl8.Text = "لطفا شناسه بنا و یا کدنوسازی را وارد فرمایید"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(11, 33)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(157, 36)
        Me.LabelControl6.TabIndex = 46
        Me.LabelControl6.Text = "شماره نقشه:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(14, 89)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(152, 38)
        Me.LabelControl10.TabIndex = 41
        Me.LabelControl10.Text = "کدنوسازی:"
        '
        'txtPreCode
        '
        Me.txtPreCode.EnterMoveNextControl = True
        Me.txtPreCode.Location = New System.Drawing.Point(172, 23)
        Me.txtPreCode.Name = "txtPreCode"
        Me.txtPreCode.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPreCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreCode.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtPreCode.Properties.Appearance.Options.UseBackColor = True
        Me.txtPreCode.Properties.Appearance.Options.UseFont = True
        Me.txtPreCode.Properties.Appearance.Options.UseForeColor = True
        Me.txtPreCode.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPreCode.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtPreCode.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPreCode.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtPreCode.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtPreCode.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPreCode.Size = New System.Drawing.Size(228, 50)
        Me.txtPreCode.TabIndex = 13
        '
        'txtToday
        '
        Me.txtToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtToday.EditValue = "1399/04/05"
        Me.txtToday.Enabled = False
        Me.txtToday.Location = New System.Drawing.Point(1184, 239)
        Me.txtToday.Name = "txtToday"
        Me.txtToday.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.txtToday.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtToday.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtToday.Properties.Appearance.Options.UseBackColor = True
        Me.txtToday.Properties.Appearance.Options.UseFont = True
        Me.txtToday.Properties.Appearance.Options.UseForeColor = True
        Me.txtToday.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtToday.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtToday.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtToday.Properties.Mask.ShowPlaceHolders = False
        Me.txtToday.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtToday.Size = New System.Drawing.Size(192, 41)
        Me.txtToday.TabIndex = 7
        '
        'S_9_0
        '
        Me.S_9_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_9_0.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_9_0.Appearance.Options.UseFont = True
        Me.S_9_0.Image = CType(resources.GetObject("S_9_0.Image"), System.Drawing.Image)
        Me.S_9_0.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.S_9_0.Location = New System.Drawing.Point(87, 308)
        Me.S_9_0.Name = "S_9_0"
        Me.S_9_0.Size = New System.Drawing.Size(129, 196)
        Me.S_9_0.TabIndex = 45
        Me.S_9_0.Text = "شناسه"
        '
        'S_6_0
        '
        Me.S_6_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_6_0.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_6_0.Appearance.Options.UseFont = True
        Me.S_6_0.Image = CType(resources.GetObject("S_6_0.Image"), System.Drawing.Image)
        Me.S_6_0.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_6_0.Location = New System.Drawing.Point(222, 308)
        Me.S_6_0.Name = "S_6_0"
        Me.S_6_0.Size = New System.Drawing.Size(124, 196)
        Me.S_6_0.TabIndex = 45
        Me.S_6_0.Text = "گاز"
        '
        'S_1_3
        '
        Me.S_1_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_1_3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_1_3.Appearance.Options.UseFont = True
        Me.S_1_3.Image = CType(resources.GetObject("S_1_3.Image"), System.Drawing.Image)
        Me.S_1_3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_1_3.Location = New System.Drawing.Point(1107, 415)
        Me.S_1_3.Name = "S_1_3"
        Me.S_1_3.Size = New System.Drawing.Size(185, 88)
        Me.S_1_3.TabIndex = 45
        Me.S_1_3.Text = "نظارت"
        '
        'S_2_5
        '
        Me.S_2_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_2_5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_2_5.Appearance.Options.UseFont = True
        Me.S_2_5.Image = CType(resources.GetObject("S_2_5.Image"), System.Drawing.Image)
        Me.S_2_5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_2_5.Location = New System.Drawing.Point(911, 308)
        Me.S_2_5.Name = "S_2_5"
        Me.S_2_5.Size = New System.Drawing.Size(185, 95)
        Me.S_2_5.TabIndex = 44
        Me.S_2_5.Text = "طراحی برق"
        Me.S_2_5.ToolTip = "جهت پرداخت کلیک فرمایید"
        '
        'S_2_4
        '
        Me.S_2_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_2_4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_2_4.Appearance.Options.UseFont = True
        Me.S_2_4.Image = CType(resources.GetObject("S_2_4.Image"), System.Drawing.Image)
        Me.S_2_4.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_2_4.Location = New System.Drawing.Point(532, 308)
        Me.S_2_4.Name = "S_2_4"
        Me.S_2_4.Size = New System.Drawing.Size(185, 95)
        Me.S_2_4.TabIndex = 43
        Me.S_2_4.Text = "طراحی مکانیک"
        Me.S_2_4.ToolTip = "جهت پرداخت کلیک فرمایید"
        '
        'S_2_1
        '
        Me.S_2_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_2_1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_2_1.Appearance.Options.UseFont = True
        Me.S_2_1.Image = CType(resources.GetObject("S_2_1.Image"), System.Drawing.Image)
        Me.S_2_1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_2_1.Location = New System.Drawing.Point(721, 308)
        Me.S_2_1.Name = "S_2_1"
        Me.S_2_1.Size = New System.Drawing.Size(185, 95)
        Me.S_2_1.TabIndex = 43
        Me.S_2_1.Text = "طراحی معماری"
        Me.S_2_1.ToolTip = "جهت پرداخت کلیک فرمایید"
        '
        'S_2_3
        '
        Me.S_2_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_2_3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.S_2_3.Appearance.Options.UseFont = True
        Me.S_2_3.Image = CType(resources.GetObject("S_2_3.Image"), System.Drawing.Image)
        Me.S_2_3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.S_2_3.Location = New System.Drawing.Point(1107, 308)
        Me.S_2_3.Name = "S_2_3"
        Me.S_2_3.Size = New System.Drawing.Size(185, 95)
        Me.S_2_3.TabIndex = 43
        Me.S_2_3.Text = "طراحی عمران" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "22000000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.S_2_3.ToolTip = "جهت پرداخت کلیک فرمایید"
        '
        'Uinid1
        '
        Me.Uinid1.Location = New System.Drawing.Point(173, 73)
        Me.Uinid1.Margin = New System.Windows.Forms.Padding(4)
        Me.Uinid1.Name = "Uinid1"
        Me.Uinid1.Size = New System.Drawing.Size(1046, 77)
        Me.Uinid1.TabIndex = 42
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Silver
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
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(172, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(791, 139)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'txtSUM
        '
        Me.txtSUM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSUM.EditValue = "8800000"
        Me.txtSUM.Enabled = False
        Me.txtSUM.Location = New System.Drawing.Point(427, 91)
        Me.txtSUM.Name = "txtSUM"
        Me.txtSUM.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtSUM.Size = New System.Drawing.Size(256, 37)
        Me.txtSUM.TabIndex = 14
        '
        'txtMetraj
        '
        Me.txtMetraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMetraj.EditValue = "800"
        Me.txtMetraj.Enabled = False
        Me.txtMetraj.Location = New System.Drawing.Point(47, 52)
        Me.txtMetraj.Name = "txtMetraj"
        Me.txtMetraj.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtMetraj.Size = New System.Drawing.Size(220, 33)
        Me.txtMetraj.TabIndex = 16
        '
        'txtCountFloor
        '
        Me.txtCountFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountFloor.EditValue = "2"
        Me.txtCountFloor.Enabled = False
        Me.txtCountFloor.Location = New System.Drawing.Point(427, 51)
        Me.txtCountFloor.Name = "txtCountFloor"
        Me.txtCountFloor.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtCountFloor.Size = New System.Drawing.Size(256, 33)
        Me.txtCountFloor.TabIndex = 15
        '
        'txtCountFish
        '
        Me.txtCountFish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountFish.EditValue = "3"
        Me.txtCountFish.Enabled = False
        Me.txtCountFish.Location = New System.Drawing.Point(47, 90)
        Me.txtCountFish.Name = "txtCountFish"
        Me.txtCountFish.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtCountFish.Size = New System.Drawing.Size(219, 33)
        Me.txtCountFish.TabIndex = 17
        '
        'txtReqType
        '
        Me.txtReqType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReqType.EditValue = "رضا محمدی"
        Me.txtReqType.Enabled = False
        Me.txtReqType.Location = New System.Drawing.Point(47, 13)
        Me.txtReqType.Name = "txtReqType"
        Me.txtReqType.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtReqType.Size = New System.Drawing.Size(220, 33)
        Me.txtReqType.TabIndex = 19
        '
        'txtFullName
        '
        Me.txtFullName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullName.EditValue = "رضا محمدی"
        Me.txtFullName.Enabled = False
        Me.txtFullName.Location = New System.Drawing.Point(429, 8)
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.Properties.Appearance.BackColor = System.Drawing.Color.Silver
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
        Me.txtFullName.Size = New System.Drawing.Size(256, 33)
        Me.txtFullName.TabIndex = 18
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(687, 99)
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
        Me.LabelControl5.Location = New System.Drawing.Point(272, 93)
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
        Me.LabelControl4.Location = New System.Drawing.Point(272, 59)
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
        Me.LabelControl11.Location = New System.Drawing.Point(269, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(111, 18)
        Me.LabelControl11.TabIndex = 11
        Me.LabelControl11.Text = ":نوع درخواست"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(687, 57)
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
        Me.LabelControl1.Location = New System.Drawing.Point(687, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 18)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = ":نام مالک"
        '
        'VistaClock1
        '
        Me.VistaClock1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VistaClock1.BackColor = System.Drawing.Color.Transparent
        Me.VistaClock1.Location = New System.Drawing.Point(1224, 69)
        Me.VistaClock1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VistaClock1.Name = "VistaClock1"
        Me.VistaClock1.SecondSpring = True
        Me.VistaClock1.ShowSecond = True
        Me.VistaClock1.Size = New System.Drawing.Size(146, 213)
        Me.VistaClock1.Style = CNPOPSOFT.Controls.VistaClock.VistaClockStyle.Aluminum
        Me.VistaClock1.TabIndex = 11
        '
        'txtLog
        '
        Me.txtLog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLog.EnterMoveNextControl = True
        Me.txtLog.Location = New System.Drawing.Point(32, 86)
        Me.txtLog.MenuManager = Me.BarManager1
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtLog.Properties.Appearance.Options.UseFont = True
        Me.txtLog.Properties.Appearance.Options.UseForeColor = True
        Me.txtLog.Properties.ReadOnly = True
        Me.txtLog.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLog.Size = New System.Drawing.Size(1334, 91)
        Me.txtLog.TabIndex = 11
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(465, 0)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(164, 77)
        Me.SimpleButton1.TabIndex = 10
        Me.SimpleButton1.ToolTip = "انصراف از پرداخت"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.SimpleButton5.Enabled = False
        Me.SimpleButton5.Image = CType(resources.GetObject("SimpleButton5.Image"), System.Drawing.Image)
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(635, 0)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(143, 76)
        Me.SimpleButton5.TabIndex = 10
        Me.SimpleButton5.ToolTip = "پرداخت شود"
        '
        'UiSearchCodePlan1
        '
        Me.UiSearchCodePlan1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.UiSearchCodePlan1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UiSearchCodePlan1.ChargeValue = "0"
        Me.UiSearchCodePlan1.Location = New System.Drawing.Point(850, 20)
        Me.UiSearchCodePlan1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UiSearchCodePlan1.Name = "UiSearchCodePlan1"
        Me.UiSearchCodePlan1.ShowDigitPadButton = True
        Me.UiSearchCodePlan1.ShowSearchButton = False
        Me.UiSearchCodePlan1.Size = New System.Drawing.Size(516, 44)
        Me.UiSearchCodePlan1.TabIndex = 0
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(797, 27)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(75, 36)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "ريال"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Stardust"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1309, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 43
        Me.PictureBox1.TabStop = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1383, 868)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فرم پرداخت"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtPreCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtSUM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMetraj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountFloor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountFish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReqType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFullName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BRYear As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtYaer As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents UiKeyPad1 As UIKeyPad
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtToday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UiSearchCodePlan1 As UISearchCodePlan
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VistaClock1 As CNPOPSOFT.Controls.VistaClock
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Uinid1 As UINID
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtPreCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents S_2_5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_2_4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_2_1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_2_3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_6_0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_1_3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSUM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetraj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountFloor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCountFish As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReqType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFullName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents S_1_4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_1_1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_1_5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_9_0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents S_1_6 As DevExpress.XtraEditors.SimpleButton
End Class
